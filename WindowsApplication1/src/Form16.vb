' Imports data from a folder the user picks into the application's working folders, in one of
' three formats: ARSDAT data (Button3), Excel books (Button4) or plain text files (Button2), which
' record file_form as 3, 2 or 1. Checkboxes choose categories. For messages, five checked lists
' captioned from name files at load pick single items, and message_koumoku_chk copies those picks
' into the shared file_msg_menu, file_msg_koumoku and message_suu. Each handler copies or unpacks
' the chosen files, shows Form82 and reads file_error to report the result. Message copying and
' block totals read the shared arrays, so message_koumoku_chk must run before them.
Imports System.IO
Public Class Form16
    Dim file_obj_sys As New Scripting.FileSystemObject
    ''' <summary>
    ''' One toggle flag per checked list, indexes 0 to 4 for CheckedListBox1 to CheckedListBox5. A
    ''' value of 0 means the next click on that list's button ticks every item, and 1 means the next
    ''' click clears them.
    ''' </summary>
    Dim ch_sel(5) As Integer
    ''' <summary>
    ''' Per-message values indexed by message number minus one: 0-4 for numbers 1-5, 5-74 for 6-75,
    ''' 75 for 76, 76 for 77, 77-82 for 78-83 and 83-92 for 84-93. pc_message_blk_set and
    ''' ars_message_blk_set fill it, and blk_keisan sums indexes 0 to 99.
    ''' </summary>
    Dim message_block_tb(100) As Integer

    ''' <summary>
    ''' Starts with the message lists and their toggle buttons disabled. For each of the five
    ''' categories it makes sure a name file exists, then captions the matching checked list from
    ''' that file's first line. It then resets the toggle flags and, when lan_mode and lan_log are
    ''' both nonzero, disables Button3 and GroupBox9.
    ''' </summary>
    Private Sub Form16_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer
        Dim file_r As StreamReader
        Dim file_w As StreamWriter
        Dim strline As String
        Dim strArray() As String
        Dim icnt As Integer

        ' CheckBox3_Click switches these same ten controls back on, so the lists stay locked until
        ' message import is ticked.
        CheckedListBox1.Enabled = False
        CheckedListBox2.Enabled = False
        CheckedListBox3.Enabled = False
        CheckedListBox4.Enabled = False
        CheckedListBox5.Enabled = False
        Button5.Enabled = False
        Button6.Enabled = False
        Button7.Enabled = False
        Button8.Enabled = False
        Button9.Enabled = False

        '本人名
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt") = False Then
            ' A missing name file is created with one line of empty fields. The loop from 0 to 3
            ' appends four commas, so Split later yields five empty strings, one for each item of
            ' CheckedListBox1, and each caption then shows just its number.
            file_w = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)
            i = 0
            strline = ""
            For i = 0 To 3
                strline = strline & ","
            Next
            file_w.WriteLine(strline)
            file_w.Close()
        End If
        ' Waits, with no timeout, until the name file is visible before it is opened.
        Do Until System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt") = True
        Loop
        ' Only the first line is read. Encoding.Default is the system ANSI code page, so the names
        ' display as written only when the file uses that code page.
        file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
        strline = file_r.ReadLine()
        ' If the file is empty, ReadLine returns Nothing and Split raises a
        ' NullReferenceException. Assigning Items.Item(i) replaces an existing entry and cannot
        ' add one, so a line with more fields than the list has items raises an
        ' ArgumentOutOfRangeException.
        strArray = strline.Split(",")
        icnt = strArray.Length
        file_r.Close()
        For i = 0 To icnt - 1
            ' Each caption is the 1-based item number, a full-width colon and the name. For
            ' example, field index 2 holding ABC gives " 3：ABC"; the leading space pads the single
            ' digit.
            CheckedListBox1.Items.Item(i) = " " & i + 1 & "：" & strArray(i)
        Next
        '情報
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt") = False Then
            file_w = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)
            i = 0
            strline = ""
            ' The loop from 0 to 68 writes 69 commas, giving 70 empty fields for the 70 items that
            ' Button6 and message_koumoku_chk expect in CheckedListBox2.
            For i = 0 To 68
                strline = strline & ","
            Next
            file_w.WriteLine(strline)
            file_w.Close()
        End If
        Do Until System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt") = True
        Loop
        file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
        strline = file_r.ReadLine()
        strArray = strline.Split(",")
        icnt = strArray.Length
        file_r.Close()
        For i = 0 To icnt - 1
            ' Numbers 1 to 9 get a leading space so they line up with the two-digit captions. For
            ' example, i = 8 gives " 9：" and i = 9 gives "10：".
            If i < 9 Then
                CheckedListBox2.Items.Item(i) = " " & i + 1 & "：" & strArray(i)
            Else
                CheckedListBox2.Items.Item(i) = i + 1 & "：" & strArray(i)
            End If
        Next
        '回答
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt") = False Then
            file_w = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)
            i = 0
            strline = ""
            ' Five commas give six fields, matching the six items that Button7 and
            ' message_koumoku_chk use in CheckedListBox3.
            For i = 0 To 4
                strline = strline & ","
            Next
            file_w.WriteLine(strline)
            file_w.Close()
        End If
        Do Until System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt") = True
        Loop
        file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)
        strline = file_r.ReadLine()
        strArray = strline.Split(",")
        icnt = strArray.Length
        file_r.Close()
        For i = 0 To icnt - 1
            CheckedListBox3.Items.Item(i) = " " & i + 1 & "：" & strArray(i)
        Next
        '案内
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt") = False Then
            file_w = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)
            i = 0
            strline = ""
            ' Nine commas give ten fields for the ten items of CheckedListBox4, captioned below
            ' with the same padding rule as CheckedListBox2.
            For i = 0 To 8
                strline = strline & ","
            Next
            file_w.WriteLine(strline)
            file_w.Close()
        End If
        Do Until System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt") = True
        Loop
        file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)
        strline = file_r.ReadLine()
        strArray = strline.Split(",")
        icnt = strArray.Length
        file_r.Close()
        For i = 0 To icnt - 1
            If i < 9 Then
                CheckedListBox4.Items.Item(i) = " " & i + 1 & "：" & strArray(i)
            Else
                CheckedListBox4.Items.Item(i) = i + 1 & "：" & strArray(i)
            End If
        Next
        '試験発信
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt") = False Then
            file_w = New StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)
            i = 0
            strline = ""
            ' With bounds 0 to -1 the loop body never runs. The created file therefore holds one
            ' empty line, and Split yields a single empty field for the one item of
            ' CheckedListBox5.
            For i = 0 To -1
                strline = strline & ","
            Next
            file_w.WriteLine(strline)
            file_w.Close()
        End If
        Do Until System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt") = True
        Loop
        file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)
        strline = file_r.ReadLine()
        strArray = strline.Split(",")
        icnt = strArray.Length
        file_r.Close()
        For i = 0 To icnt - 1
            ' No padding is added here, so the single caption reads "1：" followed by the name.
            CheckedListBox5.Items.Item(i) = i + 1 & "：" & strArray(i)
        Next

        ' With both lan_mode and lan_log nonzero, Button3 cannot be used, leaving only the Excel
        ' and text imports.
        If lan_mode <> 0 And lan_log <> 0 Then
            Button3.Enabled = False
        End If

        CheckBox1.Focus()
        ' All flags start at 0, so the first click on each toggle button ticks every item of its
        ' list.
        Array.Clear(ch_sel, 0, ch_sel.Length)

        If lan_mode <> 0 And lan_log <> 0 Then
            GroupBox9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Ticks or clears all five items of CheckedListBox1 according to ch_sel(0), then flips the
    ''' flag. The flag records the button's last action, not the list's actual ticks, so after
    ''' manual ticking a click may tick an already ticked list.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim i As Integer
        If ch_sel(0) = 0 Then
            For i = 0 To 4
                CheckedListBox1.SetItemChecked(i, True)
            Next
            ch_sel(0) = 1
        Else
            For i = 0 To 4
                CheckedListBox1.SetItemChecked(i, False)
            Next
            ch_sel(0) = 0
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the 70 items of CheckedListBox2, using ch_sel(1). The fixed bound 69
    ''' requires the list to hold at least 70 items, or SetItemChecked throws.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim i As Integer
        If ch_sel(1) = 0 Then
            For i = 0 To 69
                CheckedListBox2.SetItemChecked(i, True)
            Next
            ch_sel(1) = 1
        Else
            For i = 0 To 69
                CheckedListBox2.SetItemChecked(i, False)
            Next
            ch_sel(1) = 0
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the six items of CheckedListBox3, using ch_sel(2).
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim i As Integer
        If ch_sel(2) = 0 Then
            For i = 0 To 5
                CheckedListBox3.SetItemChecked(i, True)
            Next
            ch_sel(2) = 1
        Else
            For i = 0 To 5
                CheckedListBox3.SetItemChecked(i, False)
            Next
            ch_sel(2) = 0
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the ten items of CheckedListBox4, using ch_sel(3).
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim i As Integer
        If ch_sel(3) = 0 Then
            For i = 0 To 9
                CheckedListBox4.SetItemChecked(i, True)
            Next
            ch_sel(3) = 1
        Else
            For i = 0 To 9
                CheckedListBox4.SetItemChecked(i, False)
            Next
            ch_sel(3) = 0
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for the single item of CheckedListBox5, using ch_sel(4).
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim i As Integer
        If ch_sel(4) = 0 Then
            For i = 0 To 0
                CheckedListBox5.SetItemChecked(i, True)
            Next
            ch_sel(4) = 1
        Else
            For i = 0 To 0
                CheckedListBox5.SetItemChecked(i, False)
            Next
            ch_sel(4) = 0
        End If
    End Sub

    ''' <summary>
    ''' Copies the checked-list ticks into shared state. file_msg_koumoku(k, i) is 1 when item i of
    ''' list k+1 is ticked, file_msg_menu(k) is 1 when that list has any tick, and message_suu
    ''' counts every tick. The handlers refuse a message import when message_suu is 0, and the copy
    ''' and block routines read these arrays. When CheckBox3 is clear, only the menu flags are
    ''' zeroed; the item flags and message_suu keep their earlier values.
    ''' </summary>
    Sub message_koumoku_chk()
        Dim i As Integer

        If CheckBox3.Checked = True Then
            file_msg_menu(0) = 0
            ' message_suu is reset only on this path, so the count covers just the five lists read
            ' in this call.
            message_suu = 0
            For i = 0 To 4
                If CheckedListBox1.GetItemChecked(i) = True Then
                    file_msg_menu(0) = 1
                    file_msg_koumoku(0, i) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(0, i) = 0
                End If
            Next

            ' Row 1 holds the jouhou items. Its indexes 0-69 stand for message numbers 6-75 in the
            ' copy and block routines below.
            file_msg_menu(1) = 0
            For i = 0 To 69
                If CheckedListBox2.GetItemChecked(i) = True Then
                    file_msg_menu(1) = 1
                    file_msg_koumoku(1, i) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(1, i) = 0
                End If
            Next
            i = 0
            file_msg_menu(2) = 0
            For i = 0 To 5
                If CheckedListBox3.GetItemChecked(i) = True Then
                    file_msg_menu(2) = 1
                    file_msg_koumoku(2, i) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(2, i) = 0
                End If
            Next
            i = 0
            file_msg_menu(3) = 0
            For i = 0 To 9
                If CheckedListBox4.GetItemChecked(i) = True Then
                    file_msg_menu(3) = 1
                    file_msg_koumoku(3, i) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(3, i) = 0
                End If
            Next

            file_msg_menu(4) = 0
            For i = 0 To 0
                If CheckedListBox5.GetItemChecked(i) = True Then
                    file_msg_menu(4) = 1
                    file_msg_koumoku(4, i) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(4, i) = 0
                End If
            Next
            i = 0
            ' Menu flag 5 is always cleared, since no list feeds it.
            file_msg_menu(5) = 0
        Else
            ' With message import off, zeroing every menu flag makes the copy and block routines
            ' skip all categories, whatever item flags remain.
            file_msg_menu(0) = 0
            file_msg_menu(1) = 0
            file_msg_menu(2) = 0
            file_msg_menu(3) = 0
            file_msg_menu(4) = 0
            file_msg_menu(5) = 0
        End If
    End Sub

    ''' <summary>
    ''' Closes the MDI parent, which also closes this child form.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Enables the five lists and their toggle buttons only while CheckBox3 is ticked, reversing
    ''' the disabled state set at load.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If CheckBox3.Checked = True Then
            CheckedListBox1.Enabled = True
            CheckedListBox2.Enabled = True
            CheckedListBox3.Enabled = True
            CheckedListBox4.Enabled = True
            CheckedListBox5.Enabled = True
            Button5.Enabled = True
            Button6.Enabled = True
            Button7.Enabled = True
            Button8.Enabled = True
            Button9.Enabled = True
        Else
            CheckedListBox1.Enabled = False
            CheckedListBox2.Enabled = False
            CheckedListBox3.Enabled = False
            CheckedListBox4.Enabled = False
            CheckedListBox5.Enabled = False
            Button5.Enabled = False
            Button6.Enabled = False
            Button7.Enabled = False
            Button8.Enabled = False
            Button9.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Used by the ARSDAT import to rebuild the category folders under uLow from the .wav files in
    ''' tensou_moto. For each category whose menu flag is set, it deletes and recreates the folder.
    ''' It then reads a message number from characters 6 to 8 of each wav name and copies files
    ''' whose number falls in that category's range and whose item is selected. Each copy is renamed
    ''' to the category prefix plus the 1-based item number.
    ''' </summary>
    Sub message_uLow_fileselect(ByVal tensou_moto As String)
        Dim pos As Integer
        Dim fl_na As String
        Dim tar As String
        Dim folder As String
        Dim tar_no As String

        If File.Exists(tensou_moto & "\ongen_a.txt") = True Then
            File.Copy(tensou_moto & "\ongen_a.txt", _Application_StartupPath & "\Ars800V1\message\uLow" & "\ongen_a.txt")
        End If

        '本人
        If file_msg_menu(0) = 1 Then
            ' form1_dsp.delete_directory receives the configured retry count and interval. If it
            ' returns False, End terminates the whole application at once, without returning to
            ' the caller.
            folder = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
            If System.IO.Directory.Exists(folder) = True Then
                If form1_dsp.delete_directory(folder, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            ' Waits, with no timeout, until the folder is gone, then recreates it empty so the
            ' copies below start from nothing.
            Do Until System.IO.Directory.Exists(folder) = False
            Loop
            System.IO.Directory.CreateDirectory(folder)

            ' Every wav in the source is scanned again for each selected category, and only names
            ' whose number falls in this category's range are copied.
            For Each fl_na In System.IO.Directory.GetFiles( _
                        tensou_moto, "*.wav")
                ' Strips the folder and separator from the full path. For example, with
                ' tensou_moto "C:\w" (4 characters) and a full name of 11 characters, pos is 11 -
                ' 4 - 1 = 6, and Right keeps the 6-character file name.
                pos = Len(fl_na)
                pos = pos - tensou_moto.Length - 1
                fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                ' Characters 6 to 8 of the name hold the message number. Val reads leading digits
                ' and returns 0 for non-numeric text, so such files fall outside every range.
                tar_no = Mid(fl_na, 6, 3)
                ' Numbers 1 to 5 belong to honnin, and the item index is the number minus 1.
                ' Arithmetic binds tighter than &, so Val(tar_no) - 1 + 1 gives back the number
                ' itself; number 3 becomes honnin3.wav.
                If Val(tar_no) >= 1 And Val(tar_no) < 6 Then
                    If file_msg_koumoku(0, Val(tar_no) - 1) <> 0 Then
                        tar = "honnin" & Val(tar_no) - 1 + 1 & ".wav"
                        ' File.Copy is called without overwrite. Two source files whose numbers
                        ' map to the same item produce the same target name, and the second copy
                        ' raises an IOException.
                        File.Copy(tensou_moto & "\" & fl_na, folder & "\" & tar)
                    End If
                End If
            Next
        End If

        '情報
        If file_msg_menu(1) = 1 Then
            folder = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
            If System.IO.Directory.Exists(folder) = True Then
                If form1_dsp.delete_directory(folder, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            Do Until System.IO.Directory.Exists(folder) = False
            Loop
            System.IO.Directory.CreateDirectory(folder)

            For Each fl_na In System.IO.Directory.GetFiles( _
                        tensou_moto, "*.wav")
                pos = Len(fl_na)
                pos = pos - tensou_moto.Length - 1
                fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                tar_no = Mid(fl_na, 6, 3)
                ' Numbers 6 to 75 map to jouhou items 0 to 69. For example, number 12 gives index
                ' 6, and the file is saved as jouhou7.wav.
                If Val(tar_no) >= 6 And Val(tar_no) < 76 Then
                    If file_msg_koumoku(1, Val(tar_no) - 6) <> 0 Then
                        tar = "jouhou" & Val(tar_no) - 6 + 1 & ".wav"
                        File.Copy(tensou_moto & "\" & fl_na, folder & "\" & tar)
                    End If
                End If
            Next
        End If

        '回答
        If file_msg_menu(2) = 1 Then
            folder = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
            If System.IO.Directory.Exists(folder) = True Then
                If form1_dsp.delete_directory(folder, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            Do Until System.IO.Directory.Exists(folder) = False
            Loop
            System.IO.Directory.CreateDirectory(folder)

            For Each fl_na In System.IO.Directory.GetFiles( _
                        tensou_moto, "*.wav")
                pos = Len(fl_na)
                pos = pos - tensou_moto.Length - 1
                fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                tar_no = Mid(fl_na, 6, 3)
                ' Numbers 78 to 83 map to kaitou items 0 to 5. For example, number 80 gives index
                ' 2 and the name kaitou3.wav.
                If Val(tar_no) >= 78 And Val(tar_no) < 84 Then
                    If file_msg_koumoku(2, Val(tar_no) - 78) <> 0 Then
                        tar = "kaitou" & Val(tar_no) - 78 + 1 & ".wav"
                        File.Copy(tensou_moto & "\" & fl_na, folder & "\" & tar)
                    End If
                End If
            Next
        End If

        '案内
        If file_msg_menu(3) = 1 Then
            folder = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
            If System.IO.Directory.Exists(folder) = True Then
                If form1_dsp.delete_directory(folder, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            Do Until System.IO.Directory.Exists(folder) = False
            Loop
            System.IO.Directory.CreateDirectory(folder)

            For Each fl_na In System.IO.Directory.GetFiles( _
                        tensou_moto, "*.wav")
                pos = Len(fl_na)
                pos = pos - tensou_moto.Length - 1
                fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                tar_no = Mid(fl_na, 6, 3)
                ' Numbers 84 to 93 map to guidance items 0 to 9 and are saved with the prefix
                ' gaidns. For example, number 90 becomes gaidns7.wav.
                If Val(tar_no) >= 84 And Val(tar_no) < 94 Then
                    If file_msg_koumoku(3, Val(tar_no) - 84) <> 0 Then
                        tar = "gaidns" & Val(tar_no) - 84 + 1 & ".wav"
                        File.Copy(tensou_moto & "\" & fl_na, folder & "\" & tar)
                    End If
                End If
            Next
        End If

        '試験発信
        If file_msg_menu(4) = 1 Then
            folder = _Application_StartupPath & "\Ars800V1\message\uLow\test"
            If System.IO.Directory.Exists(folder) = True Then
                If form1_dsp.delete_directory(folder, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            Do Until System.IO.Directory.Exists(folder) = False
            Loop
            System.IO.Directory.CreateDirectory(folder)

            For Each fl_na In System.IO.Directory.GetFiles( _
                        tensou_moto, "*.wav")
                pos = Len(fl_na)
                pos = pos - tensou_moto.Length - 1
                fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                tar_no = Mid(fl_na, 6, 3)
                ' Only number 77 passes this range test, giving item 0 and the name tsthsn1.wav.
                If Val(tar_no) >= 77 And Val(tar_no) < 78 Then
                    If file_msg_koumoku(4, Val(tar_no) - 77) <> 0 Then
                        tar = "tsthsn" & Val(tar_no) - 77 + 1 & ".wav"
                        File.Copy(tensou_moto & "\" & fl_na, folder & "\" & tar)
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Used by the Excel and text imports to copy selected wav files from tensou_moto into the uLow
    ''' category folders under their own names. Files are matched by a six-character prefix and a
    ''' trailing item number. After a match, the category's name file is copied alongside:
    ''' file_form(2) = 1 picks the .txt name file, and any other value picks the Excel name held in
    ''' the m_*_name_xls globals that Button4 sets. The destination folders are not created here.
    ''' </summary>
    Sub message_fileselect(ByVal tensou_moto As String)
        Dim i As Integer
        Dim pos As Integer
        Dim fl_na As String
        Dim tar_no As Integer

        ' f43.message_folder_clr is called before any category is copied.
        f43.message_folder_clr()
        If file_msg_menu(0) = 1 Then
            Dim tar As String
            Dim folder As String
            Dim file_cnt As Integer

            ' honnin reads its ticks from file_msg_koumoku. The later categories read
            ' CheckedListBox ticks directly, which hold the same values once message_koumoku_chk
            ' has run.
            folder = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
            file_cnt = 0
            For i = 0 To 4
                If file_msg_koumoku(0, i) <> 0 Then
                    For Each fl_na In System.IO.Directory.GetFiles( _
                                tensou_moto, "*.wav")
                        ' Parses a name such as honnin3.wav. InStrRev finds the last separator,
                        ' and Right keeps the 11-character name. Left takes the prefix honnin,
                        ' Right drops those six characters to leave 3.wav, and Left trims four
                        ' characters to 3. Math.Max keeps both lengths at zero or more, so a name
                        ' shorter than the prefix gives an empty number, which Val turns into 0
                        ' and which never matches an item.
                        pos = InStrRev(fl_na, IO.Path.DirectorySeparatorChar, , CompareMethod.Binary)          '下位一桁目の"\"を設定
                        pos = Len(fl_na) - pos                                      'データフォルダのファイル名を取得
                        fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                        Dim fl_name As String = Microsoft.VisualBasic.Left(fl_na, 6)
                        pos = Len(fl_na)
                        tar_no = Math.Max(pos - 6, 0)
                        tar = Microsoft.VisualBasic.Right(fl_na, tar_no)
                        pos = Len(tar)
                        tar = Microsoft.VisualBasic.Left(tar, Math.Max(pos - 4, 0))
                        ' Item index i matches file number i + 1. Exit For stops at the first
                        ' match, so at most one honnin file is copied per item.
                        If fl_name = "honnin" And Val(tar) = i + 1 Then
                            File.Copy(tensou_moto & "\" & fl_na, folder & "\" & fl_na)
                            file_cnt = 1
                            Exit For
                        End If
                    Next
                    If file_cnt <> 0 Then
                        ' The name-file copy uses File.Copy without overwrite. When the
                        ' destination already exists or the source is missing, it raises an
                        ' exception that the empty Catch ignores, so the wav import goes on
                        ' without the name file.
                        Try
                            ' Button2 sets file_form(2) to 1 and Button4 sets it to 2. The Excel
                            ' name file is therefore copied only for the Excel import, with .xlsx
                            ' or .xls as chosen there.
                            If file_form(2) = 1 Then
                                File.Copy(tensou_moto & "\hon_name.txt", folder & "\hon_name.txt")
                            Else
                                File.Copy(tensou_moto & "\" & m_honnin_name_xls, folder & "\" & m_honnin_name_xls)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next
        End If

        '情報
        If file_msg_menu(1) = 1 Then
            Dim tar As String
            Dim folder As String
            Dim file_cnt As Integer

            folder = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
            file_cnt = 0
            For i = 0 To 69
                ' Unlike honnin, there is no Exit For here, so every file with prefix jouhou and
                ' this number is copied.
                If CheckedListBox2.GetItemChecked(i) = True Then
                    For Each fl_na In System.IO.Directory.GetFiles( _
                                tensou_moto, "*.wav")
                        pos = InStrRev(fl_na, IO.Path.DirectorySeparatorChar, , CompareMethod.Binary)          '下位一桁目の"\"を設定
                        pos = Len(fl_na) - pos                                      'データフォルダのファイル名を取得
                        fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                        Dim fl_name As String = Microsoft.VisualBasic.Left(fl_na, 6)
                        pos = Len(fl_na)
                        tar_no = Math.Max(pos - 6, 0)
                        tar = Microsoft.VisualBasic.Right(fl_na, tar_no)
                        pos = Len(tar)
                        tar = Microsoft.VisualBasic.Left(tar, Math.Max(pos - 4, 0))
                        If fl_name = "jouhou" And Val(tar) = i + 1 Then
                            File.Copy(tensou_moto & "\" & fl_na, folder & "\" & fl_na)
                            file_cnt = 1
                        End If
                    Next
                    If file_cnt <> 0 Then
                        Try
                            If file_form(2) = 1 Then
                                File.Copy(tensou_moto & "\jou_name.txt", folder & "\jou_name.txt")
                            Else
                                File.Copy(tensou_moto & "\" & m_jouhou_name_xls, folder & "\" & m_jouhou_name_xls)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next
        End If

        '回答
        If file_msg_menu(2) = 1 Then
            Dim tar As String
            Dim folder As String
            Dim file_cnt As Integer

            folder = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
            file_cnt = 0
            For i = 0 To 5
                If CheckedListBox3.GetItemChecked(i) = True Then
                    For Each fl_na In System.IO.Directory.GetFiles( _
                                tensou_moto, "*.wav")
                        pos = InStrRev(fl_na, IO.Path.DirectorySeparatorChar, , CompareMethod.Binary)          '下位一桁目の"\"を設定
                        pos = Len(fl_na) - pos                                      'データフォルダのファイル名を取得
                        fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                        Dim fl_name As String = Microsoft.VisualBasic.Left(fl_na, 6)
                        pos = Len(fl_na)
                        tar_no = Math.Max(pos - 6, 0)
                        tar = Microsoft.VisualBasic.Right(fl_na, tar_no)
                        pos = Len(tar)
                        tar = Microsoft.VisualBasic.Left(tar, Math.Max(pos - 4, 0))
                        If fl_name = "kaitou" And Val(tar) = i + 1 Then
                            File.Copy(tensou_moto & "\" & fl_na, folder & "\" & fl_na)
                            file_cnt = 1
                        End If
                        If file_cnt <> 0 Then
                            Try
                                If file_form(2) = 1 Then
                                    File.Copy(tensou_moto & "\kai_name.txt", folder & "\kai_name.txt")
                                Else
                                    File.Copy(tensou_moto & "\" & m_kaitou_name_xls, folder & "\" & m_kaitou_name_xls)
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If
            Next
        End If

        '案内
        If file_msg_menu(3) = 1 Then
            Dim tar As String
            Dim folder As String
            Dim file_cnt As Integer

            folder = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
            file_cnt = 0
            For i = 0 To 9
                If CheckedListBox4.GetItemChecked(i) = True Then
                    For Each fl_na In System.IO.Directory.GetFiles( _
                                tensou_moto, "*.wav")
                        pos = InStrRev(fl_na, IO.Path.DirectorySeparatorChar, , CompareMethod.Binary)          '下位一桁目の"\"を設定
                        pos = Len(fl_na) - pos                                      'データフォルダのファイル名を取得
                        fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                        Dim fl_name As String = Microsoft.VisualBasic.Left(fl_na, 6)
                        pos = Len(fl_na)
                        tar_no = Math.Max(pos - 6, 0)
                        tar = Microsoft.VisualBasic.Right(fl_na, tar_no)
                        pos = Len(tar)
                        tar = Microsoft.VisualBasic.Left(tar, Math.Max(pos - 4, 0))
                        ' Guidance files use the six-character prefix gaidns, the same prefix
                        ' message_uLow_fileselect writes.
                        If fl_name = "gaidns" And Val(tar) = i + 1 Then
                            File.Copy(tensou_moto & "\" & fl_na, folder & "\" & fl_na)
                            file_cnt = 1
                        End If
                    Next
                    If file_cnt <> 0 Then
                        Try
                            If file_form(2) = 1 Then
                                File.Copy(tensou_moto & "\gad_name.txt", folder & "\gad_name.txt")
                            Else
                                File.Copy(tensou_moto & "\" & m_gaid_name_xls, folder & "\" & m_gaid_name_xls)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next
        End If

        '試験発信
        If file_msg_menu(4) = 1 Then
            Dim tar As String
            Dim folder As String
            Dim file_cnt As Integer

            folder = _Application_StartupPath & "\Ars800V1\message\uLow\test"
            file_cnt = 0
            For i = 0 To 0
                If CheckedListBox5.GetItemChecked(i) = True Then
                    For Each fl_na In System.IO.Directory.GetFiles( _
                                tensou_moto, "*.wav")
                        pos = InStrRev(fl_na, IO.Path.DirectorySeparatorChar, , CompareMethod.Binary)          '下位一桁目の"\"を設定
                        pos = Len(fl_na) - pos                                      'データフォルダのファイル名を取得
                        fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                        Dim fl_name As String = Microsoft.VisualBasic.Left(fl_na, 6)
                        pos = Len(fl_na)
                        tar_no = Math.Max(pos - 6, 0)
                        tar = Microsoft.VisualBasic.Right(fl_na, tar_no)
                        pos = Len(tar)
                        tar = Microsoft.VisualBasic.Left(tar, Math.Max(pos - 4, 0))
                        ' The single test item matches only a file with prefix tsthsn and number
                        ' 1.
                        If fl_name = "tsthsn" And Val(tar) = i + 1 Then
                            File.Copy(tensou_moto & "\" & fl_na, folder & "\" & fl_na)
                            file_cnt = 1
                        End If
                    Next
                    If file_cnt <> 0 Then
                        Try
                            If file_form(2) = 1 Then
                                File.Copy(tensou_moto & "\tst_name.txt", folder & "\tst_name.txt")
                            Else
                                File.Copy(tensou_moto & "\" & m_test_name_xls, folder & "\" & m_test_name_xls)
                            End If
                        Catch ex As Exception
                        End Try
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Fills message_block_tb from the local time files for each selected item. Each file's first
    ''' line is split on commas, and field i gives the value for item i, stored at the category's
    ''' offset: honnin 0, jouhou 5, kaitou 77, guidance 83, test 76. The caller clears the table
    ''' first and runs ars_message_blk_set afterwards, so values from the ARSDAT list replace these
    ''' where both exist. A time file with fewer fields than a selected index makes strArray(i)
    ''' throw.
    ''' </summary>
    Sub pc_message_blk_set()
        Dim strArray() As String

        If file_msg_menu(0) <> 0 Then
            Dim i As Integer
            Dim file_r As StreamReader

            file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
            strArray = file_r.ReadLine().Split(",")
            file_r.Close()
            For i = 0 To 4
                If file_msg_koumoku(0, i) <> 0 Then
                    message_block_tb((i + 1) - 1) = Val(strArray(i))
                End If
            Next
        End If

        If file_msg_menu(1) <> 0 Then
            Dim i As Integer
            Dim file_r As StreamReader

            file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
            strArray = file_r.ReadLine().Split(",")
            file_r.Close()
            For i = 0 To 69
                If file_msg_koumoku(1, i) <> 0 Then
                    ' jouhou item i lands at index i + 5, so item 0 (message 6) goes to index 5.
                    message_block_tb((i + 6) - 1) = Val(strArray(i))
                End If
            Next
        End If

        If file_msg_menu(2) <> 0 Then
            Dim i As Integer
            Dim file_r As StreamReader

            file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)
            strArray = file_r.ReadLine().Split(",")
            file_r.Close()
            For i = 0 To 5
                If file_msg_koumoku(2, i) <> 0 Then
                    ' kaitou item i lands at index i + 77. For example, item 0 (message 78) goes
                    ' to index 77.
                    message_block_tb((i + 78) - 1) = Val(strArray(i))
                End If
            Next
        End If

        If file_msg_menu(3) <> 0 Then
            Dim i As Integer
            Dim file_r As StreamReader

            file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)
            strArray = file_r.ReadLine().Split(",")
            file_r.Close()
            For i = 0 To 9
                If file_msg_koumoku(3, i) <> 0 Then
                    ' Guidance item i lands at index i + 83, covering messages 84 to 93.
                    message_block_tb((i + 84) - 1) = Val(strArray(i))
                End If
            Next
        End If

        If file_msg_menu(4) <> 0 Then
            Dim i As Integer
            Dim file_r As StreamReader

            file_r = New StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)
            strArray = file_r.ReadLine().Split(",")
            file_r.Close()
            For i = 0 To 0
                If file_msg_koumoku(4, i) <> 0 Then
                    ' The one test item goes to index 76, which is message 77.
                    message_block_tb((i + 77) - 1) = Val(strArray(i))
                End If
            Next
        End If

        '録音フォルダ
        Dim j As Integer
        Dim file_r3 As StreamReader

        ' The onerec time file is read whatever the menu flags are, so if it is missing the
        ' StreamReader raises FileNotFoundException. Its first field is stored at index 75
        ' (message 76), guarded by the same flag as the test item.
        file_r3 = New StreamReader(_Application_StartupPath & "\Ars800V1\message\onerec\one_time.txt", System.Text.Encoding.Default)
        strArray = file_r3.ReadLine().Split(",")
        file_r3.Close()
        For j = 0 To 0
            If file_msg_koumoku(4, j) <> 0 Then
                message_block_tb((j + 76) - 1) = Val(strArray(j))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Overlays values from an ARSDAT message list onto message_block_tb. The first line must begin
    ''' with the fields "ARS-800 " (trailing space included) and DATA_MESSAGE; otherwise no further
    ''' line is read. Each later line with exactly three comma-separated fields gives a message
    ''' number in field 0 and a value in field 2. The value is stored at the number minus 1 when
    ''' that number's category and item are selected.
    ''' </summary>
    Sub ars_message_blk_set(ByVal file As String)
        Dim file_r As StreamReader
        Dim strline As String
        Dim strArray() As String
        Dim hikisuu As Integer

        file_r = New StreamReader(file, System.Text.Encoding.Default)
        strline = file_r.ReadLine()
        strArray = strline.Split(",")
        ' An empty file makes ReadLine return Nothing and Split throw, and a header with a single
        ' field makes strArray(1) throw.
        If strArray(0) = "ARS-800 " And strArray(1) = "DATA_MESSAGE" Then
            strline = file_r.ReadLine()
            Do Until strline Is Nothing
                strArray = strline.Split(",")
                ' Lines with any other field count are skipped. CDbl raises an exception for a
                ' non-numeric first field, and Button3_Click does not catch it.
                If strArray.Length = 3 Then
                    If CDbl(strArray(0)) >= 1 And CDbl(strArray(0)) <= 5 Then
                        If file_msg_menu(0) <> 0 Then
                            hikisuu = Val(CDbl(strArray(0)) - 1)
                            If file_msg_koumoku(0, hikisuu) <> 0 Then
                                message_block_tb((hikisuu + 1) - 1) = Val(strArray(2))
                            End If
                        End If
                    ElseIf CDbl(strArray(0)) >= 6 And CDbl(strArray(0)) <= 75 Then
                        ' For example, the line "12,x,30" falls in 6 to 75, so hikisuu is 6. With
                        ' jouhou item 6 selected, index (6 + 6) - 1 = 11 receives 30.
                        If file_msg_menu(1) <> 0 Then
                            hikisuu = Val(strArray(0)) - 6
                            If file_msg_koumoku(1, hikisuu) <> 0 Then
                                message_block_tb((hikisuu + 6) - 1) = Val(strArray(2))
                            End If
                        End If
                    ElseIf CDbl(strArray(0)) >= 78 And CDbl(strArray(0)) <= 83 Then
                        If file_msg_menu(2) <> 0 Then
                            hikisuu = Val(strArray(0)) - 78
                            If file_msg_koumoku(2, hikisuu) <> 0 Then
                                message_block_tb((hikisuu + 78) - 1) = Val(strArray(2))
                            End If
                        End If
                    ElseIf CDbl(strArray(0)) >= 84 And CDbl(strArray(0)) <= 93 Then
                        If file_msg_menu(3) <> 0 Then
                            hikisuu = Val(strArray(0)) - 84
                            If file_msg_koumoku(3, hikisuu) <> 0 Then
                                message_block_tb((hikisuu + 84) - 1) = Val(strArray(2))
                            End If
                        End If
                    ElseIf CDbl(strArray(0)) = 77 Then
                        ' Number 77 is the single test item. The branch for 76 is empty, so a list
                        ' entry for 76 leaves index 75 as pc_message_blk_set set it.
                        If file_msg_menu(4) <> 0 Then
                            hikisuu = Val(strArray(0)) - 77
                            If file_msg_koumoku(4, hikisuu) <> 0 Then
                                message_block_tb((hikisuu + 77) - 1) = Val(strArray(2))
                            End If
                        End If
                    ElseIf CDbl(strArray(0)) = 76 Then
                    End If
                End If
                ' Reading continues until ReadLine returns Nothing at end of file, and only then
                ' is the reader closed.
                strline = file_r.ReadLine()
            Loop
        End If
        file_r.Close()
    End Sub

    ''' <summary>
    ''' Returns the sum of indexes 0 to 99 of message_block_tb; index 100 is not added. Button3
    ''' stops the message import when this total exceeds 1500.
    ''' </summary>
    Function blk_keisan() As Integer
        Dim i As Integer
        Dim message_kei As Integer

        message_kei = 0
        For i = 0 To 99
            message_kei = message_kei + message_block_tb(i)
        Next
        blk_keisan = message_kei
    End Function

    ''' <summary>
    ''' Imports ARSDAT data from the chosen folder. It stops if file_cancel is nonzero once Form25
    ''' closes. It marks each chosen category with file_form = 3 and checks the folder's drive.
    ''' Then, per category, it unpacks an .lzh archive when version_sel is at least 1, or otherwise
    ''' copies plain files from ARSDAT\ENV. Messages also pass the block-total check before the wav
    ''' copy. Form82 runs last, and the file_error count picks the final message.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim msb As DialogResult
        Dim i As Integer
        Dim check_sel As Integer
        Dim tensou_drive As String
        Dim pos As Integer

        Dim dlgf As New FolderBrowserDialog


        ' When settei_henkou is nonzero the user must confirm with OK. Cancel ends the handler
        ' before any shared state is touched.
        If settei_henkou <> 0 Then
            msb = MessageBox.Show("登録内容が変更されますが、よろしいですか？", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            Select Case msb
                Case DialogResult.OK
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If
        ' The shared per-category arrays and file_cancel are cleared so nothing from an earlier
        ' import carries over.
        Array.Clear(file_select, 0, file_select.Length)
        Array.Clear(file_form, 0, file_form.Length)
        Array.Clear(file_error, 0, file_error.Length)
        Array.Clear(file_count, 0, file_count.Length)
        file_cancel = 0
        '項目のチェック
        If CheckBox1.Checked = True Then
            ' This checkbox-to-index mapping is shared by all three handlers: CheckBox1 to 0,
            ' CheckBox2 to 1, CheckBox3 to 2, CheckBox6 to 3 and 4 together, CheckBox4 to 5 and
            ' CheckBox5 to 6.
            file_select(0) = 1
        End If
        If CheckBox2.Checked = True Then
            file_select(1) = 1
        End If
        If CheckBox3.Checked = True Then
            file_select(2) = 1
            ' This form's own message_koumoku_chk runs again further down, and the message_suu it
            ' leaves is what the empty-selection test reads.
            f43.message_koumoku_chk()
        End If
        If CheckBox6.Checked = True Then
            file_select(3) = 1
            file_select(4) = 1
        End If
        If CheckBox4.Checked = True Then
            file_select(5) = 1
        End If
        If CheckBox5.Checked = True Then
            file_select(6) = 1
        End If
        check_sel = 0
        For i = 0 To file_select.Length - 1
            If file_select(i) <> 0 Then
                check_sel = check_sel + 1
            End If
        Next
        ' With nothing ticked, control goes to the final Else, which warns and returns without
        ' closing the parent.
        If check_sel <> 0 Then
            ' Form25 is shown modally before any file work, and a nonzero file_cancel after it
            ' closes ends the handler.
            Dim f As New Form25
            f.ShowDialog()
            f.Dispose()
            If file_cancel <> 0 Then
                Exit Sub
            End If

            file_cancel = 0
            '各機能の選択項目がある場合
            If file_select(0) <> 0 Then
                ' 3 marks the ARSDAT format; Button4 writes 2 and Button2 writes 1 into the same
                ' slots.
                file_form(0) = 3    'read
            End If
            If file_select(1) <> 0 Then
                file_form(1) = 3    'read
            End If
            If file_select(2) <> 0 Then
                f43.message_folder_clr()
                message_koumoku_chk()
                ' If messages are chosen but no item is ticked, message_suu is 0 and the import
                ' stops here.
                If message_suu = 0 Then
                    msb = MessageBox.Show("メッセージの選択がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
                file_form(2) = 3    'read
            End If
            If file_select(3) <> 0 Then
                file_form(3) = 3    'read
                file_form(4) = 3    'read
            End If
            If file_select(5) <> 0 Then
                file_form(5) = 3    'read
            End If
            If file_select(6) <> 0 Then
                file_form(6) = 3    'read
            End If

            tensou_folder_name = ""
            cancel_rq = 0
            dlgf.Description = "フォルダを指定してください。"
            dlgf.RootFolder = System.Environment.SpecialFolder.Desktop
            ' Cancelling the folder dialog closes the MDI parent instead of returning to this
            ' form.
            If dlgf.ShowDialog(Me) = DialogResult.OK Then
                tensou_folder_name = dlgf.SelectedPath()
            Else
                cancel_rq = 1
            End If
            If cancel_rq <> 0 Then
                cancel_rq = 0
                MdiParent.Close()
                Exit Sub
            End If
            ' An empty path shows a warning, and the OK case returns to this form.
            If tensou_folder_name = "" Then
                msb = MessageBox.Show("転送元の指定がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
                MdiParent.Close()
                Exit Sub
            End If
            ' A late-bound Scripting.FileSystemObject takes the drive of the chosen path. If that
            ' drive reports not ready, a notice is shown and the MDI parent closes.
            Dim fso_drive = CreateObject("Scripting.FileSystemObject")
            tensou_drive = fso_drive.GetDriveName(tensou_folder_name)
            If fso_drive.GetDrive(tensou_drive).IsReady <> True Then
                msb = MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Select Case msb
                    Case DialogResult.OK
                End Select
                MdiParent.Close()
                Exit Sub
            End If

            '初期設定
            If file_select(0) <> 0 Then
                ' When version_sel is 1 or more, the source holds .lzh archives under ARSDAT,
                ' which go to f18.file_Decompress with a destination folder. Any exception from
                ' that call closes the MDI parent.
                If version_sel >= 1 Then
                    If File.Exists(tensou_folder_name & "\ARSDAT\shoki_a.lzh") = True Then
                        Try
                            f18.file_Decompress(tensou_folder_name & "\ARSDAT\shoki_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars")
                        Catch ex As Exception
                            MdiParent.Close()
                            Exit Sub
                        End Try
                    Else
                        ' A missing archive closes the MDI parent. In the plain-file branch below,
                        ' a missing file only returns to this form.
                        msb = MessageBox.Show("初期設定のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                MdiParent.Close()
                                Exit Sub
                        End Select
                    End If
                Else
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\shoki_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\shoki_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\shoki_a.txt")
                    Else
                        msb = MessageBox.Show("初期設定のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                End If
            End If

            '通知先設定
            If file_select(1) <> 0 Then
                If version_sel >= 1 Then
                    If File.Exists(tensou_folder_name & "\ARSDAT\tuuch_a.lzh") = True Then
                        Try
                            f18.file_Decompress(tensou_folder_name & "\ARSDAT\tuuch_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars")
                        Catch ex As Exception
                            MdiParent.Close()
                            Exit Sub
                        End Try
                    Else
                        msb = MessageBox.Show("通知先設定のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                MdiParent.Close()
                                Exit Sub
                        End Select
                    End If
                Else
                    ' The plain-file branch needs six files. The first missing one stops the
                    ' import, and the files already copied stay in place.
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\kojin_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\kojin_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\kojin_a.txt")
                    Else
                        msb = MessageBox.Show("個人情報登録のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\group_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\group_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\group_a.txt")
                    Else
                        msb = MessageBox.Show("グループ登録のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\kogrp_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\kogrp_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\kogrp_a.txt")
                    Else
                        msb = MessageBox.Show("グループ登録のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\touch_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\touch_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\touch_a.txt")
                    Else
                        msb = MessageBox.Show("ワンタッチ登録のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\timer_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\timer_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\timer_a.txt")
                    Else
                        msb = MessageBox.Show("タイマー通知登録のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\jouho_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\jouho_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\jouho_a.txt")
                    Else
                        msb = MessageBox.Show("情報別通知登録のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                End If
            End If

            'メッセージ
            If file_select(2) <> 0 Then
                If version_sel >= 1 Then
                    Try
                        ' Kill empties the work folder before unpacking. It raises an exception
                        ' when nothing matches, and the empty Catch lets an already empty folder
                        ' pass.
                        FileSystem.Kill(_Application_StartupPath & "\work\*.*")
                    Catch ex As Exception
                    End Try
                    If File.Exists(tensou_folder_name & "\ARSDAT\ongen_a.lzh") = True Then
                        Try
                            f18.file_Decompress(tensou_folder_name & "\ARSDAT\ongen_a.lzh", _Application_StartupPath & "\work")
                        Catch ex As Exception
                            MdiParent.Close()
                            Exit Sub
                        End Try
                    Else
                        msb = MessageBox.Show("メッセージのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                MdiParent.Close()
                                Exit Sub
                        End Select
                    End If
                    ' The unpacked archive must provide ongen_a\ongen_a.txt, which serves as the
                    ' list for the block values.
                    If File.Exists(_Application_StartupPath & "\work\ongen_a\ongen_a.txt") = True Then
                        ' The table is cleared, filled from the local time files, then overlaid
                        ' from the imported list. A total above 1500 stops the import before any
                        ' wav is copied.
                        Array.Clear(message_block_tb, 0, message_block_tb.Length)
                        pc_message_blk_set()
                        ars_message_blk_set(_Application_StartupPath & "\work\ongen_a\ongen_a.txt")
                        If Me.blk_keisan > (1500 - 0) Then
                            msb = MessageBox.Show("録音残量時間が不足しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Select Case msb
                                Case DialogResult.OK
                                    Exit Sub
                            End Select
                        End If
                    Else
                        msb = MessageBox.Show("メッセージのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    ' The wav files are taken from the unpacked work\ongen_a folder.
                    Me.message_uLow_fileselect(_Application_StartupPath & "\work\ongen_a")
                Else
                    If File.Exists(tensou_folder_name & "\ARSDAT\ONGEN\ongen_a.txt") = True Then
                        Array.Clear(message_block_tb, 0, message_block_tb.Length)
                        pc_message_blk_set()
                        ars_message_blk_set(tensou_folder_name & "\ARSDAT\ONGEN\ongen_a.txt")
                        If Me.blk_keisan > (1500 - 0) Then
                            msb = MessageBox.Show("録音残量時間が不足しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Select Case msb
                                Case DialogResult.OK
                                    Exit Sub
                            End Select
                        End If
                    Else
                        msb = MessageBox.Show("メッセージのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    ' Without archives, the wav files are read straight from ARSDAT\ONGEN.
                    Me.message_uLow_fileselect(tensou_folder_name & "\ARSDAT\ONGEN")
                End If
            End If

            'ポケベル・メール
            If file_select(3) <> 0 Or file_select(4) <> 0 Then
                ' Either flag enters this branch; CheckBox6 sets both together.
                If version_sel >= 1 Then
                    If File.Exists(tensou_folder_name & "\ARSDAT\mailpb_a.lzh") = True Then
                        Try
                            f18.file_Decompress(tensou_folder_name & "\ARSDAT\mailpb_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars")
                            ' After unpacking, shomei_.txt is copied from the mailpb_a folder up
                            ' into Ars800V1, overwriting any existing copy.
                            If File.Exists(_Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\" & "shomei_" & ".txt") Then
                                File.Copy(_Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\" & "shomei_" & ".txt", _Application_StartupPath & "\Ars800V1\" & "shomei_" & ".txt", True)
                            End If
                        Catch ex As Exception
                            MdiParent.Close()
                            Exit Sub
                        End Try
                    Else
                        msb = MessageBox.Show("ポケベルデータ・メールデータのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                MdiParent.Close()
                                Exit Sub
                        End Select
                    End If
                Else
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\pbell_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\pbell_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\pbell_a.txt")
                    Else
                        msb = MessageBox.Show("ポケベルデータのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                    If File.Exists(tensou_folder_name & "\ARSDAT\ENV\mails_a.txt") = True Then
                        FileCopy(tensou_folder_name & "\ARSDAT\ENV\mails_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\mails_a.txt")
                    Else
                        msb = MessageBox.Show("メールデータのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                End If
            End If

            '履歴
            If file_select(5) <> 0 Then
                Dim folder As String
                Dim fl_na As String
                Dim data_gyou As Integer

                data_gyou = 0
                ' The current rireki folder is deleted with the configured retries; a failed
                ' delete ends the application through End. The busy wait then makes sure the
                ' folder is gone before an empty one is created.
                If Directory.Exists(_Application_StartupPath & "\Ars800V1\rireki") = True Then
                    If form1_dsp.delete_directory(_Application_StartupPath & "\Ars800V1\rireki", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                        End
                    End If
                End If
                Do Until Directory.Exists(_Application_StartupPath & "\Ars800V1\rireki") = False
                Loop
                Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\rireki")
                If version_sel >= 1 Then
                    folder = _Application_StartupPath & "\Ars800V1\rireki\rireki_a"
                    If File.Exists(tensou_folder_name & "\ARSDAT\rireki_a.lzh") = True Then
                        Try
                            ' The archive unpacks into rireki, and its rireki_a subfolder is the
                            ' source for the copy loop below.
                            f18.file_Decompress(tensou_folder_name & "\ARSDAT\rireki_a.lzh", _Application_StartupPath & "\Ars800V1\rireki")
                        Catch ex As Exception
                            MdiParent.Close()
                            Exit Sub
                        End Try
                    Else
                        msb = MessageBox.Show("履歴のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                MdiParent.Close()
                                Exit Sub
                            Case Else
                                GoTo rireki_setei_skip
                        End Select
                    End If
                Else
                    If Directory.Exists(tensou_folder_name & "\ARSDAT\RIREKI") = True Then
                        Dim fso
                        Dim tar As String
                        Dim tensousaki_drive1 As String
                        Dim freeSpace As String
                        fso = CreateObject("Scripting.FileSystemObject")
                        ' Compares the source folder size with the free space on the destination
                        ' drive, both turned into numbers by Val. Too little space stops the
                        ' import.
                        tar = fso.getfolder(tensou_folder_name & "\ARSDAT\RIREKI").size()
                        tensousaki_name1 = _Application_StartupPath & "\Ars800V1\rireki"
                        tensousaki_drive1 = fso.GetDriveName(tensousaki_name1)
                        freeSpace = Format(fso.Getdrive(tensousaki_drive1).freespace, "")
                        If Val(tar) > Val(freeSpace) Then
                            msb = MessageBox.Show("履歴を保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Select Case msb
                                Case DialogResult.OK
                                    Exit Sub
                            End Select
                        End If
                        folder = tensou_folder_name & "\ARSDAT\RIREKI"
                    Else
                        msb = MessageBox.Show("該当するフォルダがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                End If
                data_gyou = 0
                ' Copies every .txt file from folder into rireki and counts them. A count of zero
                ' leads to the warning after the label.
                For Each fl_na In System.IO.Directory.GetFiles( _
                                    folder, "*.txt")
                    pos = Len(fl_na)
                    pos = pos - folder.Length - 1
                    fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                    FileCopy(folder & "\" & fl_na, _Application_StartupPath & "\Ars800V1\rireki\" & fl_na)
                    data_gyou = data_gyou + 1
                Next
rireki_setei_skip:
                If data_gyou = 0 Then
                    msb = MessageBox.Show("履歴のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            '通知結果
            If file_select(6) <> 0 Then
                Dim folder As String
                Dim fl_na As String
                Dim data_gyou As Integer

                data_gyou = 0
                ' As with history, the archive is unpacked and its kekka_a subfolder becomes the
                ' folder checked below.
                If version_sel >= 1 Then
                    If File.Exists(tensou_folder_name & "\ARSDAT\kekka_a.lzh") = True Then
                        Try
                            f18.file_Decompress(tensou_folder_name & "\ARSDAT\kekka_a.lzh", _Application_StartupPath & "\Ars800V1\kekka")
                            folder = _Application_StartupPath & "\Ars800V1\kekka\kekka_a"

                        Catch ex As Exception
                            MdiParent.Close()
                            Exit Sub
                        End Try
                    Else
                        msb = MessageBox.Show("通知結果のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                MdiParent.Close()
                                Exit Sub
                            Case Else
                                GoTo kekka_setei_skip
                        End Select
                    End If
                Else
                    If Directory.Exists(tensou_folder_name & "\ARSDAT\KEKKA") = True Then
                        Dim fso
                        Dim tar As String
                        Dim tensousaki_drive1 As String
                        Dim freeSpace As String
                        fso = CreateObject("Scripting.FileSystemObject")
                        tar = fso.getfolder(tensou_folder_name & "\ARSDAT\KEKKA").size()
                        tensousaki_name1 = _Application_StartupPath & "\Ars800V1\kekka"
                        tensousaki_drive1 = fso.GetDriveName(tensousaki_name1)
                        freeSpace = Format(fso.Getdrive(tensousaki_drive1).freespace, "")
                        If Val(tar) > Val(freeSpace) Then
                            msb = MessageBox.Show("通知結果を保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Select Case msb
                                Case DialogResult.OK
                                    Exit Sub
                            End Select
                        End If
                        folder = tensou_folder_name & "\ARSDAT\KEKKA"
                    Else
                        msb = MessageBox.Show("該当するフォルダがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Select Case msb
                            Case DialogResult.OK
                                Exit Sub
                        End Select
                    End If
                End If
                data_gyou = 0
                ' Nothing is copied in this loop. It only counts files named index.txt or
                ' test_a.txt, in all lower case or all upper case, and a count of zero stops the
                ' import.
                For Each fl_na In System.IO.Directory.GetFiles( _
                                    folder, "*.txt")
                    pos = Len(fl_na)
                    pos = pos - folder.Length - 1
                    fl_na = Microsoft.VisualBasic.Right(fl_na, pos)
                    If fl_na = "index.txt" Or fl_na = "INDEX.TXT" _
                            Or fl_na = "test_a.txt" Or fl_na = "TEST_A.TXT" Then
                        data_gyou = data_gyou + 1
                    End If
                Next
kekka_setei_skip:
                If data_gyou = 0 Then
                    msb = MessageBox.Show("通知結果ファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            ' Form82 is shown modally after all copying. Afterwards, any nonzero file_error entry
            ' counts as a failure.
            Dim f82 As New Form82
            f82.ShowDialog()
            f82.Dispose()
            check_sel = 0
            For i = 0 To file_error.Length - 1
                If file_error(i) <> 0 Then
                    check_sel = check_sel + 1
                End If
            Next
            If check_sel = 0 Then
                msb = MessageBox.Show("インポートが終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Select Case msb
                    Case DialogResult.OK
                        settei_henkou = 0
                        ' On success, when lan_mode and lan_log are both nonzero,
                        ' app_koumoku_sel_rq is filled before Form106 is shown. Entries 0 and 1
                        ' are 1; entries 2, 3 and 5 copy file_form values, so here they are 3 or
                        ' 0. Entry 4 is 1 when either bitwise-ORed form value is nonzero.
                        If lan_mode <> 0 And lan_log <> 0 Then
                            Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                            app_koumoku_sel_rq(0) = 1
                            app_koumoku_sel_rq(1) = 1
                            app_koumoku_sel_rq(2) = file_form(0)
                            app_koumoku_sel_rq(3) = file_form(1)
                            If (file_form(3) Or file_form(4)) <> 0 Then
                                app_koumoku_sel_rq(4) = 1
                            End If
                            app_koumoku_sel_rq(5) = file_form(2)

                            Dim f106 As New Form106
                            f106.ShowDialog()
                            f106.Dispose()
                        End If
                End Select
            Else
                ' On failure the handler returns without closing, so the import can be tried again
                ' from this form.
                msb = MessageBox.Show("インポートできませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If
            ' A successful import ends with the MDI parent closed.
            MdiParent.Close()
        Else
            msb = MessageBox.Show("項目が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Select Case msb
                Case DialogResult.OK
                    Exit Sub
            End Select
        End If
        MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Imports Excel books. The user first picks .xlsx or .xls, which sets the global file names
    ''' used here and by message_fileselect. The same category selection then runs with file_form =
    ''' 2 and no Form25 step, and history or notification results are refused. Chosen books are
    ''' copied to file\xls, and wavs go through message_fileselect. Form82 and then Form130 are
    ''' shown, and file_error decides the final message.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        Dim msb As DialogResult
        Dim check_sel As Integer
        Dim tensou_drive As String
        Dim file_csam As Integer
        Dim dlgf As New FolderBrowserDialog

        ' Yes selects the .xlsx names and No the .xls names. Cancel ends the handler before any
        ' shared state changes.
        msb = MessageBox.Show("Excel ブック (*.xlsx)にてインポートを開始しますか？" & Chr(10) + Chr(10) & _
        "　[は　い]：Excel ブック (*.xlsx)" & Chr(10) & "　[いいえ]：Excel 97-2003 ブック(*.xls)", "確認", _
        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Select Case msb
            Case DialogResult.Yes
                shoki_file_xls = "shoki_.xlsx"                     '初期設定
                kojin_file_xls = "kojin_.xlsx"                     '個人情報登録
                group_file_xls = "group_.xlsx"                     'グループ登録
                ko_grp_file_xls = "kogrp_.xlsx"                    '個人対象グループ登録
                onetouch_file_xls = "touch_.xlsx"                  'ワンタッチ登録
                timer_file_xls = "timer_.xlsx"                     'タイマー通知
                jouhou_file_xls = "jouho_.xlsx"                    '情報別通知
                message_file_xls = "messg_.xlsx"                   'メッセージ
                pokebell_file_xls = "pbell_.xlsx"                  'ポケベル
                mails_file_xls = "mails_.xlsx"                     'メール
                kekka_list_xls = "kekka_list.xlsx"                 '通知結果index.txt
                sousa_rireki_xls = "s_rrk_.xlsx"                   '操作履歴
                tsuuchi_rireki_xls = "t_rrk_.xlsx"                 '通知履歴
                test_kekka_xls = "tst_k_.xlsx"                     '試験発信結果テキスト

                m_honnin_name_xls = "hon_name.xlsx"
                m_kaitou_name_xls = "kai_name.xlsx"
                m_jouhou_name_xls = "jou_name.xlsx"
                m_gaid_name_xls = "gad_name.xlsx"
                m_test_name_xls = "tst_name.xlsx"

            Case DialogResult.No
                shoki_file_xls = "shoki_.xls"
                kojin_file_xls = "kojin_.xls"
                group_file_xls = "group_.xls"
                ko_grp_file_xls = "kogrp_.xls"
                onetouch_file_xls = "touch_.xls"
                timer_file_xls = "timer_.xls"
                jouhou_file_xls = "jouho_.xls"
                message_file_xls = "messg_.xls"
                pokebell_file_xls = "pbell_.xls"
                mails_file_xls = "mails_.xls"
                kekka_list_xls = "kekka_list.xls"
                sousa_rireki_xls = "s_rrk_.xls"
                tsuuchi_rireki_xls = "t_rrk_.xls"
                test_kekka_xls = "tst_k_.xls"

                m_honnin_name_xls = "hon_name.xls"
                m_kaitou_name_xls = "kai_name.xls"
                m_jouhou_name_xls = "jou_name.xls"
                m_gaid_name_xls = "gad_name.xls"
                m_test_name_xls = "tst_name.xls"
            Case DialogResult.Cancel
                Exit Sub
        End Select

        If settei_henkou <> 0 Then
            msb = MessageBox.Show("登録内容が変更されますが、よろしいですか？", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            Select Case msb
                Case DialogResult.OK
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        '項目のチェック
        If CheckBox2.Checked = True Then
            ' Ticking CheckBox2 adds an OK/Cancel warning that group and one-touch entries are not
            ' imported and that the existing ones are deleted.
            msb = MessageBox.Show("通知先登録のインポートはグループおよびワンタッチの登録はインポートされません。" & Chr(10) & _
            "現在登録されているグループおよびワンタッチの登録は削除されますが、よろしいですか？", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            Select Case msb
                Case DialogResult.OK
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        Array.Clear(file_select, 0, file_select.Length)
        Array.Clear(file_form, 0, file_form.Length)
        Array.Clear(file_error, 0, file_error.Length)
        Array.Clear(file_count, 0, file_count.Length)
        file_cancel = 0
        '項目のチェック
        If CheckBox1.Checked = True Then
            file_select(0) = 1
        End If
        If CheckBox2.Checked = True Then
            file_select(1) = 1
        End If
        If CheckBox3.Checked = True Then
            file_select(2) = 1
            f43.message_koumoku_chk()
        End If
        If CheckBox6.Checked = True Then
            file_select(3) = 1
            file_select(4) = 1
        End If
        If CheckBox4.Checked = True Then
            file_select(5) = 1
        End If
        If CheckBox5.Checked = True Then
            file_select(6) = 1
        End If
        check_sel = 0
        For i = 0 To file_select.Length - 1
            If file_select(i) <> 0 Then
                check_sel = check_sel + 1
            End If
        Next

        If check_sel <> 0 Then
            file_cancel = 0
            '各機能の選択項目がある場合
            If file_select(0) <> 0 Then
                file_form(0) = 2    'read
            End If
            If file_select(1) <> 0 Then
                file_form(1) = 2    'read
            End If

            If file_select(2) <> 0 Then
                file_form(2) = 2    'read
                f43.message_folder_clr()
                ' As in Button3, the later local message_koumoku_chk sets the message_suu that is
                ' tested here.
                message_koumoku_chk()
                If message_suu = 0 Then
                    msb = MessageBox.Show("メッセージの選択がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            If file_select(3) <> 0 Then
                file_form(3) = 2    'read
            End If
            If file_select(4) <> 0 Then
                file_form(4) = 2    'read
            End If
            ' History and notification-result selections end the handler with a warning, since
            ' this format cannot import them.
            If file_select(5) <> 0 Then
                file_form(5) = 2    'read
                msb = MessageBox.Show("履歴ファイルはインポートできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If
            If file_select(6) <> 0 Then
                file_form(6) = 2    'read
                msb = MessageBox.Show("通知結果ファイルはインポートできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If

            tensou_folder_name = ""
            cancel_rq = 0
            dlgf.Description = "フォルダを指定してください。"
            dlgf.RootFolder = System.Environment.SpecialFolder.Desktop
            If dlgf.ShowDialog(Me) = DialogResult.OK Then
                tensou_folder_name = dlgf.SelectedPath()
            Else
                cancel_rq = 1
            End If
            If cancel_rq <> 0 Then
                cancel_rq = 0
                MdiParent.Close()
                Exit Sub
            End If
            If tensou_folder_name = "" Then
                msb = MessageBox.Show("転送元の指定がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
                MdiParent.Close()
                Exit Sub
            End If
            Dim fso_drive = CreateObject("Scripting.FileSystemObject")

            tensou_drive = fso_drive.GetDriveName(tensou_folder_name)
            If fso_drive.GetDrive(tensou_drive).IsReady <> True Then
                msb = MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Select Case msb
                    Case DialogResult.OK
                End Select
                MdiParent.Close()
                Exit Sub
            End If

            '初期設定
            If file_select(0) <> 0 Then
                If File.Exists(tensou_folder_name & "\" & shoki_file_xls) = True Then
                    FileCopy(tensou_folder_name & "\" & shoki_file_xls, _Application_StartupPath & "\Ars800V1\file\xls\" & shoki_file_xls)
                Else
                    msb = MessageBox.Show("初期設定のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            '個人情報登録
            If file_select(1) <> 0 Then
                If File.Exists(tensou_folder_name & "\" & kojin_file_xls) = True Then
                    FileCopy(tensou_folder_name & "\" & kojin_file_xls, _Application_StartupPath & "\Ars800V1\file\xls\" & kojin_file_xls)
                Else
                    msb = MessageBox.Show("個人情報のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            'メッセージ
            If file_select(2) <> 0 Then
                ' Only checks that at least one .wav exists in the folder; message_fileselect then
                ' matches and copies the files.
                file_csam = 0
                For Each fl_na In System.IO.Directory.GetFiles( _
                            tensou_folder_name, "*.wav")
                    file_csam = file_csam + 1
                Next
                If file_csam <> 0 Then
                    message_fileselect(tensou_folder_name)
                Else
                    msb = MessageBox.Show("メッセージのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            'ポケベル・メール
            If file_select(3) <> 0 And file_select(4) <> 0 Then
                ' Both flags must be set, which CheckBox6 ensures. A missing book clears its own
                ' file_select flag, and the import stops only when both are missing.
                file_csam = 0
                If File.Exists(tensou_folder_name & "\" & pokebell_file_xls) = True Then
                    FileCopy(tensou_folder_name & "\" & pokebell_file_xls, _Application_StartupPath & "\Ars800V1\file\xls\" & pokebell_file_xls)
                    file_csam = file_csam + 1
                Else
                    file_select(3) = 0
                End If
                If File.Exists(tensou_folder_name & "\" & mails_file_xls) = True Then
                    FileCopy(tensou_folder_name & "\" & mails_file_xls, _Application_StartupPath & "\Ars800V1\file\xls\" & mails_file_xls)
                    file_csam = file_csam + 1
                Else
                    file_select(4) = 0
                End If
                If file_csam = 0 Then
                    msb = MessageBox.Show("メール・ポケベルデータのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            '履歴
            If file_select(5) <> 0 Then
            End If

            '通知結果
            If file_select(6) <> 0 Then
            End If
            ' Form82 and then Form130 are shown modally; Button2 shows only Form82.
            Dim f82 As New Form82
            f82.ShowDialog()
            f82.Dispose()
            Dim f130 As New Form130
            f130.ShowDialog()
            f130.Dispose()
            Dim j As Integer
            j = 0
            For i = 0 To file_error.Length - 1
                If file_error(i) <> 0 Then
                    j = j + 1
                End If
            Next
            ' Success handling matches Button3, except that the app_koumoku_sel_rq entries copied
            ' from file_form carry 2.
            If j = 0 Then
                msb = MessageBox.Show("インポートが終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Select Case msb
                    Case DialogResult.OK
                        settei_henkou = 0
                        If lan_mode <> 0 And lan_log <> 0 Then
                            Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                            app_koumoku_sel_rq(0) = 1
                            app_koumoku_sel_rq(1) = 1
                            app_koumoku_sel_rq(2) = file_form(0)
                            app_koumoku_sel_rq(3) = file_form(1)
                            If (file_form(3) Or file_form(4)) <> 0 Then
                                app_koumoku_sel_rq(4) = 1
                            End If
                            app_koumoku_sel_rq(5) = file_form(2)

                            Dim f As New Form106
                            f.ShowDialog()
                            f.Dispose()
                        End If
                End Select
            Else
                msb = MessageBox.Show("インポートできませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If
            MdiParent.Close()
        Else
            msb = MessageBox.Show("項目が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Select Case msb
                Case DialogResult.OK
                    Exit Sub
            End Select
        End If
        MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Imports plain text files. It follows Button4's steps without the format prompt, with
    ''' file_form = 1 and fixed names shoki_.txt, kojin_.txt, pbell_.txt and mails_.txt copied into
    ''' file\csv. Because file_form(2) is 1, message_fileselect copies the .txt name files with the
    ''' wavs. Only Form82 runs before the file_error check.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim msb As DialogResult
        Dim check_sel As Integer
        Dim tensou_drive As String
        Dim file_csam As Integer
        Dim dlgf As New FolderBrowserDialog

        If settei_henkou <> 0 Then
            msb = MessageBox.Show("登録内容が変更されますが、よろしいですか？", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            Select Case msb
                Case DialogResult.OK
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        '項目のチェック
        If CheckBox2.Checked = True Then
            msb = MessageBox.Show("通知先登録のインポートはグループおよびワンタッチの登録はインポートされません。" & Chr(10) & _
            "現在登録されているグループおよびワンタッチの登録は削除されますが、よろしいですか？", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
            Select Case msb
                Case DialogResult.OK
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If

        Array.Clear(file_select, 0, file_select.Length)
        Array.Clear(file_form, 0, file_form.Length)
        Array.Clear(file_error, 0, file_error.Length)
        Array.Clear(file_count, 0, file_count.Length)
        file_cancel = 0
        '項目のチェック
        If CheckBox1.Checked = True Then
            file_select(0) = 1
        End If
        If CheckBox2.Checked = True Then
            file_select(1) = 1
        End If
        If CheckBox3.Checked = True Then
            file_select(2) = 1
            f43.message_koumoku_chk()
        End If
        If CheckBox6.Checked = True Then
            file_select(3) = 1
            file_select(4) = 1
        End If
        If CheckBox4.Checked = True Then
            file_select(5) = 1
        End If
        If CheckBox5.Checked = True Then
            file_select(6) = 1
        End If
        check_sel = 0
        For i = 0 To file_select.Length - 1
            If file_select(i) <> 0 Then
                check_sel = check_sel + 1
            End If
        Next
        If check_sel <> 0 Then
            file_cancel = 0
            '各機能の選択項目がある場合
            If file_select(0) <> 0 Then
                file_form(0) = 1    'read
            End If
            If file_select(1) <> 0 Then
                file_form(1) = 1    'read
            End If

            If file_select(2) <> 0 Then
                file_form(2) = 1    'read
                f43.message_folder_clr()
                message_koumoku_chk()
                If message_suu = 0 Then
                    msb = MessageBox.Show("メッセージの選択がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            If file_select(3) <> 0 Then
                file_form(3) = 1    'read
            End If
            If file_select(4) <> 0 Then
                file_form(4) = 1    'read
            End If
            If file_select(5) <> 0 Then
                file_form(5) = 1    'read
                msb = MessageBox.Show("履歴ファイルはインポートできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If
            If file_select(6) <> 0 Then
                file_form(6) = 1    'read
                msb = MessageBox.Show("通知結果ファイルはインポートできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If

            tensou_folder_name = ""
            cancel_rq = 0
            dlgf.Description = "フォルダを指定してください。"
            dlgf.RootFolder = System.Environment.SpecialFolder.Desktop
            If dlgf.ShowDialog(Me) = DialogResult.OK Then
                tensou_folder_name = dlgf.SelectedPath()
            Else
                cancel_rq = 1
            End If
            If cancel_rq <> 0 Then
                cancel_rq = 0
                MdiParent.Close()
                Exit Sub
            End If
            If tensou_folder_name = "" Then
                msb = MessageBox.Show("転送元の指定がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
                MdiParent.Close()
                Exit Sub
            End If
            Dim fso_drive = CreateObject("Scripting.FileSystemObject")

            tensou_drive = fso_drive.GetDriveName(tensou_folder_name)
            If fso_drive.GetDrive(tensou_drive).IsReady <> True Then
                msb = MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Select Case msb
                    Case DialogResult.OK
                End Select
                MdiParent.Close()
                Exit Sub
            End If

            '初期設定
            If file_select(0) <> 0 Then
                ' The source files are expected directly in the chosen folder, not under ARSDAT.
                If File.Exists(tensou_folder_name & "\shoki_.txt") = True Then
                    FileCopy(tensou_folder_name & "\shoki_.txt", _Application_StartupPath & "\Ars800V1\file\csv\shoki_.txt")
                Else
                    msb = MessageBox.Show("初期設定のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            '個人情報登録
            If file_select(1) <> 0 Then
                If File.Exists(tensou_folder_name & "\kojin_.txt") = True Then
                    FileCopy(tensou_folder_name & "\kojin_.txt", _Application_StartupPath & "\Ars800V1\file\csv\kojin_.txt")
                Else
                    msb = MessageBox.Show("個人情報のファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            'メッセージ
            If file_select(2) <> 0 Then
                file_csam = 0
                For Each fl_na In System.IO.Directory.GetFiles( _
                            tensou_folder_name, "*.wav")
                    file_csam = file_csam + 1
                Next
                If file_csam <> 0 Then
                    message_fileselect(tensou_folder_name)
                Else
                    msb = MessageBox.Show("メッセージのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            'ポケベル・メール
            If file_select(3) <> 0 And file_select(4) <> 0 Then
                ' Each missing file clears its own file_select flag, and the import stops only
                ' when both are absent.
                file_csam = 0
                If File.Exists(tensou_folder_name & "\pbell_.txt") = True Then
                    FileCopy(tensou_folder_name & "\pbell_.txt", _Application_StartupPath & "\Ars800V1\file\csv\pbell_.txt")
                    file_csam = file_csam + 1
                Else
                    file_select(3) = 0
                End If
                If File.Exists(tensou_folder_name & "\mails_.txt") = True Then
                    FileCopy(tensou_folder_name & "\mails_.txt", _Application_StartupPath & "\Ars800V1\file\csv\mails_.txt")
                    file_csam = file_csam + 1
                Else
                    file_select(4) = 0
                End If
                If file_csam = 0 Then
                    msb = MessageBox.Show("メール・ポケベルデータのファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Select Case msb
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
            End If

            '履歴
            If file_select(5) <> 0 Then
            End If

            '通知結果
            If file_select(6) <> 0 Then
            End If

            Dim f82 As New Form82
            f82.ShowDialog()
            f82.Dispose()
            Dim j As Integer
            j = 0
            For i = 0 To file_error.Length - 1
                If file_error(i) <> 0 Then
                    j = j + 1
                End If
            Next
            ' On success, the app_koumoku_sel_rq entries taken from file_form carry 1 here.
            If j = 0 Then
                msb = MessageBox.Show("インポートが終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Select Case msb
                    Case DialogResult.OK
                        settei_henkou = 0
                        If lan_mode <> 0 And lan_log <> 0 Then
                            Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                            app_koumoku_sel_rq(0) = 1
                            app_koumoku_sel_rq(1) = 1
                            app_koumoku_sel_rq(2) = file_form(0)
                            app_koumoku_sel_rq(3) = file_form(1)
                            If (file_form(3) Or file_form(4)) <> 0 Then
                                app_koumoku_sel_rq(4) = 1
                            End If
                            app_koumoku_sel_rq(5) = file_form(2)

                            Dim f As New Form106
                            f.ShowDialog()
                            f.Dispose()
                        End If
                End Select
            Else
                msb = MessageBox.Show("インポートできませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Select Case msb
                    Case DialogResult.OK
                        Exit Sub
                End Select
            End If
            MdiParent.Close()
        Else
            msb = MessageBox.Show("項目が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Select Case msb
                Case DialogResult.OK
                    Exit Sub
            End Select
        End If
        MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Opens the help PDF from the help folder under the startup path through f4.pdf_file_open.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub
End Class
