Imports System.IO
Imports System.Text

Partial Class Form54
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs the whole export in order. If Excel fails to start, it returns before any folder is
    ''' touched. Later exceptions escape after the Finally cleanup, so the reset at the end only
    ''' runs on success.
    ''' </summary>
    Private Sub file_exl_tsuch_msg()
        'メッセージ情報のエクセルファイルを作成する
        '　作成完了後ファイル選択なしにする
        Dim oApp As Microsoft.Office.Interop.Excel.Application
        Dim wb As Microsoft.Office.Interop.Excel.Workbook
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim rg As Microsoft.Office.Interop.Excel.Range
        Dim sourcedir, destdir, filename, path_file As String
        Dim file_name, msg_input As String
        Dim msg_name(), msg_tim() As Object
        Dim i2 As Integer
        Dim i, j, i0, i1 As Integer
        Dim msg_stream_name As StreamReader = Nothing
        Dim msg_stream_tim As StreamReader = Nothing
        Dim mb_Result As DialogResult

        Try
            'ＥＸＣＥＬアプリケーション作成
            oApp = CreateObject("Excel.Application") 'Excelアプリケーション定義()
        Catch
            ' When Excel cannot be created, slots 0 to 6 of file_select are cleared, slot 2 of
            ' file_error is set and excel_error is raised, all before the message box is shown.
            file_select(0) = 0
            file_select(1) = 0
            file_select(2) = 0
            file_select(3) = 0
            file_select(4) = 0
            file_select(5) = 0
            file_select(6) = 0
            file_error(2) = 1
            excel_error = True
            mb_Result = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", "警告",
                                                MessageBoxButtons.OK,
                                                MessageBoxIcon.Error)

            ' The box offers only an OK button, so the method returns here without copying files
            ' or building a sheet.
            If mb_Result = DialogResult.OK Then
                'ＯＫがクリックされた時の処理
                Exit Sub
            End If
        End Try

        Try
        ' Codes 26 and then 13 go to the form's handler before the first scan. Invoke runs the
        ' delegate on the form's thread and waits for it, so the shared thread_* fields are
        ' settled when each call returns.
        thread_id = 26
        Invoke(thread_form_dlg, thread_id)

        thread_id = 13
        Invoke(thread_form_dlg, thread_id)

        '本人確認メッセージファイルをフォルダーからコピーする
        sourcedir = _Application_StartupPath & "\Ars800V1\message\honnin" 'ソースディレクトリ
        ' Every file in the destination is deleted first, so after the copy loop the folder holds
        ' only the messages picked in this run.
        destdir = _Application_StartupPath & "\Ars800V1\message\uLow\honnin" 'ファイル書込みディレクトリ
        For Each files As String In System.IO.Directory.GetFiles(destdir, "*.*")
            filename = files
            System.IO.File.Delete(filename)
        Next

        For Each files As String In System.IO.Directory.GetFiles(sourcedir, "*.wav")
            filename = files
            'ファイル名を取り出す処理
            i2 = Len(filename)
            ' Strips the directory and its backslash. With a 10-character sourcedir and a
            ' 22-character full path, i2 becomes 11 and Right keeps the last 11 characters, the
            ' bare file name.
            i2 = i2 - sourcedir.Length - 1
            filename = Strings.Right(filename, i2)

            file_name = Strings.Right(filename, 3)
            ' The seventh character of the bare name is read as the message number, so this
            ' category uses one digit. A name shaped like xxxxxx3.wav gives 3, which matches j =
            ' 2.
            path_file = Mid(filename, 7, 1)
            ' Only an all-lower or all-upper wav ending passes; a mixed-case extension returned by
            ' GetFiles is skipped.
            If file_name = "wav" Or file_name = "WAV" Then
                For j = 0 To 4
                    ' Row 0 of file_msg_koumoku holds one flag per message of this category. A
                    ' file goes to the handler in thread_str with code 14 only when its number j +
                    ' 1 is flagged with 1.
                    If file_msg_koumoku(0, j) = 1 And (Val(path_file) = j + 1) Then
                        thread_str = filename
                        thread_id = 14
                        Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If
        Next

        thread_id = 15
        Invoke(thread_form_dlg, thread_id)

        ' After code 15 the handler leaves a count in thread_int1. Code 15 is sent twice here, so
        ' the loop uses the value left after the second call.
        thread_combobox1_cnt = thread_int1

        thread_id = 15
        Invoke(thread_form_dlg, thread_id)

        thread_combobox1_cnt = thread_int1

        For j = 0 To thread_combobox1_cnt - 1

            ' For each index, the handler gets j in thread_int1 with code 16 and returns a file
            ' name in thread_str. That file is copied into destdir with overwrite on, and code 8
            ' follows each copy.
            thread_int1 = j
            thread_id = 16
            Invoke(thread_form_dlg, thread_id)

            filename = thread_str
            ' A missing source file or a locked destination throws here and jumps straight to the
            ' Finally block.
            System.IO.File.Copy(sourcedir & "\" & filename, destdir & "\" & filename, True)

            thread_id = 8
            Invoke(thread_form_dlg, thread_id)

        Next

        thread_id = 13
        Invoke(thread_form_dlg, thread_id)

        sourcedir = _Application_StartupPath & "\Ars800V1\message\kaitou" 'ソースディレクトリ
        destdir = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou" 'ファイル書込みディレクトリ
        For Each files As String In System.IO.Directory.GetFiles(destdir, "*.*")
            filename = files
            System.IO.File.Delete(filename)
        Next
        For Each files As String In System.IO.Directory.GetFiles(sourcedir, "*.wav")
            filename = files
            'ファイル名を取り出す処理
            i2 = Len(filename)
            i2 = i2 - sourcedir.Length - 1
            filename = Strings.Right(filename, i2)

            file_name = Strings.Right(filename, 3)
            path_file = Mid(filename, 7, 1)
            If file_name = "wav" Or file_name = "WAV" Then
                For j = 0 To 5
                    ' Row 2 flags the six messages of this category. The same one-digit name rule
                    ' applies.
                    If file_msg_koumoku(2, j) = 1 And (Val(path_file) = j + 1) Then
                        thread_str = filename
                        thread_id = 14
                        Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If
        Next

        thread_id = 15
        Invoke(thread_form_dlg, thread_id)

        thread_combobox1_cnt = thread_int1

        For j = 0 To thread_combobox1_cnt - 1

            thread_int1 = j
            thread_id = 16
            Invoke(thread_form_dlg, thread_id)

            filename = thread_str
            System.IO.File.Copy(sourcedir & "\" & filename, destdir & "\" & filename, True)

            thread_id = 8
            Invoke(thread_form_dlg, thread_id)

        Next

        thread_id = 13
        Invoke(thread_form_dlg, thread_id)

        sourcedir = _Application_StartupPath & "\Ars800V1\message\jouhou" 'ソースディレクトリ
        destdir = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou" 'ファイル書込みディレクトリ
        For Each files As String In System.IO.Directory.GetFiles(destdir, "*.*")
            filename = files
            System.IO.File.Delete(filename)
        Next
        For Each files As String In System.IO.Directory.GetFiles(sourcedir, "*.wav")
            filename = files
            'ファイル名を取り出す処理
            i2 = Len(filename)
            i2 = i2 - sourcedir.Length - 1
            filename = Strings.Right(filename, i2)

            file_name = Strings.Right(filename, 3)
            ' Numbers here reach 70, so a second digit is read when the eighth character is not
            ' the dot. xxxxxx12.wav gives 12, while xxxxxx5.wav has a dot there and gives 5.
            path_file = Mid(filename, 8, 1)
            If path_file <> "." Then
                path_file = Mid(filename, 7, 2)
            Else
                path_file = Mid(filename, 7, 1)
            End If
            If file_name = "wav" Or file_name = "WAV" Then

                For j = 0 To 69
                    ' Row 1 of file_msg_koumoku covers the 70 messages of this category, j from 0
                    ' to 69.
                    If file_msg_koumoku(1, j) = 1 And (Val(path_file) = j + 1) Then
                        thread_str = filename
                        thread_id = 14
                        Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If
        Next

        thread_id = 15
        Invoke(thread_form_dlg, thread_id)

        thread_combobox1_cnt = thread_int1

        For j = 0 To thread_combobox1_cnt - 1

            thread_int1 = j
            thread_id = 16
            Invoke(thread_form_dlg, thread_id)

            filename = thread_str
            System.IO.File.Copy(sourcedir & "\" & filename, destdir & "\" & filename, True)

            thread_id = 8
            Invoke(thread_form_dlg, thread_id)

        Next


        thread_id = 13
        Invoke(thread_form_dlg, thread_id)

        sourcedir = _Application_StartupPath & "\Ars800V1\message\gaidance" 'ソースディレクトリ
        destdir = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance" 'ファイル書込みディレクトリ
        For Each files As String In System.IO.Directory.GetFiles(destdir, "*.*")
            filename = files
            System.IO.File.Delete(filename)
        Next
        For Each files As String In System.IO.Directory.GetFiles(sourcedir, "*.wav")
            filename = files
            'ファイル名を取り出す処理
            i2 = Len(filename)
            i2 = i2 - sourcedir.Length - 1
            filename = Strings.Right(filename, i2)

            file_name = Strings.Right(filename, 3)
            ' Same one- or two-digit rule as above, for the ten messages flagged in row 3.
            path_file = Mid(filename, 8, 1)
            If path_file <> "." Then
                path_file = Mid(filename, 7, 2)
            Else
                path_file = Mid(filename, 7, 1)
            End If
            If file_name = "wav" Or file_name = "WAV" Then
                For j = 0 To 9
                    If file_msg_koumoku(3, j) = 1 And (Val(path_file) = j + 1) Then
                        thread_str = filename
                        thread_id = 14
                        Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If
        Next

        thread_id = 15
        Invoke(thread_form_dlg, thread_id)

        thread_combobox1_cnt = thread_int1

        For j = 0 To thread_combobox1_cnt - 1

            thread_int1 = j
            thread_id = 16
            Invoke(thread_form_dlg, thread_id)

            filename = thread_str
            System.IO.File.Copy(sourcedir & "\" & filename, destdir & "\" & filename, True)

            thread_id = 8
            Invoke(thread_form_dlg, thread_id)

        Next

        thread_id = 13
        Invoke(thread_form_dlg, thread_id)

        sourcedir = _Application_StartupPath & "\Ars800V1\message\test" 'ソースディレクトリ
        destdir = _Application_StartupPath & "\Ars800V1\message\uLow\test" 'ファイル書込みディレクトリ
        For Each files As String In System.IO.Directory.GetFiles(destdir, "*.*")
            filename = files
            System.IO.File.Delete(filename)
        Next
        For Each files As String In System.IO.Directory.GetFiles(sourcedir, "*.wav")
            filename = files
            'ファイル名を取り出す処理
            i2 = Len(filename)
            i2 = i2 - sourcedir.Length - 1
            filename = Strings.Right(filename, i2)

            file_name = Strings.Right(filename, 3)
            path_file = Mid(filename, 7, 1)
            If file_name = "wav" Or file_name = "WAV" Then
                ' This category has only message 1, flagged in row 4, so a single
                ' seventh-character digit is enough.
                For j = 0 To 0
                    If file_msg_koumoku(4, j) = 1 And (Val(path_file) = j + 1) Then
                        thread_str = filename
                        thread_id = 14
                        Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If
        Next

        thread_id = 15
        Invoke(thread_form_dlg, thread_id)

        thread_combobox1_cnt = thread_int1

        For j = 0 To thread_combobox1_cnt - 1

            thread_int1 = j
            thread_id = 16
            Invoke(thread_form_dlg, thread_id)

            filename = thread_str
            System.IO.File.Copy(sourcedir & "\" & filename, destdir & "\" & filename, True)

            thread_id = 8
            Invoke(thread_form_dlg, thread_id)

        Next

        'データをセッティングする処理
        oApp.Visible = False

        ' A new hidden workbook is created, and its first sheet receives every row below. rg stays
        ' Nothing, so the Finally block skips releasing it.
        wb = CType(oApp, Microsoft.Office.Interop.Excel.Application).Workbooks.Add
        'Worksheetオブジェクトにシートを格納する
        sheet = wb.Worksheets(1)

        rg = Nothing

        ' j is the current sheet row: the title goes in row 1, row 2 stays blank, and data starts
        ' in row 3.
        j = 1
        sheet.Cells(j, 1) = "≪メッセージの録音時間、名前≫"
        sheet.Range("A" & j).Font.Bold = True
        j += 2

        ' Only the first line of each text file is read and split on commas; element i is the name
        ' or time of message i + 1. An empty file makes ReadLine return Nothing, and Split then
        ' throws, which escapes after cleanup.
        msg_stream_name = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", Encoding.Default)
        msg_name = msg_stream_name.ReadLine().Split(","c)
        msg_stream_name.Close()

        msg_stream_tim = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", Encoding.Default)
        msg_tim = msg_stream_tim.ReadLine().Split(","c)
        msg_stream_tim.Close()

        i = 0
        Do Until i > 4
            ' Each flagged message gets one row: A the category, B its number, C and D the name, E
            ' and F the recording time.
            If file_msg_koumoku(0, i) = 1 Then

                sheet.Cells(j, 1) = "本人確認メッセージ"
                sheet.Cells(j, 2) = CStr(i + 1)

                sheet.Cells(j, 3) = "名前"
                ' A name line with fewer fields than the highest flagged message number makes this
                ' index throw.
                msg_input = CStr(msg_name(i))
                ' The text format is set on column B of this row, the cell that holds the message
                ' number, after that number has been written.
                sheet.Range("B" & j).NumberFormatLocal = "@"
                sheet.Cells(j, 4) = msg_input

                sheet.Cells(j, 5) = "録音時間(秒)"
                ' A time that Val reads as zero, including a blank or non-numeric field, leaves
                ' the cell empty. A field of 015 is written as 15.
                If Val(msg_tim(i)) <> 0 Then
                    sheet.Cells(j, 6) = CStr(Val(msg_tim(i)))
                Else
                    sheet.Cells(j, 6) = ""
                End If

                j += 1
            End If

            i += 1
        Loop

        msg_stream_name = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", Encoding.Default)
        msg_name = msg_stream_name.ReadLine().Split(","c)
        msg_stream_name.Close()

        msg_stream_tim = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", Encoding.Default)
        msg_tim = msg_stream_tim.ReadLine().Split(","c)
        msg_stream_tim.Close()

        i = 0
        Do Until i > 69
            If file_msg_koumoku(1, i) = 1 Then

                sheet.Cells(j, 1) = "情報メッセージ"
                sheet.Cells(j, 2) = CStr(i + 1)

                sheet.Cells(j, 3) = "名前"
                msg_input = CStr(msg_name(i))
                sheet.Range("B" & j).NumberFormatLocal = "@"
                ' Messages 69 and 70 (i = 68 and 69) get fixed labels in column D instead of the
                ' name from the file, although their name fields are still read.
                If i <> 68 Then
                    If i <> 69 Then
                        sheet.Cells(j, 4) = msg_input
                    Else
                        sheet.Cells(j, 4) = "テレガイド用"
                    End If
                Else
                    sheet.Cells(j, 4) = "共通メッセージ用"
                End If

                sheet.Cells(j, 5) = "録音時間(秒)"
                If Val(msg_tim(i)) <> 0 Then
                    sheet.Cells(j, 6) = CStr(Val(msg_tim(i)))
                Else
                    sheet.Cells(j, 6) = ""
                End If

                j += 1
            End If

            i += 1
        Loop

        msg_stream_name = New StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", Encoding.Default)
        msg_name = msg_stream_name.ReadLine().Split(","c)
        msg_stream_name.Close()

        msg_stream_tim = New StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", Encoding.Default)
        msg_tim = msg_stream_tim.ReadLine().Split(","c)
        msg_stream_tim.Close()

        i = 0
        ' Six messages, i from 0 to 5, matching row 2 of file_msg_koumoku.
        Do Until i > 5
            If file_msg_koumoku(2, i) = 1 Then

                sheet.Cells(j, 1) = "回答確認用メッセージ"
                sheet.Cells(j, 2) = CStr(i + 1)

                sheet.Cells(j, 3) = "名前"
                msg_input = CStr(msg_name(i))
                sheet.Range("B" & j).NumberFormatLocal = "@"
                sheet.Cells(j, 4) = msg_input

                sheet.Cells(j, 5) = "録音時間(秒)"
                If Val(msg_tim(i)) <> 0 Then
                    sheet.Cells(j, 6) = CStr(Val(msg_tim(i)))
                Else
                    sheet.Cells(j, 6) = ""
                End If

                j += 1
            End If

            i += 1
        Loop

        msg_stream_name = New StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", Encoding.Default)
        msg_name = msg_stream_name.ReadLine().Split(","c)
        msg_stream_name.Close()

        msg_stream_tim = New StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", Encoding.Default)
        msg_tim = msg_stream_tim.ReadLine().Split(","c)
        msg_stream_tim.Close()

        i = 0
        Do Until i > 9
            If file_msg_koumoku(3, i) = 1 Then

                sheet.Cells(j, 1) = "ガイダンス用メッセージ"
                sheet.Cells(j, 2) = CStr(i + 1)

                sheet.Cells(j, 3) = "名前"
                msg_input = CStr(msg_name(i))
                sheet.Range("B" & j).NumberFormatLocal = "@"
                sheet.Cells(j, 4) = msg_input

                sheet.Cells(j, 5) = "録音時間(秒)"
                If Val(msg_tim(i)) <> 0 Then
                    sheet.Cells(j, 6) = CStr(Val(msg_tim(i)))
                Else
                    sheet.Cells(j, 6) = ""
                End If

                j += 1
            End If

            i += 1
        Loop

        msg_stream_name = New StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", Encoding.Default)
        msg_name = msg_stream_name.ReadLine().Split(","c)
        msg_stream_name.Close()

        msg_stream_tim = New StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", Encoding.Default)
        msg_tim = msg_stream_tim.ReadLine().Split(","c)
        msg_stream_tim.Close()

        i = 0
        ' This loop runs once, for i = 0 only.
        Do Until i > 0
            If file_msg_koumoku(4, i) = 1 Then

                sheet.Cells(j, 1) = "テスト発信用メッセージ"
                sheet.Cells(j, 2) = CStr(i + 1)

                sheet.Cells(j, 3) = "名前"
                msg_input = CStr(msg_name(i))
                sheet.Range("B" & j).NumberFormatLocal = "@"
                sheet.Cells(j, 4) = msg_input

                sheet.Cells(j, 5) = "録音時間(秒)"
                If Val(msg_tim(i)) <> 0 Then
                    sheet.Cells(j, 6) = CStr(Val(msg_tim(i)))
                Else
                    sheet.Cells(j, 6) = ""
                End If

                j += 1
            End If

            i += 1
        Loop

        ' One blank row separates the message list from the totals row.
        j += 1

        ' The first line of rectime.txt must hold at least two comma-separated values. The first
        ' goes to B as capacity and the second to D as remaining time, so 600,120 gives 600 and
        ' 120. A zero or non-numeric value leaves the cell empty.
        msg_stream_tim = New StreamReader(_Application_StartupPath & "\Ars800V1\message\rectime.txt", Encoding.Default)
        msg_tim = msg_stream_tim.ReadLine().Split(","c)
        msg_stream_tim.Close()

        sheet.Cells(j, 1) = "録音容量時間(秒)"
        i0 = CInt(Val(msg_tim(0)))
        If i0 <> 0 Then
            sheet.Cells(j, 2) = CStr(i0)
        Else
            sheet.Cells(j, 2) = ""
        End If


        sheet.Cells(j, 3) = "録音残量時間(秒)"
        i1 = CInt(Val(msg_tim(1)))
        If i1 <> 0 Then
            sheet.Cells(j, 4) = CStr(i1)
        Else
            sheet.Cells(j, 4) = ""
        End If


        thread_str = "終了"
        ' The handler receives code 1 with the text in thread_str before the workbook is saved.
        thread_id = 1
        Invoke(thread_form_dlg, thread_id)

        ' On success the workbook is saved before cleanup, so wb.Close(False) below discards nothing.
        wb.SaveAs(_Application_StartupPath & "\Ars800V1\message\uLow\" & message_file_xls)

        Finally
        '後始末
        If (msg_stream_name IsNot Nothing) Then msg_stream_name.Close()
        ' Each stream is already closed right after its read. These checks close whichever one is
        ' still open if an exception struck between opening and closing, and closing a reader
        ' twice does no harm.
        If (msg_stream_tim IsNot Nothing) Then msg_stream_tim.Close()
        If (Not IsNothing(rg)) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(rg)
            rg = Nothing
        End If
        ' COM references are released from child to parent: range, sheet, workbook, then the
        ' application. This keeps live wrappers from holding the Excel process open.
        If (Not IsNothing(sheet)) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            sheet = Nothing
        End If
        If (Not IsNothing(wb)) Then
            ' Close(False) drops the workbook without a prompt, so after a failed run nothing is
            ' written.
            wb.Close(False)
            System.Runtime.InteropServices.Marshal.ReleaseComObject(wb)
            wb = Nothing
        End If
        oApp.Quit()
        If (oApp IsNot Nothing) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oApp)
            oApp = Nothing
        End If
        ' Forcing a collection finalizes any remaining runtime wrappers so Excel can exit, and
        ' DoEvents lets pending form messages run.
        System.GC.Collect()
        Application.DoEvents()
        End Try

        ' With no Catch above, this is reached only when the Try block finished. The category-2
        ' entries of file_count and file_select are cleared, and code 7 is sent with message_suu
        ' in thread_int1.
        file_count(2) = 0
        file_select(2) = 0

        thread_int1 = message_suu
        thread_id = 7
        Invoke(thread_form_dlg, thread_id)

    End Sub

End Class
