' Exports two database tables and a set of recorded voice messages into a target folder as
' comma-separated text and converted wave files. lan_pok_mail_exp fills two datasets through the
' connections and adapters on f16 and f17, then writes 100 rows from each into pbell_a.txt and
' mails_a.txt. lan_message_exp collects matching wave files from five message subfolders, converts
' each into an ongenNNN.wav file, and writes ongen_a.txt with one number,name,time line per
' message. Every text file is bracketed by the shared header string. It is refreshed by
' f47.header_table_set before the first write and by f47.header_end_table_set before the last.
Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes two files into folder_name, each wrapped in a start and an end header line. The first
    ''' holds the first 100 rows of the ポケベル table and the second the first 100 rows of the メール
    ''' table. A table with fewer than 100 rows makes the row indexer throw. The Finally blocks
    ''' still close the open writer in that case.
    ''' </summary>
    Public Sub lan_pok_mail_exp(ByVal folder_name As String)

        ' The connection string is rebuilt on every call, so the .mdb beside the application is
        ' reread each time.
        f16.OleDbConnection1.ConnectionString = ("Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb")
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
        ' Encoding.Default writes in the system ANSI code page, and the False argument replaces
        ' any existing file.
        Dim pok_sw As New System.IO.StreamWriter(folder_name & "\pbell_a.txt", False, System.Text.Encoding.Default)
        version_sel = 2
        ' header is written on the next line, so version_sel and this call must come before that
        ' WriteLine.
        f47.header_table_set(9)
        pok_sw.WriteLine(header)
        Dim s_rec_co As Integer
        Dim item As Object()
        Try
        ' The loop covers exactly indexes 0 to 99, whatever the table's real row count.
        For s_rec_co = 0 To 99
            item = f16.ポケベル内容_DataSet.ポケベル.Rows(s_rec_co).ItemArray
            ' Writes columns 0, 1 and 2, then an empty field in place of column 3, and ends the
            ' line with column 4. For example, values 5, "A", "B", x and "C" give 5,A,B,,C. CStr
            ' throws on a DBNull value.
            pok_sw.Write(CStr(item(0)) & "," & CStr(item(1)) & "," & CStr(item(2)) & ",,")
            pok_sw.WriteLine(CStr(item(4)))
        Next s_rec_co
        ' The end header is written inside the Try, so an exception in the row loop leaves the
        ' file without its closing header.
        f47.header_end_table_set(9)
        pok_sw.WriteLine(header)
        Finally
            pok_sw.Close()
        End Try
        ' The dataset is cleared so that the next Fill on the adapter does not add rows on top of
        ' these.
        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()

        f17.OleDbConnection1.ConnectionString = ("Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb")
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
        ' The same writer variable is reused for the second file; the first writer was closed in
        ' the previous Finally.
        pok_sw = New System.IO.StreamWriter(folder_name & "\mails_a.txt", False, System.Text.Encoding.Default)
        version_sel = 2
        f47.header_table_set(10)
        pok_sw.WriteLine(header)
        Try

        ' Each line has eight fields: number, name, subject, the three content columns joined, the
        ' time value, then two fixed zeros.
        For s_rec_co = 0 To 99
            Dim m_bango As Integer = CInt(f17.メール内容_DataSet.メール.Rows(s_rec_co).Item("メール番号"))
            pok_sw.Write(m_bango & ",")
            Dim mail_name As String = CStr(f17.メール内容_DataSet.メール.Rows(s_rec_co).Item("メール名"))
            pok_sw.Write(mail_name & ",")
            Dim mail_subject As String = CStr(f17.メール内容_DataSet.メール.Rows(s_rec_co).Item("ＳＵＢＪＥＣＴ"))
            pok_sw.Write(mail_subject & ",")

            Dim mail_contents As String = CStr(f17.メール内容_DataSet.メール.Rows(s_rec_co).Item("メール内容"))                                ''Ｖer7.0新規
            Dim mail_contents2 As String = CStr(f17.メール内容_DataSet.Tables("メール").Rows(s_rec_co).Item("メール内容２"))                ''Ｖer7.0新規
            Dim mail_contents3 As String = CStr(f17.メール内容_DataSet.Tables("メール").Rows(s_rec_co).Item("メール内容３"))                ''Ｖer7.0新規
            ' The three content columns are joined with no separator. Commas inside them are
            ' written unescaped, which would add fields to the line.
            mail_contents = mail_contents & mail_contents2 & mail_contents3                                              ''Ｖer7.0新規
            pok_sw.Write(mail_contents & ",")                                                                            ''Ｖer7.0新規 
            ' CInt of this column means it must hold a numeric value; a non-number or DBNull
            ' throws.
            m_bango = CInt(f17.メール内容_DataSet.メール.Rows(s_rec_co).Item("添付　発信時刻"))
            pok_sw.Write(m_bango & ",")
            ' The last two fields are always 0, for example 12,name,subj,body,930,0,0.
            m_bango = 0
            pok_sw.Write(m_bango & ",")
            m_bango = 0
            pok_sw.WriteLine(m_bango.ToString())
        Next s_rec_co
        f47.header_end_table_set(10)
        pok_sw.WriteLine(header)
        Finally
            pok_sw.Close()
        End Try

        f17.メール内容_DataSet.Clear()
        f17.OleDbConnection1.Close()
    End Sub

    ''' <summary>
    ''' Converts selected wave files from the honnin, kaitou, jouhou, gaidance and test folders into
    ''' folder_name as ongenNNN.wav, then writes ongen_a.txt. When sel is nonzero, only messages
    ''' flagged 1 in file_msg_koumoku are kept (row 0 honnin, 1 jouhou, 2 kaitou, 3 gaidance), and
    ''' the test folder is skipped. When sel is 0, every numbered file is kept, including the test
    ''' message.
    ''' </summary>
    Public Sub lan_message_exp(ByVal folder_name As String, ByVal sel As Integer)
        Dim spt_msg As Integer

        Dim str As String
        Dim file_length As Integer
        Dim file_name As String
        Dim name_id As String
        Dim msg_id As String

        Dim msg_sw As System.IO.StreamWriter

        Dim count As Integer

        ' Runs before any conversion, so output from an earlier export is not mixed with this one.
        f43.message_folder_clr()
        'モニタメッセージファイル
        ComboBox1.Items.Clear()
        ' ComboBox1 is used only as a scratch list of matching file names for each folder; it is
        ' cleared before each folder.
        str = _Application_StartupPath & "\Ars800V1\message\honnin"
        For Each foundFile As String In System.IO.Directory.GetFiles(str, "*.wav")
            file_name = foundFile
            file_length = Len(file_name)
            ' Strips the folder path and its separator to leave only the file name. For example, a
            ' 52-character path under a 40-character folder leaves the last 52 - 41 = 11
            ' characters.
            file_length = file_length - (str.Length + 1)
            file_name = Microsoft.VisualBasic.Right(file_name, file_length)
            ' Only lower-case or upper-case extensions pass this test; a mixed-case name such as
            ' .Wav is skipped.
            name_id = Microsoft.VisualBasic.Right(file_name, 3)
            ' The message number is the single character at position 7, so a name like abcdef3.wav
            ' gives 3.
            msg_id = Mid(file_name, 7, 1)
            If name_id = "wav" Or name_id = "WAV" Then
                ' At most one count can equal the file's number, so each file is added to the list
                ' at most once.
                For count = 0 To 4
                    If sel <> 0 Then
                        If file_msg_koumoku(0, count) = 1 And Val(msg_id) = count + 1 Then
                            ComboBox1.Items.Add(file_name)
                        End If
                    Else
                        If Val(msg_id) = count + 1 Then ComboBox1.Items.Add(file_name)
                    End If
                Next
            End If
        Next
        count = 0
        While count < (ComboBox1.Items.Count)
            file_name = CStr(ComboBox1.Items(count))
            msg_id = Mid(file_name, 7, 1)
            ' Pads the number to three digits. Message 3 becomes 003 and is written as
            ' ongen003.wav, which lines up with numbers 1 to 5 in ongen_a.txt.
            For spt_msg = 0 To 4
                If Val(msg_id) = spt_msg + 1 Then
                    msg_id = "00" & (spt_msg + 1)
                    Exit For
                End If
            Next
            ' The source path is rebuilt from str, so str must still hold this folder's path here.
            f43.Wave_uLow_File_henkan(str & "\" & file_name, folder_name & "\ongen" & msg_id & ".wav")
            count = count + 1
        End While

        ComboBox1.Items.Clear()
        str = _Application_StartupPath & "\Ars800V1\message\kaitou"
        For Each foundFile As String In System.IO.Directory.GetFiles(str, "*.wav")
            file_name = foundFile
            file_length = Len(file_name)
            file_length = file_length - (str.Length + 1)
            file_name = Microsoft.VisualBasic.Right(file_name, file_length)
            name_id = Microsoft.VisualBasic.Right(file_name, 3)
            msg_id = Mid(file_name, 7, 1)
            If name_id = "wav" Or name_id = "WAV" Then
                ' This folder has six message slots, numbered 1 to 6.
                For count = 0 To 5
                    If sel <> 0 Then
                        If file_msg_koumoku(2, count) = 1 And Val(msg_id) = count + 1 Then
                            ComboBox1.Items.Add(file_name)
                        End If
                    Else
                        If Val(msg_id) = count + 1 Then ComboBox1.Items.Add(file_name)
                    End If
                Next
            End If
        Next

        count = 0
        While count < (ComboBox1.Items.Count)
            file_name = CStr(ComboBox1.Items(count))
            msg_id = Mid(file_name, 7, 1)

            For spt_msg = 0 To 5
                If Val(msg_id) = spt_msg + 1 Then
                    ' Shifts this folder's numbers up by 78. Message 2 becomes 0 & 79, giving
                    ' ongen079.wav, which matches numbers 78 to 83 in ongen_a.txt.
                    msg_id = "0" & (spt_msg + 78)
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(str & "\" & file_name, folder_name & "\ongen" & msg_id & ".wav")
            count = count + 1
        End While
        'info
        ComboBox1.Items.Clear()
        str = _Application_StartupPath & "\Ars800V1\message\jouhou"
        For Each foundFile As String In System.IO.Directory.GetFiles(str, "*.wav")
            file_name = foundFile
            file_length = Len(file_name)
            file_length = file_length - (str.Length + 1)
            file_name = Microsoft.VisualBasic.Right(file_name, file_length)
            name_id = Microsoft.VisualBasic.Right(file_name, 3)
            ' Names in this folder may carry one or two digits. If position 8 is not the dot,
            ' positions 7 and 8 are taken, so abcdef12.wav gives 12 and abcdef3.wav gives 3.
            msg_id = Mid(file_name, 8, 1)
            If msg_id <> "." Then
                msg_id = Mid(file_name, 7, 2)
            Else
                msg_id = Mid(file_name, 7, 1)
            End If
            If name_id = "wav" Or name_id = "WAV" Then
                ' Seventy slots, numbered 1 to 70, are checked against row 1 of file_msg_koumoku.
                For count = 0 To 69
                    If sel <> 0 Then
                        If file_msg_koumoku(1, count) = 1 And Val(msg_id) = count + 1 Then
                            ComboBox1.Items.Add(file_name)
                        End If
                    Else
                        If Val(msg_id) = count + 1 Then ComboBox1.Items.Add(file_name)
                    End If
                Next
            End If
        Next
        count = 0
        While count < (ComboBox1.Items.Count)
            file_name = CStr(ComboBox1.Items(count))
            msg_id = Mid(file_name, 8, 1)

            If msg_id <> "." Then
                msg_id = Mid(file_name, 7, 2)
            Else
                msg_id = Mid(file_name, 7, 1)
            End If
            For spt_msg = 0 To 69
                If Val(msg_id) = spt_msg + 1 Then
                    ' Adds 6 and keeps three digits. Message 3 (spt_msg 2) gives 00 & 8 = 008,
                    ' while message 5 (spt_msg 4) gives 0 & 10 = 010. From message 5 on, the sum
                    ' has two digits and needs only one leading zero.
                    If spt_msg >= 4 Then
                        msg_id = "0" & (spt_msg + 6)
                    Else
                        msg_id = "00" & (spt_msg + 6)
                    End If
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(str & "\" & file_name, folder_name & "\ongen" & msg_id & ".wav")
            count = count + 1
        End While

        'guidance
        ComboBox1.Items.Clear()
        ' This folder's numbers are read the same one-or-two-digit way, with ten slots checked
        ' against row 3.
        str = _Application_StartupPath & "\Ars800V1\message\gaidance"
        For Each foundFile As String In System.IO.Directory.GetFiles(str, "*.wav")
            file_name = foundFile
            file_length = Len(file_name)
            file_length = file_length - (str.Length + 1)
            file_name = Microsoft.VisualBasic.Right(file_name, file_length)
            name_id = Microsoft.VisualBasic.Right(file_name, 3)
            msg_id = Mid(file_name, 8, 1)
            If msg_id <> "." Then
                msg_id = Mid(file_name, 7, 2)
            Else
                msg_id = Mid(file_name, 7, 1)
            End If
            If name_id = "wav" Or name_id = "WAV" Then
                For count = 0 To 9
                    If sel <> 0 Then
                        If file_msg_koumoku(3, count) = 1 And Val(msg_id) = count + 1 Then
                            ComboBox1.Items.Add(file_name)
                        End If
                    Else
                        If Val(msg_id) = count + 1 Then ComboBox1.Items.Add(file_name)
                    End If
                Next
            End If
        Next
        count = 0
        While count < (ComboBox1.Items.Count)
            file_name = CStr(ComboBox1.Items(count))
            msg_id = Mid(file_name, 8, 1)

            If msg_id <> "." Then
                msg_id = Mid(file_name, 7, 2)
            Else
                msg_id = Mid(file_name, 7, 1)
            End If
            For spt_msg = 0 To 9
                If Val(msg_id) = spt_msg + 1 Then
                    ' Adds 84, so message 1 gives 084 and message 10 gives 093, matching numbers
                    ' 84 to 93 in the text file.
                    msg_id = "0" & (spt_msg + 84)
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(str & "\" & file_name, folder_name & "\ongen" & msg_id & ".wav")
            count = count + 1
        End While
        'test
        ComboBox1.Items.Clear()
        str = _Application_StartupPath & "\Ars800V1\message\test"
        For Each foundFile As String In System.IO.Directory.GetFiles(str, "*.wav")
            file_name = foundFile
            file_length = Len(file_name)
            file_length = file_length - (str.Length + 1)
            file_name = Microsoft.VisualBasic.Right(file_name, file_length)
            name_id = Microsoft.VisualBasic.Right(file_name, 3)
            msg_id = Mid(file_name, 7, 1)
            If name_id = "wav" Or name_id = "WAV" Then
                ' The test folder has one slot and is only used when sel is 0.
                For count = 0 To 0
                    If sel = 0 Then
                        If Val(msg_id) = count + 1 Then ComboBox1.Items.Add(file_name)
                    End If
                Next
            End If
        Next
        count = 0
        While count < (ComboBox1.Items.Count)
            file_name = CStr(ComboBox1.Items(count))
            msg_id = Mid(file_name, 7, 1)
            For spt_msg = 0 To 0
                If Val(msg_id) = spt_msg + 1 Then
                    ' The single test message is written as ongen077.wav, matching number 77 in
                    ' the text file.
                    msg_id = "0" & (spt_msg + 77)
                    Exit For
                End If
            Next
            f43.Wave_uLow_File_henkan(str & "\" & file_name, folder_name & "\ongen" & msg_id & ".wav")
            count = count + 1
        End While
        '各メッセージの使用分類とメッセージ長
        msg_sw = New System.IO.StreamWriter(folder_name & "\ongen_a.txt", False, System.Text.Encoding.Default)
        ' The readers are declared outside the Try so that the Finally can close whichever one is
        ' still open if a read throws.
        Dim str_file As System.IO.StreamReader = Nothing
        Dim str2_file As System.IO.StreamReader = Nothing
        Try
        version_sel = 2
        f47.header_table_set(8)
        msg_sw.WriteLine(header)
        str_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
        ' Only the first line of each name file and time file is read and split on commas. Index n
        ' holds the value for message n+1 of that folder, so fewer fields than slots makes the
        ' indexing throw.
        Dim str_data() As String = str_file.ReadLine().Split(CChar(","))
        Dim str2_data() As String
        str_file.Close()
        str2_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        str2_data = str2_file.ReadLine().Split(CChar(","))
        str2_file.Close()
        For count = 0 To 4
            If sel <> 0 Then
                ' With sel set, a line is written only for a flagged message whose time is
                ' nonzero. Val turns text that is empty or not numeric into 0, so that message is
                ' dropped.
                If file_msg_koumoku(0, count) = 1 AndAlso Val(str2_data(count)) <> 0 Then
                    str = (1 + count) & "," & str_data(count) & "," & str2_data(count)
                    msg_sw.WriteLine(str)
                End If
            Else
                ' With sel at 0, every slot gets a line, and a zero or non-numeric time is written
                ' as 0. For example, an empty time for message 2 gives 2,name,0.
                If Val(str2_data(count)) <> 0 Then
                    str = (1 + count) & "," & str_data(count) & "," & str2_data(count)
                Else
                    str = (1 + count) & "," & str_data(count) & "," & "0"
                End If
                msg_sw.WriteLine(str)
            End If
        Next

        str_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
        str_data = str_file.ReadLine().Split(CChar(","))
        str_file.Close()
        str2_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        str2_data = str2_file.ReadLine().Split(CChar(","))
        str2_file.Close()
        ' Numbers in this block start at 6, so slot 0 is written as 6 and slot 69 as 75, matching
        ' the jouhou wave numbering.
        For count = 0 To 69
            If sel <> 0 Then
                If file_msg_koumoku(1, count) = 1 AndAlso Val(str2_data(count)) <> 0 Then
                    str = (6 + count) & "," & str_data(count) & "," & str2_data(count)
                    msg_sw.WriteLine(str)
                End If
            Else
                If Val(str2_data(count)) <> 0 Then
                    str = (6 + count) & "," & str_data(count) & "," & str2_data(count)
                Else
                    str = (6 + count) & "," & str_data(count) & "," & "0"
                End If
                msg_sw.WriteLine(str)
            End If
        Next

        str_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)
        str_data = str_file.ReadLine().Split(CChar(","))
        str_file.Close()
        str2_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)
        str2_data = str2_file.ReadLine().Split(CChar(","))
        str2_file.Close()
        ' The test entry is written as 77, only when sel is 0, and it sits between the jouhou and
        ' kaitou blocks so that numbers ascend through the file.
        For count = 0 To 0
            If sel = 0 Then
                If Val(str2_data(count)) <> 0 Then
                    str = (77 + count) & "," & str_data(count) & "," & str2_data(count)
                Else
                    str = (77 + count) & "," & str_data(count) & "," & "0"
                End If
                msg_sw.WriteLine(str)
            End If
        Next

        str_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)
        str_data = str_file.ReadLine().Split(CChar(","))
        str_file.Close()
        str2_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)
        str2_data = str2_file.ReadLine().Split(CChar(","))
        str2_file.Close()
        ' Kaitou entries are numbered 78 to 83.
        For count = 0 To 5
            If sel <> 0 Then
                If file_msg_koumoku(2, count) = 1 AndAlso Val(str2_data(count)) <> 0 Then
                    str = (78 + count) & "," & str_data(count) & "," & str2_data(count)
                    msg_sw.WriteLine(str)
                End If
            Else
                If Val(str2_data(count)) <> 0 Then
                    str = (78 + count) & "," & str_data(count) & "," & str2_data(count)
                Else
                    str = (78 + count) & "," & str_data(count) & "," & "0"
                End If
                msg_sw.WriteLine(str)
            End If
        Next

        str_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)
        str_data = str_file.ReadLine().Split(CChar(","))
        str_file.Close()
        str2_file = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)
        str2_data = str2_file.ReadLine().Split(CChar(","))
        str2_file.Close()

        ' Gaidance entries are numbered 84 to 93, the highest block, written just before the end
        ' header.
        For count = 0 To 9
            If sel <> 0 Then
                If file_msg_koumoku(3, count) = 1 AndAlso Val(str2_data(count)) <> 0 Then
                    str = (84 + count) & "," & str_data(count) & "," & str2_data(count)
                    msg_sw.WriteLine(str)
                End If
            Else
                If Val(str2_data(count)) <> 0 Then
                    str = (84 + count) & "," & str_data(count) & "," & str2_data(count)
                Else
                    str = (84 + count) & "," & str_data(count) & "," & "0"
                End If
                msg_sw.WriteLine(str)
            End If
        Next

        ' As at the start, the header text is replaced by the end-table call before it is written.
        f47.header_end_table_set(8)
        msg_sw.WriteLine(header)
        Finally
            ' Each reader was already closed after its single line was read; these checks cover a
            ' reader left open when an exception happens.
            If str_file IsNot Nothing Then str_file.Close()
            If str2_file IsNot Nothing Then str2_file.Close()
            msg_sw.Close()
        End Try

    End Sub
End Class
