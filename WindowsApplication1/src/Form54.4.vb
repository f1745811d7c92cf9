' Exports two Jet databases and a set of recorded message folders into text files under the
' application's Ars800V1 folder. Each routine reports to the form through Me.Invoke with
' thread_form_dlg, which runs dataset_form synchronously on the UI thread with a numeric
' thread_id. Values pass to and from dataset_form through the shared thread_id, thread_str and
' thread_int1 fields, so each Invoke must return before those fields are read. After an export the
' routine clears its slot in file_select, and the message export also copies selected wav files
' into the uLow folders.
Partial Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Delegate through which every Invoke below reaches dataset_form; its single argument is the
    ''' action number taken from thread_id.
    ''' </summary>
    Dim thread_form_dlg As thread_form_delegate = AddressOf dataset_form
    ''' <summary>
    ''' Number of entries to copy for the current folder. It is captured from thread_int1 right
    ''' after action 15, because thread_int1 is then reused as the loop index passed to action 16.
    ''' </summary>
    Dim thread_combobox1_cnt As Integer

    ''' <summary>
    ''' Writes rows from the ポケベル.mdb database to pbell_.txt as comma lines using columns 0, 1, 2
    ''' and 4, with column 3 left out. It then clears the dataset, closes the connection and resets
    ''' file_select(3).
    ''' </summary>
    Private Sub file_csv_tsuch_pok()

        Dim j As Integer


        ' Action 37 is sent before any database work, and action 38 only after the file is closed
        ' and the dataset cleared, so the form sees the start and end of this export in order.
        thread_id = 37
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        ' The connection string is rebuilt on each call before the adapter's Fill. The dataset is
        ' cleared at the end so the next call's Fill starts from an empty table.
        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"   'データベースに接続
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")            ' データセットに取得

        ' False overwrites any existing pbell_.txt, and Encoding.Default writes in the system's
        ' ANSI code page.
        Dim fwr1 As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\file\csv\pbell_.txt", False, System.Text.Encoding.Default)
        ' The Finally closes the writer even if a row read or conversion throws. In that case the
        ' dataset clear, connection close and file_select reset after End Try do not run.
        Try

        ' Exactly rows 0 to 99 are written, so the table must hold at least 100 rows or Rows(j)
        ' throws. One progress action 11 is sent per row.
        j = 0
        Do
            Dim row1 As Object() = f16.ポケベル内容_DataSet.ポケベル.Rows(j).ItemArray()
            ' Fields are joined with commas and no quoting, so a comma inside a value splits it
            ' into extra fields in the output.
            fwr1.Write(CStr(row1(0)) & "," & CStr(row1(1)) & "," & CStr(row1(2)) & ",")
            fwr1.WriteLine(CStr(row1(4)))

            thread_id = 11
            Me.Invoke(thread_form_dlg, New Object() {thread_id})
            j = j + 1
        Loop Until j >= 100

        Finally
            fwr1.Close()
        End Try

        f16.ポケベル内容_DataSet.Clear()                             'データセット初期化
        f16.OleDbConnection1.Close()                             'データベースを閉じる

        ' Slot 3 is cleared only after a complete export, and before action 38 is sent.
        file_select(3) = 0

        thread_id = 38
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

    End Sub

    ''' <summary>
    ''' Follows the same pattern as file_csv_tsuch_pok, reading the メール.mdb database into
    ''' mails_.txt. Per row it writes the number, name and subject, then the three body columns
    ''' joined into one field, then the time column, sending action 12 per row and resetting
    ''' file_select(4) at the end.
    ''' </summary>
    Private Sub file_csv_tsuch_mail()

        Dim i, j As Integer
        Dim send_sset As String
        Dim mail1, mail2 As String

        thread_id = 39
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"   'データベースに接続
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")            ' データセットに取得

        Dim fwr1 As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\file\csv\mails_.txt", False, System.Text.Encoding.Default)
        Try

        ' As in the other export, rows 0 to 99 are read, so the table must hold at least 100 rows.
        j = 0
        Do
            ' Assigning to the Integer i forces the number column through an implicit conversion,
            ' so only a whole-number value is written.
            i = f17.メール内容_DataSet.メール.Rows(j).Item("メール番号")
            fwr1.Write(i & ",")

            send_sset = f17.メール内容_DataSet.メール.Rows(j).Item("メール名")
            fwr1.Write(send_sset & ",")

            send_sset = f17.メール内容_DataSet.メール.Rows(j).Item("ＳＵＢＪＥＣＴ")          'サブジェクト 取得
            fwr1.Write(send_sset & ",")

            send_sset = f17.メール内容_DataSet.メール.Rows(j).Item("メール内容")
            ' The body is stored across three columns and joined with no separator: parts "ab",
            ' "cd" and "ef" become "abcdef". Commas or line breaks inside them pass into the
            ' output unchanged.
            mail1 = f17.メール内容_DataSet.Tables("メール").Rows(j).Item("メール内容２")
            mail2 = f17.メール内容_DataSet.Tables("メール").Rows(j).Item("メール内容３")
            send_sset = send_sset & mail1 & mail2
            fwr1.Write(send_sset & ",")

            ' This column is also read into the Integer i, so its whole-number value is what gets
            ' written.
            i = f17.メール内容_DataSet.メール.Rows(j).Item("添付　発信時刻")
            fwr1.WriteLine(CStr(i))

            thread_id = 12
            Me.Invoke(thread_form_dlg, New Object() {thread_id})
            j = j + 1
        Loop Until j >= 100

        Finally
            fwr1.Close()
        End Try

        f17.メール内容_DataSet.Clear()                             'データセット初期化
        f17.OleDbConnection1.Close()                             'データベースを閉じる

        file_select(4) = 0

        thread_id = 40
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

    End Sub

    ''' <summary>
    ''' Refreshes five uLow message folders from their source folders, then writes messg_.txt
    ''' summarizing each selected message. For each folder it empties the uLow copy and offers each
    ''' selected wav to the form with action 14. It then asks for the resulting list with actions 15
    ''' and 16 and copies those files across. Afterwards it reads each folder's name and time files
    ''' to build the summary.
    ''' </summary>
    Private Sub file_csv_tsuch_msg()

        Dim send_path As String
        Dim send_path_lo As String
        Dim koumoku As String
        Dim file_name As String
        Dim wav1 As String
        Dim disp_pos As Integer
        Dim i As Integer
        Dim join_dat As String

        ' Action 26 opens the export and action 27 closes it at the end. Action 13 is sent before
        ' each folder's scan.
        thread_id = 26
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        thread_id = 13
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        send_path = _Application_StartupPath & "\Ars800V1\message\honnin"
        send_path_lo = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"

        Try
            ' Kill removes every file in the uLow folder, so only files copied in this run remain.
            ' The empty Catch also absorbs the error Kill raises when no file matches.
            Kill(send_path_lo & "\*.*")
        Catch
        End Try

        For Each wav1 In System.IO.Directory.GetFiles(send_path, "*.wav")

            file_name = wav1
            ' Strips the folder part of the path. For a send_path of length 40 and a wav1 of
            ' length 52 (path, backslash, an 11-character name), disp_pos is 52 - 40 - 1 = 11, and
            ' Right keeps the 11-character file name.
            disp_pos = Len(file_name)                           'ファイル名長さセット
            disp_pos = disp_pos - send_path.Length - 1          'ファイル名長さ計算
            file_name = Microsoft.VisualBasic.Right(file_name, disp_pos)    'ファイル名のみ取得
            join_dat = Microsoft.VisualBasic.Right(file_name, 3)            '拡張子(wav)取得
            ' The seventh character of the name is read as the message number. Only one digit is
            ' taken here, and the loop below accepts 1 to 5.
            koumoku = Mid(file_name, 7, 1)

            ' Only an all-lowercase or all-uppercase extension passes, so a name ending in .Wav is
            ' skipped.
            If join_dat = "wav" Or join_dat = "WAV" Then
                i = 0
                Do
                    ' A file is offered only when file_msg_koumoku row 0 holds 1 at index n-1,
                    ' where n is its number; a name digit of 3 matches i = 2. Val of a non-digit
                    ' gives 0, which matches no i, so such files are never offered.
                    If file_msg_koumoku(0, i) = 1 And Val(koumoku) = (i + 1) Then
                        thread_str = file_name
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, New Object() {thread_id})
                    End If

                    i = i + 1
                Loop Until i >= 5
            End If

        Next

        ' After action 15, thread_int1 is read as the count of entries to copy. Invoke returns
        ' only after dataset_form finishes, so the value is ready here.
        thread_id = 15
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        thread_combobox1_cnt = thread_int1
        For i = 0 To thread_combobox1_cnt - 1
            ' Each index is handed over in thread_int1, and after action 16 thread_str is read as
            ' the file name. That file is copied from the source folder into uLow, overwriting any
            ' file of the same name, and action 8 follows each copy.
            thread_int1 = i
            thread_id = 16
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

            file_name = thread_str
            System.IO.File.Copy(send_path & "\" & file_name, send_path_lo & "\" & file_name, True)

            thread_id = 8
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

        Next

        ' The second folder follows the same steps, but numbers may have two digits and row 1 of
        ' file_msg_koumoku covers 70 entries.
        thread_id = 13
        Me.Invoke(thread_form_dlg, New Object() {thread_id})


        send_path = _Application_StartupPath & "\Ars800V1\message\jouhou"
        send_path_lo = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"

        Try
            Kill(send_path_lo & "\*.*")
        Catch
        End Try

        For Each wav1 In System.IO.Directory.GetFiles(send_path, "*.wav")

            file_name = wav1
            disp_pos = Len(file_name)                           'ファイル名長さセット
            disp_pos = disp_pos - send_path.Length - 1          'ファイル名長さ計算
            file_name = Microsoft.VisualBasic.Right(file_name, disp_pos)    'ファイル名のみ取得
            join_dat = Microsoft.VisualBasic.Right(file_name, 3)            '拡張子(wav)取得
            ' If the eighth character is not the dot, two digits are read. "abcdef12.wav" gives
            ' "12" and matches i = 11, while "abcdef5.wav" has its dot eighth and gives "5".
            If Mid(file_name, 8, 1) <> "." Then
                koumoku = Mid(file_name, 7, 2)
            Else
                koumoku = Mid(file_name, 7, 1)

            End If

            If join_dat = "wav" Or join_dat = "WAV" Then
                i = 0
                Do
                    If file_msg_koumoku(1, i) = 1 And Val(koumoku) = (i + 1) Then
                        thread_str = file_name
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, New Object() {thread_id})
                    End If

                    i = i + 1
                Loop Until i >= 70

            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        thread_combobox1_cnt = thread_int1
        For i = 0 To thread_combobox1_cnt - 1
            thread_int1 = i
            thread_id = 16
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

            file_name = thread_str
            System.IO.File.Copy(send_path & "\" & file_name, send_path_lo & "\" & file_name, True)

            thread_id = 8
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

        Next

        ' The third folder uses row 2 with six entries and reads one-digit numbers only.
        thread_id = 13
        Me.Invoke(thread_form_dlg, New Object() {thread_id})


        send_path = _Application_StartupPath & "\Ars800V1\message\kaitou"
        send_path_lo = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"

        Try
            Kill(send_path_lo & "\*.*")
        Catch
        End Try

        For Each wav1 In System.IO.Directory.GetFiles(send_path, "*.wav")

            file_name = wav1
            disp_pos = Len(file_name)                           'ファイル名長さセット
            disp_pos = disp_pos - send_path.Length - 1          'ファイル名長さ計算
            file_name = Microsoft.VisualBasic.Right(file_name, disp_pos)    'ファイル名のみ取得
            join_dat = Microsoft.VisualBasic.Right(file_name, 3)            '拡張子(wav)取得
            koumoku = Mid(file_name, 7, 1)

            If join_dat = "wav" Or join_dat = "WAV" Then
                i = 0
                Do
                    If file_msg_koumoku(2, i) = 1 And Val(koumoku) = (i + 1) Then
                        thread_str = file_name
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, New Object() {thread_id})

                    End If

                    i = i + 1
                Loop Until i >= 6

            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        thread_combobox1_cnt = thread_int1
        For i = 0 To thread_combobox1_cnt - 1
            thread_int1 = i
            thread_id = 16
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

            file_name = thread_str
            System.IO.File.Copy(send_path & "\" & file_name, send_path_lo & "\" & file_name, True)

            thread_id = 8
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

        Next

        ' The fourth folder uses row 3 with ten entries. The two-digit rule lets number 10 match i
        ' = 9.
        thread_id = 13
        Me.Invoke(thread_form_dlg, New Object() {thread_id})


        send_path = _Application_StartupPath & "\Ars800V1\message\gaidance"
        send_path_lo = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"

        Try
            Kill(send_path_lo & "\*.*")
        Catch
        End Try

        For Each wav1 In System.IO.Directory.GetFiles(send_path, "*.wav")

            file_name = wav1
            disp_pos = Len(file_name)                           'ファイル名長さセット
            disp_pos = disp_pos - send_path.Length - 1          'ファイル名長さ計算
            file_name = Microsoft.VisualBasic.Right(file_name, disp_pos)    'ファイル名のみ取得
            join_dat = Microsoft.VisualBasic.Right(file_name, 3)            '拡張子(wav)取得
            If Mid(file_name, 8, 1) <> "." Then
                koumoku = Mid(file_name, 7, 2)
            Else
                koumoku = Mid(file_name, 7, 1)

            End If

            If join_dat = "wav" Or join_dat = "WAV" Then
                i = 0
                Do
                    If file_msg_koumoku(3, i) = 1 And Val(koumoku) = (i + 1) Then
                        thread_str = file_name
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, New Object() {thread_id})
                    End If

                    i = i + 1
                Loop Until i >= 10

            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        thread_combobox1_cnt = thread_int1
        For i = 0 To thread_combobox1_cnt - 1
            thread_int1 = i
            thread_id = 16
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

            file_name = thread_str
            System.IO.File.Copy(send_path & "\" & file_name, send_path_lo & "\" & file_name, True)

            thread_id = 8
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

        Next

        ' The fifth folder uses row 4 with a single entry, so only number 1 can be offered and
        ' copied.
        thread_id = 13
        Me.Invoke(thread_form_dlg, New Object() {thread_id})


        send_path = _Application_StartupPath & "\Ars800V1\message\test"
        send_path_lo = _Application_StartupPath & "\Ars800V1\message\uLow\test"

        Try
            Kill(send_path_lo & "\*.*")
        Catch
        End Try

        For Each wav1 In System.IO.Directory.GetFiles(send_path, "*.wav")

            file_name = wav1
            disp_pos = Len(file_name)                           'ファイル名長さセット
            disp_pos = disp_pos - send_path.Length - 1          'ファイル名長さ計算
            file_name = Microsoft.VisualBasic.Right(file_name, disp_pos)    'ファイル名のみ取得
            join_dat = Microsoft.VisualBasic.Right(file_name, 3)            '拡張子(wav)取得
            koumoku = Mid(file_name, 7, 1)

            If join_dat = "wav" Or join_dat = "WAV" Then
                i = 0
                Do
                    If file_msg_koumoku(4, i) = 1 And Val(koumoku) = (i + 1) Then
                        thread_str = file_name
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, New Object() {thread_id})
                    End If

                    i = i + 1
                Loop Until i >= 1

            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        thread_combobox1_cnt = thread_int1
        For i = 0 To thread_combobox1_cnt - 1
            thread_int1 = i
            thread_id = 16
            Me.Invoke(thread_form_dlg, New Object() {thread_id})
            file_name = thread_str
            System.IO.File.Copy(send_path & "\" & file_name, send_path_lo & "\" & file_name, True)

            thread_id = 8
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

        Next

        ' file_count(2) is reset after all copies and before the summary file is written.
        file_count(2) = 0

        ' messg_.txt is written into the uLow folder and overwritten each run. The Finally closes
        ' it even if reading a name or time file fails.
        Dim fwr1 As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\uLow\messg_.txt", False, System.Text.Encoding.Default)
        Try
        fwr1.WriteLine("≪メッセージの録音時間、名前≫")
        fwr1.WriteLine("")

        Dim fld_r1 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
        ' Only the first line of each name and time file is used, split on commas into one field
        ' per message. Index i of each array belongs to message i+1, so the file must hold a field
        ' for every index that is selected.
        Dim data_r() As Object = fld_r1.ReadLine().Split(New Char() {","c})
        fld_r1.Close()

        Dim fld_r2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        Dim data_r2() As Object = fld_r2.ReadLine().Split(New Char() {","c})
        fld_r2.Close()

        i = 0
        Do
            If file_msg_koumoku(0, i) = 1 Then
                join_dat = "本人確認メッセージ," & CStr(i + 1)
                join_dat = join_dat & ",名前," & CStr(data_r(i))
                ' Val turns the time text into a number: "12" writes 12, and text with no leading
                ' digits writes 0. Each line holds a label, the message number, the name label,
                ' the name, the time label and the seconds.
                join_dat = join_dat & ",録音時間(秒)," & CStr(Val(data_r2(i)))
                fwr1.WriteLine(join_dat)

            End If

            i = i + 1
        Loop Until i >= 5


        Dim fld_r3 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
        data_r = fld_r3.ReadLine().Split(New Char() {","c})
        fld_r3.Close()

        Dim fld_r4 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        data_r2 = fld_r4.ReadLine().Split(New Char() {","c})
        fld_r4.Close()

        i = 0
        Do
            If file_msg_koumoku(1, i) = 1 Then
                join_dat = "情報メッセージ," & CStr(1 + i)
                ' Messages 69 and 70 (i = 68 and 69) take fixed names instead of fields from the
                ' name file. jou_time.txt is still read at those indices.
                If i = 68 Then
                    join_dat = join_dat & ",名前," & "共通メッセージ用"
                ElseIf i = 69 Then
                    join_dat = join_dat & ",名前," & "テレガイド用"
                Else
                    join_dat = join_dat & ",名前," & CStr(data_r(i))
                End If
                join_dat = join_dat & ",録音時間(秒)," & CStr(Val(data_r2(i)))
                fwr1.WriteLine(join_dat)

            End If

            i = i + 1
        Loop Until i >= 70



        Dim fld_r5 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)
        data_r = fld_r5.ReadLine().Split(New Char() {","c})
        fld_r5.Close()

        Dim fld_r6 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)
        data_r2 = fld_r6.ReadLine().Split(New Char() {","c})
        fld_r6.Close()

        ' This summary loop covers indices 0 to 6 of row 2.
        i = 0
        Do
            If file_msg_koumoku(2, i) = 1 Then
                join_dat = "回答確認用メッセージ," & CStr(1 + i)
                join_dat = join_dat & ",名前," & CStr(data_r(i))
                join_dat = join_dat & ",録音時間(秒)," & CStr(Val(data_r2(i)))
                fwr1.WriteLine(join_dat)

            End If

            i = i + 1
        Loop Until i >= 7


        Dim fld_r7 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)
        data_r = fld_r7.ReadLine().Split(New Char() {","c})
        fld_r7.Close()

        Dim fld_r8 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)
        data_r2 = fld_r8.ReadLine().Split(New Char() {","c})
        fld_r8.Close()

        i = 0
        Do
            If file_msg_koumoku(3, i) = 1 Then
                join_dat = "ガイダンス用メッセージ," & CStr(1 + i)
                join_dat = join_dat & ",名前," & CStr(data_r(i))
                join_dat = join_dat & ",録音時間(秒)," & CStr(Val(data_r2(i)))
                fwr1.WriteLine(join_dat)

            End If

            i = i + 1
        Loop Until i >= 10

        Dim fld_r9 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)
        data_r = fld_r9.ReadLine().Split(New Char() {","c})
        fld_r9.Close()

        Dim fld_r10 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)
        data_r2 = fld_r10.ReadLine().Split(New Char() {","c})
        fld_r10.Close()

        ' The test folder's summary covers index 0 only.
        i = 0
        Do
            If file_msg_koumoku(4, i) = 1 Then
                join_dat = "テスト発信用メッセージ," & CStr(1 + i)
                join_dat = join_dat & ",名前," & CStr(data_r(i))
                join_dat = join_dat & ",録音時間(秒)," & CStr(Val(data_r2(i)))
                fwr1.WriteLine(join_dat)

            End If

            i = i + 1
        Loop Until i >= 1



        Dim fld_r11 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\rectime.txt", System.Text.Encoding.Default)
        data_r2 = fld_r11.ReadLine().Split(New Char() {","c})
        fld_r11.Close()

        ' rectime.txt is expected to hold two comma fields. Both go through Val and are written
        ' together as the last line, under the capacity and remaining-time labels.
        join_dat = "録音容量(秒)," & CStr(Val(data_r2(0)))
        join_dat = join_dat & ",録音残量時間(秒)," & CStr(Val(data_r2(1)))
        fwr1.WriteLine(join_dat)


        Finally
            fwr1.Close()
        End Try

        ' file_select(2) is cleared only when the summary is written without error, and before the
        ' closing action 27.
        file_select(2) = 0

        thread_id = 27
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

    End Sub

End Class
