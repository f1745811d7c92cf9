' Exports settings held in five Jet .mdb databases into six Excel workbooks, one after another,
' from a single method of the Form54 partial class. Each workbook gets its own hidden Excel
' instance, which is filled cell by cell or row by row, saved under the startup folder's
' Ars800V1\file\xls directory, and then released and quit before the next one starts. The DataSets
' on f2 and f27 are filled by the first two exports and read again by the third, so the order of
' the six blocks matters. Progress goes to the UI through Invoke(thread_form_dlg, thread_id): id 0
' at the start, id 6 after the first count, id 4 once per exported record, and id 25 at the very
' end.
Imports System.Reflection
Imports System.Runtime.InteropServices

Partial Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the 個人情報, グループ設定, 個人_グループ, ワンタッチ, タイマー and 情報別 data to the workbooks named by
    ''' kojin_file_xls, group_file_xls, ko_grp_file_xls, onetouch_file_xls, timer_file_xls and
    ''' jouhou_file_xls, in that order. If Excel cannot be started, nothing is read or written and
    ''' only the error flags are set.
    ''' </summary>
    Private Sub file_exl_tsuchsaki()
        Dim APP As Microsoft.Office.Interop.Excel.Application
        Dim myBook As Microsoft.Office.Interop.Excel.Workbook
        Dim mySheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim myRange As Microsoft.Office.Interop.Excel.Range
        ' intCount is the next 1-based sheet row to write, and every block restarts it at 1.
        ' intCount1 indexes the record being exported and intCount2 indexes the items inside it.
        ' kojin_no is reused as a scratch integer for many different fields, and syokin holds one
        ' group's member count.
        Dim intCount, intCount1, intCount2, kojin_no, syokin As Integer
        Dim syo As Object()
        Dim dataRows As DataRow()
        Dim work_str As String
        Dim work_int As Integer
        Dim work_str1 As String
        Dim spl_str() As String
        ' Holds one whole sheet row as read from Range.Value. Excel returns this as a 1-based
        ' two-dimensional array, so the cells are addressed as OBJECT_WORK(1, column). Filling it
        ' and writing it back in one assignment replaces a separate COM call for each of the 24 or
        ' more cells.
        Dim OBJECT_WORK(,) As Object
        Dim result As DialogResult

        Try
            ' Excel is started late-bound through its ProgID. Any failure here, such as Excel not
            ' being installed, lands in the Catch below before any database is touched.
            APP = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)

        Catch ex As Exception
            ' On failure, file_select slots 0 to 6 are cleared and file_error(1) and excel_error
            ' are raised before the message is shown.
            file_select(0) = 0
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0
            file_error(1) = 1
            excel_error = True
            result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告",
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Error)
            ' The box has only an OK button, so dismissing it ends the method here. None of the
            ' export code below runs after a failed start.
            If result = DialogResult.OK Then
                Exit Sub
            End If
        End Try

        ' This Try covers all six exports. It has no Catch, so any exception still leaves the
        ' method after the Finally block has shut down whichever Excel instance was open at that
        ' moment.
        Try
        APP.Visible = False
        myBook = APP.Workbooks.Add
        ' A new workbook starts with at least one worksheet, and everything in each export goes
        ' onto that first sheet.
        mySheet = myBook.Worksheets(1)

        intCount = 1
        ' thread_str is set before the id 0 call so that the handler sees the new text.
        ' Control.Invoke runs the delegate on the form's UI thread and waits for it to finish,
        ' which lets this method run off the UI thread.
        thread_str = "作成中"
        thread_id = 0
        Invoke(thread_form_dlg, thread_id)

        ' The connection string must be set before the Fill below. It points at 個人情報.mdb in the
        ' application's startup folder.
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人情報.mdb"
        ' The rows are cleared first so that the table holds only what this Fill reads. Later, the
        ' third export looks people up in this table by row position.
        f2.個人情報DataSet.Clear()

        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        ' Only rows whose オフセット値 is not zero go into the first workbook. The third export still
        ' reads the full table through kojin_suu and Rows().
        dataRows = f2.個人情報DataSet.個人情報.Select("オフセット値 <> 0")
        ' The filtered count is stored before the id 6 notification so that the UI can size its
        ' progress against it.
        thread_int1 = dataRows.Length

        thread_id = 6
        Invoke(thread_form_dlg, thread_id)

        ' Row 1 holds the bold title, row 2 holds the 24 column headers, and data starts at row 3.
        ' That layout is why the formatting ranges below begin at row 3 and end at Length + 2.
        mySheet.Cells(intCount, 1) = "≪個人情報≫"
        mySheet.Range("A" & intCount).Font.Bold = True

        intCount = intCount + 1
        mySheet.Cells(intCount, 1) = "管理番号"
        mySheet.Cells(intCount, 2) = "名前"
        mySheet.Cells(intCount, 3) = "ＩＤ番号"
        mySheet.Cells(intCount, 4) = "呼出ランク"
        mySheet.Cells(intCount, 5) = "所属名"
        mySheet.Cells(intCount, 6) = "電話番号１"
        mySheet.Cells(intCount, 7) = "電話番号２"
        mySheet.Cells(intCount, 8) = "電話番号３"
        mySheet.Cells(intCount, 9) = "電話番号１　使用・優先"
        mySheet.Cells(intCount, 10) = "電話番号２　使用・優先"
        mySheet.Cells(intCount, 11) = "電話番号３　使用・優先"
        mySheet.Cells(intCount, 12) = "電話番号１　内外指定"
        mySheet.Cells(intCount, 13) = "電話番号２　内外指定"
        mySheet.Cells(intCount, 14) = "電話番号３　内外指定"
        mySheet.Cells(intCount, 15) = "メールアドレス　１"
        mySheet.Cells(intCount, 16) = "メールアドレス　２"
        mySheet.Cells(intCount, 17) = "メール選択"
        mySheet.Cells(intCount, 18) = "ポケベル番号"
        mySheet.Cells(intCount, 19) = "ポケベル　使用"
        mySheet.Cells(intCount, 20) = "ポケベル　内外指定"
        mySheet.Cells(intCount, 21) = "ポケベル　最大送信バイト数"
        mySheet.Cells(intCount, 22) = "個人別通知停止"
        mySheet.Cells(intCount, 23) = "住所"
        mySheet.Cells(intCount, 24) = "メモ"
        intCount = intCount + 1

        ' This takes the unfiltered row count, which can be larger than dataRows.Length.
        kojin_suu = f2.個人情報DataSet.個人情報.Count
        ' Text columns are formatted as "@" before any values are written, so that Excel stores
        ' numbers, phone numbers and codes as typed instead of converting them and dropping
        ' leading zeros. For example, 5 filtered rows give A3:A7. With no rows the range becomes
        ' A3:A2, which Excel treats as rows 2 to 3.
        mySheet.Range("A3", "A" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("B3", "B" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("C3", "C" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("E3", "E" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("F3", "F" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("G3", "G" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("H3", "H" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("O3", "O" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("P3", "P" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("R3", "R" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("W3", "W" & dataRows.Length + 2).NumberFormatLocal = "@"
        mySheet.Range("X3", "X" & dataRows.Length + 2).NumberFormatLocal = "@"

        ' The loop is bounded by the count of filtered rows, and values come from dataRows by
        ' position 0 to Length - 1.
        For intCount1 = 0 To dataRows.Length - 1
            ' Fields are taken by ItemArray position rather than by name. The sheet order does not
            ' follow the table order: sheet column 3 reads index 5, column 5 reads index 3, and
            ' pager columns 19 and 20 read indexes 20 and 19. Reordering the table's columns
            ' therefore silently moves data under the wrong headers.
            syo = dataRows(intCount1).ItemArray

            ' The whole row is read only to get an array of the right shape. Elements 1 to 24 are
            ' overwritten and the rest go back unchanged.
            OBJECT_WORK = mySheet.Range("A" & intCount).EntireRow.Value(Missing.Value)
            OBJECT_WORK(1, 1) = syo(1)
            OBJECT_WORK(1, 2) = syo(2)
            OBJECT_WORK(1, 3) = syo(5)

            ' Val turns the field into a number, and the result is stored as an Integer. Ranks 0
            ' and 6 are both written as 0 while every other value passes through unchanged: a
            ' field of "6" gives 0 and a field of "3" gives 3.
            kojin_no = Val(syo(4))
            If kojin_no = 0 Or kojin_no = 6 Then kojin_no = 0
            OBJECT_WORK(1, 4) = kojin_no

            OBJECT_WORK(1, 5) = syo(3)
            OBJECT_WORK(1, 6) = syo(6)
            OBJECT_WORK(1, 7) = syo(8)
            OBJECT_WORK(1, 8) = syo(10)
            ' Flag and setting columns go through Val so that Excel receives numbers. The
            ' text-formatted columns receive the raw field values.
            OBJECT_WORK(1, 9) = Val(syo(12))
            OBJECT_WORK(1, 10) = Val(syo(13))
            OBJECT_WORK(1, 11) = Val(syo(14))
            OBJECT_WORK(1, 12) = Val(syo(7))
            OBJECT_WORK(1, 13) = Val(syo(9))
            OBJECT_WORK(1, 14) = Val(syo(11))
            OBJECT_WORK(1, 15) = syo(15)
            OBJECT_WORK(1, 16) = syo(16)
            OBJECT_WORK(1, 17) = Val(syo(17))
            OBJECT_WORK(1, 18) = syo(18)
            OBJECT_WORK(1, 19) = Val(syo(20))
            OBJECT_WORK(1, 20) = Val(syo(19))

            kojin_no = dataRows(intCount1)("ポケベル番号１　最大送信桁数")
            OBJECT_WORK(1, 21) = Val(syo(21))
            OBJECT_WORK(1, 22) = Val(syo(22))
            OBJECT_WORK(1, 23) = syo(23)
            OBJECT_WORK(1, 24) = syo(24)

            ' The filled array is written back to the same row it was read from.
            mySheet.Range("A" & intCount).EntireRow.Value(Missing.Value) = OBJECT_WORK
            intCount = intCount + 1
            ' Progress id 4 is sent once for each exported person.
            thread_id = 4
            Invoke(thread_form_dlg, thread_id)
        Next intCount1

        ' The workbook is saved before teardown, so the Close(False) below loses nothing.
        myBook.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & kojin_file_xls)
        ' Teardown runs from the innermost object outward: range, sheet, then workbook. After that
        ' Excel is quit and the Application object is released. GC.Collect then finalizes the COM
        ' wrappers that calls such as mySheet.Cells and Range create without keeping a variable,
        ' so that no reference is left holding the Excel process open.
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(mySheet) = False Then
            Marshal.ReleaseComObject(mySheet)
            mySheet = Nothing
        End If
        If IsNothing(myBook) = False Then
            myBook.Close(False)
            Marshal.ReleaseComObject(myBook)
            myBook = Nothing
        End If
        APP.Quit()
        If APP IsNot Nothing Then
            Marshal.ReleaseComObject(APP)
            APP = Nothing
        End If
        GC.Collect()
        Application.DoEvents()

        ' A fresh hidden instance is started for the group export, and the same pattern repeats
        ' for every workbook.
        APP = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        APP.Visible = False
        myBook = APP.Workbooks.Add
        mySheet = myBook.Worksheets(1)

        intCount = 1

        ' This points f27 at グループ設定.mdb. The グループ設定 table filled here is read again by the third
        ' export, so it stays loaded until the clean-up after that export.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        mySheet.Cells(intCount, 1) = "≪グループ設定内容≫"
        mySheet.Range("A" & intCount).Font.Bold = True

        intCount = intCount + 1
        mySheet.Cells(intCount, 1) = "グループ番号"
        mySheet.Cells(intCount, 2) = "グループ名"
        mySheet.Cells(intCount, 3) = "個人情報数"
        mySheet.Cells(intCount, 4) = "個人停止数"
        mySheet.Cells(intCount, 5) = "人数制限"
        intCount = intCount + 1

        ' Exactly 1000 groups are exported, with rows taken by position 0 to 999. The table must
        ' hold at least 1000 rows, otherwise Rows(intCount1) throws and the Finally block ends
        ' Excel.
        For intCount1 = 0 To 999
            syo = f27.グループ内容DataSet.グループ設定.Rows(intCount1).ItemArray
            mySheet.Cells(intCount, 1) = syo(0)

            ' Formatting is applied cell by cell just before column B is written, so that group
            ' names stay text.
            mySheet.Range("B" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 2) = syo(1)
            mySheet.Cells(intCount, 3) = syo(2)
            mySheet.Cells(intCount, 4) = syo(3)
            mySheet.Cells(intCount, 5) = syo(4)
            intCount = intCount + 1
            thread_id = 4
            Invoke(thread_form_dlg, thread_id)
        Next intCount1

        myBook.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & group_file_xls)
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(mySheet) = False Then
            Marshal.ReleaseComObject(mySheet)
            mySheet = Nothing
        End If
        If IsNothing(myBook) = False Then
            myBook.Close(False)
            Marshal.ReleaseComObject(myBook)
            myBook = Nothing
        End If
        APP.Quit()
        If APP IsNot Nothing Then
            Marshal.ReleaseComObject(APP)
            APP = Nothing
        End If
        GC.Collect()
        Application.DoEvents()

        APP = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        APP.Visible = False
        myBook = APP.Workbooks.Add
        mySheet = myBook.Worksheets(1)

        intCount = 1

        ' This points f45 at 個人グループ.mdb, the table that links groups to people.
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        ' Each group with members becomes its own section. A section has the group number, the
        ' member count, a label row, a 31-column header, one row per member and a blank row. A
        ' group with two members uses 7 rows, and an empty group uses only the blank row.
        mySheet.Cells(intCount, 1) = "≪グループ別の個人情報内容≫"
        mySheet.Range("A" & intCount).Font.Bold = True
        intCount = intCount + 1

        For intCount1 = 0 To 999
            ' The member count comes from the f27 table filled for the previous workbook. Row
            ' position intCount1 is taken to be group number intCount1 + 1.
            syokin = f27.グループ内容DataSet.グループ設定.Rows(intCount1)("個人情報数")

            If syokin <> 0 Then

                ' The group number printed here is derived from the loop position, not read from
                ' the table.
                mySheet.Cells(intCount, 1) = "グループ番号 " & CStr(intCount1 + 1)
                intCount = intCount + 1
                mySheet.Cells(intCount, 1) = "個人情報登録数：" & CStr(syokin)
                intCount = intCount + 1
                mySheet.Cells(intCount, 1) = "個人情報"
                intCount = intCount + 1
                mySheet.Cells(intCount, 1) = "管理番号"
                mySheet.Cells(intCount, 2) = "名前"
                mySheet.Cells(intCount, 3) = "ＩＤ番号"
                mySheet.Cells(intCount, 4) = "呼出ランク"
                mySheet.Cells(intCount, 5) = "所属名"
                mySheet.Cells(intCount, 6) = "電話番号１"
                mySheet.Cells(intCount, 7) = "電話番号２"
                mySheet.Cells(intCount, 8) = "電話番号３"
                mySheet.Cells(intCount, 9) = "電話番号１　使用・優先"
                mySheet.Cells(intCount, 10) = "電話番号２　使用・優先"
                mySheet.Cells(intCount, 11) = "電話番号３　使用・優先"
                mySheet.Cells(intCount, 12) = "電話番号１　内外指定"
                mySheet.Cells(intCount, 13) = "電話番号２　内外指定"
                mySheet.Cells(intCount, 14) = "電話番号３　内外指定"
                mySheet.Cells(intCount, 15) = "メールアドレス　１"
                mySheet.Cells(intCount, 16) = "メールアドレス　２"
                mySheet.Cells(intCount, 17) = "メール選択"
                mySheet.Cells(intCount, 18) = "ポケベル番号"
                mySheet.Cells(intCount, 19) = "ポケベル　使用"
                mySheet.Cells(intCount, 20) = "ポケベル　内外指定"
                mySheet.Cells(intCount, 21) = "ポケベル　最大送信バイト数"
                mySheet.Cells(intCount, 22) = "個人別通知停止"
                mySheet.Cells(intCount, 23) = "住所"
                mySheet.Cells(intCount, 24) = "メモ"
                mySheet.Cells(intCount, 25) = "電話番号１　設定"
                mySheet.Cells(intCount, 26) = "電話番号２　設定"
                mySheet.Cells(intCount, 27) = "電話番号３　設定"
                mySheet.Cells(intCount, 28) = "メール１　設定"
                mySheet.Cells(intCount, 29) = "メール２　設定"
                mySheet.Cells(intCount, 30) = "ポケベル　設定"
                mySheet.Cells(intCount, 31) = "通知停止　設定"
                intCount = intCount + 1
                ' This finds the link rows for this group, with the number compared as a quoted
                ' string, in ascending シリアル番号 order. The While loop below reads exactly syokin of
                ' them, so the link table needs at least that many matches. Any extra matches are
                ' not exported.
                dataRows = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & CStr(intCount1 + 1) & "'", "シリアル番号 ASC")
                intCount2 = 0
                While intCount2 < syokin
                    ' 個人情報 is a 1-based person number, which is turned into a row position in f2's
                    ' unfiltered table. For example, 12 reads Rows(11). That table must still be
                    ' loaded and in person-number order.
                    kojin_no = dataRows(intCount2)("個人情報")

                    syo = f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).ItemArray

                    OBJECT_WORK = mySheet.Range("A" & intCount).EntireRow.Value(Missing.Value)

                    With mySheet
                        ' Formatting is applied per cell here because member rows are scattered
                        ' between section headings instead of forming one block of columns.
                        .Range("A" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 1) = syo(1)
                        .Range("B" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 2) = syo(2)
                        .Range("C" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 3) = syo(5)

                        ' Ranks are mapped the same way as in the first export, with 0 and 6 both
                        ' written as 0.
                        kojin_no = Val(syo(4))
                        If kojin_no = 0 Or kojin_no = 6 Then kojin_no = 0
                        OBJECT_WORK(1, 4) = kojin_no

                        OBJECT_WORK(1, 5) = syo(3)
                        .Range("F" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 6) = syo(6)
                        .Range("G" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 7) = syo(8)
                        .Range("H" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 8) = syo(10)
                        OBJECT_WORK(1, 9) = Val(syo(12))
                        OBJECT_WORK(1, 10) = Val(syo(13))
                        OBJECT_WORK(1, 11) = Val(syo(14))
                        OBJECT_WORK(1, 12) = Val(syo(7))
                        OBJECT_WORK(1, 13) = Val(syo(9))
                        OBJECT_WORK(1, 14) = Val(syo(11))
                        .Range("O" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 15) = syo(15)
                        .Range("P" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 16) = syo(16)
                        OBJECT_WORK(1, 17) = Val(syo(17))
                        .Range("R" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 18) = syo(18)
                        OBJECT_WORK(1, 19) = Val(syo(20))
                        OBJECT_WORK(1, 20) = Val(syo(19))

                        OBJECT_WORK(1, 21) = Val(syo(21))
                        OBJECT_WORK(1, 22) = Val(syo(22))
                        .Range("W" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 23) = syo(23)
                        .Range("X" & intCount).NumberFormatLocal = "@"
                        OBJECT_WORK(1, 24) = syo(24)
                        ' 個人設定 is a comma list whose first seven items go to columns 25 to 31. For
                        ' example, "1,0,1,0,0,1,0" fills all seven. A non-empty list with fewer
                        ' than seven items throws when indexed, and a DBNull field fails the cast
                        ' to String.
                        work_str1 = dataRows(intCount2)("個人設定")
                        If work_str1 <> "" Then
                            spl_str = (work_str1).Split(",")

                            OBJECT_WORK(1, 25) = spl_str(0)
                            OBJECT_WORK(1, 26) = spl_str(1)
                            OBJECT_WORK(1, 27) = spl_str(2)
                            OBJECT_WORK(1, 28) = spl_str(3)
                            OBJECT_WORK(1, 29) = spl_str(4)
                            OBJECT_WORK(1, 30) = spl_str(5)
                            OBJECT_WORK(1, 31) = spl_str(6)
                        Else
                            ' An empty setting string leaves all seven setting columns blank
                            ' instead of failing the Split indexing above.
                            OBJECT_WORK(1, 25) = ""
                            OBJECT_WORK(1, 26) = ""
                            OBJECT_WORK(1, 27) = ""
                            OBJECT_WORK(1, 28) = ""
                            OBJECT_WORK(1, 29) = ""
                            OBJECT_WORK(1, 30) = ""
                            OBJECT_WORK(1, 31) = ""
                        End If
                    End With

                    mySheet.Range("A" & intCount).EntireRow.Value(Missing.Value) = OBJECT_WORK
                    intCount2 = intCount2 + 1
                    intCount = intCount + 1
                End While
            End If
            ' This blank row is added for every group, including those skipped, so the 1000 groups
            ' take at least 1000 rows.
            intCount = intCount + 1
            thread_id = 4
            ' Progress id 4 is sent once per group, whether or not the group had members.
            Invoke(thread_form_dlg, thread_id)
        Next intCount1

        myBook.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & ko_grp_file_xls)
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(mySheet) = False Then
            Marshal.ReleaseComObject(mySheet)
            mySheet = Nothing
        End If
        If IsNothing(myBook) = False Then
            myBook.Close(False)
            Marshal.ReleaseComObject(myBook)
            myBook = Nothing
        End If
        APP.Quit()
        If APP IsNot Nothing Then
            Marshal.ReleaseComObject(APP)
            APP = Nothing
        End If
        GC.Collect()
        Application.DoEvents()

        ' The third export was the last reader of the f2 and f27 tables, so those tables and the
        ' f45 links are emptied and their connections closed here.
        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()

        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()

        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()

        ' This points f42 at ワンタッチ.mdb. Two adapters fill two separate DataSets, one for the entry
        ' settings and one for the per-entry group slots.
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")


        APP = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        APP.Visible = False
        myBook = APP.Workbooks.Add
        mySheet = myBook.Worksheets(1)

        intCount = 1

        mySheet.Cells(intCount, 1) = "≪ワンタッチ設定内容≫"
        mySheet.Range("A" & intCount).Font.Bold = True

        intCount = intCount + 1
        mySheet.Cells(intCount, 1) = "ワンタッチ番号"
        mySheet.Cells(intCount, 2) = "ワンタッチ名"
        mySheet.Cells(intCount, 3) = "グループ設定数"
        mySheet.Cells(intCount, 4) = "発信　本人確認メッセージ"
        mySheet.Cells(intCount, 5) = "発信　情報メッセージ"
        mySheet.Cells(intCount, 6) = "発信　メール"
        mySheet.Cells(intCount, 7) = "発信　ポケベル"
        mySheet.Cells(intCount, 8) = "対象　情報メッセージ"
        mySheet.Cells(intCount, 9) = "対象　メール"
        mySheet.Cells(intCount, 10) = "対象　ポケベル"
        mySheet.Cells(intCount, 11) = "着信　本人確認メッセージ"
        mySheet.Cells(intCount, 12) = "着信　情報メッセージ"
        mySheet.Cells(intCount, 13) = "設定人数"
        mySheet.Cells(intCount, 14) = "グループ設定内容"
        intCount = intCount + 1
        ' Exactly 60 entries are exported, with rows 0 to 59 read by position. Fewer rows in the
        ' table makes Rows() throw.
        For intCount1 = 0 To 59

            ' Fields are stored through an Integer and then written with CStr, so the cells hold
            ' text. グループ設定数 and 人数制限全数 pass through Val first, which yields 0 for text that is not
            ' numeric.
            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("ワンタッチ番号")
            mySheet.Cells(intCount, 1) = CStr(kojin_no)
            work_str1 = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("ワンタッチ名")
            mySheet.Range("B" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 2) = work_str1
            kojin_no = Val(f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("グループ設定数"))
            mySheet.Cells(intCount, 3) = CStr(kojin_no)
            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("発信　本人確認メッセージ")
            mySheet.Cells(intCount, 4) = CStr(kojin_no)
            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("発信　情報メッセージ")
            mySheet.Cells(intCount, 5) = CStr(kojin_no)
            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("発信　メール")
            mySheet.Cells(intCount, 6) = CStr(kojin_no)
            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("発信　ポケベル")
            mySheet.Cells(intCount, 7) = CStr(kojin_no)

            ' 通知対象 must be a comma list with at least three items, and those three go to columns 8
            ' to 10. With fewer items the indexing throws.
            work_str = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("通知対象")
            spl_str = (work_str).Split(",")

            mySheet.Cells(intCount, 8) = spl_str(0)
            mySheet.Cells(intCount, 9) = spl_str(1)
            mySheet.Cells(intCount, 10) = spl_str(2)

            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("着信　本人確認メッセージ")
            mySheet.Cells(intCount, 11) = CStr(kojin_no)
            kojin_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("着信　情報メッセージ")
            mySheet.Cells(intCount, 12) = CStr(kojin_no)
            kojin_no = Val(f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(intCount1)("人数制限全数"))
            mySheet.Cells(intCount, 13) = CStr(kojin_no)

            ' ワンタッチ_グループ情報 is laid out in blocks of 20 rows per entry: entry n uses rows n*20 to
            ' n*20+19, spread across sheet columns 14 to 33. For example, entry 2 reads rows 40 to
            ' 59, and all 60 entries need 1200 rows. Only column 14 carries a header.
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20)("グループ情報")
            mySheet.Cells(intCount, 14) = work_str1

            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 1)("グループ情報")
            mySheet.Cells(intCount, 15) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 2)("グループ情報")
            mySheet.Cells(intCount, 16) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 3)("グループ情報")
            mySheet.Cells(intCount, 17) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 4)("グループ情報")
            mySheet.Cells(intCount, 18) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 5)("グループ情報")
            mySheet.Cells(intCount, 19) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 6)("グループ情報")
            mySheet.Cells(intCount, 20) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 7)("グループ情報")
            mySheet.Cells(intCount, 21) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 8)("グループ情報")
            mySheet.Cells(intCount, 22) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 9)("グループ情報")
            mySheet.Cells(intCount, 23) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 10)("グループ情報")
            mySheet.Cells(intCount, 24) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 11)("グループ情報")
            mySheet.Cells(intCount, 25) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 12)("グループ情報")
            mySheet.Cells(intCount, 26) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 13)("グループ情報")
            mySheet.Cells(intCount, 27) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 14)("グループ情報")
            mySheet.Cells(intCount, 28) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 15)("グループ情報")
            mySheet.Cells(intCount, 29) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 16)("グループ情報")
            mySheet.Cells(intCount, 30) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 17)("グループ情報")
            mySheet.Cells(intCount, 31) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 18)("グループ情報")
            mySheet.Cells(intCount, 32) = work_str1
            work_str1 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(intCount1 * 20 + 19)("グループ情報")
            mySheet.Cells(intCount, 33) = work_str1
            intCount = intCount + 1
            thread_id = 4
            ' Progress id 4 is sent once per entry.
            Invoke(thread_form_dlg, thread_id)
        Next intCount1


        myBook.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & onetouch_file_xls)
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(mySheet) = False Then
            Marshal.ReleaseComObject(mySheet)
            mySheet = Nothing
        End If
        If IsNothing(myBook) = False Then
            myBook.Close(False)
            Marshal.ReleaseComObject(myBook)
            myBook = Nothing
        End If
        APP.Quit()
        If APP IsNot Nothing Then
            Marshal.ReleaseComObject(APP)
            APP = Nothing
        End If
        GC.Collect()
        Application.DoEvents()

        ' Both ワンタッチ DataSets are emptied and the connection closed before the timer export.
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()
        f42.OleDbConnection1.Close()

        ' This points f41 at タイマー.mdb.
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        APP = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        APP.Visible = False
        myBook = APP.Workbooks.Add
        mySheet = myBook.Worksheets(1)

        intCount = 1

        mySheet.Cells(intCount, 1) = "≪タイマー設定内容≫"
        mySheet.Range("A" & intCount).Font.Bold = True

        intCount = intCount + 1
        mySheet.Cells(intCount, 1) = "タイマー番号"
        mySheet.Cells(intCount, 2) = "タイマー名"
        mySheet.Cells(intCount, 3) = "ワンタッチ設定数"
        mySheet.Cells(intCount, 4) = "曜日指定（日曜）"
        mySheet.Cells(intCount, 5) = "曜日指定（月曜）"
        mySheet.Cells(intCount, 6) = "曜日指定（火曜）"
        mySheet.Cells(intCount, 7) = "曜日指定（水曜）"
        mySheet.Cells(intCount, 8) = "曜日指定（木曜）"
        mySheet.Cells(intCount, 9) = "曜日指定（金曜）"
        mySheet.Cells(intCount, 10) = "曜日指定（土曜）"
        mySheet.Cells(intCount, 11) = "開始時刻（時分）"
        mySheet.Cells(intCount, 12) = "終了時刻（時分）"
        mySheet.Cells(intCount, 13) = "ワンタッチ情報１"
        mySheet.Cells(intCount, 14) = "ワンタッチ情報２"
        mySheet.Cells(intCount, 15) = "人数制限"
        mySheet.Cells(intCount, 16) = "設定人数"
        intCount = intCount + 1

        ' Exactly 10 timers are exported, with rows 0 to 9 read by position.
        For intCount1 = 0 To 9

            kojin_no = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("タイマー番号")
            mySheet.Cells(intCount, 1) = CStr(kojin_no)

            work_str1 = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("タイマー名")
            mySheet.Range("B" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 2) = work_str1

            kojin_no = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("ワンタッチ設定数")
            mySheet.Cells(intCount, 3) = CStr(kojin_no)

            ' 曜日指定 must hold seven comma-separated items, which map to columns 4 to 10 in the day
            ' order of the headers above.
            spl_str = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("曜日指定").Split(","c)
            For intCount2 = 0 To 6
                mySheet.Cells(intCount, 4 + intCount2) = spl_str(intCount2)
            Next intCount2

            ' 開始時刻 is stored as "hour,minute" and written as text in the form hour時minute分. For
            ' example, "9,30" becomes 9時30分. An empty hour leaves the cell blank, while a
            ' non-empty value without a comma throws at spl_str(1).
            spl_str = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("開始時刻").Split(","c)
            If spl_str(0) <> "" Then
                mySheet.Range("K" & intCount).NumberFormatLocal = "@"
                mySheet.Cells(intCount, 11) = spl_str(0) & "時" & spl_str(1) & "分"
            Else
                mySheet.Cells(intCount, 11) = ""
            End If

            ' 終了時刻 follows the same rule into column L.
            spl_str = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("終了時刻").Split(","c)
            If spl_str(0) <> "" Then
                mySheet.Range("L" & intCount).NumberFormatLocal = "@"
                mySheet.Cells(intCount, 12) = spl_str(0) & "時" & spl_str(1) & "分"
            Else
                mySheet.Cells(intCount, 12) = ""
            End If

            work_str1 = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("ワンタッチ情報１")
            mySheet.Cells(intCount, 13) = work_str1
            work_str1 = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("ワンタッチ情報２")
            mySheet.Cells(intCount, 14) = work_str1

            kojin_no = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("人数制限　RQ")
            mySheet.Cells(intCount, 15) = CStr(kojin_no)

            kojin_no = f41.タイマー内容DataSet.タイマー内容.Rows(intCount1)("設定人数")
            mySheet.Cells(intCount, 16) = CStr(kojin_no)

            intCount = intCount + 1
            thread_id = 4
            ' Progress id 4 is sent once per timer.
            Invoke(thread_form_dlg, thread_id)
        Next intCount1
        myBook.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & timer_file_xls)
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(mySheet) = False Then
            Marshal.ReleaseComObject(mySheet)
            mySheet = Nothing
        End If
        If IsNothing(myBook) = False Then
            myBook.Close(False)
            Marshal.ReleaseComObject(myBook)
            myBook = Nothing
        End If
        APP.Quit()
        If APP IsNot Nothing Then
            Marshal.ReleaseComObject(APP)
            APP = Nothing
        End If
        GC.Collect()
        Application.DoEvents()

        ' The timer data is released before the 情報別 export opens its own database.
        f41.タイマー内容DataSet.Clear()
        f41.OleDbConnection1.Close()

        ' This points f9 at 情報別.mdb. Three tables are filled, and all three are read at the same
        ' row position for each item.
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")


        APP = CType(CreateObject("Excel.Application"), Microsoft.Office.Interop.Excel.Application)
        APP.Visible = False
        myBook = APP.Workbooks.Add
        mySheet = myBook.Worksheets(1)

        intCount = 1

        mySheet.Cells(intCount, 1) = "≪情報別設定内容≫"
        mySheet.Range("A" & intCount).Font.Bold = True

        intCount = intCount + 1
        ' Six items are exported, and each takes exactly 28 rows. A block holds a label, a name
        ' header, the name row, a blank, a setting header, 10 setting rows, a blank, a group
        ' header, 10 group rows and two blanks. The first block starts at row 2, so block n starts
        ' at row 2 + 28n; block 1, for example, starts at row 30.
        For intCount1 = 0 To 5
            mySheet.Cells(intCount, 1) = "情報別番号：" & CStr(intCount1 + 1)
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "情報名"
            mySheet.Cells(intCount, 2) = "通知先１名"
            mySheet.Cells(intCount, 3) = "通知先２名"
            mySheet.Cells(intCount, 4) = "通知先３名"
            mySheet.Cells(intCount, 5) = "通知先４名"
            mySheet.Cells(intCount, 6) = "通知先５名"
            mySheet.Cells(intCount, 7) = "通知先６名"
            mySheet.Cells(intCount, 8) = "通知先７名"
            mySheet.Cells(intCount, 9) = "通知先８名"
            mySheet.Cells(intCount, 10) = "通知先９名"
            mySheet.Cells(intCount, 11) = "通知先１０名"

            intCount = intCount + 1
            ' Each name is written into a cell formatted as text just beforehand.
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("情報名")
            mySheet.Range("A" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 1) = work_str1

            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先１名")
            mySheet.Range("B" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 2) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先２名")
            mySheet.Range("C" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先３名")
            mySheet.Range("D" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 4) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先４名")
            mySheet.Range("E" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 5) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先５名")
            mySheet.Range("F" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 6) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先６名")
            mySheet.Range("G" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 7) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先７名")
            mySheet.Range("H" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 8) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先８名")
            mySheet.Range("I" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 9) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先９名")
            mySheet.Range("J" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 10) = work_str1
            work_str1 = f9.情報別名DataSet.情報別名.Rows(intCount1)("通知先１０名")
            mySheet.Range("K" & intCount).NumberFormatLocal = "@"
            mySheet.Cells(intCount, 11) = work_str1

            intCount = intCount + 1
            ' The second increment leaves one blank row between the name row and the setting
            ' table.
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "通知先番号"
            mySheet.Cells(intCount, 2) = "発信　本人確認メッセージ"
            mySheet.Cells(intCount, 3) = "発信　情報メッセージ"
            mySheet.Cells(intCount, 4) = "発信　メール"
            mySheet.Cells(intCount, 5) = "発信　ポケベル"
            mySheet.Cells(intCount, 6) = "対象　情報メッセージ"
            mySheet.Cells(intCount, 7) = "対象　メール"
            mySheet.Cells(intCount, 8) = "対象　ポケベル"
            mySheet.Cells(intCount, 9) = "人数制限"
            mySheet.Cells(intCount, 10) = "設定人数"
            mySheet.Cells(intCount, 11) = "着信　本人確認メッセージ"
            mySheet.Cells(intCount, 12) = "着信　情報メッセージ"

            intCount = intCount + 1

            ' Each 通知先N設定 is a comma list of at least 11 items, which fill columns 2 to 12 beside
            ' the target number in column 1. A shorter list makes spl_str(intCount2) throw.
            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先１設定").Split(","c)
            mySheet.Cells(intCount, 1) = "1"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先２設定").Split(","c)
            mySheet.Cells(intCount, 1) = "2"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先３設定").Split(","c)
            mySheet.Cells(intCount, 1) = "3"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先４設定").Split(","c)
            mySheet.Cells(intCount, 1) = "4"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先５設定").Split(","c)
            mySheet.Cells(intCount, 1) = "5"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先６設定").Split(","c)
            mySheet.Cells(intCount, 1) = "6"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先７設定").Split(","c)
            mySheet.Cells(intCount, 1) = "7"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先８設定").Split(","c)
            mySheet.Cells(intCount, 1) = "8"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先９設定").Split(","c)
            mySheet.Cells(intCount, 1) = "9"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2
            intCount = intCount + 1

            spl_str = f9.情報別設定DataSet.情報別設定.Rows(intCount1)("通知先１０設定").Split(","c)
            mySheet.Cells(intCount, 1) = "10"
            For intCount2 = 0 To 10
                mySheet.Cells(intCount, 2 + intCount2) = spl_str(intCount2)
            Next intCount2

            intCount = intCount + 1

            ' A blank row separates the setting table from the group table that follows.
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "通知先番号"
            mySheet.Cells(intCount, 2) = "通知先  グループ設定数"
            mySheet.Cells(intCount, 3) = "通知先  グループ設定１"
            mySheet.Cells(intCount, 4) = "通知先  グループ設定２"
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "1"

            ' Each target row shows its group count and two fields, read by column name from the
            ' 情報別グループ row at the same position.
            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先１　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先１　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先１　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "2"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先２　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先２　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先２　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "3"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先３　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先３　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先３　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "4"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先４　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先４　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先４　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "5"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先５　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先５　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先５　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "6"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先６　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先６　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先６　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "7"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先７　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先７　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先７　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "8"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先８　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先８　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先８　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "9"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先９　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先９　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先９　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1
            intCount = intCount + 1
            mySheet.Cells(intCount, 1) = "10"

            kojin_no = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先１０　グループ設定数")
            mySheet.Cells(intCount, 2) = CStr(kojin_no)
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先１０　フィールド１")
            mySheet.Cells(intCount, 3) = work_str1
            work_str1 = f9.情報別グループDataSet.情報別グループ.Rows(intCount1)("通知先１０　フィールド２")
            mySheet.Cells(intCount, 4) = work_str1

            ' Two increments leave one blank row after the group table, so the next block starts
            ' 28 rows after this one began.
            intCount = intCount + 1
            intCount = intCount + 1

            thread_id = 4
            ' Progress id 4 is sent once per item.
            Invoke(thread_form_dlg, thread_id)
        Next intCount1

        ' On a normal run every block sets APP to Nothing after quitting, so the Finally block
        ' below finds nothing to close.
        myBook.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & jouhou_file_xls)
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(mySheet) = False Then
            Marshal.ReleaseComObject(mySheet)
            mySheet = Nothing
        End If
        If IsNothing(myBook) = False Then
            myBook.Close(False)
            Marshal.ReleaseComObject(myBook)
            myBook = Nothing
        End If
        APP.Quit()
        If APP IsNot Nothing Then
            Marshal.ReleaseComObject(APP)
            APP = Nothing
        End If
        GC.Collect()
        Application.DoEvents()
        Finally
            ' After an error the open workbook is discarded and its Excel instance ended.
            If APP IsNot Nothing Then
                If myBook IsNot Nothing Then myBook.Close(False)
                APP.Quit()
                Marshal.ReleaseComObject(APP)
            End If
        End Try

        ' These lines run only when the whole Try completed. An exception passes through the
        ' Finally block and leaves the method, which skips this clean-up and the id 25
        ' notification.
        f9.情報別グループDataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別名DataSet.Clear()
        f9.OleDbConnection1.Close()

        ' Entry 1 of file_count and file_select is reset before the final id 25 call tells the UI
        ' that the export has finished.
        file_count(1) = 0
        file_select(1) = 0
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)

    End Sub

End Class
