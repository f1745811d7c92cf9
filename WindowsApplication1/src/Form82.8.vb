' Imports mail and pager settings from export files into two Access databases: mail rows go
' through f17 into メール.mdb and pager rows through f16 into ポケベル.mdb. The sources are the ARS-800
' text exports, an Excel workbook and a plain CSV text. Each routine checks that its file exists,
' calls an f18 initial-set method, fills the dataset from the adapter and overwrites existing
' rows. It calls Update only if the error slot is still 0. Progress and status reach the form's
' thread through Me.Invoke(thread_form_dlg, thread_id), with thread_str set first. Shared state is
' folder_name, flags, file_select and file_error, where slot 4 is mail and slot 3 is pager.
Imports System.Text
Imports System.IO
Partial Public Class Form82
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Loads mails_a.txt. Its first line must be the header, each later line holds 7 comma fields,
    ''' and an exact terminator line ends the data. Field 0 is a 1-based row number, so a line
    ''' starting with "3" overwrites Rows(2) of the filled table.
    ''' </summary>
    Sub file_org_mail()
        ' When version_sel is 1 or more, the file is read from the mailpb_a subfolder.
        If version_sel >= 1 Then
            folder_name = _Application_StartupPath & "\Ars800V1\file\ars\mailpb_a"
        Else
            folder_name = _Application_StartupPath & "\Ars800V1\file\ars"
        End If
        ' A missing file is not an error. Slot 4 is cleared, "終了" is sent with id 5, and nothing
        ' is read or written.
        If (System.IO.File.Exists(folder_name & "\mails_a.txt") = False) Then
            file_select(4) = 0
            thread_str = "終了"
            thread_id = 5
            Me.Invoke(Me.thread_form_dlg, thread_id)
            Exit Sub
        End If
        ' flags is nonzero from here on, and the warning dialog at the end is shown only when
        ' flags is 0.
        flags = 2
        ' Encoding.Default is the system ANSI code page, so the export must be in that encoding.
        Dim fstream As New StreamReader(folder_name & "\mails_a.txt", System.Text.Encoding.Default)
        Try
        ' テキストを全部読み込む
        Dim data As String = fstream.ReadLine()
        ' ReadLine returns Nothing on an empty file, and If(data, "") turns that into an empty
        ' header that fails the check below instead of throwing.
        Dim date_line() As String = If(data, "").Split(",")
        ' The match is exact, including the trailing spaces in "ARS-800 " and "DATA_MAILS  ".
        ' Fields after index 1 are ignored.
        If (date_line.Length > 1 AndAlso date_line(0) = "ARS-800 " AndAlso date_line(1) = "DATA_MAILS  ") Then
            data = fstream.ReadLine
            thread_id = 36
            Me.Invoke(Me.thread_form_dlg, thread_id)
            ' This call comes before Fill, and the same pairing is used in every import routine.
            f18.mails_initial_set()
            f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
            ' The import never adds rows; it only overwrites rows that Fill loaded. A row number
            ' of 0, a non-numeric one (Val gives 0, so Rows(-1)) or one past the row count throws.
            ' Finally then closes the stream, but the exception still propagates.
            f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
            Dim dataindex As Integer = 0
            While data IsNot Nothing
                date_line = data.Split(",")
                ' Exactly 7 fields are required, and fields 5 and 6 are never read. A comma inside
                ' the body text changes the count and marks the whole file as an error.
                If (date_line.Length = 7) Then
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール名") = date_line(1)
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("ＳＵＢＪＥＣＴ") = date_line(2)
                    ' The body is spread over three columns of 255 characters. For a 600-character
                    ' body, characters 1–255 go to メール内容, 256–510 go to メール内容２ and 511–600 go to
                    ' メール内容３. Anything longer than 765 also goes into the third column, because
                    ' Mid takes data_len-510 characters.
                    Dim data_len As Integer = Len(date_line(3))
                    If (data_len <= 255) Then
                        Dim str As String
                        str = date_line(3)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容") = If(str, "")
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容２") = ""
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容３") = ""
                    ElseIf (data_len <= 510) Then
                        Dim str As String
                        str = Strings.Left(date_line(3), 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容") = If(str, "")
                        ' Mid is 1-based, so start 256 is the first character after the 255
                        ' already stored.
                        str = Strings.Mid(date_line(3), 256, data_len - 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容２") = If(str, "")
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容３") = ""
                    Else
                        Dim str As String
                        str = Strings.Left(date_line(3), 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容") = If(str, "")
                        str = Strings.Mid(date_line(3), 256, 255)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容２") = If(str, "")
                        str = Strings.Mid(date_line(3), 511, data_len - 510)
                        f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("メール内容３") = If(str, "")
                    End If
                    ' Val turns a non-numeric time field into 0. Both attachment columns are reset
                    ' to 0 on every imported row.
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("添付　発信時刻") = Val(date_line(4))
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("添付　メールアドレス") = 0
                    f17.メール内容_DataSet.Tables("メール").Rows(Val(date_line(0)) - 1).Item("添付　ＵＲＬ") = 0
                    thread_id = 21
                    Me.Invoke(Me.thread_form_dlg, thread_id)
                ElseIf (date_line.Length = 1) Then
                    If ("Fentebex Ars-800 file name : mails_a.txt" + "  end" = data) Then
                        Exit While
                    End If
                    ' The error is recorded but reading goes on. Later lines still change the
                    ' dataset, but Update is skipped, so the database is left untouched.
                    file_error(4) = 1
                Else
                    file_error(4) = 1
                End If
                dataindex = dataindex + 1
                data = fstream.ReadLine
            End While
            thread_id = 22
            Me.Invoke(Me.thread_form_dlg, thread_id)
            ' Nothing in this method sets file_error(4) back to 0, so it must already be 0 on
            ' entry for the save to happen.
            If file_error(4) = 0 Then
                thread_str = "終了"
                thread_id = 5
                Me.Invoke(Me.thread_form_dlg, thread_id)
                ' The "終了" status is sent before Update writes the changed rows back through the
                ' adapter.
                f17.メール内容Adapter1.Update(f17.メール内容_DataSet, "メール")
            Else
                thread_str = "エラー"
                thread_id = 5
                Me.Invoke(Me.thread_form_dlg, thread_id)
            End If
            ' Clearing the dataset makes the next Fill start empty instead of merging with the
            ' rows changed here.
            f17.メール内容_DataSet.Clear()
            f17.OleDbConnection1.Close()
            file_select(4) = 0
            ' The stream is closed here and again in Finally. Closing a StreamReader twice has no
            ' further effect.
            fstream.Close()
        Else
            ' A header mismatch reports "エラー" with id 5 and then sends the end id 22, which the
            ' normal path also sends.
            thread_str = "エラー"
            thread_id = 5
            Me.Invoke(Me.thread_form_dlg, thread_id)
            file_error(4) = 1
            file_select(4) = 0
            thread_id = 22
            Me.Invoke(Me.thread_form_dlg, thread_id)
        End If
        Finally
            fstream.Close()
        End Try
        If flags = 0 Then
            Dim dlg_result As DialogResult = MessageBox.Show("メール設定のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dlg_result = Windows.Forms.DialogResult.OK Then
                file_select(4) = 0
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Reads mails_file_xls through Excel COM automation. Sheet 1 from row 3 down supplies number,
    ''' name, subject, body and time in columns 1–5, and exactly 100 data rows are required.
    ''' </summary>
    Sub file_xls_mail()
        folder_name = _Application_StartupPath & "\Ars800V1\file\xls"
        ' A missing workbook is handled like a missing text file: slot 4 is cleared and "終了" is
        ' sent.
        If (System.IO.File.Exists(folder_name & "\" & mails_file_xls) = False) Then
            file_select(4) = 0
            thread_str = "終了"
            thread_id = 5
            Me.Invoke(Me.thread_form_dlg, thread_id)
            Exit Sub
        End If
        flags = 1
        Dim exl As Microsoft.Office.Interop.Excel.Application
        Dim book As Microsoft.Office.Interop.Excel.Workbook
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet

        Try
            '          EXCELオブジェクトを明示的に得る
            exl = CreateObject("Excel.Application")

            'Bookを開く
            exl.Workbooks.Open(folder_name & "\" & mails_file_xls, , True)
        Catch
            ' If Excel cannot be started or the book cannot be opened, all seven file_select slots
            ' are cleared, so no selected import remains pending after this failure.
            file_select(0) = 0
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0

            file_error(4) = 1
            ' exl is still Nothing if CreateObject itself failed. If only Open failed, Excel is
            ' quit and released so the hidden process does not stay alive.
            If Not exl Is Nothing Then
                exl.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(exl)
                exl = Nothing
            End If
            Dim dlg_result As DialogResult = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dlg_result = Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End Try

        exl.Visible = False

        'Bookオブジェクト取得
        book = exl.Workbooks.Item(1)

        'シートオブジェクト取得. 
        sheet = book.Worksheets.Item(1)

        thread_id = 36
        Me.Invoke(Me.thread_form_dlg, thread_id)
        Dim num_data As Integer = 0
        f18.mails_initial_set()
        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

        Dim line As Integer
        ' Data starts on sheet row 3, and rows 1 and 2 are never read.
        line = 1
        line = line + 1
        line = line + 1
        ' The loop ends after 100 rows or when an error clears file_select(4). And evaluates both
        ' sides, which is harmless for these integer tests.
        While (file_select(4) <> 0 And num_data < 100)
            Dim str As String
            ' An empty cell yields Nothing, and VB compares Nothing as equal to "", so a blank
            ' number cell ends the import with an error.
            str = sheet.Range(sheet.Cells(line, 1), sheet.Cells(line, 1)).Value
            If str <> "" Then
                ' Rows are filled in order from row 0, not chosen by the number field as in the
                ' text import. The number is stored in メール番号 instead.
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール番号") = Val(str)
            Else
                thread_str = "エラー"
                thread_id = 5
                Me.Invoke(Me.thread_form_dlg, thread_id)
                file_error(4) = 1
                file_select(4) = 0
                Exit While
            End If
            str = sheet.Range(sheet.Cells(line, 2), sheet.Cells(line, 2)).Value
            ' If(str, "") stores "" for empty cells instead of Nothing.
            f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール名") = If(str, "")
            str = sheet.Range(sheet.Cells(line, 3), sheet.Cells(line, 3)).Value
            f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("ＳＵＢＪＥＣＴ") = If(str, "")
            str = sheet.Range(sheet.Cells(line, 4), sheet.Cells(line, 4)).Value
            ' Len(Nothing) is 0, so an empty body takes the first branch and stores "". The
            ' 255/510 split works as in the text import.
            Dim data_len As Integer = Len(str)
            If (data_len <= 255) Then
                Dim str2 As String
                str2 = str
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容") = If(str, "")
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容２") = ""
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容３") = ""
            ElseIf (data_len <= 510) Then
                Dim str2 As String
                str2 = Strings.Left(str, 255)
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容") = If(str2, "")
                str2 = Strings.Mid(str, 256, data_len - 255)
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容２") = If(str2, "")
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容３") = ""
            Else
                Dim str2 As String
                str2 = Strings.Left(str, 255)
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容") = If(str2, "")
                str2 = Strings.Mid(str, 256, 255)
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容２") = If(str2, "")
                str2 = Strings.Mid(str, 511, data_len - 510)
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("メール内容３") = If(str2, "")
            End If
            ' The time column is required as well, and a blank cell stops the loop with an error.
            str = sheet.Range(sheet.Cells(line, 5), sheet.Cells(line, 5)).Value
            If str <> "" Then
                f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("添付　発信時刻") = Val(str)
            Else
                thread_str = "エラー"
                thread_id = 5
                Me.Invoke(Me.thread_form_dlg, thread_id)
                file_error(4) = 1
                file_select(4) = 0
                Exit While
            End If
            f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("添付　メールアドレス") = 0
            f17.メール内容_DataSet.Tables("メール").Rows(num_data).Item("添付　ＵＲＬ") = 0
            thread_id = 21
            Me.Invoke(Me.thread_form_dlg, thread_id)
            num_data = num_data + 1
            line = line + 1
        End While


        'Bookの取得した場合は
        If Not book Is Nothing Then
            Dim ret As Integer

            Try
                book.Close()

            Finally
                'オブジェクトの解放
                Try
                    ' Errors while releasing are swallowed so that the Excel shutdown below still
                    ' runs.
                    Do
                        ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
                    Loop Until ret <= 0
                    Do
                        ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(book)
                    Loop Until ret <= 0
                Catch
                End Try
            End Try
        End If

        'Excelの取得した場合は
        If Not exl Is Nothing Then
            Dim ret As Integer

            Try
                'Excelを閉じる
                exl.Quit()

            Finally
                'オブジェクトの解放
                Do
                    ret = System.Runtime.InteropServices.Marshal.ReleaseComObject(exl)
                Loop Until ret <= 0
            End Try
        End If

        sheet = Nothing
        book = Nothing
        exl = Nothing

        thread_id = 22
        Me.Invoke(Me.thread_form_dlg, thread_id)
        ' Fewer than 100 rows counts as an error, so the workbook must fill sheet rows 3–102. For
        ' example, a blank number at sheet row 50 stops at num_data 47, and nothing is saved.
        If (num_data <> 100) Then
            file_error(4) = 1
        End If
        If file_error(4) = 0 Then
            thread_str = "終了"
            thread_id = 5
            Me.Invoke(Me.thread_form_dlg, thread_id)
            f17.メール内容Adapter1.Update(f17.メール内容_DataSet, "メール")
        Else
            thread_str = "エラー"
            thread_id = 5
            Me.Invoke(Me.thread_form_dlg, thread_id)
        End If
        f17.メール内容_DataSet.Clear()
        f17.OleDbConnection1.Close()
        file_select(4) = 0
        ' flags was set to 1 above, so this warning is skipped on the paths shown here.
        If flags = 0 Then
            Dim dlg_result As DialogResult = MessageBox.Show("メール設定のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dlg_result = Windows.Forms.DialogResult.OK Then
                file_select(4) = 0
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads pbell_.txt, which has no header and no terminator. Each line holds 4 fields: a 1-based
    ''' row number, a name, the content and the send time. Pause time is always set to 0.
    ''' </summary>
    Sub file_csv_poke()
        folder_name = _Application_StartupPath & "\Ars800V1\file\csv"
        ' A missing file clears pager slot 3 and reports "終了" with id 4, the pager counterpart of
        ' id 5.
        If (System.IO.File.Exists(folder_name & "\pbell_.txt") = False) Then
            file_select(3) = 0
            thread_str = "終了"
            thread_id = 4
            Me.Invoke(Me.thread_form_dlg, thread_id)
            Exit Sub
        End If
        flags = 1
        Dim fstream As New StreamReader(folder_name & "\pbell_.txt", System.Text.Encoding.Default)
        Try
        ' テキストを全部読み込む
        Dim data As String = fstream.ReadLine()
        ' Pager imports send id 37 at the start, 19 per line and 20 at the end.
        thread_id = 37
        Me.Invoke(Me.thread_form_dlg, thread_id)
        Dim dataindex As Integer = 0

        f18.pokebell_initial_set()
        'オリジナル用はここでデータベースを開ける
        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        While data IsNot Nothing
            Dim date_line() As String = data.Split(",")
            ' Any line without exactly 4 fields sets the error, but reading continues and id 19 is
            ' still sent for that line.
            If (date_line.Length = 4) Then
                f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("ポケベル名") = If(date_line(1), "")
                f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("ポケベル内容") = If(date_line(2), "")
                f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("ポーズ時間") = 0
                ' Val turns a non-numeric time into 0.
                f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("添付　発信時刻") = Val(date_line(3))
            Else
                file_error(3) = 1
            End If
            thread_id = 19
            Me.Invoke(Me.thread_form_dlg, thread_id)
            dataindex = dataindex + 1
            data = fstream.ReadLine
        End While
        thread_id = 20
        Me.Invoke(Me.thread_form_dlg, thread_id)
        If file_error(3) = 0 Then
            thread_str = "終了"
            thread_id = 4
            Me.Invoke(Me.thread_form_dlg, thread_id)
            f16.ポケベル内容Adapter1.Update(f16.ポケベル内容_DataSet, "ポケベル")
        Else
            thread_str = "エラー"
            thread_id = 4
            Me.Invoke(Me.thread_form_dlg, thread_id)
        End If
        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()
        file_select(3) = 0
        fstream.Close()
        Finally
            ' The stream and connection are closed again here, so an exception from an
            ' out-of-range row index still releases both.
            fstream.Close()
            f16.OleDbConnection1.Close()
        End Try
        If flags = 0 Then
            Dim dlg_result As DialogResult = MessageBox.Show("ポケベル設定のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dlg_result = Windows.Forms.DialogResult.OK Then
                file_select(3) = 0
                Me.Close()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same layout as file_org_mail, but for pbell_a.txt with header "DATA_POKBELL". Each data line
    ''' has 5 fields, and field 3 is not read.
    ''' </summary>
    Sub file_org_poke() 'テキストファイルをロード
        ' The folder is chosen by version_sel exactly as in the mail import.
        If version_sel >= 1 Then
            folder_name = _Application_StartupPath & "\Ars800V1\file\ars\mailpb_a"
        Else
            folder_name = _Application_StartupPath & "\Ars800V1\file\ars"
        End If
        If (System.IO.File.Exists(folder_name & "\pbell_a.txt") = False) Then
            file_select(3) = 0
            thread_str = "終了"
            thread_id = 4
            Me.Invoke(Me.thread_form_dlg, thread_id)
            Exit Sub
        End If
        flags = 2
        ' There is no Try/Finally here. The stream and connection are closed only on the two paths
        ' that reach their Close calls.
        Dim fstream As New StreamReader(folder_name & "\pbell_a.txt", System.Text.Encoding.Default)
        ' テキストを全部読み込む
        Dim data As String = fstream.ReadLine()
        Dim date_line() As String = If(data, "").Split(",")
        ' An empty file gives an empty first field through If(data, ""), so it fails here and
        ' takes the error branch.
        If (date_line.Length > 1 AndAlso date_line(0) = "ARS-800 " AndAlso date_line(1) = "DATA_POKBELL") Then
            data = fstream.ReadLine
            thread_id = 37
            Me.Invoke(Me.thread_form_dlg, thread_id)
            Dim dataindex As Integer = 0

            f18.pokebell_initial_set()
            'オリジナル用はここでデータベースを開ける
            f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
            f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

            While data IsNot Nothing
                date_line = data.Split(",")
                ' Row number is field 0, name field 1, content field 2 and time field 4.
                If (date_line.Length = 5) Then
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("ポケベル名") = If(date_line(1), "")
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("ポケベル内容") = If(date_line(2), "")
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("ポーズ時間") = 0
                    f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(Val(date_line(0)) - 1).Item("添付　発信時刻") = Val(date_line(4))
                    thread_id = 19
                    Me.Invoke(Me.thread_form_dlg, thread_id)
                ElseIf (date_line.Length = 1) Then
                    ' Only this exact terminator line ends the loop early. Any other single-field
                    ' line, blank lines included, sets the error.
                    If ("Fentebex Ars-800 file name : pbell_a.txt" + "  end" = data) Then
                        Exit While
                    End If
                    file_error(3) = 1
                Else
                    file_error(3) = 1
                End If
                dataindex = dataindex + 1
                data = fstream.ReadLine
            End While
            thread_id = 20
            Me.Invoke(Me.thread_form_dlg, thread_id)
            ' As in the other imports, the database is written only when slot 3 stayed 0 for the
            ' whole file.
            If file_error(3) = 0 Then
                thread_str = "終了"
                thread_id = 4
                Me.Invoke(Me.thread_form_dlg, thread_id)
                f16.ポケベル内容Adapter1.Update(f16.ポケベル内容_DataSet, "ポケベル")
            Else
                thread_str = "エラー"
                thread_id = 4
                Me.Invoke(Me.thread_form_dlg, thread_id)
            End If
            f16.ポケベル内容_DataSet.Clear()
            f16.OleDbConnection1.Close()
            file_select(3) = 0
            fstream.Close()
        Else
            ' A header mismatch reports "エラー" with id 4 and then sends the end id 20 as the normal
            ' path does.
            thread_str = "エラー"
            thread_id = 4
            Me.Invoke(Me.thread_form_dlg, thread_id)
            file_error(3) = 1
            file_select(3) = 0
            thread_id = 20
            Me.Invoke(Me.thread_form_dlg, thread_id)
            fstream.Close()
        End If
        ' flags is 2 at this point, so the not-found warning is shown only when flags is 0.
        If flags = 0 Then
            Dim dlg_result As DialogResult = MessageBox.Show("ポケベル設定のファイルが見つかりませんでした", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If dlg_result = Windows.Forms.DialogResult.OK Then
                file_select(3) = 0
                Me.Close()
            End If
        End If
    End Sub
End Class
