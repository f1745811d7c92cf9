' Converts the WAV files waiting in five uLow subfolders of the message tree and records a time
' for each one, then applies the name updates listed in ongen_a.txt to the per-category name
' files. For each category, the loop reads that category's one-line comma list of times and passes
' the file to f43.uLow_Wave_File_henkan. It then deletes the source and writes file_size_data
' divided by 16000 into the slot given by digits in the file name. The delegate thread_form_dlg
' runs on the form's thread with thread_id set to 42 at the start, 14 after each converted file
' and 43 at the end. The order is honnin, kaitou, jouhou, gaidance, test, then the name list, then
' f26.zanryou_.
Imports System.Threading.Thread
Imports System.IO
Imports System.Text

Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every call to thread_form_dlg goes through Me.Invoke, which runs the delegate on the form's
    ''' thread and waits for it to finish, so this method can run on a worker thread. Because
    ''' thread_id is a shared field, it is set immediately before each Invoke.
    ''' </summary>
    Public Sub file_org_message()
        thread_id = 42
        Me.Invoke(thread_form_dlg, thread_id)

        ' file_count(2) is set here, and file_select(2) is cleared only at the very end, after all
        ' five folders and the name list are done.
        file_count(2) = 1

        Dim fl_nama As String
        Dim lenth As Integer
        Dim mojiretu As String
        Dim mojiretu1 As String

        Dim time_data As String()
        Dim org_str As String
        Dim org_str1 As String

        Dim name_data As String()
        Dim read_str1 As String()

        Dim base_path As String
        Dim out_path As String

        ' base_path is the uLow source folder, and out_path is the matching folder one level up,
        ' which receives the converted file under the same name.
        base_path = _Application_StartupPath + "\Ars800V1\message\uLow\honnin"
        out_path = _Application_StartupPath + "\Ars800V1\message\honnin"
        ' Directory.GetFiles returns full paths. An empty folder skips the loop and leaves
        ' hon_time.txt untouched.
        Dim honnin_list As String() = Directory.GetFiles(base_path, "*.wav")
        For Each fl_nama In honnin_list
            ' Keeps only the bare file name: for a base_path of length 40 and a full path of
            ' length 53, 53 - 40 - 1 = 12 characters are kept from the right, which drops the
            ' folder and its separator.
            lenth = Len(fl_nama)
            lenth = lenth - (base_path.Length)
            lenth = lenth - 1
            fl_nama = Microsoft.VisualBasic.Right(fl_nama, lenth)
            ' The time list is re-read for every file rather than once, so each pass sees the slot
            ' written by the previous pass and the updates accumulate. The file must exist and
            ' have a first line, because a Nothing from ReadLine cannot be split.
            mojiretu1 = _Application_StartupPath + "\Ars800V1\message\honnin\hon_time.txt"
            Dim rStream As StreamReader = New StreamReader(mojiretu1, Encoding.Default)
            org_str = rStream.ReadLine()
            time_data = org_str.Split(",")
            rStream.Close()

            ' Conversion reads the source path, so it has to run before the delete below.
            ' file_size_data is read only after this call returns.
            f43.uLow_Wave_File_henkan(base_path + "\" + fl_nama, out_path + "\" + fl_nama)

            ' Deleting the source keeps an already converted file from being found again by
            ' GetFiles on a later run.
            If System.IO.File.Exists(base_path + "\" + fl_nama) Then
                System.IO.File.Delete(base_path + "\" + fl_nama)
            End If

            lenth = Len(fl_nama)
            ' Takes the characters from position 7 up to just before the last four characters. For
            ' example, "abcdef05.wav" has length 12, so Mid(name, 7, 2) gives "05".
            mojiretu = Mid(fl_nama, 7, lenth - 6 - 4)

            ' Val("05") is 5, so slot index 4 is written. The slot number is 1-based and must lie
            ' within the list's field count. The stored value is file_size_data divided by 16000,
            ' so 48000 gives 3.
            time_data(Val(mojiretu) - 1) = file_size_data / 16000

            org_str1 = Microsoft.VisualBasic.Join(time_data, ",")
            ' Overwrites the whole time file (append is False) with only the updated line, so any
            ' lines after the first are not kept.
            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\honnin\hon_time.txt", False, Encoding.Default)
            wStream.WriteLine(org_str1)
            wStream.Close()

            ' Code 14 is sent once per converted file, after its time has been saved.
            thread_id = 14
            Me.Invoke(thread_form_dlg, thread_id)

        Next


        ' Same steps as the honnin loop, with kai_time.txt holding the times.
        base_path = _Application_StartupPath + "\Ars800V1\message\uLow\kaitou"
        out_path = _Application_StartupPath + "\Ars800V1\message\kaitou"
        Dim kaitou_list As String() = Directory.GetFiles(base_path, "*.wav")
        For Each fl_nama In kaitou_list
            lenth = Len(fl_nama)
            lenth = lenth - (base_path.Length)
            lenth = lenth - 1
            fl_nama = Microsoft.VisualBasic.Right(fl_nama, lenth)
            mojiretu1 = _Application_StartupPath + "\Ars800V1\message\kaitou\kai_time.txt"
            Dim rStream As StreamReader = New StreamReader(mojiretu1, Encoding.Default)
            org_str = rStream.ReadLine()
            time_data = org_str.Split(",")
            rStream.Close()

            f43.uLow_Wave_File_henkan(base_path + "\" + fl_nama, out_path + "\" + fl_nama)

            If System.IO.File.Exists(base_path + "\" + fl_nama) Then
                System.IO.File.Delete(base_path + "\" + fl_nama)
            End If

            lenth = Len(fl_nama)
            mojiretu = Mid(fl_nama, 7, lenth - 6 - 4)

            time_data(Val(mojiretu) - 1) = file_size_data / 16000

            org_str1 = Microsoft.VisualBasic.Join(time_data, ",")
            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\kaitou\kai_time.txt", False, Encoding.Default)
            wStream.WriteLine(org_str1)
            wStream.Close()

            thread_id = 14
            Me.Invoke(thread_form_dlg, thread_id)

        Next

        ' Same steps as the honnin loop, with jou_time.txt holding the times.
        base_path = _Application_StartupPath + "\Ars800V1\message\uLow\jouhou"
        out_path = _Application_StartupPath + "\Ars800V1\message\jouhou"
        Dim jouhou_list As String() = Directory.GetFiles(base_path, "*.wav")
        For Each fl_nama In jouhou_list
            lenth = Len(fl_nama)
            lenth = lenth - (base_path.Length)
            lenth = lenth - 1
            fl_nama = Microsoft.VisualBasic.Right(fl_nama, lenth)
            mojiretu1 = _Application_StartupPath + "\Ars800V1\message\jouhou\jou_time.txt"
            Dim rStream As StreamReader = New StreamReader(mojiretu1, Encoding.Default)
            org_str = rStream.ReadLine()
            time_data = org_str.Split(",")
            rStream.Close()

            f43.uLow_Wave_File_henkan(base_path + "\" + fl_nama, out_path + "\" + fl_nama)

            If System.IO.File.Exists(base_path + "\" + fl_nama) Then
                System.IO.File.Delete(base_path + "\" + fl_nama)
            End If
            lenth = Len(fl_nama)
            mojiretu = Mid(fl_nama, 7, lenth - 6 - 4)

            time_data(Val(mojiretu) - 1) = file_size_data / 16000

            org_str1 = Microsoft.VisualBasic.Join(time_data, ",")
            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\jouhou\jou_time.txt", False, Encoding.Default)
            wStream.WriteLine(org_str1)
            wStream.Close()

            thread_id = 14
            Me.Invoke(thread_form_dlg, thread_id)

        Next

        ' Same steps as the honnin loop, with gad_time.txt holding the times.
        base_path = _Application_StartupPath + "\Ars800V1\message\uLow\gaidance"
        out_path = _Application_StartupPath + "\Ars800V1\message\gaidance"
        Dim gaidance_list As String() = Directory.GetFiles(base_path, "*.wav")
        For Each fl_nama In gaidance_list
            lenth = Len(fl_nama)
            lenth = lenth - (base_path.Length)
            lenth = lenth - 1
            fl_nama = Microsoft.VisualBasic.Right(fl_nama, lenth)
            mojiretu1 = _Application_StartupPath + "\Ars800V1\message\gaidance\gad_time.txt"
            Dim rStream As StreamReader = New StreamReader(mojiretu1, Encoding.Default)
            org_str = rStream.ReadLine()
            time_data = org_str.Split(",")
            rStream.Close()

            f43.uLow_Wave_File_henkan(base_path + "\" + fl_nama, out_path + "\" + fl_nama)

            If System.IO.File.Exists(base_path + "\" + fl_nama) Then
                System.IO.File.Delete(base_path + "\" + fl_nama)
            End If

            lenth = Len(fl_nama)
            mojiretu = Mid(fl_nama, 7, lenth - 6 - 4)

            time_data(Val(mojiretu) - 1) = file_size_data / 16000

            org_str1 = Microsoft.VisualBasic.Join(time_data, ",")
            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\gaidance\gad_time.txt", False, Encoding.Default)
            wStream.WriteLine(org_str1)
            wStream.Close()

            thread_id = 14
            Me.Invoke(thread_form_dlg, thread_id)

        Next

        ' Same steps as the honnin loop, with tst_time.txt holding the times.
        base_path = _Application_StartupPath + "\Ars800V1\message\uLow\test"
        out_path = _Application_StartupPath + "\Ars800V1\message\test"
        Dim test_list As String() = Directory.GetFiles(base_path, "*.wav")
        For Each fl_nama In test_list
            lenth = Len(fl_nama)
            lenth = lenth - (base_path.Length)
            lenth = lenth - 1
            fl_nama = Microsoft.VisualBasic.Right(fl_nama, lenth)
            mojiretu1 = _Application_StartupPath + "\Ars800V1\message\test\tst_time.txt"
            Dim rStream As StreamReader = New StreamReader(mojiretu1, Encoding.Default)
            org_str = rStream.ReadLine()
            time_data = org_str.Split(",")
            rStream.Close()

            f43.uLow_Wave_File_henkan(base_path + "\" + fl_nama, out_path + "\" + fl_nama)

            If System.IO.File.Exists(base_path + "\" + fl_nama) Then
                System.IO.File.Delete(base_path + "\" + fl_nama)
            End If

            lenth = Len(fl_nama)
            mojiretu = Mid(fl_nama, 7, lenth - 6 - 4)

            time_data(Val(mojiretu) - 1) = file_size_data / 16000

            org_str1 = Microsoft.VisualBasic.Join(time_data, ",")
            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\test\tst_time.txt", False, Encoding.Default)
            wStream.WriteLine(org_str1)
            wStream.Close()

            thread_id = 14
            Me.Invoke(thread_form_dlg, thread_id)

        Next

        ' Name updates are optional: without ongen_a.txt the method goes straight to the final
        ' steps. Each line is read as comma-separated fields, the first a message number and the
        ' second its name.
        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\message\uLow\ongen_a.txt") Then

            Dim rStream As StreamReader = New StreamReader(_Application_StartupPath + "\Ars800V1\message\uLow\ongen_a.txt", Encoding.Default)
            Dim temp_str As String
            temp_str = rStream.ReadLine()
            If temp_str IsNot Nothing Then read_str1 = temp_str.Split(",")

            ' Loops until ReadLine returns Nothing after the last line.
            While temp_str IsNot Nothing
                read_str1 = temp_str.Split(",")
                ' Lines with any field count other than three are skipped.
                If read_str1.Length = 3 Then   '長さをチェック
                    ' The number decides the target: 1–5 go to honnin (slot n-1), 6–75 to jouhou
                    ' (slot n-6), 77 to test, 78–83 to kaitou (slot n-78) and 84 and above to
                    ' gaidance (slot n-84). A value of 76 matches no branch. Each branch re-reads
                    ' and rewrites its name file per line, so several lines for one category all
                    ' persist.
                    If Val(read_str1(0)) < 6 Then
                        Dim rStream1 As StreamReader = New StreamReader(_Application_StartupPath + "\Ars800V1\message\honnin\hon_name.txt", Encoding.Default)
                        name_data = rStream1.ReadLine().Split(",")
                        rStream1.Close()
                        ' For example, number 3 writes slot 2 of hon_name.txt.
                        name_data(Val(read_str1(0)) - 1) = read_str1(1)

                        Dim out_str As String
                        out_str = Microsoft.VisualBasic.Join(name_data, ",")
                        Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\honnin\hon_name.txt", False, Encoding.Default)
                        wStream.WriteLine(out_str)
                        wStream.Close()


                    ElseIf Val(read_str1(0)) < 76 Then
                        ' Numbers 6 through 75 map to slots 0 through 69, so number 10 writes slot
                        ' 4.
                        Dim rStream1 As StreamReader = New StreamReader(_Application_StartupPath + "\Ars800V1\message\jouhou\jou_name.txt", Encoding.Default)
                        name_data = rStream1.ReadLine().Split(",")
                        rStream1.Close()
                        ' For number 75 (slot 69), a fixed label is stored instead of the name
                        ' from the line.
                        If 69 = Val(read_str1(0)) - 6 Then
                            name_data(Val(read_str1(0)) - 6) = "共通メッセージ用"
                        ElseIf 69 = Val(read_str1(0)) - 6 Then
                            name_data(Val(read_str1(0)) - 6) = "テレガイド用"
                        Else
                            name_data(Val(read_str1(0)) - 6) = read_str1(1)

                        End If

                        Dim out_str As String
                        out_str = Microsoft.VisualBasic.Join(name_data, ",")
                        Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\jouhou\jou_name.txt", False, Encoding.Default)
                        wStream.WriteLine(out_str)
                        wStream.Close()
                    ElseIf Val(read_str1(0)) >= 77 Then
                        If Val(read_str1(0)) < 78 Then
                            ' The test category keeps a single name, so tst_name.txt is
                            ' overwritten with just that name rather than edited slot by slot.
                            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\test\tst_name.txt", False, Encoding.Default)
                            wStream.WriteLine(read_str1(1))
                            wStream.Close()
                        ElseIf Val(read_str1(0)) < 84 Then
                            Dim rStream1 As StreamReader = New StreamReader(_Application_StartupPath + "\Ars800V1\message\kaitou\kai_name.txt", Encoding.Default)
                            name_data = rStream1.ReadLine().Split(",")
                            rStream1.Close()
                            ' For example, number 80 writes slot 2 of kai_name.txt.
                            name_data(Val(read_str1(0)) - 78) = read_str1(1)

                            Dim out_str As String
                            out_str = Microsoft.VisualBasic.Join(name_data, ",")
                            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\kaitou\kai_name.txt", False, Encoding.Default)
                            wStream.WriteLine(out_str)
                            wStream.Close()
                        Else
                            Dim rStream1 As StreamReader = New StreamReader(_Application_StartupPath + "\Ars800V1\message\gaidance\gad_name.txt", Encoding.Default)
                            name_data = rStream1.ReadLine().Split(",")
                            rStream1.Close()
                            ' For example, number 86 writes slot 2 of gad_name.txt; the number
                            ' must stay within the list's field count.
                            name_data(Val(read_str1(0)) - 84) = read_str1(1)

                            Dim out_str As String
                            out_str = Microsoft.VisualBasic.Join(name_data, ",")
                            Dim wStream As StreamWriter = New StreamWriter(_Application_StartupPath + "\Ars800V1\message\gaidance\gad_name.txt", False, Encoding.Default)
                            wStream.WriteLine(out_str)
                            wStream.Close()
                        End If
                    End If

                End If
                ' Reading the next line here, at the end of the loop body, is what ends the While
                ' once the file is exhausted.
                temp_str = rStream.ReadLine()
            End While
            rStream.Close()
        End If

        ' Runs only after every conversion and name update has been written to disk.
        f26.zanryou_()
        file_select(2) = 0
        ' Code 43 is sent last, after file_select(2) has been cleared.
        thread_id = 43
        Me.Invoke(thread_form_dlg, thread_id)


    End Sub

End Class
