' Imports contact records from an Excel workbook and mail templates from a comma-separated text
' file into Access tables. Progress goes to the form by setting shared fields such as thread_id,
' thread_str and thread_int1, then passing thread_id to thread_form_dlg through Invoke.
' file_xls_tsuuch opens the workbook twice: once only to count the filled cells in column A from
' row 3, and again to read that many rows into the dataset on f2, which its adapter then saves.
' Department names met along the way are checked against a list read back item by item through the
' same delegate, and that list is later written to shozoku_.txt. file_csv_mail overwrites existing
' rows of the mail table on f17 by row number. The workbook import uses index 1 of file_error and
' file_select, and the mail import uses index 4.
Imports System.IO
Imports Microsoft.Office.Interop
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Text

Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reaches the form only through Invoke on thread_form_dlg, with thread_int1 and thread_str
    ''' carrying values both ways, so each thread_id and its argument fields must be set just before
    ''' the Invoke call that uses them.
    ''' </summary>
    Public Sub file_xls_tsuuch()
        Dim xls_file As Excel.Application
        Dim xls_bk As Excel.Workbook
        Dim xls_sheet As Excel.Worksheet
        Dim xls_row As Integer
        Dim xls_rowsu As Integer
        Dim col As Object(,)
        Dim i, kaisu, utu, offset As Integer
        Dim kanri_bango, furi_kanri As String
        Dim shozoku As String
        Dim table_row As DataRow
        Dim strm As StreamWriter


        folder_name = _Application_StartupPath & "\Ars800V1\file\xls"
        ' When the workbook is missing, the method ends after the dialog with file_error(1) set,
        ' and nothing is read or saved.
        If (System.IO.File.Exists(folder_name & "\" & kojin_file_xls) = False) Then
            Dim dr As DialogResult = MessageBox.Show("通知先登録のファイルが見つかりませんでした。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dr = System.Windows.Forms.DialogResult.OK Then
                file_select(1) = 0
                thread_str = "エラー"
                thread_id = 1
                Invoke(Me.thread_form_dlg, thread_id)
                file_error(1) = 1
                Exit Sub
            End If
        Else

            thread_id = 39
            Invoke(Me.thread_form_dlg, thread_id)
            f18.tsuuchisaki_data_initial()
            f18.access_haitekika_set()

            ' The check for flags = 0 at the end of this branch reads this value.
            flags = 1

            Try
                ' Opens the workbook read-only (third argument True). If CreateObject itself
                ' fails, xls_file stays Nothing, and only the dialog and flag reset below run.
                xls_file = CreateObject("Excel.Application")
                xls_file.Workbooks.Open(folder_name & "\" & kojin_file_xls, , True)
            Catch ex As Exception
                ' Quits and releases a started Excel instance so no background Excel process is
                ' left behind when the workbook cannot be opened.
                If (xls_file IsNot Nothing) Then
                    xls_file.Quit()
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_file)
                    xls_file = Nothing
                End If
                Dim dr As DialogResult = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If dr = System.Windows.Forms.DialogResult.OK Then
                    ' Every file_select slot, not just index 1, is cleared on this error.
                    file_select(0) = 0
                    file_select(1) = 0
                    file_select(2) = 0
                    file_select(3) = 0
                    file_select(4) = 0
                    file_select(5) = 0
                    file_select(6) = 0
                    file_error(1) = 1
                    thread_str = "エラー"
                    thread_id = 1
                    Invoke(Me.thread_form_dlg, thread_id)
                    Exit Sub
                End If
            End Try
            xls_file.Visible = False
            xls_bk = xls_file.Workbooks.Item(1)
            xls_sheet = xls_bk.Worksheets.Item(1)

            xls_row = 3
            xls_rowsu = 0
            ' EntireColumn.Value returns a 1-based two-dimensional array covering the whole
            ' column, so col(xls_row, 1) is the cell in sheet row xls_row.
            col = xls_sheet.Range("A" & xls_row).EntireColumn.Value

            ' Counts the filled cells in column A from row 3 down to the first empty one, at most
            ' 10000. Example: A3 to A7 filled and A8 empty gives xls_rowsu 5.
            While xls_rowsu < 10000
                ' An empty cell yields Nothing, and comparing a string with Nothing in VB also
                ' matches the empty string, so a cell holding empty text ends the count too.
                If CStr(col(xls_row, 1)) = Nothing Then
                    Exit While
                End If
                xls_rowsu = xls_rowsu + 1
                xls_row = xls_row + 1
            End While
            ' An empty column still gives a count of 1. The reading loop then stops at once,
            ' because A3 is empty.
            If (xls_rowsu = 0) Then
                xls_rowsu = 1
            End If


            ' This first Excel session exists only to get kaisu, which is sent as thread_int1 with
            ' thread_id 40 before reading starts.
            kaisu = xls_rowsu
            If (xls_bk IsNot Nothing) Then
                Try
                    xls_bk.Close()
                Finally
                    Try

                        Dim exitcode As Integer
                        ' ReleaseComObject returns the remaining reference count, so looping until
                        ' it reaches zero drops every runtime reference and lets the Excel process
                        ' exit after Quit. Release errors are swallowed so the application object
                        ' below is still quit.
                        Do
                            exitcode = System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_sheet)
                        Loop While exitcode > 0

                        Do
                            exitcode = System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_bk)
                        Loop While exitcode > 0
                    Catch
                    End Try
                End Try
            End If

            If (xls_file IsNot Nothing) Then
                Try
                    xls_file.Quit()
                Finally
                    Dim exitcode As Integer
                    Do
                        exitcode = System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_file)
                    Loop While exitcode > 0
                End Try
            End If

            xls_sheet = Nothing
            xls_bk = Nothing
            xls_file = Nothing

            ' A second Excel session reads the rows. The Finally block below closes and releases
            ' it even if reading throws. With no Catch, though, the exception still leaves the
            ' method, and the save below is skipped.
            Try
            xls_file = CreateObject("Excel.Application")
            xls_file.Workbooks.Open(folder_name & "\" & kojin_file_xls, , True)
            xls_file.Visible = False
            xls_bk = xls_file.Workbooks.Item(1)
            xls_sheet = xls_bk.Worksheets.Item(1)

            thread_int1 = kaisu
            thread_id = 40
            Invoke(Me.thread_form_dlg, thread_id)
            ' Fill loads the existing table before any rows are added, so the Update below inserts
            ' only the rows added in this run.
            f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
            f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

            ' kojin counts the rows added in this run, and each new row's オフセット値 is kojin + 1, so
            ' the first added row gets 1.
            kojin = 0
            thread_id = 27
            Invoke(Me.thread_form_dlg, thread_id)
            xls_row = 3
            xls_rowsu = 0
            ' Reads at most kaisu rows, starting again at row 3 as in the counting pass.
            While xls_rowsu < kaisu
                ' EntireRow.Value gives a 1-by-n array, so col(1, n) is column n of the current
                ' row.
                col = xls_sheet.Range("A" & xls_row).EntireRow.Value
                kanri_bango = col(1, 1)
                furi_kanri = col(1, 3)
                ' Reading ends at the first row whose column A or column C is empty, even if fewer
                ' than kaisu rows were read.
                If Not (kanri_bango <> "" And furi_kanri <> "") Then
                    Exit While
                End If
                utu = 0
                ' The duplicate check compares column A with 管理番号 in the first kojin rows of the
                ' table, and these include rows filled from the database when any exist. A match
                ' skips the row without adding it.
                If kojin <> 0 Then
                    For i = 0 To kojin - 1
                        If kanri_bango = f2.個人情報DataSet.個人情報.Rows(i).Item("管理番号") Then
                            utu = 1
                            Exit For
                        End If
                    Next
                End If
                If utu = 0 Then
                    table_row = f2.個人情報DataSet.Tables("個人情報").NewRow
                    offset = kojin + 1
                    table_row("オフセット値") = offset       '個人情報のオフセット値
                    kanri_bango = col(1, 1) & ""          '個人情報の管理ナンバー
                    table_row("管理番号") = kanri_bango
                    kanri_bango = col(1, 2) & ""          '個人情報の名前
                    table_row("名前") = kanri_bango
                    kanri_bango = col(1, 3) & ""          '個人情報のＩＤ(認証番号)
                    table_row("ＩＤ(認証番号)") = kanri_bango
                    kanri_bango = col(1, 4) & ""
                    ' Val reads the leading number of column D. Example: "3" gives rank 3, while
                    ' an empty cell or text such as "abc" gives 0 and is stored as 6, as is 6
                    ' itself.
                    If Val(kanri_bango) <> 0 And Val(kanri_bango) <> 6 Then
                        table_row("呼出ランク") = Val(kanri_bango)       '個人情報の呼出ランク
                    Else
                        table_row("呼出ランク") = 6                     '個人情報の呼出ランク
                    End If

                    kanri_bango = col(1, 5) & ""
                    table_row("所属名") = kanri_bango
                    shozoku = Trim(kanri_bango)
                    ' A non-empty department name is checked against the list read through
                    ' thread_id 28, which returns the count in thread_int1, and thread_id 29,
                    ' which returns the item at index thread_int1 in thread_str. For an empty
                    ' list, the name is sent with thread_id 31. For a name not found in a
                    ' non-empty list, it is sent with thread_id 30.
                    If (shozoku <> "") Then
                        utu = 0
                        thread_id = 28
                        Invoke(Me.thread_form_dlg, thread_id)
                        thread_combobox2_cnt = thread_int1
                        If (thread_combobox2_cnt <> 0) Then
                            For i = 0 To thread_combobox2_cnt - 1
                                thread_int1 = i
                                thread_id = 29
                                Invoke(Me.thread_form_dlg, thread_id)
                                thread_combobox2_items = thread_str
                                If thread_combobox2_items = shozoku Then
                                    utu = 1
                                    Exit For
                                End If
                            Next
                        Else
                            thread_str = shozoku
                            thread_id = 31
                            Invoke(Me.thread_form_dlg, thread_id)
                            utu = 1
                        End If
                        If (utu = 0) Then
                            thread_str = shozoku
                            thread_id = 30
                            Invoke(Me.thread_form_dlg, thread_id)
                        End If
                    End If

                    kanri_bango = col(1, 6) & ""          '個人情報の電話番号１
                    table_row("電話番号１") = kanri_bango
                    kanri_bango = col(1, 7) & ""          '個人情報の電話番号２
                    table_row("電話番号２") = kanri_bango
                    kanri_bango = col(1, 8) & ""          '個人情報の電話番号３
                    table_row("電話番号３") = kanri_bango
                    ' The 使用 and 内外指定 columns go through Val, so blank or non-numeric cells are
                    ' stored as 0.
                    kanri_bango = col(1, 9) & ""          '個人情報の電話番号１　使用
                    table_row("電話番号１　使用") = Val(kanri_bango)
                    kanri_bango = col(1, 10) & ""         '個人情報の電話番号２　使用
                    table_row("電話番号２　使用") = Val(kanri_bango)
                    kanri_bango = col(1, 11) & ""         '個人情報の電話番号３　使用
                    table_row("電話番号３　使用") = Val(kanri_bango)
                    kanri_bango = col(1, 12) & ""         '個人情報の電話番号１　内外指定
                    table_row("電話番号１　内外指定") = Val(kanri_bango)
                    kanri_bango = col(1, 13) & ""         '個人情報の電話番号２　内外指定
                    table_row("電話番号２　内外指定") = Val(kanri_bango)
                    kanri_bango = col(1, 14) & ""         '個人情報の電話番号３　内外指定
                    table_row("電話番号３　内外指定") = Val(kanri_bango)
                    kanri_bango = col(1, 15) & ""         '個人情報のメールアドレス１
                    table_row("メールアドレス１") = kanri_bango
                    kanri_bango = col(1, 16) & ""         '個人情報のメールアドレス２
                    table_row("メールアドレス２") = kanri_bango
                    kanri_bango = col(1, 17) & ""         '個人情報のメールアドレス　選択
                    table_row("メールアドレス　選択") = Val(kanri_bango)
                    kanri_bango = col(1, 18) & ""         '個人情報のポケベル番号１
                    table_row("ポケベル番号１") = kanri_bango
                    kanri_bango = col(1, 19) & ""         '個人情報のポケベル使用
                    table_row("ポケベル使用") = Val(kanri_bango)
                    kanri_bango = col(1, 20) & ""         '個人情報のポケベル番号１　内外指定
                    table_row("ポケベル番号１　内外指定") = Val(kanri_bango)
                    ' This column is stored as text, unlike the other numeric flag columns.
                    kanri_bango = col(1, 21) & ""         '個人情報のポケベル番号１　最大送信桁数
                    table_row("ポケベル番号１　最大送信桁数") = kanri_bango
                    kanri_bango = col(1, 22) & ""         '個人情報の個人別停止
                    table_row("個人別停止") = Val(kanri_bango)
                    kanri_bango = col(1, 23) & ""         '個人情報の住所
                    table_row("住所") = kanri_bango
                    kanri_bango = col(1, 24) & ""         '個人情報のメモ
                    table_row("メモ") = kanri_bango

                    f2.個人情報DataSet.個人情報.Rows.Add(table_row)
                    kojin += 1

                End If

                ' Sent once for each row read, including rows skipped as duplicates.
                thread_id = 9
                Invoke(Me.thread_form_dlg, thread_id)
                xls_rowsu = xls_rowsu + 1
                xls_row = xls_row + 1
            End While

            thread_id = 10
            Invoke(Me.thread_form_dlg, thread_id)
            Finally

            ' This is the same full release as after the counting pass. Because it runs in
            ' Finally, Excel is released even when reading fails.
            If (xls_bk IsNot Nothing) Then
                Try
                    xls_bk.Close()
                Finally
                    Try

                        Dim exitcode As Integer
                        Do
                            exitcode = System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_sheet)
                        Loop While exitcode > 0

                        Do
                            exitcode = System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_bk)
                        Loop While exitcode > 0
                    Catch
                    End Try
                End Try
            End If

            If (xls_file IsNot Nothing) Then
                Try
                    xls_file.Quit()
                Finally

                    Dim exitcode As Integer
                    Do
                        exitcode = System.Runtime.InteropServices.Marshal.ReleaseComObject(xls_file)
                    Loop While exitcode > 0
                End Try
            End If

            xls_sheet = Nothing
            xls_bk = Nothing
            xls_file = Nothing
            End Try


            ' A failed save is tried once more after the error dialog. A second failure marks the
            ' import as failed.
            Try
                f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
            Catch ex As Exception
                Dim dr As DialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If dr = System.Windows.Forms.DialogResult.OK Then
                    Try
                        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                    Catch ex2 As Exception
                        file_error(1) = 1
                    End Try
                End If
            End Try

            ' The dataset is emptied whether or not the save succeeded, so rows from a failed save
            ' are not kept for a later attempt.
            f2.個人情報DataSet.Clear()
            f2.OleDbConnection1.Close()
            f18.kojin_database_initial_set()

            ' file_error(1) is not cleared in this method, so a flag left by earlier code also
            ' takes the error path here.
            If (file_error(1) = 0) Then
                thread_str = "終了"
                thread_id = 1
                Invoke(Me.thread_form_dlg, thread_id)

                ' Overwrites shozoku_.txt (append False) in the system default encoding with every
                ' item read back through thread_id 28 and 29, one per line.
                strm = New StreamWriter(_Application_StartupPath & "\Ars800V1\shozoku_.txt", False, Encoding.Default)

                thread_id = 28
                Invoke(Me.thread_form_dlg, thread_id)

                thread_combobox2_cnt = thread_int1
                For i = 0 To thread_combobox2_cnt - 1
                    thread_int1 = i
                    thread_id = 29
                    Invoke(Me.thread_form_dlg, thread_id)
                    thread_combobox2_items = thread_str
                    strm.WriteLine(thread_combobox2_items)
                Next
                strm.Close()
            Else
                thread_str = "エラー"
                thread_id = 1
                Invoke(Me.thread_form_dlg, thread_id)
                file_error(1) = 1
                file_select(1) = 0
                Dim dr As DialogResult = MessageBox.Show("個人情報ファイルの読込エラーです", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If dr = System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            file_select(1) = 0

            ' flags was set to 1 above, so this dialog appears only if flags is changed elsewhere
            ' during the import.
            If (flags = 0) Then
                Dim dr As DialogResult = MessageBox.Show("個人情報のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If dr = System.Windows.Forms.DialogResult.OK Then
                    file_select(1) = 0

                    thread_str = "エラー"
                    thread_id = 1
                    Invoke(Me.thread_form_dlg, thread_id)
                    file_error(1) = 1

                End If
            End If
        End If
    End Sub

    Public Sub file_csv_mail()
        folder_name = _Application_StartupPath & "\Ars800V1\file\csv"

        'メール設定の読込み
        If (System.IO.File.Exists(folder_name & "\mails_.txt") = False) Then
            file_select(4) = 0
            thread_str = "終了"
            thread_id = 5
            Invoke(Me.thread_form_dlg, thread_id)
            Exit Sub
        End If
        flags = 1

        Dim strm As New StreamReader(folder_name & "\mails_.txt", _
                           System.Text.Encoding.Default)
        Try
        ''１行目読み込み
        Dim line As String = strm.ReadLine()
        thread_id = 35
        Invoke(Me.thread_form_dlg, thread_id)

        Dim j As Integer = 0
        Dim mail_name As String
        f18.mails_initial_set()
        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        ' Only rows already in the filled table are changed. The file never adds rows.
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
        While line IsNot Nothing
            Dim arraw() = line.Split(","c)
            ' The first field picks the row, counting from 1. Val reads its leading number, so
            ' "3abc" selects the third row, while "0" or a value past Rows.Count is rejected.
            If arraw.Length = 5 AndAlso Val(arraw(0)) >= 1 AndAlso Val(arraw(0)) <= f17.メール内容_DataSet.Tables("メール").Rows.Count Then
                f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール名") = arraw(1)
                f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("ＳＵＢＪＥＣＴ") = arraw(2)
                ' The body is split into 255-character chunks across three columns. Example: a
                ' 600-character body gives characters 1 to 255, 256 to 510, and 511 to 600 (90
                ' characters). Mid in the last branch takes everything from character 511, so a
                ' body over 765 characters puts more than 255 into メール内容３.
                Dim len_ As Integer = Len(arraw(3))
                If len_ <= 255 Then
                    mail_name = arraw(3)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容") = mail_name & ""
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容２") = ""
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容３") = ""
                ElseIf len_ <= 510 Then
                    mail_name = Strings.Left(arraw(3), 255)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容") = mail_name & ""
                    mail_name = Mid(arraw(3), 256, len_ - 255)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容２") = mail_name & ""
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容３") = ""
                Else
                    mail_name = Strings.Left(arraw(3), 255)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容") = mail_name & ""
                    mail_name = Mid(arraw(3), 256, 255)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容２") = mail_name & ""
                    mail_name = Mid(arraw(3), 511, len_ - 510)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("メール内容３") = mail_name & ""
                End If
                ' Each updated row also has both attachment flags reset to 0.
                f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("添付　発信時刻") = Val(arraw(4))
                f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("添付　メールアドレス") = 0
                f17.メール内容_DataSet.Tables("メール").Rows(Val(arraw(0)) - 1).Item("添付　ＵＲＬ") = 0
            Else
                ' A line without exactly five comma-separated fields, or with a row number outside
                ' the table, only raises the flag, and reading goes on. Any flagged line blocks the
                ' save below. A comma inside the
                ' subject or body changes the field count.
                file_error(4) = 1
            End If
            thread_id = 21
            Invoke(Me.thread_form_dlg, thread_id)
            j += 1
            '２行目以降読み込み
            line = strm.ReadLine()
        End While
        thread_id = 22
        Invoke(Me.thread_form_dlg, thread_id)
        ' file_error(4) is never cleared in this method, so a flag set before the call also blocks
        ' the save.
        If (file_error(4) = 0) Then
            thread_str = "終了"
            thread_id = 5
            Invoke(Me.thread_form_dlg, thread_id)
            f17.メール内容Adapter1.Update(f17.メール内容_DataSet, "メール")
        Else
            thread_str = "エラー"
            thread_id = 5
            Invoke(Me.thread_form_dlg, thread_id)
        End If
        ' The dataset is cleared and the connection closed whether or not the save ran.
        f17.メール内容_DataSet.Clear()
        f17.OleDbConnection1.Close()
        file_select(4) = 0
        Finally
            ' The reader is closed even if Fill, Update or parsing throws, and the exception still
            ' leaves the method.
            strm.Close()
        End Try
        ' flags was set to 1 before reading, so this dialog and Me.Close are reached only if flags
        ' is changed elsewhere meanwhile.
        If (flags = 0) Then
            Dim dr As DialogResult = MessageBox.Show("メール設定のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dr = System.Windows.Forms.DialogResult.OK Then
                file_select(4) = 0
                Me.Close()
            End If
        End If
    End Sub
End Class
