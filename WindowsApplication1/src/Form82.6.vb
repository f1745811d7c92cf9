' Imports a set of comma-separated notification-destination text files into Jet database files
' stored beside the application, in a fixed order: person records, person-to-group links, groups,
' one-touch entries, timers and per-information settings. Each section reads its file's header
' line and compares the first two fields with fixed tokens. It then parses lines until an exact
' end-marker line or the end of the stream, adds or overwrites rows in datasets reached through
' other forms, and writes them back with the adapter's Update. Progress and status go to a dialog:
' the code sets the shared fields thread_str and thread_int1, then calls Invoke with
' thread_form_dlg and a thread_id code, and some codes hand values back through those same fields.
' Failures set file_error(1) and clear file_select(1), and most of them end the import after a
' message box, so later files are not read.
Option Explicit On

Imports System.Data.OleDb
Imports System.IO.File
Imports System.Text

Partial Public Class Form82
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments. It reads version_sel and writes the shared fields folder_name, flags,
    ''' kojin, file_error, file_select and the thread_* fields, which carry values to and from the
    ''' dialog handler between Invoke calls.
    ''' </summary>
    Sub file_org_tsuuch()
        ' i and j are reused across sections: i serves as a found flag in the department search
        ' and as a loop index elsewhere, and j serves as a list index or a chunk counter.
        Dim i, j As Integer

        ' A version_sel of 1 or more selects the tuuch_a subfolder. Every file below is opened
        ' from the same folder_name.
        If version_sel >= 1 Then
            folder_name = _Application_StartupPath & "\Ars800V1\file\ars\tuuch_a"
        Else
            folder_name = _Application_StartupPath & "\Ars800V1\file\ars"
        End If

        '個人情報の選択読込
        If Exists(folder_name & "\kojin_a.txt") = False Then '通知先登録ファイルがあるか調査
            ' Exists is the shared method of the imported System.IO.File class. Only the person
            ' file is checked here, before anything else is touched.
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("通知先登録のファイルが見つかりませんでした", "警告", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ' OK is the only button offered, so this branch runs whenever the box closes normally
            ' and leaves with file_error(1) set.
            If result = System.Windows.Forms.DialogResult.OK Then
                file_select(1) = 0
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                Exit Sub
            End If
        Else
            ' Every status change below follows the same pattern: set thread_str, set thread_id to
            ' 1, then Invoke.
            thread_str = "イニシャル中"
            thread_id = 1
            Invoke(thread_form_dlg, thread_id)

            Dim a() As String
            Dim shozoku As String

            '文字列データの読み込み
            f18.tsuuchisaki_data_initial() '通知先設定の情報初期設定
            f18.access_haitekika_set()

            thread_int1 = 1076
            thread_id = 13
            Invoke(thread_form_dlg, thread_id)
            ' The first pass only counts lines, the header and end marker included. All readers
            ' and the writer use Encoding.Default, which is the system ANSI code page on .NET
            ' Framework, so the files must be in that encoding.
            Dim sr_1 As New System.IO.StreamReader(folder_name & "\kojin_a.txt", System.Text.Encoding.Default)
            Dim sLine_1 As String
            sLine_1 = sr_1.ReadLine()
            Dim gyou As Integer
            gyou = 0
            Do Until sLine_1 Is Nothing
                gyou += 1
                sLine_1 = sr_1.ReadLine()
            Loop
            sr_1.Close()

            ' The line count travels to the dialog handler in thread_int1 with code 12. The same
            ' is done for the second file below.
            thread_int1 = gyou
            thread_id = 12
            Invoke(thread_form_dlg, thread_id)

            Dim ko_gyou_max As Integer
            ' Subtracting the header and the end marker gives the number of data lines; for
            ' example, a 102-line file gives 100.
            ko_gyou_max = gyou - 2 '全部のデータ数
            Dim grp_gyou_max As Integer
            ' The second file is counted the same way, so that grp_gyou_max is known before any
            ' parsing starts.
            Dim sr_2 As New System.IO.StreamReader(folder_name & "\kogrp_a.txt", System.Text.Encoding.Default)
            Dim sLine_2 As String
            sLine_2 = sr_2.ReadLine()
            gyou = 0
            Do Until sLine_2 Is Nothing
                gyou += 1
                sLine_2 = sr_2.ReadLine()
            Loop
            sr_2.Close()

            thread_int1 = gyou
            thread_id = 12
            Invoke(thread_form_dlg, thread_id)

            grp_gyou_max = gyou - 2
            ' flags is set to 2 at the start of each section. The final check after the last file
            ' treats a value of 0 as nothing having been loaded.
            flags = 2

            ' The file is reopened for a second, parsing pass from its first line.
            Dim sr_kojin_a As New System.IO.StreamReader(folder_name & "\kojin_a.txt", System.Text.Encoding.Default)
            Dim sLine_kojin_a As String
            sLine_kojin_a = sr_kojin_a.ReadLine()
            a = sLine_kojin_a.Split(",")
            ' Both fields are compared without Trim, so the trailing spaces in the tokens must
            ' match exactly.
            If a(0) = "ARS-800 " And a(1) = "DATA_KOJIN  " Then
                sLine_kojin_a = sr_kojin_a.ReadLine()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                ' On a bad header, the whole expected data-line count is sent with code 11. The
                ' same code carries the shortfall after a normal parse below.
                thread_int1 = ko_gyou_max
                thread_id = 11
                Invoke(thread_form_dlg, thread_id)
                sr_kojin_a.Close()
                Exit Sub
            End If

            thread_str = "読込中"
            thread_id = 1
            Invoke(thread_form_dlg, thread_id)

            ' gyou is reused as the count of processed lines, for the shortfall check after the
            ' loop.
            gyou = 0
            ' The connection string is assigned here, before Fill. The same is done in each
            ' section for its own database file.
            f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
            ' Clearing first means the table holds only the rows that Fill loads plus the rows
            ' added from the file.
            f2.個人情報DataSet.Clear()

            f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
            ' kojin is a shared counter of accepted person rows and is reset to zero for each
            ' import.
            kojin = 0
            thread_id = 27
            Invoke(thread_form_dlg, thread_id)

            ' Lines with two or more fields are treated as records. Any other line is either the
            ' end marker or an error.
            Do Until sLine_kojin_a Is Nothing
                a = sLine_kojin_a.Split(",")
                ' A record line needs at least 25 fields, because fields up to a(24) are read
                ' without a length check.
                If a.Length > 1 Then
                    Dim newRow As DataRow

                    newRow = f2.個人情報DataSet.Tables("個人情報").NewRow

                    ' Offsets are 1-based in the order the records are accepted; for example, the
                    ' third accepted record gets offset 3.
                    newRow.Item("オフセット値") = kojin + 1
                    newRow.Item("管理番号") = a(1) & ""
                    newRow.Item("名前") = a(2) & ""
                    newRow.Item("ＩＤ(認証番号)") = a(3) & ""
                    ' Val returns 0 for blank or non-numeric text. So "", "abc", "0" and "6" all
                    ' store rank 6, while "3" stores 3.
                    If Val(a(4)) = 0 Or Val(a(4)) = 6 Then
                        newRow.Item("呼出ランク") = 6
                    Else
                        newRow.Item("呼出ランク") = Val(a(4))
                    End If
                    newRow.Item("所属名") = a(5) & ""
                    ' The department name is trimmed before it is compared, so padded copies of a
                    ' name match. An empty name skips the list handling entirely.
                    shozoku = Trim(a(5) & "")
                    If shozoku = "" Then

                    Else
                        i = 0
                        ' After code 28, the code reads thread_int1 back as the current number of
                        ' department list entries.
                        thread_id = 28
                        Invoke(thread_form_dlg, thread_id)

                        thread_combobox2_cnt = thread_int1

                        If thread_combobox2_cnt <> 0 Then
                            ' Linear search: code 29 is sent with the index in thread_int1, and
                            ' the entry text is read back from thread_str and compared with the
                            ' trimmed name.
                            For j = 0 To thread_combobox2_cnt - 1
                                thread_int1 = j
                                thread_id = 29
                                Invoke(thread_form_dlg, thread_id)

                                thread_combobox2_items = thread_str

                                If thread_combobox2_items = shozoku Then '同じデータあれば
                                    ' i = 1 records a match, so the name is not passed on again.
                                    i = 1
                                    Exit For
                                End If
                            Next
                            ' When the list had entries but none matched, the name goes with code
                            ' 30. When the list was empty, it goes with code 31 instead.
                            If i = 0 Then '新しいデータ
                                thread_str = shozoku
                                thread_id = 30
                                Invoke(thread_form_dlg, thread_id)
                            End If
                        Else '新しいデータ
                            thread_str = shozoku
                            thread_id = 31
                            Invoke(thread_form_dlg, thread_id)
                        End If
                    End If
                    newRow.Item("電話番号１") = a(6) & ""
                    newRow.Item("電話番号２") = a(7) & ""

                    newRow.Item("電話番号３") = a(8) & ""

                    ' The use, inside/outside and selection columns take Val of their field, so
                    ' blank or non-numeric text stores 0.
                    newRow.Item("電話番号１　使用") = Val(a(9))
                    newRow.Item("電話番号２　使用") = Val(a(10))
                    newRow.Item("電話番号３　使用") = Val(a(11))

                    newRow.Item("電話番号１　内外指定") = Val(a(12))
                    newRow.Item("電話番号２　内外指定") = Val(a(13))
                    newRow.Item("電話番号３　内外指定") = Val(a(14))

                    newRow.Item("メールアドレス１") = a(15) & ""
                    newRow.Item("メールアドレス２") = a(16) & ""
                    newRow.Item("メールアドレス　選択") = Val(a(17))

                    newRow.Item("ポケベル番号１") = a(18) & ""
                    newRow.Item("ポケベル使用") = Val(a(19))
                    newRow.Item("ポケベル番号１　内外指定") = Val(a(20))
                    newRow.Item("ポケベル番号１　最大送信桁数") = Val(a(21))

                    newRow.Item("個人別停止") = Val(a(22))

                    newRow.Item("住所") = a(23) & ""
                    newRow.Item("メモ") = a(24) & ""

                    f2.個人情報DataSet.個人情報.Rows.Add(newRow)

                    kojin += 1
                Else
                    ' The end marker must equal the whole line, including the double space before
                    ' "end". Lines after it are not read.
                    If "Fentebex Ars-800 file name : kojin_a.txt  end" = sLine_kojin_a Then
                        Exit Do
                    Else
                        ' Any other short line, such as a blank one, restarts gyou and sets
                        ' file_error(0). The error checks in this method read only file_error(1),
                        ' so the import goes on.
                        gyou = 0
                        file_error(0) = 1
                    End If
                End If
                ' Code 9 is sent for every line, whether it was accepted or not.
                thread_id = 9
                Invoke(thread_form_dlg, thread_id) ' 進捗状況表示１つすすむ
                gyou += 1
                sLine_kojin_a = sr_kojin_a.ReadLine
            Loop
            If gyou < ko_gyou_max Then
                thread_int1 = ko_gyou_max - gyou
                thread_id = 11
                Invoke(thread_form_dlg, thread_id)
            End If

            ' If Update throws, the exception text is shown and one retry is made after OK. Only a
            ' second failure sets file_error(1).
            Try

                f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
            Catch ex As Exception
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(ex.Message, "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Try
                        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                    Catch ex2 As Exception
                        file_error(1) = 1
                    End Try
                End If
            End Try

            ' The dataset is cleared and the connection closed on both the success and the failure
            ' paths, before the next section starts.
            f2.個人情報DataSet.Clear()
            f2.OleDbConnection1.Close()

            f18.kojin_database_initial_set() '個人情報設定の情報初期設定
            sr_kojin_a.Close()

            ' The department list is saved only when the person import succeeded. The file is
            ' overwritten (append is False), with one entry per line in list order.
            If file_error(1) = 0 Then
                Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\shozoku_.txt", False, System.Text.Encoding.Default)

                ' Codes 28 and 29 are used as in the search above: first the count, then each
                ' entry by index.
                thread_id = 28
                Invoke(thread_form_dlg, thread_id)

                thread_combobox2_cnt = thread_int1

                For j = 0 To thread_combobox2_cnt - 1
                    thread_int1 = j
                    thread_id = 29
                    Invoke(thread_form_dlg, thread_id)

                    thread_combobox2_items = thread_str

                    sw.WriteLine(thread_combobox2_items)

                Next
                sw.Close()

            Else

                ' After this message the sub ends, so the group, one-touch, timer and information
                ' files are not read.
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0

                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("個人情報ファイルの読込エラーです", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            '****************************************************
            '   kogrp_a.txt                 個人－グループ調整中
            '****************************************************

            flags = 2
            ' The link file is reopened from its start. Its line count was already taken in the
            ' first pass.
            Dim sr_kogrp_a As New System.IO.StreamReader(folder_name & "\kogrp_a.txt", System.Text.Encoding.Default)
            Dim sLine_kogrp_a As String
            sLine_kogrp_a = sr_kogrp_a.ReadLine()
            a = sLine_kogrp_a.Split(",")
            ' The second header token here is padded with one trailing space.
            If a(0) = "ARS-800 " And a(1) = "DATA_KO_GRP " Then
                sLine_kogrp_a = sr_kogrp_a.ReadLine()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("個人－グループ設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    sr_kogrp_a.Close()
                    Exit Sub
                End If
            End If
            f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
            f45.個人_グループDataSet.Clear()

            f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
            ' grp_kojin_index counts the member rows added so far for each group. Slot n-1 belongs
            ' to group n, so the 1001 slots cover group numbers 1 to 1001.
            Dim grp_kojin_index(1000) As Integer
            System.Array.Clear(grp_kojin_index, 0, grp_kojin_index.Length)
            gyou = 0
            Do Until sLine_kogrp_a Is Nothing
                a = sLine_kogrp_a.Split(",")
                ' Link lines must have exactly 10 fields. Any other count is checked against the
                ' end marker.
                If a.Length = 10 Then
                    Dim newRow As DataRow
                    Dim setumei_moji As StringBuilder
                    Dim index As Integer

                    ' Val of the group number picks the counter slot, so the group field must hold
                    ' a number from 1 to 1001.
                    index = Val(a(1))

                    newRow = f45.個人_グループDataSet.個人_グループ.NewRow

                    ' Serial numbers restart at 1 for each group; for example, the third line for
                    ' group 3 gets serial 3, whatever lines for other groups came between.
                    newRow.Item("シリアル番号") = grp_kojin_index(index - 1) + 1
                    ' The group and person fields are stored as the raw text of the fields,
                    ' without Val.
                    newRow.Item("グループ番号") = a(1)
                    newRow.Item("個人情報") = a(2)

                    ' Fields 3 to 9 are joined back with commas into one setting string; for
                    ' example, fields 1,0,0,2,0,0,1 give "1,0,0,2,0,0,1".
                    setumei_moji = New StringBuilder(a(3) & ",")
                    setumei_moji.Append(a(4) & ",")
                    setumei_moji.Append(a(5) & ",")
                    setumei_moji.Append(a(6) & ",")
                    setumei_moji.Append(a(7) & ",")
                    setumei_moji.Append(a(8) & ",")
                    setumei_moji.Append(a(9))
                    newRow.Item("個人設定") = setumei_moji.ToString

                    f45.個人_グループDataSet.個人_グループ.Rows.Add(newRow)

                    grp_kojin_index(index - 1) = grp_kojin_index(index - 1) + 1
                Else
                    ' Unlike the person section, a malformed line here sets file_error(1). That
                    ' flag triggers the error message after Update.
                    If "Fentebex Ars-800 file name : kogrp_a.txt  end" = sLine_kogrp_a Then
                        Exit Do
                    Else
                        file_error(1) = 1
                    End If
                End If
                gyou += 1
                thread_id = 9
                Invoke(thread_form_dlg, thread_id) ' 進捗状況表示１つすすむ
                sLine_kogrp_a = sr_kogrp_a.ReadLine
            Loop

            ' gyou is never reset in this loop, so malformed lines still count toward the
            ' processed total.
            If gyou < grp_gyou_max Then
                thread_int1 = grp_gyou_max - gyou
                thread_id = 11
                Invoke(thread_form_dlg, thread_id)
            End If

            Try
                ' Here Update is passed the typed table itself, not the dataset and a table name.
                f45.個人_グループAdapter.Update(f45.個人_グループDataSet.個人_グループ)
            Catch ex As Exception
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show(ex.Message, "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Try
                        f45.個人_グループAdapter.Update(f45.個人_グループDataSet.個人_グループ)
                    Catch ex2 As Exception
                        file_error(1) = 1
                    End Try
                End If
            End Try

            f45.個人_グループDataSet.Clear()
            f45.OleDbConnection1.Close()

            f18.ko_grp_database_initial_set() '個人情報設定の情報初期設定
            sr_kogrp_a.Close()

            ' When this check runs, the rows from valid lines have already been written by Update.
            ' The flag only decides whether the import stops here.
            If file_error(1) <> 0 Then
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_select(1) = 0
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("個人－グループ設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            '****************************************************
            '   group_a.txt                 グループ設定調整中
            '****************************************************
            flags = 2
            ' Group lines overwrite existing rows by position instead of adding new rows.
            Dim sr_group_a As New System.IO.StreamReader(folder_name & "\group_a.txt", System.Text.Encoding.Default)
            Dim sLine_group_a As String
            sLine_group_a = sr_group_a.ReadLine()
            a = sLine_group_a.Split(",")
            If a(0) = "ARS-800 " And a(1) = "DATA_GROUP  " Then
                sLine_group_a = sr_group_a.ReadLine()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("グループ設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    sr_group_a.Close()
                    Exit Sub
                End If
            End If

            f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
            ' Fill loads the existing group rows, and the parse loop below addresses those rows by
            ' index.
            f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

            thread_str = "読込中"
            thread_id = 1
            Invoke(thread_form_dlg, thread_id)

            gyou = 0
            Do Until sLine_group_a Is Nothing
                a = sLine_group_a.Split(",")
                If a.Length > 1 Then
                    Dim row_no As Integer

                    ' Field 0 is the 1-based row number; for example, a line starting "5" replaces
                    ' row index 4. The table must already hold that row.
                    row_no = Val(a(0)) - 1
                    ' The whole field array replaces the row's values, each field going to the
                    ' column at the same position. Field order must therefore follow the table's
                    ' column order.
                    f27.グループ内容DataSet.グループ設定.Rows(row_no).ItemArray = a

                Else
                    If "Fentebex Ars-800 file name : group_a.txt  end" = sLine_group_a Then
                        Exit Do
                    Else
                        ' As in the person section, a short line that is not the marker restarts
                        ' gyou and sets only file_error(0).
                        gyou = 0
                        file_error(0) = 1
                    End If
                End If
                thread_id = 9
                Invoke(thread_form_dlg, thread_id) ' 進捗状況表示１つすすむ
                gyou += 1
                sLine_group_a = sr_group_a.ReadLine
            Loop
            sr_group_a.Close()

            ' The file may hold at most 1000 group lines. For example, 998 processed lines send 2
            ' with code 11, and more than 1000 sets file_error(1) and skips Update.
            If gyou <= 1000 Then
                thread_int1 = 1000 - gyou
                thread_id = 11
                Invoke(thread_form_dlg, thread_id)

                f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
            Else
                file_error(1) = 1
            End If
            ' The group dataset is cleared and its connection closed before the error check, so
            ' both happen on either outcome.
            f27.グループ内容DataSet.Clear()
            f27.OleDbConnection1.Close()
            If file_error(1) <> 0 Then
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("グループ設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            '****************************************************
            '       touch_a.txt         ワンタッチ調整
            '****************************************************
            flags = 2
            ' The one-touch file has no line-count pass, and its loop sends no shortfall code.
            Dim sr_touch_a As New System.IO.StreamReader(folder_name & "\touch_a.txt", System.Text.Encoding.Default)
            Dim sLine_touch_a As String
            sLine_touch_a = sr_touch_a.ReadLine()
            a = sLine_touch_a.Split(",")
            ' This second header token has no padding.
            If a(0) = "ARS-800 " And a(1) = "DATA_WANTACH" Then
                sLine_touch_a = sr_touch_a.ReadLine()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("ワンタッチ設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    sr_touch_a.Close()
                    Exit Sub
                End If
            End If

            f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"

            f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
            ' Two tables are loaded: one row per one-touch entry, and 20 group-string rows per
            ' entry.
            f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

            gyou = 0
            Do Until sLine_touch_a Is Nothing

                a = sLine_touch_a.Split(",")
                ' A one-touch line needs at least 14 fields, plus one more field from 14 on for
                ' each group counted in field 2.
                If a.Length > 13 Then
                    Dim off_index As Integer
                    Dim touch_grp_cnt As Integer
                    Dim grp_cnt As Integer
                    Dim one_grp_str As String

                    ' Field 0 is the 1-based one-touch number, and it selects an existing row to
                    ' overwrite.
                    off_index = Val(a(0)) - 1

                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("ワンタッチ名") = a(1) & ""
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("グループ設定数") = Val(a(2))

                    grp_cnt = Val(a(2))

                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("発信　本人確認メッセージ") = Val(a(3))
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("発信　情報メッセージ") = Val(a(4))
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("発信　メール") = Val(a(5))
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("発信　ポケベル") = Val(a(6))

                    ' Fields 7 to 9 are joined back into one comma-separated value.
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("通知対象") = a(7) & "," & a(8) & "," & a(9)

                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("着信　本人確認メッセージ") = Val(a(10))
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("着信　情報メッセージ") = Val(a(11))
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("人数制限RQ") = Val(a(12))
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(off_index).Item("人数制限全数") = Val(a(13))

                    ' Group IDs are packed into comma-joined chunks of up to 50 in the shared
                    ' one_group_field array. For example, 120 groups give chunks of 50, 50 and 20
                    ' in slots 0 to 2.
                    j = 0:             touch_grp_cnt = 0:            one_grp_str = ""
                    For i = 0 To grp_cnt - 1

                        ' A full chunk is stored only when the 51st item arrives, before that item
                        ' is appended. The last, partial chunk is stored after the loop.
                        If touch_grp_cnt = 50 Then
                            one_group_field(j) = one_grp_str

                            touch_grp_cnt = 0
                            one_grp_str = ""
                            j += 1

                        End If
                        If touch_grp_cnt <> 0 Then
                            one_grp_str = one_grp_str & "," & a(14 + i)
                        Else
                            one_grp_str = one_grp_str & a(14 + i)
                        End If
                        touch_grp_cnt += 1
                    Next
                    ' With a group count of 0, the loop does not run and slot 0 gets an empty
                    ' string.
                    one_group_field(j) = one_grp_str & ""

                    j += 1
                    ' The slots after the last used chunk, up to 19, are emptied, so values from a
                    ' previous line cannot leak into this one.
                    For i = j To 19
                        one_group_field(i) = ""
                    Next

                    j = 0
                    For i = 0 To 19
                        ' Each one-touch owns 20 consecutive group rows; for example, one-touch 3
                        ' (off_index 2) writes rows 40 to 59.
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(off_index * 20 + i).Item("グループ情報") = one_group_field(i)

                    Next

                Else
                    ' The same exact end-marker rule applies; any other short line restarts gyou
                    ' and sets file_error(0).
                    If "Fentebex Ars-800 file name : touch_a.txt  end" = sLine_touch_a Then
                        Exit Do
                    Else
                        gyou = 0
                        file_error(0) = 1
                    End If
                End If
                thread_id = 9
                Invoke(thread_form_dlg, thread_id) ' 進捗状況表示１つすすむ
                gyou += 1

                sLine_touch_a = sr_touch_a.ReadLine
            Loop
            sr_touch_a.Close()
            ' Both one-touch tables are written together, only when file_error(1) is still 0.
            If file_error(1) = 0 Then
                f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
                f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("ワンタッチ設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If
            ' Both datasets are cleared and the connection closed before the timer file is opened.
            f42.ワンタッチ内容DataSet.Clear()
            f42.ワンタッチ_グループDataSet.Clear()
            f42.OleDbConnection1.Close()

            flags = 2
            Dim sr_timer_a As New System.IO.StreamReader(folder_name & "\timer_a.txt", System.Text.Encoding.Default)
            Dim sLine_timer_a As String
            sLine_timer_a = sr_timer_a.ReadLine()
            a = sLine_timer_a.Split(",")
            ' The concatenation yields the token with two trailing spaces.
            If a(0) = "ARS-800 " And a(1) = "DATA_TIMER " & " " Then
                sLine_timer_a = sr_timer_a.ReadLine()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("タイマー設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    sr_timer_a.Close()
                    Exit Sub
                End If
            End If

            f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
            ' Timer rows are overwritten in place, in the table loaded here.
            f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

            gyou = 0
            Do Until sLine_timer_a Is Nothing

                a = sLine_timer_a.Split(",")
                ' Fields 14 and 15 are read as well, then one more field from 16 on for each one-touch
                ' entry given in field 2.
                If a.Length > 15 Then
                    Dim touch_grp_cnt As Integer
                    Dim grp_cnt As Integer
                    Dim one_grp_str As String

                    Dim setumei_moji As StringBuilder

                    ' Rows are addressed by the running line count gyou, not by the timer number
                    ' in field 0, so lines must come in table order. A malformed line still takes
                    ' its place in the count, so the lines after it keep their own rows.
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("タイマー番号") = Val(a(0))
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("タイマー名") = a(1)

                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("ワンタッチ設定数") = Val(a(2))
                    ' Field 2 gives how many one-touch numbers follow from field 16.
                    grp_cnt = Val(a(2))

                    ' Fields 3 to 9 are joined into one comma-separated day-of-week string.
                    setumei_moji = New StringBuilder(a(3) & ",")
                    setumei_moji.Append(a(4) & ",")
                    setumei_moji.Append(a(5) & ",")
                    setumei_moji.Append(a(6) & ",")
                    setumei_moji.Append(a(7) & ",")
                    setumei_moji.Append(a(8) & ",")
                    setumei_moji.Append(a(9))
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("曜日指定") = setumei_moji.ToString

                    ' Start time is stored as fields 10 and 11 joined by a comma, for example
                    ' "9,30". When field 10 is empty, an empty string is stored and field 11 is
                    ' ignored.
                    If a(10) <> "" Then

                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("開始時刻") = a(10) & "," & a(11)
                    Else

                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("開始時刻") = ""
                    End If
                    ' The end time follows the same rule, using fields 12 and 13.
                    If a(12) <> "" Then

                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("終了時刻") = a(12) & "," & a(13)
                    Else
                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("終了時刻") = ""
                    End If

                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("人数制限　RQ") = Val(a(14))
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item("設定人数") = Val(a(15))

                    ' This is the same 50-per-chunk packing as for one-touch groups, but only two
                    ' chunks are stored, so at most 100 entries reach the table.
                    j = 0:             touch_grp_cnt = 0:            one_grp_str = ""
                    For i = 0 To grp_cnt - 1

                        If touch_grp_cnt = 50 Then
                            one_group_field(j) = one_grp_str

                            touch_grp_cnt = 0
                            one_grp_str = ""
                            j += 1

                        End If
                        If touch_grp_cnt <> 0 Then
                            one_grp_str = one_grp_str & "," & a(16 + i)
                        Else
                            one_grp_str = one_grp_str & a(16 + i)
                        End If
                        touch_grp_cnt += 1
                    Next
                    one_group_field(j) = one_grp_str & ""

                    j += 1
                    ' Slot 1 is emptied only when a single chunk was used. When j is already 2,
                    ' the loop does not run.
                    For i = j To 1
                        one_group_field(i) = ""
                    Next

                    j = 0
                    For i = 0 To 1
                        ' The chunks go to columns 8 and 9 by ordinal, not by name, so the table's
                        ' column order matters here.
                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(gyou).Item(8 + i) = one_group_field(i)

                    Next

                Else
                    If "Fentebex Ars-800 file name : timer_a.txt  end" = sLine_timer_a Then
                        Exit Do
                    Else
                        file_error(0) = 1
                    End If
                End If
                thread_id = 9
                Invoke(thread_form_dlg, thread_id) ' 進捗状況表示１つすすむ
                gyou += 1

                sLine_timer_a = sr_timer_a.ReadLine
            Loop
            sr_timer_a.Close()
            ' Update runs only when file_error(1) is still 0.
            If file_error(1) = 0 Then
                f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("タイマー設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If
            f41.タイマー内容DataSet.Clear()
            f41.OleDbConnection1.Close()
            flags = 2

            ' The information file is parsed as multi-line records: a name line, a setting line,
            ' ten group lines, and then either the next name line or the end marker.
            Dim sr_jouho_a As New System.IO.StreamReader(folder_name & "\jouho_a.txt", System.Text.Encoding.Default)
            Dim sLine_jouho_a As String
            sLine_jouho_a = sr_jouho_a.ReadLine()
            a = sLine_jouho_a.Split(",")
            If a(0) = "ARS-800 " And a(1) = "DATA_JOUHOU " Then
                sLine_jouho_a = sr_jouho_a.ReadLine()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("情報別設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    sr_jouho_a.Close()
                    Exit Sub
                End If
            End If

            f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"

            f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
            f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
            ' Three tables are loaded, each addressed by the record index gyou.
            f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
            gyou = 0
            ' The name line must have at least 11 fields: the information name and ten destination
            ' names.
            Do Until sLine_jouho_a Is Nothing
                a = sLine_jouho_a.Split(",")
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("情報名") = a(0)

                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先１名") = a(1)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先２名") = a(2)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先３名") = a(3)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先４名") = a(4)

                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先５名") = a(5)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先６名") = a(6)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先７名") = a(7)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先８名") = a(8)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先９名") = a(9)
                f9.情報別名DataSet.Tables("情報別名").Rows(gyou).Item("通知先１０名") = a(10)
                ' The setting line must have at least 110 fields, which are read as ten blocks of
                ' 11.
                sLine_jouho_a = sr_jouho_a.ReadLine()
                a = sLine_jouho_a.Split(",")
                Dim setumei_moji As StringBuilder

                ' Destination n takes fields (n-1)*11 to (n-1)*11+10; for example, destination 3
                ' takes fields 22 to 32, joined with commas.
                setumei_moji = New StringBuilder(a(0) & ",")
                setumei_moji.Append(a(1) & ",")
                setumei_moji.Append(a(2) & ",")
                setumei_moji.Append(a(3) & ",")
                setumei_moji.Append(a(4) & ",")
                setumei_moji.Append(a(5) & ",")
                setumei_moji.Append(a(6) & ",")
                setumei_moji.Append(a(7) & ",")
                setumei_moji.Append(a(8) & ",")
                setumei_moji.Append(a(9) & ",")
                setumei_moji.Append(a(10))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先１設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(11) & ",")
                setumei_moji.Append(a(12) & ",")
                setumei_moji.Append(a(13) & ",")
                setumei_moji.Append(a(14) & ",")
                setumei_moji.Append(a(15) & ",")
                setumei_moji.Append(a(16) & ",")
                setumei_moji.Append(a(17) & ",")
                setumei_moji.Append(a(18) & ",")
                setumei_moji.Append(a(19) & ",")
                setumei_moji.Append(a(20) & ",")
                setumei_moji.Append(a(21))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先２設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(22) & ",")
                setumei_moji.Append(a(23) & ",")
                setumei_moji.Append(a(24) & ",")
                setumei_moji.Append(a(25) & ",")
                setumei_moji.Append(a(26) & ",")
                setumei_moji.Append(a(27) & ",")
                setumei_moji.Append(a(28) & ",")
                setumei_moji.Append(a(29) & ",")
                setumei_moji.Append(a(30) & ",")
                setumei_moji.Append(a(31) & ",")
                setumei_moji.Append(a(32))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先３設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(33) & ",")
                setumei_moji.Append(a(34) & ",")
                setumei_moji.Append(a(35) & ",")
                setumei_moji.Append(a(36) & ",")
                setumei_moji.Append(a(37) & ",")
                setumei_moji.Append(a(38) & ",")
                setumei_moji.Append(a(39) & ",")
                setumei_moji.Append(a(40) & ",")
                setumei_moji.Append(a(41) & ",")
                setumei_moji.Append(a(42) & ",")
                setumei_moji.Append(a(43))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先４設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(44) & ",")
                setumei_moji.Append(a(45) & ",")
                setumei_moji.Append(a(46) & ",")
                setumei_moji.Append(a(47) & ",")
                setumei_moji.Append(a(48) & ",")
                setumei_moji.Append(a(49) & ",")
                setumei_moji.Append(a(50) & ",")
                setumei_moji.Append(a(51) & ",")
                setumei_moji.Append(a(52) & ",")
                setumei_moji.Append(a(53) & ",")
                setumei_moji.Append(a(54))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先５設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(55) & ",")
                setumei_moji.Append(a(56) & ",")
                setumei_moji.Append(a(57) & ",")
                setumei_moji.Append(a(58) & ",")
                setumei_moji.Append(a(59) & ",")
                setumei_moji.Append(a(60) & ",")
                setumei_moji.Append(a(61) & ",")
                setumei_moji.Append(a(62) & ",")
                setumei_moji.Append(a(63) & ",")
                setumei_moji.Append(a(64) & ",")
                setumei_moji.Append(a(65))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先６設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(66) & ",")
                setumei_moji.Append(a(67) & ",")
                setumei_moji.Append(a(68) & ",")
                setumei_moji.Append(a(69) & ",")
                setumei_moji.Append(a(70) & ",")
                setumei_moji.Append(a(71) & ",")
                setumei_moji.Append(a(72) & ",")
                setumei_moji.Append(a(73) & ",")
                setumei_moji.Append(a(74) & ",")
                setumei_moji.Append(a(75) & ",")
                setumei_moji.Append(a(76))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先７設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(77) & ",")
                setumei_moji.Append(a(78) & ",")
                setumei_moji.Append(a(79) & ",")
                setumei_moji.Append(a(80) & ",")
                setumei_moji.Append(a(81) & ",")
                setumei_moji.Append(a(82) & ",")
                setumei_moji.Append(a(83) & ",")
                setumei_moji.Append(a(84) & ",")
                setumei_moji.Append(a(85) & ",")
                setumei_moji.Append(a(86) & ",")
                setumei_moji.Append(a(87))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先８設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(88) & ",")
                setumei_moji.Append(a(89) & ",")
                setumei_moji.Append(a(90) & ",")
                setumei_moji.Append(a(91) & ",")
                setumei_moji.Append(a(92) & ",")
                setumei_moji.Append(a(93) & ",")
                setumei_moji.Append(a(94) & ",")
                setumei_moji.Append(a(95) & ",")
                setumei_moji.Append(a(96) & ",")
                setumei_moji.Append(a(97) & ",")
                setumei_moji.Append(a(98))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先９設定") = setumei_moji.ToString

                setumei_moji = New StringBuilder(a(99) & ",")
                setumei_moji.Append(a(100) & ",")
                setumei_moji.Append(a(101) & ",")
                setumei_moji.Append(a(102) & ",")
                setumei_moji.Append(a(103) & ",")
                setumei_moji.Append(a(104) & ",")
                setumei_moji.Append(a(105) & ",")
                setumei_moji.Append(a(106) & ",")
                setumei_moji.Append(a(107) & ",")
                setumei_moji.Append(a(108) & ",")
                setumei_moji.Append(a(109))

                f9.情報別設定DataSet.Tables("情報別設定").Rows(gyou).Item("通知先１０設定") = setumei_moji.ToString

                Dim grp_no_cnt As Integer
                Dim k As Integer
                Dim retsu_cnt As Integer
                Dim grp_cnt As Integer
                Dim one_grp_str As String

                ' One line is read for each of the ten destinations, holding a group count
                ' followed by that many group numbers.
                For i = 0 To 9

                    sLine_jouho_a = sr_jouho_a.ReadLine()
                    a = sLine_jouho_a.Split(",")
                    ' A line with a single field, such as a blank one, leaves that destination's
                    ' three columns unchanged.
                    If a.Length > 1 Then

                        grp_no_cnt = 0
                        j = 0
                        one_grp_str = ""
                        ' Each destination uses three columns: the count at 1+i*3 and two chunks
                        ' after it. For example, destination index 9 uses columns 28, 29 and 30.
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(gyou).Item(1 + i * 3) = a(0)
                        ' The assignment converts the count text to Integer, so field 0 must be
                        ' numeric text or the conversion throws.
                        grp_cnt = a(0)

                        ' The same 50-per-chunk packing is used here, with two chunks per
                        ' destination.
                        For k = 0 To grp_cnt - 1

                            If j = 50 Then
                                one_group_field(grp_no_cnt) = one_grp_str

                                j = 0
                                one_grp_str = ""
                                grp_no_cnt += 1
                            End If
                            If j <> 0 Then
                                one_grp_str = one_grp_str & "," & a(1 + k)
                            Else
                                one_grp_str = one_grp_str & a(1 + k)
                            End If
                            j += 1
                        Next
                        one_group_field(grp_no_cnt) = one_grp_str & ""

                        grp_no_cnt += 1
                        For retsu_cnt = grp_no_cnt To 1
                            one_group_field(retsu_cnt) = ""
                        Next

                        j = 0
                        For k = 0 To 1
                            ' The chunks land in columns 2+i*3 and 3+i*3.
                            f9.情報別グループDataSet.Tables("情報別グループ").Rows(gyou).Item(2 + (i * 3) + j) = one_group_field(k)
                            j += 1
                        Next
                    End If
                Next

                ' The line after the tenth group line is compared with the end marker. If it is
                ' not the marker, it becomes the next record's name line.
                sLine_jouho_a = sr_jouho_a.ReadLine
                If "Fentebex Ars-800 file name : jouho_a.txt  end" = sLine_jouho_a Then
                    Exit Do
                End If

                thread_id = 9
                Invoke(thread_form_dlg, thread_id) ' 進捗状況表示１つすすむ
                gyou += 1
            Loop
            sr_jouho_a.Close()
            ' The record that meets the end marker leaves before gyou is incremented. So with a
            ' marker this check passes on six records, and when the stream simply ends it passes
            ' on five.
            If gyou <> 5 Then
                file_error(1) = 1
            End If
            If file_error(1) = 0 Then
                f9.情報別名Adapter1.Update(f9.情報別名DataSet, "情報別名")
                f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
                f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(thread_form_dlg, thread_id)
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("情報別設定ファイルの読込エラーです。", "エラー", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If
            ' file_select(1) is cleared on the success path too, once all six files have been
            ' handled.
            file_select(1) = 0
            f9.情報別名DataSet.Clear()
            f9.情報別設定DataSet.Clear()
            f9.情報別グループDataSet.Clear()
            f9.OleDbConnection1.Close()

            ' flags was set to 2 in each section, so a value of 0 here means that no section was
            ' reached.
            If flags = 0 Then
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("通知先登録のファイルが見つかりませんでした。", "警告", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    file_select(1) = 0
                    Close()
                    Exit Sub
                End If
            Else
                ' For example, 100 person data lines and 250 link data lines send 350 with code
                ' 41.
                thread_int1 = ko_gyou_max + grp_gyou_max
                thread_id = 41
                Invoke(thread_form_dlg, thread_id)
            End If
        End If
    End Sub

End Class
