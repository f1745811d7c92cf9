' Loads pager settings from a read-only Excel workbook into the pager DataSet on f16, then saves
' them to the Access database through its adapter. file_xls_poke checks that the file exists,
' opens it through Excel COM, reads four columns per sheet row into existing DataSet rows, and
' reports progress by invoking thread_form_dlg with thread_id codes. Form-level arrays
' file_select(3) and file_error(3) carry the state: the first keeps the read loop going, and the
' second decides whether the import is saved.
Imports System.IO
Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    Public Sub file_xls_poke()
        Dim objComExcel As Microsoft.Office.Interop.Excel.Application
        Dim objComBooks As Microsoft.Office.Interop.Excel.Workbook
        Dim objComBook As Microsoft.Office.Interop.Excel.Worksheet
        Dim i As Integer
        Dim work_str As String
        Dim err_cnt As Integer

        folder_name = _Application_StartupPath & "\Ars800V1\file\xls"
        ' If the workbook is missing, the method clears the selection, reports the end and returns
        ' without starting Excel.
        If IO.File.Exists(folder_name & "\" & pokebell_file_xls) = False Then
            file_select(3) = 0
            thread_str = "終了" : thread_id = 4 : Me.Invoke(thread_form_dlg, thread_id)
            Return
        End If

        ' The not-found dialog at the end of the method runs only while flags is 0.
        flags = 1

        Try
            objComExcel = CreateObject("Excel.Application")
            objComExcel.Workbooks.Open(folder_name & "\" & pokebell_file_xls, , True) '第3引数(ReadOnly)をﾄﾙｰ指定
        Catch

            file_select(0) = 0
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0
            file_error(3) = 1

            If Not (objComExcel Is Nothing) Then
                Try
                    objComExcel.Quit()
                Catch
                End Try
                ' ReleaseComObject returns the remaining reference count, so looping until it
                ' reaches 0 drops every reference this code holds.
                Do While Runtime.InteropServices.Marshal.ReleaseComObject(objComExcel) > 0
                Loop
                objComExcel = Nothing
            End If

            Dim result As DialogResult = _
                MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)

            ' The dialog offers only OK, so this path always returns.
            If (result = DialogResult.OK) Then
                Return
            End If

        End Try

        objComExcel.Visible = False                                ' Excelを非表示に   
        objComBooks = objComExcel.Workbooks.Item(1)                ' 操作対象のブックを取得
        objComBook = objComBooks.Worksheets(1)                     ' 操作対象のシートを取得

        thread_id = 37 : Me.Invoke(thread_form_dlg, thread_id)
        err_cnt = 0
        f18.pokebell_initial_set()
        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        ' The loop writes into rows by index, so the filled table must already hold a row for each
        ' index the loop reaches.
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        ' The first two sheet rows are skipped, so data starts at row 3, which maps to DataSet row
        ' 0.
        i = 1
        '１行目
        i += 1
        '2行目
        i += 1
        ' err_cnt is both the DataSet row index and the count of rows read, and 100 rows end the
        ' loop.
        Do While file_select(3) <> 0 And err_cnt < 100
            '１列
            work_str = objComBook.Range(objComBook.Cells(i, 1), objComBook.Cells(i, 1)).Value()
            If work_str <> "" Then
                ' Val reads leading digits only, for example "123abc" gives 123.
                f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(err_cnt)("ポケベル番号") = Val(work_str)
            Else
                thread_str = "エラー" : thread_id = 4 : Me.Invoke(thread_form_dlg, thread_id)
                file_error(3) = 1
                file_select(3) = 0
                Exit Do
            End If
            '2列
            work_str = objComBook.Range(objComBook.Cells(i, 2), objComBook.Cells(i, 2)).Value()
            ' Appending "" turns an empty cell's Nothing into an empty string.
            f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(err_cnt)("ポケベル名") = work_str & ""
            '3列
            work_str = objComBook.Range(objComBook.Cells(i, 3), objComBook.Cells(i, 3)).Value()
            f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(err_cnt)("ポケベル内容") = work_str & ""
            '4列
            work_str = objComBook.Range(objComBook.Cells(i, 4), objComBook.Cells(i, 4)).Value()
            ' The pause time is reset to 0 for every row, and column 4 fills the send-time field
            ' instead.
            f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(err_cnt)("ポーズ時間") = 0
            If work_str <> "" Then
                f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(err_cnt)("添付　発信時刻") = Val(work_str)
            Else
                thread_str = "エラー" : thread_id = 4 : Me.Invoke(thread_form_dlg, thread_id)
                file_error(3) = 1
                file_select(3) = 0
                Exit Do
            End If

            thread_id = 19 : Me.Invoke(thread_form_dlg, thread_id)
            err_cnt += 1
            i += 1
        Loop

        If Not (objComBooks Is Nothing) Then
            Try
                ' Finally makes sure the sheet and workbook are released even if Close throws.
                objComBooks.Close()
            Finally
                Try
                    Do While _
                    Runtime.InteropServices.Marshal.ReleaseComObject(objComBook) > 0
                    Loop
                    Do While Runtime.InteropServices.Marshal.ReleaseComObject(objComBooks) > 0
                    Loop
                Catch
                End Try
            End Try
        End If

        If Not (objComExcel Is Nothing) Then
            Try
                objComExcel.Quit()
            Finally
                Do While Runtime.InteropServices.Marshal.ReleaseComObject(objComExcel) > 0
                Loop
            End Try
        End If

        objComBook = Nothing
        objComBooks = Nothing
        objComExcel = Nothing
        thread_id = 20 : Me.Invoke(thread_form_dlg, thread_id)

        ' Only a full 100 rows counts as success. For example, a blank first cell at row 50 stops
        ' the loop with err_cnt at 47, which is an error.
        If err_cnt <> 100 Then
            file_error(3) = 1
        End If
        If file_error(3) = 0 Then
            thread_str = "終了" : thread_id = 4 : Me.Invoke(thread_form_dlg, thread_id)
            ' Changes are written to the database only on success.
            f16.ポケベル内容Adapter1.Update(f16.ポケベル内容_DataSet, "ポケベル")
        Else
            thread_str = "エラー" : thread_id = 4 : Me.Invoke(thread_form_dlg, thread_id)
        End If

        ' The DataSet is cleared and the connection closed whatever the outcome.
        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()
        file_select(3) = 0
        If flags = 0 Then
            Dim result As DialogResult = _
                MessageBox.Show("ポケベル設定のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)

            If (result = DialogResult.OK) Then
                file_select(3) = 0
                Me.Close()
            End If
        End If

    End Sub

End Class
