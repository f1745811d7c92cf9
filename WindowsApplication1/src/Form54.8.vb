' Two routines export the pager and mail tables to Excel workbooks. Each starts Excel through COM
' and adds a workbook. It writes a bold title in row 1 and headers in row 2, then copies rows 0 to
' 99 of a dataset filled from an Access file through Jet OLE DB, and saves under the startup path.
' A Finally block releases the COM objects and quits Excel. Progress goes to thread_form_dlg
' through thread_id codes: 37, then 11 per row, then 38 for pager; 39, 12 and 40 for mail. The
' routines also share the file_select, file_error and excel_error flags.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System.Runtime.InteropServices


Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

#Region "ファイル処理"
    ''' <summary>
    ''' Builds the pager workbook from the f16 dataset, one sheet row per record, with four columns.
    ''' </summary>
    Private Sub file_exl_tsuch_pok()
        Dim app As Excel.Application
        Dim book As Excel.Workbook
        Dim sheet As Excel.Worksheet
        Dim myRange As Excel.Range

        Dim Key, dli, f_su As Integer
        Dim moji As String

        Try
            app = CType(CreateObject("Excel.Application"), Excel.Application)
        Catch
            '##############################################################
            'Microsoft　Excel　がインストールされていない場合
            '##############################################################
            file_select(0) = 0
            ' If Excel cannot be created, every selection flag is cleared so no further export
            ' runs, and the routine returns after the OK-only warning.
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0
            ' Index 3 marks the pager export as failed, matching the file_select(3) slot cleared
            ' on success.
            file_error(3) = 1
            excel_error = True
            Dim Message1 As [String] = "Ｅｘｃｅｌのオープンエラーです。"
            Dim result As DialogResult = MessageBox.Show(Message1, "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)

            If result = DialogResult.OK Then
                Return
            End If
        End Try
        Try
        app.Visible = False               'Excel は非表示
        book = CType(app.Workbooks.Add, Excel.Workbook)
        sheet = CType(book.Worksheets(1), Excel.Worksheet)


        ' f_su is the next sheet row, 1-based like Excel cells.
        f_su = 1
        thread_id = 37
        Invoke(thread_form_dlg, New Object() {thread_id})
        myRange = sheet.Cells
        myRange.Item(f_su, 1) = "≪ポケベル≫"
        sheet.Range("A" & f_su).Font.Bold = True
        f_su = f_su + 1

        ' Fill opens and closes the connection itself when it is closed, so no explicit Open is
        ' needed here.
        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        myRange.Item(f_su, 1) = "ポケベルデータ番号"
        myRange.Item(f_su, 2) = "ポケベルデータ名"
        myRange.Item(f_su, 3) = "ポケベルデータ内容"
        myRange.Item(f_su, 4) = "添付　通知時刻"

        f_su = f_su + 1
        ' Key walks DataTable rows 0 to 99, so the table must hold at least 100 rows; a missing
        ' row throws, and the Finally block still shuts Excel down.
        Key = 0

        Do
            dli = f16.ポケベル内容_DataSet.ポケベル.Rows(Key)("ポケベル番号")
            myRange.Item(f_su, 1) = dli
            moji = f16.ポケベル内容_DataSet.ポケベル.Rows(Key)("ポケベル名")
            ' The text format "@" is set before the value is written, so Excel stores
            ' numeric-looking names as text instead of converting them.
            sheet.Range("B" & f_su).NumberFormatLocal = "@"
            myRange.Item(f_su, 2) = moji
            moji = f16.ポケベル内容_DataSet.ポケベル.Rows(Key)("ポケベル内容")
            sheet.Range("C" & f_su).NumberFormatLocal = "@"
            myRange.Item(f_su, 3) = moji
            dli = f16.ポケベル内容_DataSet.ポケベル.Rows(Key)("ポーズ時間")
            ' The field is converted to Integer through dli and written back as a string.
            dli = f16.ポケベル内容_DataSet.ポケベル.Rows(Key)("添付　発信時刻")
            myRange.Item(f_su, 4) = CStr(dli)

            ' Row trace: title in row 1, headers in row 2, data in rows 3 to 102, leaving f_su at
            ' 103 after the loop.
            f_su = f_su + 1
            thread_id = 11
            Invoke(thread_form_dlg, New Object() {thread_id})
            Key = Key + 1
        Loop While Key <= 99


        ' Released before saving and set to Nothing, so the matching check in Finally does not
        ' release it a second time.
        If IsNothing(myRange) = False Then Marshal.ReleaseComObject(myRange)
        myRange = Nothing

        book.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & pokebell_file_xls)
        Finally
        ' Runs after both a successful save and an exception, so Excel is not left running hidden.
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(sheet) = False Then
            Marshal.ReleaseComObject(sheet)
            sheet = Nothing
        End If
        If IsNothing(book) = False Then
            ' On success the workbook is already saved, so it is closed without a save prompt.
            book.Close(False)
            Marshal.ReleaseComObject(book)
            book = Nothing
        End If
        If (app IsNot Nothing) Then
            'Excelを終了
            app.Quit()
            Marshal.ReleaseComObject(app)
            app = Nothing
        End If
        End Try

        ' Forces collection of COM wrappers that were never released explicitly, such as Range and
        ' Font objects, so the Excel process can exit.
        GC.Collect()

        Application.DoEvents()

        ' Emptying the dataset lets the next export start from a fresh table instead of adding to
        ' the previous rows.
        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()
        ' Clears the pending pager selection and sends the completion code.
        file_select(3) = 0
        thread_id = 38
        Invoke(thread_form_dlg, New Object() {thread_id})
    End Sub
#End Region
#Region "ファイル処理"
    ''' <summary>
    ''' Builds the mail workbook from the f17 dataset in the same way, but with five columns and a
    ''' body joined from three fields.
    ''' </summary>
    Private Sub file_exl_tsuch_mail()
        Dim app As Excel.Application
        Dim book As Excel.Workbook
        Dim sheet As Excel.Worksheet
        Dim myRange As Excel.Range

        Dim Key, dli, f_su As Integer
        Dim moji, moji2, moji3 As String

        Try
            app = CType(CreateObject("Excel.Application"), Excel.Application)
        Catch
            '##############################################################
            'Microsoft　Excel　がインストールされていない場合
            '##############################################################
            file_select(0) = 0
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0
            ' Index 4 marks the mail export as failed, matching file_select(4).
            file_error(4) = 1
            excel_error = True
            Dim Message1 As [String] = "Ｅｘｃｅｌのオープンエラーです。"
            Dim result As DialogResult = MessageBox.Show(Message1, "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)

            If result = DialogResult.OK Then
                Return
            End If
        End Try
        Try
        app.Visible = False               'Excel は非表示
        book = CType(app.Workbooks.Add, Excel.Workbook)
        sheet = CType(book.Worksheets(1), Excel.Worksheet)


        f_su = 1
        thread_id = 39
        Invoke(thread_form_dlg, New Object() {thread_id})
        myRange = sheet.Cells
        myRange.Item(f_su, 1) = "≪メール≫"
        sheet.Range("A" & f_su).Font.Bold = True
        f_su = f_su + 1

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

        myRange.Item(f_su, 1) = "メールデータ番号"
        myRange.Item(f_su, 2) = "メールデータ名"
        myRange.Item(f_su, 3) = "ＳＵＢＪＥＣＴ"
        myRange.Item(f_su, 4) = "メール本文"
        myRange.Item(f_su, 5) = "添付　通知時刻"

        f_su = f_su + 1
        Key = 0

        Do
            dli = f17.メール内容_DataSet.メール.Rows(Key)("メール番号")
            myRange.Item(f_su, 1) = dli
            moji = f17.メール内容_DataSet.メール.Rows(Key)("メール名")
            sheet.Range("B" & f_su).NumberFormatLocal = "@"
            myRange.Item(f_su, 2) = moji
            ' Appending "" turns a DBNull field into an empty string, so the String assignment
            ' does not fail.
            moji = f17.メール内容_DataSet.メール.Rows(Key)("ＳＵＢＪＥＣＴ") & ""
            sheet.Range("C" & f_su).NumberFormatLocal = "@"
            myRange.Item(f_su, 3) = moji
            moji = f17.メール内容_DataSet.メール.Rows(Key)("メール内容") & ""
            moji2 = f17.メール内容_DataSet.メール.Rows(Key)("メール内容２") & ""
            moji3 = f17.メール内容_DataSet.メール.Rows(Key)("メール内容３") & ""

            ' The body is split across three fields; for example, "ab", "cd" and an empty third
            ' part give "abcd" in column D.
            moji = moji & moji2 & moji3


            sheet.Range("D" & f_su).NumberFormatLocal = "@"
            myRange.Item(f_su, 4) = moji
            ' The sending time goes to column 5 as a string after Integer conversion.
            dli = f17.メール内容_DataSet.メール.Rows(Key)("添付　発信時刻")
            myRange.Item(f_su, 5) = CStr(dli)
            dli = f17.メール内容_DataSet.メール.Rows(Key)("添付　メールアドレス")
            dli = f17.メール内容_DataSet.メール.Rows(Key)("添付　ＵＲＬ")

            f_su = f_su + 1
            ' Per-row progress code for mail, as 11 is for pager.
            thread_id = 12
            Invoke(thread_form_dlg, New Object() {thread_id})
            Key = Key + 1
        Loop While Key <= 99


        If IsNothing(myRange) = False Then Marshal.ReleaseComObject(myRange)
        myRange = Nothing

        book.SaveAs(_Application_StartupPath & "\Ars800V1\file\xls\" & mails_file_xls)
        Finally
        If IsNothing(myRange) = False Then
            Marshal.ReleaseComObject(myRange)
            myRange = Nothing
        End If
        If IsNothing(sheet) = False Then
            Marshal.ReleaseComObject(sheet)
            sheet = Nothing
        End If
        If IsNothing(book) = False Then
            book.Close(False)
            Marshal.ReleaseComObject(book)
            book = Nothing
        End If
        If (app IsNot Nothing) Then
            'Excelを終了
            app.Quit()
            Marshal.ReleaseComObject(app)
            app = Nothing
        End If
        End Try

        ' As in the pager export, this lets unreleased COM wrappers go so Excel can close.
        GC.Collect()

        Application.DoEvents()

        f17.メール内容_DataSet.Clear()
        f17.OleDbConnection1.Close()
        ' Clears the pending mail selection before reporting completion with code 40.
        file_select(4) = 0
        thread_id = 40
        Invoke(thread_form_dlg, New Object() {thread_id})
    End Sub
#End Region

End Class
