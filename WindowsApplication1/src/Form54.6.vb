Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop

Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the stored settings from 設定.mdb into the first sheet of a new workbook and saves it
    ''' as shoki_file_xls under Ars800V1\file\xls beside the executable. Sections come in a fixed
    ''' order: 回線, 通知, 共通, 着信, パスワード, メール, テスト発信, リモコンＩＤ. Labels go in column A and values in column
    ''' B, except in the table-style blocks. Values come from Rows(0) or fixed row indexes, so an
    ''' empty or short table throws IndexOutOfRangeException and stops the export.
    ''' </summary>
    Private Sub file_exl_shoki()
        Dim exl As Excel.Application
        Dim book As Excel.Workbook
        Dim sheet As Excel.Worksheet
        Dim cell As Excel.Range
        Dim i, j, hh_sv As Integer
        Dim wk_datax As String
        Dim wk_data() As String

        ' CreateObject starts a new Excel instance through COM and fails when Excel cannot be
        ' started. In that case the seven file_select flags are cleared, file_error(0) and
        ' excel_error record the error, and no workbook is created.
        Try
            exl = CType(CreateObject("Excel.Application"), Excel.Application)
        Catch
            file_select(0) = 0
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0
            file_error(0) = 1
            excel_error = True
            ' The message box blocks this method until the user dismisses it, so the flags above
            ' are already cleared before the user sees the warning.
            Dim result As DialogResult = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' A message box with only an OK button also returns OK when closed through Escape or
            ' the close box, so this path always leaves the method.
            If result = DialogResult.OK Then
                ' Leaving here, before the second Try opens, means its Finally block never runs on
                ' this path; that block calls exl.Quit, and exl is still Nothing when CreateObject
                ' has failed.
                Exit Sub
            End If
        End Try

        ' This Try has a Finally but no Catch. An exception from any row read, conversion or the
        ' SaveAs still releases Excel below, then propagates to the caller, and the statements
        ' after End Try (DoEvents, the file_select(0) reset and the id 23 call) are skipped.
        Try
        ' Excel stays hidden while the sheet is written through COM calls.
        exl.Visible = False
        ' Workbooks.Add with no argument creates a workbook from Excel's default template, which
        ' always has at least one worksheet for the next line to pick.
        book = exl.Workbooks.Add
        ' Worksheets is 1-based, so index 1 is the first sheet of the new workbook.
        sheet = book.Worksheets(1)

        ' hh_sv is the next 1-based sheet row. Each entry writes one row and advances it, and an
        ' extra increment leaves a blank row between sections.
        hh_sv = 1


        ' thread_form_dlg runs through Invoke on the thread that owns this form, with thread_id
        ' set beforehand. The value is 21 before any row is written, 3 after every few rows and
        ' once per line in the test-call tables, and 23 after the file is saved. Invoke waits for
        ' the delegate to return, so each call pauses the export.
        thread_id = 21
        ' Control.Invoke takes its arguments as a ParamArray, so thread_id is passed as the
        ' delegate's single argument, with the same effect as the explicit New Object()
        ' {thread_id} used in file_csv_tsuch_kekka.
        Invoke(thread_form_dlg, thread_id)

        ' Section headers go in column A and are bolded through Range("A" & hh_sv), which is the
        ' same cell as Cells(hh_sv, 1). Worked rows for this section: the header takes row 1, 装置１
        ' labels row 2 and values row 3, 装置２ rows 4 and 5, 装置３ rows 6 and 7, and ＤＴ確認 lands on row
        ' 8.
        sheet.Cells(hh_sv, 1) = "≪回線設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1

        ' Inside this With block every dotted member belongs to f4, so the load uses and then
        ' clears f4's own connection, adapter and DataSet. Each later section does the same with
        ' its own form: f5, f28, f6, f12, f13, f15 and f14.
        With f4
            ' Every section points its form's OleDbConnection1 at the same 設定.mdb in the startup
            ' folder. The Jet 4.0 OLE DB provider exists only for 32-bit processes.
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' The table name passed to Fill is the one the typed 回線設定 property reads below, and
            ' every Rows(0) in this block assumes the load produced at least one row.
            .設定Adapter1.Fill(.Kaisen_DataSet, "回線設定")

            ' The device label shares its row with the line labels, so column A of the value row
            ' that follows stays empty.
            sheet.Cells(hh_sv, 1) = "装置１"
            i = 0
            ' Label row: 回線1 to 回線12 go into columns B to M (2 + i), and the next row puts each
            ' line's value under its label.
            Do While i < 12
                ' CStr(i + 1) makes the labels 1-based: i = 0 writes 回線1 into column B, and i = 11
                ' writes 回線12 into column M.
                sheet.Cells(hh_sv, 2 + i) = "回線" & CStr(i + 1)
                i = i + 1
            Loop
            hh_sv += 1
            ' ボード１ holds one comma-separated value per line. It must give at least 12 fields,
            ' because wk_data(0) to wk_data(11) are read without a bounds check and fewer fields
            ' throw IndexOutOfRangeException. Fields past the twelfth are ignored. A null column
            ' is not passed through & "", so Split fails on it.
            wk_data = .Kaisen_DataSet.回線設定.Rows(0).Item("ボード１").Split(","c)

            ' i must be reset here, because the label loop left it at 12 and the value loop would
            ' otherwise not run at all.
            i = 0
            Do While i < 12
                ' Field i lands in column 2 + i, directly under the 回線(i + 1) label one row above.
                ' The fields are raw strings with no text format, so numeric ones are stored as
                ' numbers.
                sheet.Cells(hh_sv, 2 + i) = wk_data(i)
                i = i + 1
            Loop
            ' This moves past the value row, so the next device's label row follows with no gap
            ' between devices.
            hh_sv += 1

            ' 装置２ and 装置３ repeat the 装置１ layout exactly, reading the ボード２ and ボード３ columns of the
            ' same first row.
            sheet.Cells(hh_sv, 1) = "装置２"
            i = 0
            Do While i < 12
                sheet.Cells(hh_sv, 2 + i) = "回線" & CStr(i + 1)
                i = i + 1
            Loop
            hh_sv += 1
            ' ボード２ has the same requirement as ボード１: at least 12 comma-separated fields and no
            ' null.
            wk_data = .Kaisen_DataSet.回線設定.Rows(0).Item("ボード２").Split(","c)
            i = 0
            Do While i < 12
                sheet.Cells(hh_sv, 2 + i) = wk_data(i)
                i = i + 1
            Loop
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "装置３"
            i = 0
            Do While i < 12
                sheet.Cells(hh_sv, 2 + i) = "回線" & CStr(i + 1)
                i = i + 1
            Loop
            hh_sv += 1
            ' ボード３ must also split into at least 12 fields, or this line throws before any 装置３
            ' value is written.
            wk_data = .Kaisen_DataSet.回線設定.Rows(0).Item("ボード３").Split(","c)
            i = 0
            Do While i < 12
                sheet.Cells(hh_sv, 2 + i) = wk_data(i)
                i = i + 1
            Loop

            ' No blank row is left after the three device blocks; the single-value settings start
            ' on the very next row.
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＤＴ確認"
            ' Integer settings go through CInt, so a null column throws InvalidCastException and
            ' stops the export. CStr(i) then writes a digit string, which Excel stores as a number
            ' because the cell has no text format.
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("ＤＴ確認"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＰＢＸ発信"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ発信"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "外線発信番号"
            ' Text settings are concatenated with "" first, which turns a null column into an
            ' empty string instead of an exception.
            wk_datax = CStr(.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ外線番号") & "")
            ' The text format ("@") is set on the cell before the value is written, so Excel keeps
            ' the string exactly as given. Written into a General cell, a dial string such as
            ' "0123" would be stored as the number 123. Keep this order wherever a value is a
            ' digit string that may start with zero or must stay text.
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            ' The 外線 and 内線 pairs both use the label 自動音声出力時間, so the sheet shows it twice and
            ' only the row position tells the 外線時間 value from the 内線時間 one.
            sheet.Cells(hh_sv, 1) = "外線　相手応答判定"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("外線応答判定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "自動音声出力時間"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("外線時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "内線　相手応答判定"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("内線応答判定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "自動音声出力時間"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("内線時間"))
            ' No increment follows this write yet; the progress call runs first and the row for
            ' 内線時間 is closed just after it.
            sheet.Cells(hh_sv, 2) = CStr(i)

            ' hh_sv is local, so these calls with thread_id 3 cannot move the row layout. Moving
            ' or dropping one changes only how often thread_form_dlg runs.
            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            ' This increment finishes the 内線時間 row. Dropping it while moving the progress call
            ' would make 呼出時間 overwrite that value.
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "呼出時間"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("呼出時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "着信ベル回数"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("着信ベル回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "通知後回線保留時間"
            ' The sheet label 通知後回線保留時間 is filled from the 回線閉塞時間 column. Labels and column names
            ' differ in several places, so a change must follow the column name inside Item, not
            ' the label.
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("回線閉塞時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "トーキ判定"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("トーキ判定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "リモコン回線　着信ベル回数"
            i = CInt(.Kaisen_DataSet.回線設定.Rows(0).Item("リモコン着信回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            ' Of these two increments, the first finishes the リモコン着信回数 row and the second leaves
            ' the blank row that separates sections.
            hh_sv += 1
            hh_sv += 1
            ' Fill adds to the rows already held, or merges them when the table has a primary key.
            ' Without this Clear, a later export could read Rows(0) from an earlier load. The
            ' DataSet belongs to f4, so clearing it also empties it for that form.
            .Kaisen_DataSet.Clear()
            ' Fill opens a closed connection and closes it again itself, so this Close only acts
            ' if the connection was left open elsewhere. The connection string is reassigned
            ' before every Fill, and that assignment throws on an open OleDbConnection.
            .OleDbConnection1.Close()
        End With

        ' This header is written before f5's Fill, while 共通設定 writes its header after its Fill.
        ' The resulting sheet is the same either way, since the header cell does not depend on the
        ' data.
        sheet.Cells(hh_sv, 1) = "≪通知設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1

        With f5
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' This table is reached by name through Tables("通知設定(1)") rather than a typed
            ' property. If the name given to Fill and the one used below ever differ, Tables
            ' returns Nothing and the first Rows(0) throws NullReferenceException.
            .通知１Adapter1.Fill(.Tsuchi1_DataSet, "通知設定(1)")
            sheet.Cells(hh_sv, 1) = "本人確認メッセージ使用"
            ' Column names here contain a full-width space after 通知設定. A name that differs, for
            ' example with an ordinary space in its place, makes Item throw ArgumentException.
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "本人確認メッセージ送出回数"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "本人確認メッセージポーズ時間"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "情報メッセージ送出回数"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "情報メッセージポーズ時間"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "共通ＩＤ"
            ' 共通ＩＤ reads ＩＤ種別 through CInt, while the ＩＤ番号 row below reads 不特定ＩＤ番号 as text, so
            ' only this row of the pair throws on a null.
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＩＤ番号"
            wk_datax = CStr(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＩＤ識別未確認後の情報メッセージ送出"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知　対象　話中"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知　対象　留守"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知　対象　不明"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知　対象　トーキ"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知　回数"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再通知　間隔"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "通知方式　方式"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "通知方式　追っかけ"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "通知方式　順位"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "通知方式　ワンタッチ通知方式"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "個人別通知停止"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "個人別通知停止　設定"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ポケベルデータのポーズ時間"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ワンタッチ録音用　本人確認メッセージ"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ワンタッチ録音用　ポケベルデータ番号"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ワンタッチ録音用　ポケベル設定"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ワンタッチ録音用　メールデータ番号"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ワンタッチ録音用　メール設定"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "人数制限"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "人数制限　設定内容"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "タイムスタンプ"
            i = CInt(.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            ' This and the next increment close the section the same way as 回線設定: one ends the
            ' タイムスタンプ row, the other leaves a blank separator row.
            hh_sv += 1
            hh_sv += 1

            ' Every section ends with the same pairing as for f4: clear the form's DataSet so its
            ' next Fill starts from no rows, then close the connection.
            .Tsuchi1_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        ' Here the header is written inside the With block after the Fill, so a failing Fill stops
        ' the export before the 共通設定 header row exists.
        With f28
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            .共通Adapter1.Fill(.Kyoutsu_DataSet, "共通設定")
            sheet.Cells(hh_sv, 1) = "≪共通設定≫"
            sheet.Range("A" & hh_sv).Font.Bold = True
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答入力"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知　ＹＥＳ／ＮＯ判定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "入力桁数"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答ダイヤル　入力桁"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            ' Each of the four 回答 blocks writes six rows in the same order: ダイヤル値, メッセージ, 名前,
            ' 人数制限対象, 時刻回答 and メール回答. The dial value, name and mail answer are text cells, and the
            ' other three go through CInt.
            sheet.Cells(hh_sv, 1) = "回答１　ダイヤル値"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　ダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答１　メッセージ"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メッセージ"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答１　名前"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　名前") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答１　人数制限対象"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　通知対象"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答１　時刻回答"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　時刻回答"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答１　メール回答"
            ' メール回答 is read as text, not through CInt, so a null gives an empty cell instead of
            ' stopping the export.
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メール回答") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答２　ダイヤル値"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　ダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答２　メッセージ"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メッセージ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答２　名前"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　名前") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答２　人数制限対象"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　通知対象"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答２　時刻回答"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　時刻回答"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答２　メール回答"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メール回答") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答３　ダイヤル値"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　ダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答３　メッセージ"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メッセージ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答３　名前"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　名前") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答３　人数制限対象"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　通知対象"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答３　時刻回答"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　時刻回答"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答３　メール回答"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メール回答") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答４　ダイヤル値"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　ダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答４　メッセージ"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メッセージ"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答４　名前"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　名前") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答４　人数制限対象"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　通知対象"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答４　時刻回答"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　時刻回答"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答４　メール回答"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メール回答") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "情報メッセージ繰返しダイヤル"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("情報メッセージ繰返しダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答確認メッセージ"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答確認メッセージ送出"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "時刻確認メッセージ"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("時刻確認メッセージ送出"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答確認ＹＥＳダイヤル"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＹＥＳダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答確認ＮＯダイヤル"
            wk_datax = CStr(.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＮＯダイヤル値") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "並行印字"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("並行印字"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "通知先メッセージ録音"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知先メッセージ録音"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "外部ブザー"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("外部ブザー"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            ' The progress call runs right after the 外部ブザー write and before the row advances, so
            ' hh_sv still points at the 外部ブザー row while it runs.
            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＩＤ確認リトライ回数"
            i = CInt(.Kyoutsu_DataSet.共通設定.Rows(0).Item("ＩＤ確認リトライ回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            ' Two increments again: one closes the ＩＤ確認リトライ回数 row, the second leaves the blank
            ' separator row.
            hh_sv += 1
            hh_sv += 1
            .Kyoutsu_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        sheet.Cells(hh_sv, 1) = "≪着信設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1

        ' f6 holds the 着信設定 data; its connection is pointed at the same 設定.mdb before the Fill.
        With f6
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            .着信Adapter1.Fill(.Chakusin_DataSet, "着信設定")
            sheet.Cells(hh_sv, 1) = "着信機能使用"
            ' The first value reads the column named 着信設定, which has the same name as the table
            ' itself.
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "本人確認メッセージ使用"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ使用"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "本人確認メッセージ送出回数"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ送出回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "本人確認メッセージポーズ時間"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージポーズ時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "情報メッセージ送出回数"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージ送出回数"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "情報メッセージポーズ時間"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージポーズ時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "共通ＩＤ"
            ' The first five value columns above start with 着信設定 and a full-width space; from here
            ' most start with 着信 and a full-width space, while 着信待受け時間 has none. Item needs each
            ' name as written.
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ種別"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＩＤ番号"
            wk_datax = CStr(.Chakusin_DataSet.着信設定.Rows(0).Item("着信　不特定ＩＤ番号設定") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＩＤ識別未確認後の情報メッセージ送出"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "回答入力"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＹＥＳ／ＮＯ回答"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ナンバーディスプレイ使用"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ナンバーＤ使用"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "電話着信・メール受信待受け時間"
            i = CInt(.Chakusin_DataSet.着信設定.Rows(0).Item("着信待受け時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1
            hh_sv += 1
            .Chakusin_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        sheet.Cells(hh_sv, 1) = "≪パスワード設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1

        With f12
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' The adapter name is written in half-width katakana, while the table name passed to
            ' Fill and the typed property below use full-width パスワード.
            .ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(.Password_DataSet, "パスワード")
            sheet.Cells(hh_sv, 1) = "パスワード設定　《通知起動操作》"
            ' Ten パスワード設定 flags and ten オペレータ許可 flags come from separate columns of the same first
            ' row, all read through CInt.
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("通知起動"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《メッセージ録音・消去》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《メッセージ再生》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("メッセージ再生"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《通知結果確認》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("通知結果確認"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《印刷》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("印刷"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《メモリー・カード読み・書き》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("カード読書"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《通知先・内容確認》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("通知先内容確認"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)
            ' The row advances directly after the progress call, so 初期設定確認 follows 通知先内容確認 on the
            ' next row with no gap.
            hh_sv += 1
            sheet.Cells(hh_sv, 1) = "パスワード設定　《初期設定確認》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("初期設定確認"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《本体初期登録》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("本体初期登録"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "パスワード設定　《システム終了》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("システム終了"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《通知起動操作》"
            ' The オペレータ許可 columns are named operate_ plus a short suffix and share no text with
            ' their labels, so check the pairing here whenever a column is renamed.
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_起動"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《メッセージ録音・消去》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_録消"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《メッセージ再生》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_再生"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《通知結果確認》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_結果"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《印刷》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_印刷"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《メモリー・カード読み・書き》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_カード"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《通知先・内容確認》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_通知先"))
            sheet.Cells(hh_sv, 2) = CStr(i)

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)
            hh_sv += 1
            sheet.Cells(hh_sv, 1) = "オペレータ許可　《初期設定確認》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_初期"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《本体初期登録》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_本体初期"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ許可　《システム終了》"
            i = CInt(.Password_DataSet.パスワード.Rows(0).Item("operate_システム"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "オペレータ　パスワード"
            ' Passwords are written as text cells, so a digit-only password keeps its leading
            ' zeros.
            wk_datax = CStr(.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "マスター　パスワード"
            wk_datax = CStr(.Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ログイン　パスワード"
            wk_datax = CStr(.Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            ' This extra increment is the blank separator row after the three password values.
            hh_sv += 1
            .Password_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        sheet.Cells(hh_sv, 1) = "≪メール設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1

        With f13
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Every value in this section comes from the first メール設定 row except 送信ウェイト時間 and the
            ' POP3 and SMTP rows, which read pop3_smtp_trk.
            .メールAdapter1.Fill(.Mail_DataSet, "メール設定")
            sheet.Cells(hh_sv, 1) = "ＰＯＰ３サーバー"
            ' Server names, accounts and passwords are written as text cells, so an all-digit
            ' account name is not turned into a number.
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("POP3サーバー") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰサーバー"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("SMTPサーバー") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールアカウント"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールパスワード"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)
            ' In this section the progress call runs after the previous row has already advanced,
            ' so the write that follows lands on a fresh row.
            sheet.Cells(hh_sv, 1) = "電子メールアドレス"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("電子メールアドレス") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "送信者名"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("送信者名") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "再送信回数"
            ' These counts and times carry no text format, so Excel stores numeric strings such as
            ' "3" as numbers.
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("再送信回数") & "")
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メール送信"
            i = CInt(.Mail_DataSet.メール設定.Rows(0).Item("メール送信"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "送信ウェイト時間"
            ' Unlike its neighbours, this value comes from pop3_smtp_trk rather than the メール設定
            ' row. It is read before smtp_ini_file_read runs further down.
            wk_datax = CStr(pop3_smtp_trk.smtp_interval_time_) & ""
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "「ＰＯＰ before ＳＭＴＰ」認証"
            ' The 「ＰＯＰ before ＳＭＴＰ」 row is filled from the SMTP使用 column.
            i = CInt(.Mail_DataSet.メール設定.Rows(0).Item("SMTP使用"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メール送信分割"
            ' メール送信分割, 最大送信件数 and 送信間隔時間 turn a null into an empty cell through & "" but carry no
            ' text format.
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メール送信分割") & "")
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "最大送信件数"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("最大送信件数") & "")
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "送信間隔時間"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("送信間隔時間") & "")
            sheet.Cells(hh_sv, 2) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メール受信"
            i = CInt(.Mail_DataSet.メール設定.Rows(0).Item("メール受信"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールアカウント１"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント１") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールパスワード１"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード１") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)
            sheet.Cells(hh_sv, 1) = "メールアカウント２"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント２") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールパスワード２"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード２") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールアカウント３"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント３") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールパスワード３"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード３") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールアカウント４"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント４") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "メールパスワード４"
            wk_datax = CStr(.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード４") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = CStr(wk_datax)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "受信間隔時間"
            ' 受信間隔時間 goes through CInt, unlike 送信間隔時間 above, so of the two intervals only this one
            ' throws on a null.
            i = CInt(.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "蓄積メール削除"
            i = CInt(.Mail_DataSet.メール設定.Rows(0).Item("蓄積メール削除"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "受信方式"
            i = CInt(.Mail_DataSet.メール設定.Rows(0).Item("受信方式"))
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)
            ' The POP3 and SMTP rows below read pop3_smtp_trk only after smtp_ini_file_read on f13
            ' has run, so keep this call ahead of them.
            .smtp_ini_file_read()

            sheet.Cells(hh_sv, 1) = "ＰＯＰ３ポート"
            ' These six values come from pop3_smtp_trk rather than the DataSet, so the
            ' Mail_DataSet.Clear below does not touch them.
            i = pop3_smtp_trk.pop3_port_no_
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＡＰＯＰ認証"
            i = pop3_smtp_trk.apop_ninshou_ari_
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰポート"
            i = pop3_smtp_trk.smtp_port_no_
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰ認証"
            i = pop3_smtp_trk.smtp_ninshou_ari_
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰ認証の種類"
            i = pop3_smtp_trk.smtp_ninshou_type_
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰ認証のアカウント選択"
            i = pop3_smtp_trk.smtp_ninshou_sel_
            sheet.Cells(hh_sv, 2) = CStr(i)
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰ認証のアカウント"
            ' These two values go into column B without the text format used for the other account
            ' and password cells, so an all-digit string is stored as a number.
            sheet.Cells(hh_sv, 2) = pop3_smtp_trk.smtp_ninshou_uname_
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "ＳＭＴＰ認証のパスワード"
            sheet.Cells(hh_sv, 2) = pop3_smtp_trk.smtp_ninshou_password_
            hh_sv += 1

            ' Blank separator row before the テスト発信設定 header.
            hh_sv += 1
            .Mail_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        sheet.Cells(hh_sv, 1) = "≪テスト発信設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1
        ' The second increment leaves a blank row under this header before the first device table.
        hh_sv += 1

        With f15
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' One Fill loads the rows for all three devices; the three loops below differ only in
            ' their row offset.
            .テストAdapter1.Fill(.Test_DataSet, "テスト発信設定")

            ' The device name goes in column A of the header row, and the twelve column titles
            ' fill B to M. The line rows below leave column A empty.
            sheet.Cells(hh_sv, 1) = "装置１"
            sheet.Cells(hh_sv, 2) = "回線番号"
            sheet.Cells(hh_sv, 3) = "発信設定"
            sheet.Cells(hh_sv, 4) = "電話番号"
            sheet.Cells(hh_sv, 5) = "時刻（時）"
            sheet.Cells(hh_sv, 6) = "時刻（分）"
            sheet.Cells(hh_sv, 7) = "日曜日"
            sheet.Cells(hh_sv, 8) = "月曜日"
            sheet.Cells(hh_sv, 9) = "火曜日"
            sheet.Cells(hh_sv, 10) = "水曜日"
            sheet.Cells(hh_sv, 11) = "木曜日"
            sheet.Cells(hh_sv, 12) = "金曜日"
            sheet.Cells(hh_sv, 13) = "土曜日"
            hh_sv += 1

            ' テスト発信設定 is read as 36 rows in a fixed order: rows 0 to 11 for 装置１, 12 to 23 for 装置２
            ' (Rows(12 + i)) and 24 to 35 for 装置３ (Rows(24 + i)). For example, 装置２ 回線5 comes from
            ' row 16. Fewer than 36 rows throws, and the row order the adapter returns decides
            ' which line each schedule is shown under.
            For i = 0 To 11
                ' The line number goes into column B as a string; column B is not text-formatted,
                ' so Excel stores 1 to 12 as numbers.
                sheet.Cells(hh_sv, 2) = CStr(i + 1)
                ' j takes each integer flag of the row; テスト発信使用 fills column C.
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("テスト発信使用"))
                sheet.Cells(hh_sv, 3) = CStr(j)
                ' 電話番号 and, for 装置１ and 装置２, the hour and minute columns go through CStr without &
                ' "". CStr on a null value throws InvalidCastException, so these columns must not
                ' be null in rows 0 to 23.
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(i).Item("電話番号"))
                ' Phone number and time cells are text-formatted before writing, so a minute value
                ' of "05" stays "05" instead of becoming 5.
                sheet.Range("D" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 4) = wk_datax
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(i).Item("時刻（時）"))
                sheet.Range("E" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 5) = wk_datax
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(i).Item("時刻（分）"))
                sheet.Range("F" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 6) = wk_datax
                ' The seven weekday flags fill columns G to M, Sunday first. Each goes through
                ' CInt, so a null day column throws for any of the 36 rows.
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("日曜日"))
                sheet.Cells(hh_sv, 7) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("月曜日"))
                sheet.Cells(hh_sv, 8) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("火曜日"))
                sheet.Cells(hh_sv, 9) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("水曜日"))
                sheet.Cells(hh_sv, 10) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("木曜日"))
                sheet.Cells(hh_sv, 11) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("金曜日"))
                sheet.Cells(hh_sv, 12) = CStr(j)

                ' Here the call runs once per line row, 36 times across the three devices, between
                ' the Friday and Saturday cells.
                thread_id = 3
                Invoke(thread_form_dlg, thread_id)

                ' Saturday's cell is written after the progress call, and the increment that
                ' follows still belongs to this line row.
                j = CInt(.Test_DataSet.テスト発信設定.Rows(i).Item("土曜日"))
                sheet.Cells(hh_sv, 13) = CStr(j)
                ' After i = 11 this leaves hh_sv one past the 回線12 row, where the following
                ' increment makes the blank separator.
                hh_sv += 1
            Next i
            ' A blank row separates one device table from the next.
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "装置２"
            sheet.Cells(hh_sv, 2) = "回線番号"
            sheet.Cells(hh_sv, 3) = "発信設定"
            sheet.Cells(hh_sv, 4) = "電話番号"
            sheet.Cells(hh_sv, 5) = "時刻（時）"
            sheet.Cells(hh_sv, 6) = "時刻（分）"
            sheet.Cells(hh_sv, 7) = "日曜日"
            sheet.Cells(hh_sv, 8) = "月曜日"
            sheet.Cells(hh_sv, 9) = "火曜日"
            sheet.Cells(hh_sv, 10) = "水曜日"
            sheet.Cells(hh_sv, 11) = "木曜日"
            sheet.Cells(hh_sv, 12) = "金曜日"
            sheet.Cells(hh_sv, 13) = "土曜日"
            hh_sv += 1

            ' i still gives the 回線 number in column B, while 12 + i picks the table row, so 装置２
            ' 回線1 reads row 12.
            For i = 0 To 11
                sheet.Cells(hh_sv, 2) = CStr(i + 1)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("テスト発信使用"))
                sheet.Cells(hh_sv, 3) = CStr(j)
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("電話番号"))
                sheet.Range("D" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 4) = wk_datax
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("時刻（時）"))
                sheet.Range("E" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 5) = wk_datax
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("時刻（分）"))
                sheet.Range("F" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 6) = wk_datax
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("日曜日"))
                sheet.Cells(hh_sv, 7) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("月曜日"))
                sheet.Cells(hh_sv, 8) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("火曜日"))
                sheet.Cells(hh_sv, 9) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("水曜日"))
                sheet.Cells(hh_sv, 10) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("木曜日"))
                sheet.Cells(hh_sv, 11) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("金曜日"))
                sheet.Cells(hh_sv, 12) = CStr(j)

                thread_id = 3
                Invoke(thread_form_dlg, thread_id)

                j = CInt(.Test_DataSet.テスト発信設定.Rows(12 + i).Item("土曜日"))
                sheet.Cells(hh_sv, 13) = CStr(j)
                hh_sv += 1
            Next i
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "装置３"
            sheet.Cells(hh_sv, 2) = "回線番号"
            sheet.Cells(hh_sv, 3) = "発信設定"
            sheet.Cells(hh_sv, 4) = "電話番号"
            sheet.Cells(hh_sv, 5) = "時刻（時）"
            sheet.Cells(hh_sv, 6) = "時刻（分）"
            sheet.Cells(hh_sv, 7) = "日曜日"
            sheet.Cells(hh_sv, 8) = "月曜日"
            sheet.Cells(hh_sv, 9) = "火曜日"
            sheet.Cells(hh_sv, 10) = "水曜日"
            sheet.Cells(hh_sv, 11) = "木曜日"
            sheet.Cells(hh_sv, 12) = "金曜日"
            sheet.Cells(hh_sv, 13) = "土曜日"
            hh_sv += 1

            ' 24 + i covers rows 24 to 35; 装置３ 回線12 reads row 35, the last row this export needs.
            For i = 0 To 11
                sheet.Cells(hh_sv, 2) = CStr(i + 1)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("テスト発信使用"))
                sheet.Cells(hh_sv, 3) = CStr(j)
                ' The phone number in rows 24 to 35 also goes through CStr without & "", so a null
                ' phone number throws for 装置３ as well.
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("電話番号"))
                sheet.Range("D" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 4) = wk_datax
                ' Here & "" lets a null hour or minute appear as an empty cell instead of
                ' throwing.
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("時刻（時）") & "")
                sheet.Range("E" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 5) = wk_datax
                wk_datax = CStr(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("時刻（分）") & "")
                sheet.Range("F" & hh_sv).NumberFormatLocal = "@"
                sheet.Cells(hh_sv, 6) = wk_datax
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("日曜日"))
                sheet.Cells(hh_sv, 7) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("月曜日"))
                sheet.Cells(hh_sv, 8) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("火曜日"))
                sheet.Cells(hh_sv, 9) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("水曜日"))
                sheet.Cells(hh_sv, 10) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("木曜日"))
                sheet.Cells(hh_sv, 11) = CStr(j)
                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("金曜日"))
                sheet.Cells(hh_sv, 12) = CStr(j)

                thread_id = 3
                Invoke(thread_form_dlg, thread_id)

                j = CInt(.Test_DataSet.テスト発信設定.Rows(24 + i).Item("土曜日"))
                sheet.Cells(hh_sv, 13) = CStr(j)
                hh_sv += 1
            Next i
            ' With the increment two lines below, this leaves two blank rows after 装置３, one more
            ' than between other sections. If 回線12 of 装置３ is on row r, the リモコンＩＤ header lands on
            ' row r + 3.
            hh_sv += 1

            hh_sv += 1
            .Test_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        sheet.Cells(hh_sv, 1) = "≪リモコンＩＤ設定≫"
        sheet.Range("A" & hh_sv).Font.Bold = True
        hh_sv += 1

        With f14
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' f14's Remote_DataSet receives リモート設定; the ten entries below read it by fixed row
            ' index.
            .リモートAdapter1.Fill(.Remote_DataSet, "リモート設定")

            ' Three-column header: the number in A, the ID in B and the name in C.
            sheet.Cells(hh_sv, 1) = "Ｎｏ．"
            sheet.Cells(hh_sv, 2) = "ＩＤ"
            sheet.Cells(hh_sv, 3) = "名前"
            hh_sv += 1

            ' Ten fixed rows, Rows(0) to Rows(9), are shown numbered 1 to 10. リモート設定 must hold at
            ' least ten rows or the export stops with IndexOutOfRangeException, and rows past
            ' index 9 are not exported.
            sheet.Cells(hh_sv, 1) = "1"
            ' ID and name both turn a null into an empty text cell, so in this section only a
            ' missing row, not a null value, stops the export.
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(0).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(0).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            ' Each following entry repeats the pattern with the next index, showing row k - 1
            ' under number k.
            sheet.Cells(hh_sv, 1) = "2"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(1).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(1).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "3"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(2).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(2).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "4"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(3).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(3).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "5"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(4).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(4).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax

            ' In this section the progress call runs after the fifth and the tenth entries.
            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "6"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(5).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(5).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "7"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(6).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(6).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "8"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(7).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(7).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "9"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(8).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(8).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax
            hh_sv += 1

            sheet.Cells(hh_sv, 1) = "10"
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(9).Item("ＩＤ") & "")
            sheet.Range("B" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 2) = wk_datax
            wk_datax = CStr(.Remote_DataSet.リモート設定.Rows(9).Item("名前") & "")
            sheet.Range("C" & hh_sv).NumberFormatLocal = "@"
            sheet.Cells(hh_sv, 3) = wk_datax

            thread_id = 3
            Invoke(thread_form_dlg, thread_id)

            hh_sv += 1

            hh_sv += 1

            .Remote_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        ' file_count(0) is reset before SaveAs runs, so it is zero even when the save then throws.
        file_count(0) = 0

        ' SaveAs writes into Ars800V1\file\xls under the startup path, and it does not create
        ' missing folders, so that folder must already exist.
        book.SaveAs(Filename:=_Application_StartupPath & "\Ars800V1\file\xls\" & shoki_file_xls)

        Finally
        ' 解放
        If Not IsNothing(cell) Then
            ' COM references are released child first (cell, sheet, book), with the application
            ' last. Excel keeps running while any reference to one of its objects is still held.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(cell)
            cell = Nothing
        End If

        ' sheet is released before book, and book before the application, following the
        ' child-first order described above.
        If Not IsNothing(sheet) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing
        End If

        If Not IsNothing(book) Then
            ' Close(False) discards changes without prompting, since on success SaveAs has already
            ' written the file. A prompt from the hidden Excel instance would have no visible window to
            ' answer it.
            book.Close(False)
            ' The release comes after Close, because the book variable is still needed to make
            ' that call.
            System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
            book = Nothing
        End If

        ' Quit is called while exl still holds a live reference; after ReleaseComObject the
        ' variable can no longer reach Excel.
        exl.Quit()

        ' The Range objects returned by sheet.Cells and sheet.Range throughout this method were
        ' never stored, so their runtime callable wrappers are freed only by the collection below.
        ' Until then they hold references into the Excel instance.
        If exl IsNot Nothing Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(exl)
            exl = Nothing
        End If
        ' ガベージコレクション
        System.GC.Collect()
        End Try

        ' DoEvents processes pending window messages on the calling thread. It is reached only
        ' when the Try body finished without an exception, because the Finally block has no Catch
        ' to stop one.
        Application.DoEvents()

        ' On success only file_select(0) is cleared, while the failure path above clears indexes 0
        ' to 6.
        file_select(0) = 0

        thread_id = 23
        Invoke(thread_form_dlg, thread_id)


    End Sub
End Class
