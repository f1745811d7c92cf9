' Exports pager and mail contents from Access databases, and message-sound settings, into
' comma-separated text files. Each export runs on a worker thread and reports progress by passing
' a code to thread_form_dlg through Me.Invoke. Invoke is synchronous, so the form has handled each
' code before the worker goes on. Each file is written as a header line from header_table_set,
' then the data rows, then whatever header_end_table_set leaves in header. Each export then clears
' its slot in file_select. Timer1_Tick polls file_select and, once every slot is zero or
' file_cancel exceeds 1, aborts an output thread and closes the form.
Option Strict Off
Option Explicit On
Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Exports the first 100 rows of the pager table to pbell_a.txt, between a header line and a
    ''' trailer line.
    ''' </summary>
    Friend Sub file_org_tsuch_pok()

        thread_id = 37
        ' Code 37 is handled before the database is touched, because Invoke waits for the form's
        ' thread.
        Me.Invoke(thread_form_dlg, thread_id)

        With f16
            ' The connection string must be set before Fill runs. Fill opens a closed connection
            ' itself and closes it again when done.
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
            .ポケベル内容Adapter1.Fill(.ポケベル内容_DataSet, "ポケベル")
        End With

        'テキストファイルを開く
        Dim r As System.IO.StreamWriter

        'テキストファイルを開く
        If version_sel = 0 Then
            ' False overwrites any existing file. Encoding.Default writes in the system ANSI code
            ' page, as every writer in this file does.
            r = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\pbell_a.txt", False, System.Text.Encoding.Default)
        Else
            ' CreateDirectory does nothing when the folder already exists, and it creates both
            ' nested levels when they are missing, so the writer below finds its folder.
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\mailpb_a")
            r = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\mailpb_a\pbell_a.txt", False, System.Text.Encoding.Default)
        End If

        ' Code 9 selects the DATA_POKBELL tag and the pbell_a.txt name. The result lands in the
        ' shared header field, which the next line reads.
        header_table_set(9)

        r.WriteLine(header)

        Dim rec_line As Object()
        Dim i As Integer

        ' Exactly 100 rows are written. A table with fewer rows makes Rows(i) throw before the
        ' file is closed, and rows past index 99 are left out.
        For i = 0 To 99
            rec_line = f16.ポケベル内容_DataSet.ポケベル.Rows(i).ItemArray
            With rec_line
                ' Columns 0 to 2 are copied, column 3 is written as an empty field, and column 4
                ' ends the line, so each record has five fields. CStr throws on a DBNull cell.
                r.Write(CStr(.GetValue(0)) & "," & CStr(.GetValue(1)) & "," & CStr(.GetValue(2)) & ",,")
                r.WriteLine(CStr(.GetValue(4)))
            End With

            thread_id = 11
            ' Code 11 is posted once per row, after that row is written.
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        ' This must run before the second WriteLine, so that header holds the trailer text rather
        ' than the opening line.
        header_end_table_set(9)

        r.WriteLine(header)

        r.Close()

        With f16
            ' Clearing the dataset lets the next run fill it afresh instead of adding to rows left
            ' from this one.
            .ポケベル内容_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        ' Timer1_Tick counts the non-zero slots of file_select, so zeroing slot 3 marks the pager
        ' export as finished.
        file_select(3) = 0

        thread_id = 38
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub

    ''' <summary>
    ''' Writes the first 100 mail records to mails_a.txt, seven comma-separated fields per line.
    ''' </summary>
    Friend Sub file_org_tsuch_mail()

        thread_id = 39
        Me.Invoke(thread_form_dlg, thread_id)

        With f17
            .OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"

            .メール内容Adapter1.Fill(.メール内容_DataSet, "メール")
        End With

        'テキストファイルを開く
        Dim r As System.IO.StreamWriter

        'テキストファイルを開く
        If version_sel = 0 Then
            'テキストファイルを開く
            r = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\mails_a.txt", False, System.Text.Encoding.Default)
        Else
            'テキストファイルを開く
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\mailpb_a")
            ' When version_sel is not 0, the mail file shares the nested mailpb_a folder with the
            ' pager file.
            r = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\mailpb_a\mails_a.txt", False, System.Text.Encoding.Default)

        End If

        header_table_set(10)

        r.WriteLine(header)

        Dim i As Integer
        Dim s As String
        Dim s1 As String
        Dim s2 As String
        Dim j As Integer

        ' The same 100-row rule applies here: fewer rows make Rows(i) throw.
        For i = 0 To 99


            '登録№（登録順）
            j = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール番号"), Integer)

            r.Write(CStr(j) & ",")

            'メール名
            s = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール名"), String)
            r.Write(s & ",")

            'SUBJECT
            s = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("ＳＵＢＪＥＣＴ"), String)
            r.Write(s & ",")

            '本文
            s = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容"), String)

            ' For any version other than 0, the body is the three body columns joined with no
            ' separator. Version 0 writes only the first body column.
            If version_sel <> 0 Then
                'メール内容２
                s1 = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容２"), String)
                s2 = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容３"), String)
                s = s & s1 & s2

            End If

            r.Write(s & ",")

            '添付　発信時刻
            j = CType(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("添付　発信時刻"), Integer)

            ' The attachment/send-time column is written as an integer. The two fields after it
            ' are always 0.
            r.Write(CStr(j) & ",")

            j = 0
            r.Write(CStr(j) & ",")

            j = 0
            r.WriteLine(CStr(j))


            thread_id = 12
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        header_end_table_set(10)

        r.WriteLine(header)

        r.Close()

        With f17
            .メール内容_DataSet.Clear()
            .OleDbConnection1.Close()
        End With

        ' Slot 4 is the mail export's slot in file_select.
        file_select(4) = 0

        thread_id = 40
        Me.Invoke(thread_form_dlg, thread_id)


    End Sub

    ''' <summary>
    ''' Converts each enabled message sound in five folders into the uLow tree, then writes
    ''' ongen_a.txt listing the enabled entries with their names and times.
    ''' </summary>
    Friend Sub file_org_tsuch_msg()

        Dim FolderPath1 As String
        Dim FolderPath2 As String
        Dim fileEntries() As String
        Dim fileName As String
        Dim fileName2 As String
        Dim extName As String
        Dim i As Integer
        Dim j As Integer


        Dim r1 As System.IO.StreamWriter

        Dim str As String

        thread_id = 26
        Me.Invoke(thread_form_dlg, thread_id)


        thread_id = 13
        ' Code 13 is posted before each of the five folder scans.
        Me.Invoke(thread_form_dlg, thread_id)

        FolderPath1 = _Application_StartupPath & "\Ars800V1\message\honnin"
        FolderPath2 = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"

        If version_sel = 0 Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\ongen_a")
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\ongen_a\ongen_a")

        End If


        ' GetFiles returns full paths and throws if the folder does not exist.
        fileEntries = System.IO.Directory.GetFiles(FolderPath1, "*.wav")

        Dim cnt As Integer

        For Each fileName In fileEntries
            i = Len(fileName)
            ' Subtracting the folder length plus one for the backslash leaves the bare name. For
            ' example, a 30-character path in a 20-character folder yields a 9-character name.
            i = i - FolderPath1.Length - 1
            fileName = Microsoft.VisualBasic.Right(fileName, i)

            ' Only an all-lowercase or all-uppercase extension passes the test below, so a name
            ' ending in a mixed-case wav is skipped.
            extName = Microsoft.VisualBasic.Right(fileName, 3)
            ' The seventh character of the bare name is read as the item number. Val turns a
            ' non-digit into 0, which matches no item.
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)


            If extName = "wav" Or extName = "WAV" Then
                '総数チェックの時の処理
                For j = 0 To 4
                    ' Row 0 of file_msg_koumoku flags the enabled items here. On a match, the name
                    ' goes into thread_str and code 14 is posted, and that code must take it
                    ' before the next match overwrites it.
                    If file_msg_koumoku(0, j) = 1 And Val(fileName2) = j + 1 Then
                        thread_str = fileName
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, thread_id)

        '配列への取り出し
        thread_combobox1_cnt = thread_int1

        ' The loop count is whatever thread_int1 holds after code 15 has been handled.
        For cnt = 0 To thread_combobox1_cnt - 1

            ' The index goes out in thread_int1, and code 16 is expected to leave the matching
            ' name in thread_str. So these three steps must stay in this order.
            thread_int1 = cnt

            thread_id = 16
            Me.Invoke(thread_form_dlg, thread_id)

            fileName = thread_str
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)
            For i = 0 To 4
                If Val(fileName2) = i + 1 Then
                    ' Items 1 to 5 become 001 to 005. For example, a seventh character of 3 gives
                    ' i = 2 and fileName2 "003", so the output is ongen003.wav.
                    fileName2 = "00" & CStr(i + 1)
                    Exit For
                End If
            Next
            ' The source is read from the scanned folder, and the converted copy is named in the
            ' matching uLow folder.
            f43.Wave_uLow_File_henkan(FolderPath1 & "\" & fileName, FolderPath2 & "\ongen" & fileName2 & ".wav")

            thread_id = 8
            ' Code 8 is posted after each conversion.
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        thread_id = 13
        Me.Invoke(thread_form_dlg, thread_id)


        'フォルダの取得
        FolderPath1 = _Application_StartupPath & "\Ars800V1\message\kaitou"
        FolderPath2 = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"


        'すべてのwavファイルを列挙する
        fileEntries = System.IO.Directory.GetFiles(FolderPath1, "*.wav")

        For Each fileName In fileEntries
            i = Len(fileName)
            i = i - FolderPath1.Length - 1
            fileName = Microsoft.VisualBasic.Right(fileName, i)

            extName = Microsoft.VisualBasic.Right(fileName, 3)
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)

            If extName = "wav" Or extName = "WAV" Then
                '総数チェックの時の処理
                For j = 0 To 5
                    ' Row 2 holds the six kaitou flags.
                    If file_msg_koumoku(2, j) = 1 And Val(fileName2) = j + 1 Then
                        thread_str = fileName
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                Next

            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, thread_id)

        '配列への取り出し
        thread_combobox1_cnt = thread_int1
        For cnt = 0 To thread_combobox1_cnt - 1

            thread_int1 = cnt

            thread_id = 16
            Me.Invoke(thread_form_dlg, thread_id)

            fileName = thread_str
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)

            For i = 0 To 5
                If Val(fileName2) = i + 1 Then
                    ' Items 1 to 6 map to 078 to 083. For example, item 2 gives i = 1 and "0" &
                    ' 80, which is "080".
                    fileName2 = "0" & CStr(i + 78)
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(FolderPath1 & "\" & fileName, FolderPath2 & "\ongen" & fileName2 & ".wav")

            thread_id = 8
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        thread_id = 13
        Me.Invoke(thread_form_dlg, thread_id)


        'フォルダの取得
        FolderPath1 = _Application_StartupPath & "\Ars800V1\message\jouhou"
        FolderPath2 = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"


        'すべてのwavファイルを列挙する
        fileEntries = System.IO.Directory.GetFiles(FolderPath1, "*.wav")

        For Each fileName In fileEntries
            i = Len(fileName)
            i = i - FolderPath1.Length - 1
            fileName = Microsoft.VisualBasic.Right(fileName, i)

            extName = Microsoft.VisualBasic.Right(fileName, 3)
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 8, 1)

            ' When the eighth character is not a dot, the number has two digits, taken from
            ' positions 7 and 8. Otherwise only position 7 is used, so both "5." and "12" parse
            ' correctly.
            If fileName2 <> "." Then
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 2)
            Else
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)
            End If

            If extName = "wav" Or extName = "WAV" Then

                For j = 0 To 69
                    ' Row 1 holds the 70 jouhou flags.
                    If file_msg_koumoku(1, j) = 1 And Val(fileName2) = j + 1 Then
                        thread_str = fileName
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                Next

            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, thread_id)


        '配列への取り出し
        thread_combobox1_cnt = thread_int1
        For cnt = 0 To thread_combobox1_cnt - 1

            thread_int1 = cnt

            thread_id = 16
            Me.Invoke(thread_form_dlg, thread_id)

            fileName = thread_str

            fileName2 = Microsoft.VisualBasic.Mid(fileName, 8, 1)

            If fileName2 <> "." Then
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 2)
            Else
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)
            End If


            For i = 0 To 69
                If Val(fileName2) = i + 1 Then
                    ' The prefix keeps three digits. Item 3 gives i = 2 and "008", item 5 gives i
                    ' = 4 and "010", and item 70 gives i = 69 and "075".
                    If i >= 4 Then
                        fileName2 = "0" & CStr(i + 6)
                    Else
                        fileName2 = "00" & CStr(i + 6)
                    End If
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(FolderPath1 & "\" & fileName, FolderPath2 & "\ongen" & fileName2 & ".wav")

            thread_id = 8
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        thread_id = 13
        Me.Invoke(thread_form_dlg, thread_id)

        'フォルダの取得
        FolderPath1 = _Application_StartupPath & "\Ars800V1\message\gaidance"
        FolderPath2 = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"


        'すべてのwavファイルを列挙する
        fileEntries = System.IO.Directory.GetFiles(FolderPath1, "*.wav")

        For Each fileName In fileEntries
            i = Len(fileName)
            i = i - FolderPath1.Length - 1
            fileName = Microsoft.VisualBasic.Right(fileName, i)

            extName = Microsoft.VisualBasic.Right(fileName, 3)

            fileName2 = Microsoft.VisualBasic.Mid(fileName, 8, 1)

            If fileName2 <> "." Then
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 2)
            Else
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)
            End If

            If extName = "wav" Or extName = "WAV" Then

                For j = 0 To 9
                    ' Row 3 holds the ten guidance flags.
                    If file_msg_koumoku(3, j) = 1 And Val(fileName2) = j + 1 Then
                        thread_str = fileName
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                Next

            End If

        Next


        thread_id = 15
        Me.Invoke(thread_form_dlg, thread_id)

        '配列への取り出し
        thread_combobox1_cnt = thread_int1
        For cnt = 0 To thread_combobox1_cnt - 1

            thread_int1 = cnt

            thread_id = 16
            Me.Invoke(thread_form_dlg, thread_id)

            fileName = thread_str

            fileName2 = Microsoft.VisualBasic.Mid(fileName, 8, 1)

            If fileName2 <> "." Then
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 2)
            Else
                fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)
            End If

            For i = 0 To 9
                If Val(fileName2) = i + 1 Then
                    ' Items 1 to 10 map to 084 to 093.
                    fileName2 = "0" & CStr(i + 84)
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(FolderPath1 & "\" & fileName, FolderPath2 & "\ongen" & fileName2 & ".wav")

            thread_id = 8
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        thread_id = 13
        Me.Invoke(thread_form_dlg, thread_id)

        'フォルダの取得
        FolderPath1 = _Application_StartupPath & "\Ars800V1\message\test"
        FolderPath2 = _Application_StartupPath & "\Ars800V1\message\uLow\test"


        'すべてのwavファイルを列挙する
        fileEntries = System.IO.Directory.GetFiles(FolderPath1, "*.wav")

        For Each fileName In fileEntries
            i = Len(fileName)
            i = i - FolderPath1.Length - 1
            fileName = Microsoft.VisualBasic.Right(fileName, i)

            extName = Microsoft.VisualBasic.Right(fileName, 3)
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)

            If extName = "wav" Or extName = "WAV" Then
                '総数チェックの時の処理
                For j = 0 To 0
                    ' Row 4 has a single test flag, checked at index 0.
                    If file_msg_koumoku(4, j) = 1 And Val(fileName2) = j + 1 Then
                        thread_str = fileName
                        thread_id = 14
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                Next
            End If

        Next

        thread_id = 15
        Me.Invoke(thread_form_dlg, thread_id)

        '配列への取り出し
        thread_combobox1_cnt = thread_int1

        For cnt = 0 To thread_combobox1_cnt - 1

            thread_int1 = cnt

            thread_id = 16
            Me.Invoke(thread_form_dlg, thread_id)

            fileName = thread_str
            fileName2 = Microsoft.VisualBasic.Mid(fileName, 7, 1)
            For i = 0 To 0
                If Val(fileName2) = i + 1 Then
                    ' The one test item maps to 077.
                    fileName2 = "0" & CStr(i + 77)
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(FolderPath1 & "\" & fileName, FolderPath2 & "\ongen" & fileName2 & ".wav")

            thread_id = 8
            Me.Invoke(thread_form_dlg, thread_id)
        Next

        'テキストファイルを開く
        r1 = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\uLow\ongen_a.txt", False, System.Text.Encoding.Default)
        ' Code 8 selects the DATA_MESSAGE tag and the ongen_a.txt name. The entries then follow in
        ' ascending numbers: 1-5, 6-75, 77, 78-83, 84-93.
        header_table_set(8)
        r1.WriteLine(header)

        Dim name As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
        ' Only the first line is used. Every enabled index j must exist in both split arrays, or
        ' the indexing below throws.
        Dim name_array() As Object = name.ReadLine().Split(",")
        name.Close()

        Dim time As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        Dim time_array() As Object = time.ReadLine().Split(",")
        time.Close()
        For j = 0 To 4

            If file_msg_koumoku(0, j) = 1 Then
                ' Val reads only a leading number, so a time that is zero or not numeric is
                ' written as a literal 0.
                If Val(time_array(j)) <> 0 Then
                    str = CStr(1 + j) & "," & name_array(j) & "," & time_array(j)
                Else
                    str = CStr(1 + j) & "," & name_array(j) & ",0"
                End If
                r1.WriteLine(str)
            End If

        Next

        Dim name1 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
        name_array = name1.ReadLine().Split(",")
        name1.Close()
        Dim time1 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        time_array = time1.ReadLine().Split(",")
        time1.Close()

        ' Jouhou items are numbered 6 + j, giving 6 to 75.
        For j = 0 To 69
            If file_msg_koumoku(1, j) = 1 Then
                If Val(time_array(j)) <> 0 Then
                    ' Entries j = 68 (number 74) and j = 69 (number 75) get fixed labels instead
                    ' of name_array text. This happens only when their time is non-zero; a zero
                    ' time falls to the name_array branch.
                    If j = (69 - 1) Then
                        str = CStr(6 + j) & "," & "共通メッセージ用" & "," & time_array(j)
                    ElseIf j = (69) Then
                        str = CStr(6 + j) & "," & "テレガイド用" & "," & time_array(j)
                    Else
                        str = CStr(6 + j) & "," & name_array(j) & "," & time_array(j)
                    End If
                Else
                    str = CStr(6 + j) & "," & name_array(j) & ",0"
                End If
                r1.WriteLine(str)
            End If
        Next

        Dim name2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)
        name_array = name2.ReadLine().Split(",")
        name2.Close()
        Dim time2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)
        time_array = time2.ReadLine().Split(",")
        time2.Close()

        For j = 0 To 0
            If file_msg_koumoku(4, j) = 1 Then
                If Val(time_array(j)) <> 0 Then
                    ' The test entry is numbered 77.
                    str = CStr(77 + j) & "," & name_array(j) & "," & time_array(j)
                Else
                    str = CStr(77 + j) & "," & name_array(j) & ",0"
                End If
                r1.WriteLine(str)
            End If
        Next

        Dim name3 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)
        name_array = name3.ReadLine().Split(",")
        name3.Close()
        Dim time3 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)
        time_array = time3.ReadLine().Split(",")
        time3.Close()

        For j = 0 To 5
            If file_msg_koumoku(2, j) = 1 Then
                If Val(time_array(j)) <> 0 Then
                    ' Kaitou entries are numbered 78 to 83.
                    str = CStr(78 + j) & "," & name_array(j) & "," & time_array(j)
                Else
                    str = CStr(78 + j) & "," & name_array(j) & ",0"
                End If
                r1.WriteLine(str)
            End If
        Next

        Dim name4 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)
        name_array = name4.ReadLine().Split(",")
        name4.Close()
        Dim time4 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)
        time_array = time4.ReadLine().Split(",")
        time4.Close()

        For j = 0 To 9
            If file_msg_koumoku(3, j) = 1 Then
                If Val(time_array(j)) <> 0 Then
                    ' Guidance entries are numbered 84 to 93.
                    str = CStr(84 + j) & "," & name_array(j) & "," & time_array(j)
                Else
                    str = CStr(84 + j) & "," & name_array(j) & ",0"
                End If
                r1.WriteLine(str)
            End If
        Next


        header_end_table_set(8)

        r1.WriteLine(header)

        'テキストファイルを閉じる
        r1.Close()


        ' Slot 2 of both file_count and file_select is reset for the message export.
        file_count(2) = 0

        file_select(2) = 0

        thread_id = 27
        Me.Invoke(thread_form_dlg, thread_id)


    End Sub
    ''' <summary>
    ''' This method only posts code 35; it writes no file itself.
    ''' </summary>
    Friend Sub file_org_tsuch_kekka()

        thread_id = 35
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub
    ''' <summary>
    ''' This method only posts code 36.
    ''' </summary>
    Friend Sub file_org_tsuch_tstkekka()

        thread_id = 36
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub

    ''' <summary>
    ''' This method only posts code 30.
    ''' </summary>
    Friend Sub file_org_tsuch_rireki()

        thread_id = 30
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub
    ''' <summary>
    ''' This method only posts code 31.
    ''' </summary>
    Friend Sub file_org_dousa_rireki()

        thread_id = 31
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub


    ''' <summary>
    ''' Polls for the end of the export run, then stops the output thread and closes the form.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        Dim total As Integer

        total = 0

        ' Counts the export slots still non-zero. Each export zeroes its own slot when it
        ' finishes.
        For i = 0 To file_select.Length - 1
            If file_select(i) <> 0 Then
                total = total + 1
            End If

        Next


        ' With slots still pending, a file_cancel of 1 does not stop the run; only a value above 1
        ' does. Once total is 0, the run stops whatever file_cancel holds.
        If total = 0 Or file_cancel > 1 Then
            Try
                Timer1.Enabled = False

                ' If any of slots 0 to 6 of file_form holds 1, the first output thread is aborted.
                ' Otherwise, if any holds 2, the second is aborted. In every other case the third
                ' is aborted.
                If file_form(0) = 1 Or file_form(1) = 1 Or file_form(2) = 1 Or file_form(3) = 1 Or file_form(4) = 1 Or file_form(5) = 1 Or file_form(6) = 1 Then
                    ' Thread.Abort raises a ThreadAbortException inside the target thread.
                    file_output1_thread.Abort()
                ElseIf file_form(0) = 2 Or file_form(1) = 2 Or file_form(2) = 2 Or file_form(3) = 2 Or file_form(4) = 2 Or file_form(5) = 2 Or file_form(6) = 2 Then
                    file_output2_thread.Abort()
                Else
                    file_output3_thread.Abort()
                End If

                'キャンセル
                If file_cancel <> 0 Then
                    ' Any non-zero file_cancel marks slots 0 to 4 of file_error.
                    file_error(0) = 1
                    file_error(1) = 1
                    file_error(2) = 1
                    file_error(3) = 1
                    file_error(4) = 1
                End If
                ' The form closes only if every step above succeeded.
                Me.Close()
            Catch excp As Exception
                ' エラーの内容を表示してから
                Dim msgbox_rtn As System.Windows.Forms.DialogResult = MessageBox.Show(excp.Message, "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ' OK だったら終了する
                If msgbox_rtn = System.Windows.Forms.DialogResult.OK Then
                    ' Leaving the Try here ends the handler the same way falling through would.
                    Exit Try
                End If
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Builds header as "ARS-800 ,TAG,version,file,sum_result,time". For example, code 9 with
    ''' version_sel 0 gives "ARS-800 ,DATA_POKBELL,1.0.01,pbell_a.txt," followed by sum_result, a
    ''' comma and the current time.
    ''' </summary>
    Public Sub header_table_set(ByVal code As Integer)

        Dim header_wk As String

        header_wk = "ARS-800 ,"

        ' Each tag is padded to twelve characters, so this field always has the same width.
        Select Case (code)


            Case (1)
                header_wk = header_wk & "DATA_TOUROKU"
            Case (2)

                header_wk = header_wk & "DATA_KOJIN  "
            Case (3)

                header_wk = header_wk & "DATA_GROUP  "
            Case (4)

                header_wk = header_wk & "DATA_KO_GRP "
            Case (5)

                header_wk = header_wk & "DATA_WANTACH"

            Case (6)

                header_wk = header_wk & "DATA_TIMER  "

            Case (7)

                header_wk = header_wk & "DATA_JOUHOU "
            Case (8)

                header_wk = header_wk & "DATA_MESSAGE"

            Case (9)

                header_wk = header_wk & "DATA_POKBELL"
            Case (10)

                header_wk = header_wk & "DATA_MAILS  "

            Case Else

                ' A code outside 1 to 10 returns at once and leaves header as the previous call
                ' set it.
                Exit Sub

        End Select

        ' version_sel 1, 2 and 3 select their own version strings. Every other value, including 0,
        ' writes 1.0.01.
        If version_sel = 1 Then

            header_wk = header_wk & ",2.0.01,"

        ElseIf version_sel = 2 Then

            header_wk = header_wk & ",3.0.00,"

        ElseIf version_sel = 3 Then

            header_wk = header_wk & ",3.1.00,"

        Else
            header_wk = header_wk & ",1.0.01,"

        End If

        Select Case (code)

            Case (1)

                header_wk = header_wk & "shoki_a.txt"
            Case (2)

                header_wk = header_wk & "kojin_a.txt"
            Case (3)

                header_wk = header_wk & "group_a.txt"
            Case (4)

                header_wk = header_wk & "kogrp_a.txt"
            Case (5)

                header_wk = header_wk & "touch_a.txt"
            Case (6)

                header_wk = header_wk & "timer_a.txt"
            Case (7)

                header_wk = header_wk & "jouho_a.txt"
            Case (8)

                header_wk = header_wk & "ongen_a.txt"

            Case (9)

                header_wk = header_wk & "pbell_a.txt"
            Case (10)

                header_wk = header_wk & "mails_a.txt"

            Case Else

                Exit Sub

        End Select

        header_wk = header_wk & "," & sum_result & ","
        ' Now() is turned into text in the current culture's date and time format.
        header = header_wk & Now()

    End Sub

End Class
