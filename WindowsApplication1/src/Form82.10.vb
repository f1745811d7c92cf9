' Moves processed WAV message files from the uLow staging folders into their live message folders,
' and keeps each folder's name and time CSV rows in step with them. One method handles five
' categories in a fixed order (honnin, kaitou, jouhou, gaidance, test), with the same steps for
' each. First it lists the staged WAV names to the form, then reads back how many were listed and
' loads the category's name and time rows. For each listed file it processes it, copies it to the
' live folder, deletes the staged copy and updates that file's slot in both rows. Invoke runs
' thread_form_dlg synchronously on the form's thread, and the shared fields thread_id, thread_str
' and thread_int1 carry requests and answers across it. Each value must therefore be set just
' before the call and read right after it.
Imports System.IO
Imports System.Text
Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the count the form puts into thread_int1 after a request 25. It bounds the per-file
    ''' loop, and a zero skips all CSV and file work for that category.
    ''' </summary>
    Private thread_combobox1_cnt As Integer

    ''' <summary>
    ''' Runs the five category passes between the opening request 42 and the closing request 43.
    ''' Each pass reuses git_str as the staging folder and s1 as the live folder, and shares f, i,
    ''' j, no_str, data1, data2 and data3 as scratch values.
    ''' </summary>
    Public Sub file_csv_message()
        Dim reader1 As StreamReader
        Dim data1(), data2(), data3() As String

        Dim i As Integer
        Dim git_str As String
        Dim s1 As String
        Dim no_str As String
        Dim f As String
        Dim j As Integer
        ' The delegate reads thread_id, so it is assigned immediately before every Invoke.
        thread_id = 42
        Invoke(thread_form_dlg, thread_id)

        file_count(2) = 1
        thread_id = 23
        Invoke(thread_form_dlg, thread_id)
        ' The WAV files under git_str are the ones processed. s1 is the folder they are copied
        ' into, and it holds hon_name.txt and hon_time.txt.
        git_str = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
        s1 = _Application_StartupPath & "\Ars800V1\message\honnin"
        Dim files As String() = System.IO.Directory.GetFiles(git_str, "*.wav")
        'すべてのファイルに対して
        For Each f In files
            ' Strips the directory and its trailing backslash, leaving only the file name. For
            ' example, with a git_str of 20 characters and a full path of 33, i becomes 33 - 20 -
            ' 1 = 12, and Right keeps the last 12 characters.
            i = Len(f)
            i = i - git_str.Length - 1
            f = Microsoft.VisualBasic.Right(f, i)
            ' Request 24 receives the bare name through thread_str, once per staged WAV file.
            thread_str = f
            thread_id = 24
            Invoke(thread_form_dlg, thread_id)
        Next f
        ' Request 25 makes the form place its item count in thread_int1. The count is copied at
        ' once, before a later request can overwrite the shared field.
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)
        thread_combobox1_cnt = thread_int1
        If thread_combobox1_cnt <> 0 Then
            ' Only the first line of each CSV file is used: one comma-separated field per numbered
            ' message slot, names into data2 and times into data1. Both rows are loaded before the
            ' Try, so if a read throws, nothing has been deleted yet.
            reader1 = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", Encoding.Default)
            data2 = reader1.ReadLine.Split(",")
            reader1.Close()
            reader1 = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", Encoding.Default)
            data1 = reader1.ReadLine.Split(",")

            reader1.Close()
            Try
            ' The CSV files are deleted once their rows are in memory. The Finally block writes
            ' them again from data1 and data2, whether the loop completes or throws part way.
            If System.IO.File.Exists(s1 & "\hon_name.txt") = True Then
                System.IO.File.Delete(s1 & "\hon_name.txt")
            End If
            If System.IO.File.Exists(s1 & "\hon_time.txt") = True Then
                System.IO.File.Delete(s1 & "\hon_time.txt")
            End If
            ' The count is requested again here instead of reusing the value taken before the Try.
            thread_id = 25
            Invoke(thread_form_dlg, thread_id)
            thread_combobox1_cnt = thread_int1
            ' Iterates by index: setting thread_int1 to i and sending request 26 makes the form
            ' return the i-th listed file name in thread_str.
            For i = 0 To thread_combobox1_cnt - 1
                thread_int1 = i
                thread_id = 26
                Invoke(thread_form_dlg, thread_id)
                f = thread_str
                ' An existing live copy is removed first. The empty loop then waits until the file
                ' system no longer reports it, so the Copy below never meets the old file.
                If System.IO.File.Exists(s1 & "\" & f) = True Then
                    System.IO.File.Delete(s1 & "\" & f)
                    Do While System.IO.File.Exists(s1 & "\" & f) = True
                    Loop
                End If
                ' f43 processes the staged file in place before the copy, so the live folder
                ' receives the processed version. The staged copy is then deleted, and the file is
                ' not picked up by a later run.
                f43.Wave_Wave_File_henkan(git_str & "\" & f)
                System.IO.File.Copy(git_str & "\" & f, s1 & "\" & f, True)
                If System.IO.File.Exists(git_str & "\" & f) = True Then
                    System.IO.File.Delete(git_str & "\" & f)
                End If
                ' The slot number is the text from character 7 up to the four-character extension.
                ' For a 12-character name, Mid(f, 7, 12 - 10) takes characters 7 and 8, so "03"
                ' there gives slot 3. A name shorter than 10 characters makes the length negative,
                ' and Mid throws.
                j = Len(f)
                no_str = Mid(f, 7, j - 6 - 4)
                ' Val parses the slot text, and subtracting one turns the 1-based slot into an
                ' array index, so slot 3 writes data1(2). The slot must lie between 1 and the
                ' field count of the time row. The stored time is file_size_data divided by 16000,
                ' as text: 48000 gives "3", 24000 gives "0.5".
                data1(CInt(Val(no_str) - 1)) = CType(file_size_data / 16000, String)
                ' A name row in the staging folder is optional. Its entry for this slot replaces
                ' the live name only when the row has exactly 5 fields; a row of any other length
                ' leaves data2 unchanged.
                If System.IO.File.Exists(git_str & "\hon_name.txt") = True Then
                    reader1 = New StreamReader(git_str & "\hon_name.txt", Encoding.Default)
                    data3 = reader1.ReadLine.Split(",")
                    reader1.Close()
                    If data3.Length = 5 Then
                        data2(CInt(Val(no_str) - 1)) = data3(CInt(Val(no_str) - 1))
                    End If
                End If

                ' Request 14 is sent once after each file is handled.
                thread_id = 14
                Invoke(thread_form_dlg, thread_id)
            Next
            Finally
            ' s1 is reused here for the joined row text, which is why the writers give the live
            ' folder by full path instead of through s1. Passing False for append makes each file
            ' hold only the single updated line.
            s1 = Join(data1, ",")
            Dim writer As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", False, System.Text.Encoding.Default)
            writer.WriteLine(s1)
            writer.Close()

            s1 = Join(data2, ",")
            Dim writer1 As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)
            writer1.WriteLine(s1)
            writer1.Close()
            End Try

        End If
        ' The kaitou pass repeats the honnin steps, but opens its CSV files through s1, which
        ' still holds the live folder at that point.
        thread_id = 23
        Invoke(thread_form_dlg, thread_id)
        '回答用
        git_str = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
        s1 = _Application_StartupPath & "\Ars800V1\message\kaitou"
        Dim files11 As String() = System.IO.Directory.GetFiles(git_str, "*.wav")
        'すべてのファイルに対して
        For Each f In files11
            i = Len(f)
            i = i - git_str.Length - 1
            f = Microsoft.VisualBasic.Right(f, i)
            thread_str = f
            thread_id = 24
            Invoke(thread_form_dlg, thread_id)
        Next f
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)
        thread_combobox1_cnt = thread_int1
        If thread_combobox1_cnt <> 0 Then
            reader1 = New StreamReader(s1 & "\kai_name.txt", Encoding.Default)
            data2 = reader1.ReadLine.Split(",")
            reader1.Close()
            reader1 = New StreamReader(s1 & "\kai_time.txt", Encoding.Default)
            data1 = reader1.ReadLine.Split(",")

            reader1.Close()
            Try
            If System.IO.File.Exists(s1 & "\kai_name.txt") = True Then
                System.IO.File.Delete(s1 & "\kai_name.txt")
            End If
            If System.IO.File.Exists(s1 & "\kai_time.txt") = True Then
                System.IO.File.Delete(s1 & "\kai_time.txt")
            End If
            thread_id = 25
            Invoke(thread_form_dlg, thread_id)
            thread_combobox1_cnt = thread_int1
            For i = 0 To thread_combobox1_cnt - 1
                thread_int1 = i
                thread_id = 26
                Invoke(thread_form_dlg, thread_id)
                f = thread_str
                If System.IO.File.Exists(s1 & "\" & f) = True Then
                    System.IO.File.Delete(s1 & "\" & f)
                    Do While System.IO.File.Exists(s1 & "\" & f) = True
                    Loop
                End If
                f43.Wave_Wave_File_henkan(git_str & "\" & f)
                System.IO.File.Copy(git_str & "\" & f, s1 & "\" & f, True)
                If System.IO.File.Exists(git_str & "\" & f) = True Then
                    System.IO.File.Delete(git_str & "\" & f)
                End If
                j = Len(f)
                no_str = Mid(f, 7, j - 6 - 4)
                data1(CInt(Val(no_str) - 1)) = CType(file_size_data / 16000, String)
                If System.IO.File.Exists(git_str & "\kai_name.txt") = True Then
                    reader1 = New StreamReader(git_str & "\kai_name.txt", Encoding.Default)
                    data3 = reader1.ReadLine.Split(",")
                    reader1.Close()
                    ' Only a staging name row of exactly 6 fields is accepted for this category.
                    If data3.Length = 6 Then
                        data2(CInt(Val(no_str) - 1)) = data3(CInt(Val(no_str) - 1))
                    End If
                End If

                thread_id = 14
                Invoke(thread_form_dlg, thread_id)
            Next
            Finally
            ' s1 now holds the joined times rather than the folder, so the full kaitou path is
            ' written out.
            s1 = Join(data1, ",")
            Dim writer As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", False, System.Text.Encoding.Default)
            writer.WriteLine(s1)
            writer.Close()

            s1 = Join(data2, ",")
            Dim writer1 As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)
            writer1.WriteLine(s1)
            writer1.Close()
            End Try

        End If
        ' The jouhou pass follows the same steps with jou_name.txt and jou_time.txt.
        thread_id = 23
        Invoke(thread_form_dlg, thread_id)
        '情報案内
        git_str = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
        s1 = _Application_StartupPath & "\Ars800V1\message\jouhou"
        Dim files12 As String() = System.IO.Directory.GetFiles(git_str, "*.wav")
        'すべてのファイルに対して
        For Each f In files12
            i = Len(f)
            i = i - git_str.Length - 1
            f = Microsoft.VisualBasic.Right(f, i)
            thread_str = f
            thread_id = 24
            Invoke(thread_form_dlg, thread_id)
        Next f
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)
        thread_combobox1_cnt = thread_int1
        If thread_combobox1_cnt <> 0 Then
            reader1 = New StreamReader(s1 & "\jou_name.txt", Encoding.Default)
            data2 = reader1.ReadLine.Split(",")
            reader1.Close()
            reader1 = New StreamReader(s1 & "\jou_time.txt", Encoding.Default)
            data1 = reader1.ReadLine.Split(",")

            reader1.Close()
            Try
            If System.IO.File.Exists(s1 & "\jou_name.txt") = True Then
                System.IO.File.Delete(s1 & "\jou_name.txt")
            End If
            If System.IO.File.Exists(s1 & "\jou_time.txt") = True Then
                System.IO.File.Delete(s1 & "\jou_time.txt")
            End If
            thread_id = 25
            Invoke(thread_form_dlg, thread_id)
            thread_combobox1_cnt = thread_int1
            For i = 0 To thread_combobox1_cnt - 1
                thread_int1 = i
                thread_id = 26
                Invoke(thread_form_dlg, thread_id)
                f = thread_str
                If System.IO.File.Exists(s1 & "\" & f) = True Then
                    System.IO.File.Delete(s1 & "\" & f)
                    Do While System.IO.File.Exists(s1 & "\" & f) = True
                    Loop
                End If
                f43.Wave_Wave_File_henkan(git_str & "\" & f)
                System.IO.File.Copy(git_str & "\" & f, s1 & "\" & f, True)
                If System.IO.File.Exists(git_str & "\" & f) = True Then
                    System.IO.File.Delete(git_str & "\" & f)
                End If
                j = Len(f)
                no_str = Mid(f, 7, j - 6 - 4)
                data1(CInt(Val(no_str) - 1)) = CType(file_size_data / 16000, String)
                If System.IO.File.Exists(git_str & "\jou_name.txt") = True Then
                    reader1 = New StreamReader(git_str & "\jou_name.txt", Encoding.Default)
                    data3 = reader1.ReadLine.Split(",")
                    reader1.Close()
                    ' A staging name row is used only when it has 70 fields. Even then, slots 69
                    ' and 70 always receive the fixed labels in the code, whatever the row holds
                    ' there; every other slot copies its entry from the row.
                    If data3.Length = 70 Then
                        If CDbl(no_str) = 69 Then
                            data2(CInt(Val(no_str) - 1)) = "共通メッセージ用"
                        ElseIf CDbl(no_str) = 70 Then
                            data2(CInt(Val(no_str) - 1)) = "テレガイド用"
                        Else
                            data2(CInt(Val(no_str) - 1)) = data3(CInt(Val(no_str) - 1))

                        End If
                    End If
                End If

                thread_id = 14
                Invoke(thread_form_dlg, thread_id)
            Next
            Finally
            ' As in the earlier passes, the rows go back to the jouhou folder even if a file step
            ' threw.
            s1 = Join(data1, ",")
            Dim writer As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", False, System.Text.Encoding.Default)
            writer.WriteLine(s1)
            writer.Close()

            s1 = Join(data2, ",")
            Dim writer1 As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)
            writer1.WriteLine(s1)
            writer1.Close()
            End Try

        End If
        ' The gaidance pass uses gad_name.txt and gad_time.txt, and accepts a staging name row
        ' only if it has 10 fields.
        thread_id = 23
        Invoke(thread_form_dlg, thread_id)
        '誘導案内
        git_str = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
        s1 = _Application_StartupPath & "\Ars800V1\message\gaidance"
        Dim files13 As String() = System.IO.Directory.GetFiles(git_str, "*.wav")
        'すべてのファイルに対して
        For Each f In files13
            i = Len(f)
            i = i - git_str.Length - 1
            f = Microsoft.VisualBasic.Right(f, i)
            thread_str = f
            thread_id = 24
            Invoke(thread_form_dlg, thread_id)
        Next f
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)
        thread_combobox1_cnt = thread_int1
        If thread_combobox1_cnt <> 0 Then
            reader1 = New StreamReader(s1 & "\gad_name.txt", Encoding.Default)
            data2 = reader1.ReadLine.Split(",")
            reader1.Close()
            reader1 = New StreamReader(s1 & "\gad_time.txt", Encoding.Default)
            data1 = reader1.ReadLine.Split(",")

            reader1.Close()
            Try
            If System.IO.File.Exists(s1 & "\gad_name.txt") = True Then
                System.IO.File.Delete(s1 & "\gad_name.txt")
            End If
            If System.IO.File.Exists(s1 & "\gad_time.txt") = True Then
                System.IO.File.Delete(s1 & "\gad_time.txt")
            End If
            thread_id = 25
            Invoke(thread_form_dlg, thread_id)
            thread_combobox1_cnt = thread_int1
            For i = 0 To thread_combobox1_cnt - 1
                thread_int1 = i
                thread_id = 26
                Invoke(thread_form_dlg, thread_id)
                f = thread_str
                If System.IO.File.Exists(s1 & "\" & f) = True Then
                    System.IO.File.Delete(s1 & "\" & f)
                    Do While System.IO.File.Exists(s1 & "\" & f) = True
                    Loop
                End If
                f43.Wave_Wave_File_henkan(git_str & "\" & f)
                System.IO.File.Copy(git_str & "\" & f, s1 & "\" & f, True)
                If System.IO.File.Exists(git_str & "\" & f) = True Then
                    System.IO.File.Delete(git_str & "\" & f)
                End If
                j = Len(f)
                no_str = Mid(f, 7, j - 6 - 4)
                ' The same slot arithmetic applies: a name with "10" at characters 7 and 8 writes
                ' data1(9), so the time row must have at least 10 fields.
                data1(CInt(Val(no_str) - 1)) = CType(file_size_data / 16000, String)
                If System.IO.File.Exists(git_str & "\gad_name.txt") = True Then
                    reader1 = New StreamReader(git_str & "\gad_name.txt", Encoding.Default)
                    data3 = reader1.ReadLine.Split(",")
                    reader1.Close()
                    If data3.Length = 10 Then
                        data2(CInt(Val(no_str) - 1)) = data3(CInt(Val(no_str) - 1))
                    End If
                End If

                thread_id = 14
                Invoke(thread_form_dlg, thread_id)
            Next
            Finally
            s1 = Join(data1, ",")
            Dim writer As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", False, System.Text.Encoding.Default)
            writer.WriteLine(s1)
            writer.Close()

            s1 = Join(data2, ",")
            Dim writer1 As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)
            writer1.WriteLine(s1)
            writer1.Close()
            End Try

        End If

        ' The test pass uses tst_name.txt and tst_time.txt.
        thread_id = 23
        Invoke(thread_form_dlg, thread_id)
        'テスト用
        git_str = _Application_StartupPath & "\Ars800V1\message\uLow\test"
        s1 = _Application_StartupPath & "\Ars800V1\message\test"
        Dim files131 As String() = System.IO.Directory.GetFiles(git_str, "*.wav")
        'すべてのファイルに対して
        For Each f In files131
            i = Len(f)
            i = i - git_str.Length - 1
            f = Microsoft.VisualBasic.Right(f, i)
            thread_str = f
            thread_id = 24
            Invoke(thread_form_dlg, thread_id)
        Next f
        thread_id = 25
        Invoke(thread_form_dlg, thread_id)
        thread_combobox1_cnt = thread_int1
        If thread_combobox1_cnt <> 0 Then
            reader1 = New StreamReader(s1 & "\tst_name.txt", Encoding.Default)
            data2 = reader1.ReadLine.Split(",")
            reader1.Close()
            reader1 = New StreamReader(s1 & "\tst_time.txt", Encoding.Default)
            data1 = reader1.ReadLine.Split(",")

            reader1.Close()
            Try
            If System.IO.File.Exists(s1 & "\tst_name.txt") = True Then
                System.IO.File.Delete(s1 & "\tst_name.txt")
            End If
            If System.IO.File.Exists(s1 & "\tst_time.txt") = True Then
                System.IO.File.Delete(s1 & "\tst_time.txt")
            End If
            thread_id = 25
            Invoke(thread_form_dlg, thread_id)
            thread_combobox1_cnt = thread_int1
            For i = 0 To thread_combobox1_cnt - 1
                thread_int1 = i
                thread_id = 26
                Invoke(thread_form_dlg, thread_id)
                f = thread_str
                If System.IO.File.Exists(s1 & "\" & f) = True Then
                    System.IO.File.Delete(s1 & "\" & f)
                    Do While System.IO.File.Exists(s1 & "\" & f) = True
                    Loop
                End If
                f43.Wave_Wave_File_henkan(git_str & "\" & f)
                System.IO.File.Copy(git_str & "\" & f, s1 & "\" & f, True)
                If System.IO.File.Exists(git_str & "\" & f) = True Then
                    System.IO.File.Delete(git_str & "\" & f)
                End If
                j = Len(f)
                no_str = Mid(f, 7, j - 6 - 4)
                data1(CInt(Val(no_str) - 1)) = CType(file_size_data / 16000, String)
                If System.IO.File.Exists(git_str & "\tst_name.txt") = True Then
                    reader1 = New StreamReader(git_str & "\tst_name.txt", Encoding.Default)
                    data3 = reader1.ReadLine.Split(",")
                    reader1.Close()
                    ' A staging name row here must have exactly one field, so its only entry,
                    ' data3(0), belongs to slot 1.
                    If data3.Length = 1 Then
                        data2(CInt(Val(no_str) - 1)) = data3(CInt(Val(no_str) - 1))
                    End If
                End If

                thread_id = 14
                Invoke(thread_form_dlg, thread_id)
            Next
            Finally
            ' Both test rows are written back in full, including slots not touched in this run.
            s1 = Join(data1, ",")
            Dim writer As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", False, System.Text.Encoding.Default)
            writer.WriteLine(s1)
            writer.Close()

            s1 = Join(data2, ",")
            Dim writer1 As New StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)
            writer1.WriteLine(s1)
            writer1.Close()
            End Try

        End If

        ' Runs after all five passes. file_select(2) is then cleared and request 43 is sent,
        ' pairing with file_count(2) and request 42 at the start.
        f26.zanryou_()
        file_select(2) = 0
        thread_id = 43
        Invoke(thread_form_dlg, thread_id)
    End Sub

End Class
