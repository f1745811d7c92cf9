Option Explicit On
Imports System.IO
Imports System.IO.Ports


Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads fixed cells from the first sheet of shoki_file_xls and writes them into seven tables
    ''' of 設定.mdb and into pop3_smtp_trk. One row counter i runs through every section in a fixed
    ''' order, so inserting or removing one sheet row shifts every later read. Each section calls
    ''' Update before the next one starts. A blank required cell jumps to END_LABEL, which leaves
    ''' the earlier sections already written and the current and later ones unwritten.
    ''' </summary>
    Public Sub file_xls_shoki()
        ' Starts as Nothing because the cleanup after END_LABEL tests it with Is Nothing before
        ' calling Quit and releasing it.
        Dim xlsApp As Microsoft.Office.Interop.Excel.Application = Nothing
        ' folder_name is not declared in this method, so this assignment replaces a value held
        ' outside it. The workbook is then expected at the startup path plus \Ars800V1\file\xls\
        ' plus shoki_file_xls.
        folder_name = _Application_StartupPath & "\Ars800V1\file\xls"
        ' Has no initializer. It is set only after the workbook opens, and the cleanup after
        ' END_LABEL tests it before closing anything.
        Dim xlsBooks As Microsoft.Office.Interop.Excel.Workbook
        Dim xlsSheet As Microsoft.Office.Interop.Excel.Worksheet
        ' i is the 1-based sheet row and is never reset between sections. The last row of a
        ' section plus that section's gap gives the first row of the next one, for example 19 + 3
        ' = 22.
        Dim i As Integer
        ' j is reused. In the board loops it is the column offset, and in the test-call loop it is
        ' the table row index 0 to 35.
        Dim j As Integer
        ' Used only in the test-call loop, where it counts entries inside the current block of 12.
        Dim ii As Integer
        ' Holds one board row as comma-joined text. It is reset to empty before each board loop so
        ' the first value gets no leading comma.
        Dim xls_data As String
        ' Every cell read in the method goes through this one variable. Range.Value is an Object,
        ' and assigning it to a String here compiles only with Option Strict Off, which converts
        ' it implicitly.
        Dim xls As String

        ' The file is looked for only under folder_name, which is built just above from
        ' _Application_StartupPath.
        If System.IO.File.Exists(folder_name & "\" & shoki_file_xls) = False Then
            ' MessageBox.Show blocks until the dialog is closed, so the error report through
            ' thread_form_dlg happens only after the user has dismissed the warning.
            Dim result As DialogResult = MessageBox.Show("初期設定のファイルが見つかりませんでした。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If (result = DialogResult.OK) Then
                file_select(0) = 0
                ' Set before Invoke because Invoke runs thread_form_dlg on the form's thread and
                ' waits for it to return, and thread_str must be in place when it does.
                thread_str = "エラー"
                ' thread_id 0 with thread_str "エラー" is the same pair sent after END_LABEL on a
                ' failed import, so both failure paths report the same way.
                thread_id = 0
                ' thread_id is stored in the shared field and is also passed as the delegate
                ' argument, so the handler receives the value set on the line above.
                Me.Invoke(thread_form_dlg, thread_id)
                ' Records the failure in file_error(0) before returning. Nothing is opened on this
                ' path, so there is nothing to release.
                file_error(0) = 1
                Return
            End If
        Else
            ' Set to 1 only on the path where the file exists, before Excel is started. Nothing in
            ' this method sets it back.
            flags = 1
            ''ワークブックを開く
            Try
                ' CreateObject starts a new Excel instance through its COM ProgID. If Excel is not
                ' installed this throws, and control moves to the Catch below.
                xlsApp = CreateObject("Excel.Application")
                ' The third argument opens the workbook read-only, so the import never changes the
                ' file on disk.
                xlsApp.Workbooks.Open(folder_name & "\" & shoki_file_xls, , True)
            Catch
                ' Clears all seven file_select entries when Excel cannot be started or the file
                ' cannot be opened.
                file_select(0) = 0
                file_select(1) = 0
                file_select(2) = 0
                file_select(3) = 0
                file_select(4) = 0
                file_select(5) = 0
                file_select(6) = 0
                ' This Catch covers both a failure to start Excel and a failure to open the
                ' workbook. The message and the flags are the same for both, so the caller cannot
                ' tell which one happened.
                file_error(0) = 1
                Dim result As DialogResult = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If (result = DialogResult.OK) Then
                    Return
                End If
            End Try

            ' Keeps the Excel instance hidden while cells are read.
            xlsApp.Visible = False

            'ブックを指定
            xlsBooks = xlsApp.Workbooks(1)
            'シートを指定
            xlsSheet = xlsBooks.Worksheets(1)

            ' Sent once, after the sheet is bound and before any cell is read. Mid-section calls
            ' later send 6, and the final calls send 0 and 7.
            thread_id = 32
            Me.Invoke(thread_form_dlg, thread_id)

            ' Rows start at 1 and the first data row is row 3, which holds the board 1 cells.
            i = 1
            ' Every section points its own connection at the same 設定.mdb and closes it after its
            ' Update.
            f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Fill opens the connection if it is closed and closes it again afterwards, so no
            ' explicit Open is needed. All edits below change only the in-memory Rows(0) of 回線設定
            ' until the Update at the end of this section.
            f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")
            ' Board 1 is row 3, board 2 is row 5 and board 3 is row 7. The single-cell values then
            ' run from row 8 (ＤＴ確認) to row 19 (リモコン着信回数).
            i = i + 2
            '-----------------------------------------------------------------------------------------
            j = 0
            xls_data = ""
            Do While j < 12
                ' Cells is 1-based, so columns 2+j cover B to M, which is 12 cells. A numeric cell
                ' converts to its text, for example 3 becomes "3". A blank cell gives Nothing,
                ' which VB compares equal to "", so it takes the error path.
                xls = xlsSheet.Cells(i, 2 + j).Value
                ' The test treats Nothing and the empty string the same way, so a cell whose
                ' formula returns "" also counts as blank and stops the import.
                If xls <> "" Then
                    If xls_data <> "" Then
                        ' Joins the 12 cells with commas, for example 1, 0 and 2 become "1,0,2". A
                        ' full row always has 11 commas because any blank cell stops the import
                        ' before the join completes.
                        xls_data = xls_data & "," & xls
                    Else
                        ' The first non-empty cell starts the string. Later cells are appended
                        ' after a comma, so "1" then "0" gives "1,0".
                        xls_data = xls
                    End If
                Else
                    ' The flag is set before the jump because nothing else records that a required
                    ' cell was blank. The jump itself does not say which cell it was.
                    file_error(0) = 1
                    ' Jumping here skips the Update of this section and every later one. Workbook
                    ' cleanup at END_LABEL still runs.
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                j = j + 1
            Loop
            ' Rows(0) is the only row updated, so Fill must return at least one row; an empty
            ' table throws here.
            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ボード１") = xls_data
            ' Board rows are two apart, so this moves from row 3 to row 5, and rows 4 and 6 are
            ' never read.
            i = i + 2

            j = 0
            xls_data = ""
            Do While j < 12
                xls = xlsSheet.Cells(i, 2 + j).Value
                If xls <> "" Then
                    If xls_data <> "" Then
                        xls_data = xls_data & "," & xls
                    Else
                        xls_data = xls
                    End If
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                j = j + 1
            Loop
            ' Board 2 is joined from row 5 in exactly the same way as board 1, so a blank cell
            ' anywhere in B to M of that row stops the import here.
            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ボード２") = xls_data
            i = i + 2

            j = 0
            xls_data = ""
            Do While j < 12
                xls = xlsSheet.Cells(i, 2 + j).Value
                If xls <> "" Then
                    If xls_data <> "" Then
                        xls_data = xls_data & "," & xls
                    Else
                        xls_data = xls
                    End If
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                j = j + 1
            Loop
            ' Board 3 comes from row 7. Because the jump skips the Update, board 1 and board 2 are
            ' not saved either when this row has a gap.
            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ボード３") = xls_data
            ' Advances only one row here, not two, because the single-value rows follow board 3
            ' directly, starting at row 8.
            i = i + 1

            ' From here on, each value is one cell in column B, and i moves down one row per
            ' value.
            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Val reads the leading number and ignores spaces: "30" gives 30, "2.5" gives 2.5
                ' and "12abc" gives 12. Text with no leading digits gives 0 instead of an error,
                ' so a non-numeric cell passes the blank check and is stored as 0.
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ＤＴ確認") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ＰＢＸ発信") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            ' Stored as the cell text with no blank check, so this field may be empty. The same
            ' applies to every assignment here that uses xls without Val.
            xls = xlsSheet.Cells(i, 2).Value
            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ＰＢＸ外線番号") = xls

            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("外線応答判定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("外線時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("内線応答判定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("内線時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("呼出時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("着信ベル回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("回線閉塞時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("トーキ判定") = Val(xls)
                ' The thread_id of 6 is sent right after this field is stored. The same value is
                ' sent at scattered points in the later sections, each time between one stored
                ' value and the next read.
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 19 is the last row of this section. The Update below runs only if every
                ' required cell from row 3 through row 19 was non-blank.
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("リモコン着信回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If

            ' Update writes the changed row back to 設定.mdb. Clear empties the DataSet so a later
            ' Fill into it starts from no rows.
            f4.設定Adapter1.Update(f4.Kaisen_DataSet, "回線設定")
            f4.Kaisen_DataSet.Clear()
            ' Leaves f4's connection closed. OleDbConnection throws if its ConnectionString is
            ' changed while it is open, and each section sets the connection string again before
            ' its Fill.
            f4.OleDbConnection1.Close()
            '------------------------------------------------------------------------------------------------
            f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Loads 通知設定(1). As in the previous section, only Rows(0) of the table is written.
            f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
            ' Skips two rows between sections. The notification fields run from row 22 to row 51
            ' (タイムスタンプ).
            i = i + 3

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 22 is the first notification field. Rows 20 and 21 are skipped by the
                ' three-row step above.
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ使用") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ送出回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージポーズ時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1


            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージ送出回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージポーズ時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' ＩＤ種別 at row 27 is required, while 不特定ＩＤ番号 on the next row is stored as text even
                ' when it is blank.
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ種別") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("不特定ＩＤ番号") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ未確認後の情報メッセージ送出") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知設定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　話中") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不応答") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不明") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　トーキ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知間隔") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Rows 37 to 40 hold the four 通知方式 flags in the order 選択, 追っかけ, 順位 and ワンタッチ. All
                ' four are required.
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　選択") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　追っかけ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　順位") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　ワンタッチ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止　設定方式") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ポケベルデータのポーズ時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　本人確認メッセージ番号") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベルデータ番号") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベル設定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メールデータ番号") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メール設定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限　設定内容") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 51 closes the notification block. A blank here stops the import before this
                ' section's Update, so none of rows 22 to 51 are saved, while 回線設定 already is.
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("タイムスタンプ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If

            ' Reached only if no jump happened in rows 22 to 51, so the row goes to the database
            ' with every field from this section already set.
            f5.通知１Adapter1.Update(f5.Tsuchi1_DataSet, "通知設定(1)")
            f5.Tsuchi1_DataSet.Clear()
            f5.OleDbConnection1.Close()
            '--------------------------------------------------------------------------------
            f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Loads 共通設定. Its rows start at row 54, three rows after the notification block ended
            ' at row 51.
            f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")
            ' The common settings run from row 54 to row 88 (ＩＤ確認リトライ回数). The four answers each
            ' take six rows, starting at rows 56, 62, 68 and 74.
            i = i + 3

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("通知　ＹＥＳ／ＮＯ判定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答ダイヤル　入力桁") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' The answer dial values, names and mail answers are stored as text and may be blank.
            ' Only the numeric answer fields are required.
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　ダイヤル値") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Each answer block follows the same order: dial value (text), message (number),
                ' name (text), notification target (number), time answer (number) and mail answer
                ' (text). So three of its six rows must be non-blank.
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　メッセージ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　名前") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　通知対象") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　時刻回答") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　メール回答") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　ダイヤル値") = xls
            thread_id = 6
            Me.Invoke(thread_form_dlg, thread_id)
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　メッセージ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　名前") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　通知対象") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　時刻回答") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　メール回答") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　ダイヤル値") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　メッセージ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　名前") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　通知対象") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　時刻回答") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　メール回答") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　ダイヤル値") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　メッセージ") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　名前") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　通知対象") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　時刻回答") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　メール回答") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Row 80 is stored as text with no check, and it comes right after the last answer
            ' block ends at row 79.
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("情報メッセージ繰返しダイヤル値") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答確認メッセージ送出") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("時刻確認メッセージ送出") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Rows 83 and 84 hold the YES and NO dial values as text, and both may be blank.
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("確認ＹＥＳダイヤル値") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("確認ＮＯダイヤル値") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("並行印字") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("通知先メッセージ録音") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("外部ブザー") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 88 is the last common setting. A blank here discards every change made to
                ' 共通設定 in this run.
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("ＩＤ確認リトライ回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If

            ' Saves 共通設定 only after all 35 rows from 54 to 88 have been read. The two earlier
            ' tables were already saved by their own Updates.
            f28.共通Adapter1.Update(f28.Kyoutsu_DataSet, "共通設定")
            f28.Kyoutsu_DataSet.Clear()
            f28.OleDbConnection1.Close()
            '----------------------------------------------------------------------------------
            i = i + 3

            ' The three-row gap for this section is added before the connection is set up, not
            ' after Fill as in the earlier sections. Either way, the first row read is row 91.
            f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' The column 着信設定 has the same name as the table it belongs to, and it is read
                ' from row 91.
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージ使用") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージ送出回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージポーズ時間") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　情報メッセージ送出回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　情報メッセージポーズ時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ＩＤ種別") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Row 98 is stored as text, so an unspecified ID number may be left blank.
            f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　不特定ＩＤ番号設定") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ＩＤ未確認後の情報メッセージ送出") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ＹＥＳ／ＮＯ回答") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ナンバーＤ使用") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 102 is the last incoming-call field. The section covers 12 rows, from 91 to
                ' 102.
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信待受け時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If

            ' Saves 着信設定. From this point on, a later jump leaves four tables saved.
            f6.着信Adapter1.Update(f6.Chakusin_DataSet, "着信設定")
            f6.Chakusin_DataSet.Clear()
            f6.OleDbConnection1.Close()
            '-----------------------------------------------------------------------------------------------------------------
            i = i + 3

            f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Loads パスワード. Its first row is 105, which is 102 plus the three-row step.
            f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")

            xls = xlsSheet.Cells(i, 2).Value
            ' This check differs from the other sections. Only a Val of 2 or more stops the
            ' import. Blank gives Val 0 and passes, so a blank cell is stored as 0. Text with no
            ' leading number also gives 0.
            If Val(xls) < 2 Then
                ' Accepts 0, 1 and any value below 2. For example, "-1" gives -1 and "1.9" gives
                ' 1.9, and both pass. Only values such as "2" or "5" stop the import.
                f12.Password_DataSet.パスワード.Rows(0)("通知起動") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("メッセージ録音消去") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("メッセージ再生") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("通知結果確認") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("印刷") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("カード読書") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("通知先内容確認") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("初期設定確認") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("本体初期登録") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("システム終了") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                ' Rows 115 to 124 are the ten operate_ columns. They are checked the same way as
                ' the ten columns on rows 105 to 114.
                f12.Password_DataSet.パスワード.Rows(0)("operate_起動") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_録消") = Val(xls)
                thread_id = 6
                ' Sent only when operate_録消 at row 116 passes its check.
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_再生") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_結果") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_印刷") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_カード") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_通知先") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_初期") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_本体初期") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If Val(xls) < 2 Then
                f12.Password_DataSet.パスワード.Rows(0)("operate_システム") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Rows 125 to 127 hold three passwords as cell text with no check. A password typed as
            ' a number arrives as its digits converted from a Double, so 1234 becomes "1234".
            f12.Password_DataSet.パスワード.Rows(0)("オペレータパスワード") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f12.Password_DataSet.パスワード.Rows(0)("マスターパスワード") = xls
            ' This call runs unconditionally, after マスターパスワード at row 126, because the text
            ' assignments above it have no checks.
            thread_id = 6
            Me.Invoke(thread_form_dlg, thread_id)
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f12.Password_DataSet.パスワード.Rows(0)("ログインパスワード") = xls

            ' Writes all 23 fields from rows 105 to 127 in one Update.
            f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Update(f12.Password_DataSet, "パスワード")
            f12.Password_DataSet.Clear()
            f12.OleDbConnection1.Close()
            '--------------------------------------------------------------------------------
            i = i + 3

            f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Loads メール設定. The first mail row is 130, three rows after the login password at 127.
            f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")

            xls = xlsSheet.Cells(i, 2).Value
            ' The mail section runs from row 130 to row 154 in the table. The server, account,
            ' address and sender cells may be blank.
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("POP3サーバー") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("SMTPサーバー") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールアカウント") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Stored as plain text, exactly as read from the cell.
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールパスワード") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("電子メールアドレス") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("送信者名") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' 再送信回数 at row 136 is the first required field of the mail section. The six rows
                ' above it may be blank.
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("再送信回数") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("メール送信") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Val returns a Double and CInt rounds it to the nearest even integer, so "2.5"
                ' becomes 2 and "3.5" becomes 4. A value outside the Integer range throws here.
                pop3_smtp_trk.smtp_interval_time_ = CInt(Val(xls))
            Else
                ' This blank check on row 138 stops the import before メール設定 is saved, even though
                ' the value goes to pop3_smtp_trk and not to that table.
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("SMTP使用") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("メール送信分割") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("最大送信件数") = Val(xls)
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("送信間隔時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("メール受信") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Rows 144 to 151 are four account and password pairs, all stored as text. Accounts
            ' are on even rows and passwords on odd rows.
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールアカウント１") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールパスワード１") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールアカウント２") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールパスワード２") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールアカウント３") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールパスワード３") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールアカウント４") = xls
            thread_id = 6
            ' An unconditional call, placed between アカウント４ at row 150 and パスワード４ at row 151.
            Me.Invoke(thread_form_dlg, thread_id)
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールパスワード４") = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 152 is required and comes right after the four text account pairs.
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("受信間隔時間") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("蓄積メール削除") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Row 154 is the last column of メール設定 read from the sheet.
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("受信方式") = Val(xls)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            ' The mail table is written here, before rows 155 to 162 are read. Those rows feed
            ' only pop3_smtp_trk, so a blank among them stops the import after メール設定 has already
            ' been saved.
            f13.メールAdapter1.Update(f13.Mail_DataSet, "メール設定")
            f13.Mail_DataSet.Clear()
            f13.OleDbConnection1.Close()
            ' Continues on the row right after 受信方式, even though the mail table is already closed.
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Rows 155 to 160 go through CInt, so "110" gives 110. These are plain field
                ' assignments and not DataSet columns, so no Update applies to them.
                pop3_smtp_trk.pop3_port_no_ = CInt(Val(xls))
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                pop3_smtp_trk.apop_ninshou_ari_ = CInt(Val(xls))
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                pop3_smtp_trk.smtp_port_no_ = CInt(Val(xls))
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                pop3_smtp_trk.smtp_ninshou_ari_ = CInt(Val(xls))
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                ' Sent only when the SMTP authentication type at row 159 is non-blank.
                pop3_smtp_trk.smtp_ninshou_type_ = CInt(Val(xls))
                thread_id = 6
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            If xls <> "" Then
                pop3_smtp_trk.smtp_ninshou_sel_ = CInt(Val(xls))
            Else
                file_error(0) = 1
                GoTo END_LABEL  ''''は有得ない事です。
            End If
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' The user name and password are taken as cell text with no blank check.
            pop3_smtp_trk.smtp_ninshou_uname_ = xls
            i = i + 1

            xls = xlsSheet.Cells(i, 2).Value
            ' Row 162 is the last row before the test-call block.
            pop3_smtp_trk.smtp_ninshou_password_ = xls

            ' Runs only after smtp_interval_time_ and all eight pop3_smtp_trk fields from rows 155
            ' to 162 are set. A jump to END_LABEL before this point skips this call.
            f13.smtp_ini_file_write()
            '--------------------------------------------------------------------------------

            i = i + 5
            ' The step of 5 above moves from row 162 to row 167, skipping four rows instead of the
            ' two skipped between the earlier sections.
            f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Loads テスト発信設定. Unlike the single-row sections, this one writes one table row for
            ' each sheet row.
            f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")
            ' j counts all entries from 0 to 35, while ii restarts at 0 after every 12 entries.
            ii = 0
            j = 0
            ' Reads 36 test-call rows. Column C is the use flag and D is the phone number. E and F
            ' are the hour and minute. G to M are Sunday to Saturday in that order. Rows(j) needs
            ' at least 36 rows from Fill, and an index past the end throws.
            Do While j < 36
                ' Column 3 (C) holds the use flag. The test rows start one column to the right of
                ' the single-value sections, which use column B.
                xls = xlsSheet.Cells(i, 3).Value
                If xls <> "" Then
                    ' The use flag is required. A blank one stops the import with all earlier
                    ' tables saved, mail included, and nothing of this table saved.
                    f15.Test_DataSet.テスト発信設定.Rows(j)("テスト発信使用") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 4).Value
                ' The phone number, hour and minute in D, E and F are stored as text with no blank
                ' check, so an entry can have a use flag but no time.
                f15.Test_DataSet.テスト発信設定.Rows(j)("電話番号") = xls

                xls = xlsSheet.Cells(i, 5).Value
                f15.Test_DataSet.テスト発信設定.Rows(j)("時刻（時）") = xls

                xls = xlsSheet.Cells(i, 6).Value
                f15.Test_DataSet.テスト発信設定.Rows(j)("時刻（分）") = xls

                xls = xlsSheet.Cells(i, 7).Value
                If xls <> "" Then
                    ' Each weekday cell from G to M is required, so an entry with no schedule
                    ' still needs seven values, for example 0 in each.
                    f15.Test_DataSet.テスト発信設定.Rows(j)("日曜日") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 8).Value
                If xls <> "" Then
                    f15.Test_DataSet.テスト発信設定.Rows(j)("月曜日") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 9).Value
                If xls <> "" Then
                    f15.Test_DataSet.テスト発信設定.Rows(j)("火曜日") = Val(xls)
                    thread_id = 6
                    ' This call sits inside the loop, so it runs once per entry whose Tuesday cell
                    ' is non-blank, up to 36 times in all.
                    Me.Invoke(thread_form_dlg, thread_id)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 10).Value
                If xls <> "" Then
                    f15.Test_DataSet.テスト発信設定.Rows(j)("水曜日") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 11).Value
                If xls <> "" Then
                    f15.Test_DataSet.テスト発信設定.Rows(j)("木曜日") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 12).Value
                If xls <> "" Then
                    f15.Test_DataSet.テスト発信設定.Rows(j)("金曜日") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If
                xls = xlsSheet.Cells(i, 13).Value
                If xls <> "" Then
                    f15.Test_DataSet.テスト発信設定.Rows(j)("土曜日") = Val(xls)
                Else
                    file_error(0) = 1
                    GoTo END_LABEL  ''''は有得ない事です。
                End If

                ' j moves to the next table row, and ii to the next position inside the current
                ' 12-entry block.
                j = j + 1
                ii = ii + 1
                ' ii counts rows inside a block of 12 test entries. After each block two extra
                ' rows are skipped. Entries 0 to 11 sit on rows 167 to 178, entries 12 to 23 on
                ' rows 181 to 192, and entries 24 to 35 on rows 195 to 206, which leaves i at 209.
                If ii >= 12 Then
                    i = i + 2
                    ii = 0
                End If
                ' Moves to the next sheet row on every pass, including the pass that has just
                ' added the two-row gap.
                i = i + 1
            Loop
            ' Writes all 36 entries in one Update, and only after every one of them has passed its
            ' checks.
            f15.テストAdapter1.Update(f15.Test_DataSet, "テスト発信設定")
            f15.Test_DataSet.Clear()
            f15.OleDbConnection1.Close()
            '----------------------------------------------------------------------------
            f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Loads リモート設定. This section writes Rows(0) to Rows(9).
            f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")
            ' Skips two rows after the test block and starts at row 211. Rows 211 to 220 fill
            ' table rows 0 to 9, with column B as ＩＤ and column C as 名前. Fill must return at least
            ' 10 rows, and these cells are not checked for blanks.
            i = i + 2
            xls = xlsSheet.Cells(i, 2).Value
            ' Each of the ten rows puts column B into ＩＤ and column C into 名前 of the matching
            ' table row. Sheet row 211 + n goes to Rows(n), so row 215 goes to Rows(4).
            f14.Remote_DataSet.Tables("リモート設定").Rows(0)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(0)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(1)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(1)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(2)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(2)("名前") = xls
            thread_id = 6
            ' An unconditional call after the third remote entry. A second one follows the eighth
            ' entry.
            Me.Invoke(thread_form_dlg, thread_id)
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(3)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(3)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(4)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(4)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(5)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(5)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(6)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(6)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(7)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(7)("名前") = xls
            thread_id = 6
            Me.Invoke(thread_form_dlg, thread_id)
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(8)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(8)("名前") = xls
            i = i + 1
            xls = xlsSheet.Cells(i, 2).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(9)("ＩＤ") = xls
            xls = xlsSheet.Cells(i, 3).Value
            f14.Remote_DataSet.Tables("リモート設定").Rows(9)("名前") = xls
            ' The last database write of the import. Because no cell in this section has a blank
            ' check, once the test-call Update has run this section cannot stop the import through
            ' a jump.
            f14.リモートAdapter1.Update(f14.Remote_DataSet, "リモート設定")
            f14.Remote_DataSet.Clear()
            f14.OleDbConnection1.Close()
            '------------------------------------------------------------------------------------------------------------
            file_select(0) = 0
            ' On success, thread_str becomes 終了 and is sent with thread_id 0, the same id the
            ' error report uses. Only thread_str tells the two reports apart.
            thread_str = "終了"
            thread_id = 0
            Me.Invoke(thread_form_dlg, thread_id)
            ' file_select(0) is cleared again between the two success calls.
            file_select(0) = 0
            ' The call with thread_id 7 runs only on the success path, because every jump to
            ' END_LABEL lands below it.
            thread_id = 7
            Me.Invoke(thread_form_dlg, thread_id)

' Reached both when all sections finish and when a required cell is blank. Excel is closed and
' released on both paths.
END_LABEL:
            ' xlsBooks is assigned before any jump to END_LABEL, so on every path that reaches
            ' here it refers to the open workbook.
            If Not xlsBooks Is Nothing Then
                ' Close sits inside Try so that the Finally still releases the COM references if
                ' Close throws. Such an exception then propagates once the Finally has run.
                Try
                    ' The workbook is closed before its COM reference is released. Releasing first
                    ' would leave nothing to call Close on.
                    xlsBooks.Close()
                Finally
                    ' count receives the reference count returned by each ReleaseComObject call.
                    ' The loops use it to decide when to stop.
                    Dim count As Integer
                    Try
                        Do
                            ' ReleaseComObject returns the remaining count on the runtime wrapper.
                            ' Looping until it reaches 0 drops every reference now instead of
                            ' waiting for garbage collection. Any failure here is swallowed so
                            ' that Excel is still quit below.
                            count = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsSheet)
                        Loop While (count > 0)

                        ' The sheet is released before the book it belongs to.
                        Do
                            count = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsBooks)
                        Loop While (count > 0)
                    Catch
                    End Try
                End Try
            End If
            ' Tested on its own, apart from xlsBooks, so Quit and the release still run for the
            ' application even if the workbook branch above was skipped.
            If Not xlsApp Is Nothing Then
                Dim count As Integer
                ' Quit is inside Try/Finally, so the release loop runs even if Quit throws. That
                ' exception then leaves the method before file_select(0) is reset.
                Try
                    'EXCEL.EXEプロセスを終了させる場合は、xlsApp.Quit();としてください。
                    xlsApp.Quit()
                Finally
                    ' The application is released last, after Quit, so the Excel process is no
                    ' longer held by this program.
                    Do
                        count = System.Runtime.InteropServices.Marshal.ReleaseComObject(xlsApp)
                    Loop While (count > 0)
                End Try
            End If

            ' Clears the variables so no released wrapper is used again.
            xlsSheet = Nothing
            ' 開放したオブジェクトには何も設定されないようにします
            xlsBooks = Nothing
            ' Setting the variables to Nothing after the release loops removes the last managed
            ' references to the COM wrappers.
            xlsApp = Nothing


            ' Only the error path shows エラー here. The success path already sent 終了 above.
            If file_error(0) <> 0 Then
                ' This check needs file_error(0) to be 0 when the method starts, because the
                ' method sets it to 1 on failure but never back to 0.
                thread_str = "エラー"
                thread_id = 0
                Me.Invoke(thread_form_dlg, thread_id)
            End If


            ' Reset on every path that reaches END_LABEL, whether the import succeeded or not.
            file_select(0) = 0
        End If
    End Sub

End Class
