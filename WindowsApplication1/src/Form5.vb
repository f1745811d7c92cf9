' Shows five groups of numbered message names, read from comma-separated name files, and lets the
' user tick items in each group. It also copies message files from the uLow folder tree into a
' transfer folder. Form5_Load creates any missing name file with empty fields, fills the five
' checked lists and leaves them disabled until CheckBox3 is ticked. message_koumoku_chk turns the
' ticks into the shared file_msg_menu, file_msg_koumoku and message_suu values;
' message_uLow_filecopy reads file_msg_menu, so it has to run after that call, and it clears the
' flags again when done. message_folder_clr empties or creates the uLow subfolders, and
' Wave_uLow_File_henkan rewrites a 16-bit wave file as an 8-bit u-law wave file through the
' WaveConvert.dll routine.
Imports System.IO
Imports System.Text

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    Private folder_select As Integer
    ''' <summary>
    ''' One toggle flag per checked list, index 0 for CheckedListBox1 through 4 for CheckedListBox5.
    ''' A value of 0 means the next button press ticks every item, and 1 means it clears them. The
    ''' flag records the last button action, not the actual ticks, so ticking items by hand does not
    ''' change it.
    ''' </summary>
    Private ch_sel(4) As Integer

    ''' <summary>
    ''' linear2ulaw takes one Integer sample and returns one byte; Wave_uLow_File_henkan calls it
    ''' once per sample.
    ''' </summary>
    Private Declare Function linear2ulaw Lib "WaveConvert.dll" (ByVal pcm_val As Integer) As Byte
    Private Declare Function ulaw2linear Lib "WaveConvert.dll" (ByVal u_val As Byte) As Integer

    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBox5 As System.Windows.Forms.CheckedListBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button

    ''' <summary>
    ''' Fills the five checked lists from five name files, each holding one line of comma-separated
    ''' names. A missing file is created first, so the read below always finds a file. Items are
    ''' replaced by index, so every list must already hold at least as many items as its file has
    ''' fields; only the last list clamps the index with Math.Min.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim hnin_nmb As Integer
        Dim hnin_a() As String
        Dim str_hnin As String
        Dim jou_nmb As Integer
        Dim jou_a() As String
        Dim str_jou As String
        Dim kai_nmb As Integer
        Dim kai_a() As String
        Dim str_kai As String
        Dim gui_nmb As Integer
        Dim gui_a() As String
        Dim str_gui As String
        Dim test_nmb As Integer
        Dim test_a() As String
        Dim str_test As String

        ' The lists and their select-all buttons start disabled; CheckBox3_Click is the only code
        ' here that enables them.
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

        ' A missing name file gets one line of 4 commas, which Split turns into 5 empty fields,
        ' matching the items 0 to 4 that Button5 and message_koumoku_chk use.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt") = False Then
            Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)

            str_hnin = ""
            For I1 As Integer = 0 To 4 - 1
                str_hnin = str_hnin & ","
            Next I1
            sw.WriteLine(str_hnin)
            sw.Close()
        End If

        ' The loop has no body, so it keeps re-checking until File.Exists returns True before the
        ' file is opened for reading.
        Do
        Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt") = True

        Dim fs As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)

        ' Only the first line is read; UBound of the split array is the highest field index, so a
        ' line with n commas gives indices 0 to n.
        hnin_a = fs.ReadLine.Split(CChar(","))
        hnin_nmb = UBound(hnin_a)
        fs.Close()

        For I1 As Integer = 0 To hnin_nmb
            ' Each label is a leading space, the 1-based number, a full-width colon and the name,
            ' so field 0 holding "abc" becomes " 1：abc".
            CheckedListBox1.Items.Item(I1) = " " & CStr(I1 + 1) & "：" & hnin_a(I1)
        Next

        ' The default information file gets 69 commas, giving 70 empty fields with indices 0 to
        ' 69, the same range that Button6 and message_koumoku_chk walk.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt") = False Then
            Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)

            str_jou = ""
            For I1 As Integer = 0 To 69 - 1
                str_jou = str_jou & ","
            Next I1
            sw.WriteLine(str_jou)
            sw.Close()
        End If

        Do
        Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt") = True

        Dim fs2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)

        jou_a = fs2.ReadLine.Split(CChar(","))
        jou_nmb = UBound(jou_a)
        fs2.Close()

        For I1 As Integer = 0 To jou_nmb
            ' Numbers 1 to 9 get a leading space so they line up with the two-digit numbers 10 to
            ' 70: with I1 = 8 the label starts " 9：", and with I1 = 9 it starts "10：".
            If I1 < 9 Then
                CheckedListBox2.Items.Item(I1) = " " & CStr(I1 + 1) & "：" & jou_a(I1)
            Else
                CheckedListBox2.Items.Item(I1) = CStr(I1 + 1) & "：" & jou_a(I1)
            End If
        Next


        ' 5 commas give 6 fields, indices 0 to 5, matching Button7 and the third group in
        ' message_koumoku_chk.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt") = False Then
            Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)

            str_kai = ""
            For I1 As Integer = 0 To 5 - 1
                str_kai = str_kai & ","
            Next I1
            sw.WriteLine(str_kai)
            sw.Close()
        End If

        Do
        Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt") = True

        Dim fs3 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)

        kai_a = fs3.ReadLine.Split(CChar(","))
        kai_nmb = UBound(kai_a)
        fs3.Close()

        For I1 As Integer = 0 To kai_nmb
            CheckedListBox3.Items.Item(I1) = " " & CStr(I1 + 1) & "：" & kai_a(I1)
        Next

        ' 9 commas give 10 fields, indices 0 to 9; the padding test below only affects the last
        ' item, whose number 10 is printed without a leading space.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt") = False Then
            Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)

            str_gui = ""
            For I1 As Integer = 0 To 9 - 1
                str_gui = str_gui & ","
            Next I1
            sw.WriteLine(str_gui)
            sw.Close()
        End If

        Do
        Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt") = True

        Dim fs4 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)

        gui_a = fs4.ReadLine.Split(CChar(","))
        gui_nmb = UBound(gui_a)
        fs4.Close()

        For I1 As Integer = 0 To gui_nmb
            If I1 < 9 Then
                CheckedListBox4.Items.Item(I1) = " " & CStr(I1 + 1) & "：" & gui_a(I1)
            Else
                CheckedListBox4.Items.Item(I1) = CStr(I1 + 1) & "：" & gui_a(I1)
            End If
        Next

        ' 1 comma gives 2 fields, but Button9 and message_koumoku_chk only use item 0 of
        ' CheckedListBox5.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt") = False Then
            Dim sw As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)

            str_test = ""
            For I1 As Integer = 0 To 1 - 1
                str_test = str_test & ","
            Next I1
            sw.WriteLine(str_test)
            sw.Close()
        End If

        Do
        Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt") = True

        Dim fs5 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)

        test_a = fs5.ReadLine.Split(CChar(","))
        test_nmb = UBound(test_a)
        fs5.Close()

        ' Math.Min stops at the last item the list holds, so extra fields such as the second empty
        ' field of the default line are ignored instead of indexing past the list. These labels
        ' carry no leading space.
        For I1 As Integer = 0 To Math.Min(test_nmb, CheckedListBox5.Items.Count - 1)
            CheckedListBox5.Items.Item(I1) = CStr(I1 + 1) & "：" & test_a(I1)
        Next

        ' Clearing ch_sel puts every select-all button into its tick-all state for its first
        ' press.
        folder_select = 0 'クリア
        Array.Clear(ch_sel, 0, ch_sel.Length)

        ' When both shared values lan_mode and lan_log are nonzero, GroupBox9 is disabled, and
        ' nothing in this class enables it again; otherwise its designed state is kept.
        If (lan_mode <> 0) Then
            If (lan_log <> 0) Then
                GroupBox9.Enabled = False
            End If
        End If


    End Sub

    ''' <summary>
    ''' Ticks or clears every item of CheckedListBox1 (indices 0 to 4), depending on ch_sel(0), and
    ''' flips the flag so the next press does the opposite. Buttons 6 to 9 repeat this for lists 2
    ''' to 5, using ch_sel(1) to ch_sel(4) and upper indices 69, 5, 9 and 0.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim I1 As Integer
        If (ch_sel(0) <> 0) Then
            For I1 = 0 To 4
                CheckedListBox1.SetItemChecked(I1, False)
            Next I1
            ch_sel(0) = 0

        Else
            For I1 = 0 To 4
                CheckedListBox1.SetItemChecked(I1, True)
            Next I1
            ch_sel(0) = 1
        End If
    End Sub

    ''' <summary>
    ''' This is the same toggle over items 0 to 69, so CheckedListBox2 must hold at least 70 items
    ''' or SetItemChecked throws.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim I1 As Integer = 0

        If (ch_sel(1) <> 0) Then
            For I1 = 0 To 69
                CheckedListBox2.SetItemChecked(I1, False)
            Next I1
            ch_sel(1) = 0

        Else
            For I1 = 0 To 69
                CheckedListBox2.SetItemChecked(I1, True)
            Next I1
            ch_sel(1) = 1
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim I1 As Integer

        If (ch_sel(2) <> 0) Then
            For I1 = 0 To 5
                CheckedListBox3.SetItemChecked(I1, False)
            Next I1
            ch_sel(2) = 0

        Else
            For I1 = 0 To 5
                CheckedListBox3.SetItemChecked(I1, True)
            Next I1
            ch_sel(2) = 1
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim I1 As Integer

        If (ch_sel(3) <> 0) Then
            For I1 = 0 To 9
                CheckedListBox4.SetItemChecked(I1, False)
            Next I1
            ch_sel(3) = 0

        Else
            For I1 = 0 To 9
                CheckedListBox4.SetItemChecked(I1, True)
            Next I1
            ch_sel(3) = 1
        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim I1 As Integer

        If (ch_sel(4) <> 0) Then
            For I1 = 0 To 0
                CheckedListBox5.SetItemChecked(I1, False)
            Next I1
            ch_sel(4) = 0

        Else
            For I1 = 0 To 0
                CheckedListBox5.SetItemChecked(I1, True)
            Next I1
            ch_sel(4) = 1
        End If
    End Sub

    ''' <summary>
    ''' Closes the MDI parent window rather than this form alone, which also closes this child;
    ''' Me.MdiParent is used without a check, so it must be set.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Resets the uLow output area by deleting three files at fixed names and emptying six
    ''' subfolders. Any missing subfolder is created, so all six exist afterwards.
    ''' </summary>
    Public Sub message_folder_clr()
        If (IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\messg_.txt")) Then
            IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\uLow\messg_.txt")
        End If

        ' The workbook name comes from the shared message_file_xls, so which file is removed
        ' depends on that value at call time.
        If (IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\" & message_file_xls)) Then
            IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\uLow\" & message_file_xls)
        End If

        If (IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\ongen_a.txt")) Then
            IO.File.Delete(_Application_StartupPath & "\Ars800V1\message\uLow\ongen_a.txt")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\honnin") Then
            Try
                ' Kill deletes every file that matches the wildcard but leaves subfolders alone.
                ' Any error, such as no file matching in an empty folder, is swallowed so the
                ' remaining folders are still processed.
                Kill(_Application_StartupPath & "\Ars800V1\message\uLow\honnin\*.*")

            Catch ex As Exception
                'エラーになったが、処理はしない
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\honnin")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\jouhou") Then
            Try
                Kill(_Application_StartupPath & "\Ars800V1\message\uLow\jouhou\*.*")
            Catch ex As Exception
                'エラーになったが、処理はしない
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\jouhou")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\kaitou") Then
            Try
                Kill(_Application_StartupPath & "\Ars800V1\message\uLow\kaitou\*.*")
            Catch ex As Exception
                'エラーになったが、処理はしない
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\kaitou")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\gaidance") Then
            Try
                Kill(_Application_StartupPath & "\Ars800V1\message\uLow\gaidance\*.*")
            Catch ex As Exception
                'エラーになったが、処理はしない
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\gaidance")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\test") Then
            Try
                Kill(_Application_StartupPath & "\Ars800V1\message\uLow\test\*.*")
            Catch ex As Exception
                'エラーになったが、処理はしない
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\test")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\onerec") Then
            Try
                Kill(_Application_StartupPath & "\Ars800V1\message\uLow\onerec\*.*")
            Catch ex As Exception
                'エラーになったが、処理はしない
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\onerec")
        End If


    End Sub

    ''' <summary>
    ''' Ticking CheckBox3 enables all five lists and their five buttons together, and unticking
    ''' disables them. Ticks are kept while the lists are disabled, but message_koumoku_chk ignores
    ''' them whenever CheckBox3 is unticked.
    ''' </summary>
    Private Sub CheckBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.Click
        If (CheckBox3.Checked = True) Then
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
    ''' Converts the ticks into shared selection data. file_msg_menu(g) becomes 1 when any item of
    ''' group g is ticked, file_msg_koumoku(g, i) holds 1 or 0 per item, and message_suu counts the
    ''' ticked items across all groups. For example, items 0 and 2 of list 1 plus item 5 of list 3
    ''' give file_msg_menu = 1,0,1,0,0,0 and message_suu = 3.
    ''' </summary>
    Public Sub message_koumoku_chk()
        If (CheckBox3.Checked = True) Then
            Dim I1 As Integer = 0
            ' Each group flag is cleared before its loop, so it ends at 1 only if this pass finds
            ' a tick.
            file_msg_menu(0) = 0

            ' The count starts at zero once and then accumulates over all five groups, not per
            ' group.
            message_suu = 0
            For I1 = 0 To 4
                If CheckedListBox1.GetItemChecked(I1) = True Then
                    file_msg_menu(0) = 1
                    file_msg_koumoku(0, I1) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(0, I1) = 0
                End If
            Next I1

            file_msg_menu(1) = 0
            For I1 = 0 To 69
                If CheckedListBox2.GetItemChecked(I1) = True Then
                    file_msg_menu(1) = 1
                    file_msg_koumoku(1, I1) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(1, I1) = 0
                End If
            Next I1

            file_msg_menu(2) = 0
            For I1 = 0 To 5
                If CheckedListBox3.GetItemChecked(I1) = True Then
                    file_msg_menu(2) = 1
                    file_msg_koumoku(2, I1) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(2, I1) = 0
                End If
            Next I1

            file_msg_menu(3) = 0
            For I1 = 0 To 9
                If CheckedListBox4.GetItemChecked(I1) = True Then
                    file_msg_menu(3) = 1
                    file_msg_koumoku(3, I1) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(3, I1) = 0
                End If
            Next I1

            file_msg_menu(4) = 0
            For I1 = 0 To 0
                If CheckedListBox5.GetItemChecked(I1) = True Then
                    file_msg_menu(4) = 1
                    file_msg_koumoku(4, I1) = 1
                    message_suu = message_suu + 1
                Else
                    file_msg_koumoku(4, I1) = 0
                End If
            Next I1

            ' Slot 5 has no checked list in this form and is cleared in both branches.
            file_msg_menu(5) = 0

        Else
            ' In this branch only the flags are cleared; message_suu and file_msg_koumoku keep
            ' whatever values they had before.
            file_msg_menu(0) = 0
            file_msg_menu(1) = 0
            file_msg_menu(2) = 0
            file_msg_menu(3) = 0
            file_msg_menu(4) = 0
            file_msg_menu(5) = 0
        End If
    End Sub

    ''' <summary>
    ''' Copies every file in each flagged uLow subfolder into tensou_folder_name, replacing files of
    ''' the same name there. The copy works per folder and depends only on file_msg_menu, so all
    ''' files in a flagged folder are copied whichever items were ticked.
    ''' </summary>
    Public Sub message_uLow_filecopy(ByVal tensou_folder_name As String, ByVal sel As Integer)
        Dim I1 As Integer
        Dim sbn As String
        Dim sbn_s As String

        Select Case (sel)
            Case 1 '選択
            Case 2 '順番
            Case 3 'すべて
        End Select

        ' Group 0 uses the honnin folder; ComboBox1 is cleared and refilled with bare file names,
        ' which the copy loop below reads back.
        If (file_msg_menu(0) = 1) Then
            ComboBox1.Items.Clear()
            sbn_s = _Application_StartupPath & "\Ars800V1\message\uLow\honnin"
            For Each sbn In System.IO.Directory.GetFiles(sbn_s, "*.*")
                ' Strips the folder prefix plus one backslash. For folder "C:\a\honnin" (11
                ' characters) and file "C:\a\honnin\x.wav" (17 characters), 17 - 11 - 1 = 5, and
                ' Right keeps "x.wav".
                I1 = Len(sbn)
                I1 = I1 - sbn_s.Length - 1
                sbn = Strings.Right(sbn, I1)

                ComboBox1.Items.Add(sbn)
            Next


            For I1 = 0 To ComboBox1.Items.Count - 1
                sbn = ComboBox1.Items.Item(I1)
                ' The existing target is deleted first because File.Copy without an overwrite flag
                ' throws when the target already exists.
                If IO.File.Exists(tensou_folder_name & "\" & sbn) = True Then
                    IO.File.Delete(tensou_folder_name & "\" & sbn)
                End If
                IO.File.Copy(sbn_s & "\" & sbn, tensou_folder_name & "\" & sbn)
            Next I1
        End If

        If (file_msg_menu(1) = 1) Then
            ComboBox2.Items.Clear()
            sbn_s = _Application_StartupPath & "\Ars800V1\message\uLow\jouhou"
            For Each sbn In System.IO.Directory.GetFiles(sbn_s, "*.*")
                I1 = Len(sbn)
                I1 = I1 - sbn_s.Length - 1
                sbn = Strings.Right(sbn, I1)

                ComboBox2.Items.Add(sbn)
            Next
            For I1 = 0 To ComboBox2.Items.Count - 1
                sbn = ComboBox2.Items.Item(I1)

                If IO.File.Exists(tensou_folder_name & "\" & sbn) = True Then
                    IO.File.Delete(tensou_folder_name & "\" & sbn)
                End If
                IO.File.Copy(sbn_s & "\" & sbn, tensou_folder_name & "\" & sbn)

            Next I1
        End If

        If (file_msg_menu(2) = 1) Then
            ComboBox3.Items.Clear()
            sbn_s = _Application_StartupPath & "\Ars800V1\message\uLow\kaitou"
            For Each sbn In System.IO.Directory.GetFiles(sbn_s, "*.*")
                I1 = Len(sbn)
                I1 = I1 - sbn_s.Length - 1
                sbn = Strings.Right(sbn, I1)

                ComboBox3.Items.Add(sbn)
            Next
            For I1 = 0 To ComboBox3.Items.Count - 1
                sbn = ComboBox3.Items.Item(I1)
                If IO.File.Exists(tensou_folder_name & "\" & sbn) = True Then
                    IO.File.Delete(tensou_folder_name & "\" & sbn)
                End If

                IO.File.Copy(sbn_s & "\" & sbn, tensou_folder_name & "\" & sbn)
            Next I1
        End If

        If (file_msg_menu(3) = 1) Then
            ComboBox4.Items.Clear()
            sbn_s = _Application_StartupPath & "\Ars800V1\message\uLow\gaidance"
            For Each sbn In System.IO.Directory.GetFiles(sbn_s, "*.*")
                I1 = Len(sbn)
                I1 = I1 - sbn_s.Length - 1
                sbn = Strings.Right(sbn, I1)

                ComboBox4.Items.Add(sbn)
            Next

            For I1 = 0 To ComboBox4.Items.Count - 1
                sbn = ComboBox4.Items.Item(I1)

                If IO.File.Exists(tensou_folder_name & "\" & sbn) = True Then
                    IO.File.Delete(tensou_folder_name & "\" & sbn)
                End If
                IO.File.Copy(sbn_s & "\" & sbn, tensou_folder_name & "\" & sbn)
            Next I1
        End If

        If (file_msg_menu(4) = 1) Then
            ComboBox5.Items.Clear()
            sbn_s = _Application_StartupPath & "\Ars800V1\message\uLow\test"
            For Each sbn In System.IO.Directory.GetFiles(sbn_s, "*.*")
                I1 = Len(sbn)
                I1 = I1 - sbn_s.Length - 1
                sbn = Strings.Right(sbn, I1)

                ComboBox5.Items.Add(sbn)
            Next

            For I1 = 0 To ComboBox5.Items.Count - 1
                sbn = ComboBox5.Items.Item(I1)
                If IO.File.Exists(tensou_folder_name & "\" & sbn) = True Then
                    IO.File.Delete(tensou_folder_name & "\" & sbn)
                End If
                IO.File.Copy(sbn_s & "\" & sbn, tensou_folder_name & "\" & sbn)
            Next I1
        End If


        ' Clearing all six flags means a second call copies nothing until message_koumoku_chk sets
        ' them again.
        file_msg_menu(0) = 0
        file_msg_menu(1) = 0
        file_msg_menu(2) = 0
        file_msg_menu(3) = 0
        file_msg_menu(4) = 0
        file_msg_menu(5) = 0

    End Sub
    ''' <summary>
    ''' Converts a wave file of 16-bit samples into a u-law wave file. The input's first 58 bytes
    ''' are skipped, and a new header is built from computed sizes plus the f26.WaveIn1 channel and
    ''' rate values. The remaining data is then converted one sample to one byte. Any existing
    ''' output file is deleted before the output is opened.
    ''' </summary>
    Public Sub Wave_uLow_File_henkan(ByVal wave_file As String, ByVal ulow_file As String)
        ' Read pcm file (RED Book, 16-bit linear little endian)
        Dim reader_h As Integer
        Dim writer_h As Integer
        Dim read_size, write_size As Long
        Dim s_leng As Long
        Dim buf As Sample
        Dim ch As Integer

        ' Data length
        Dim len_data As Long
        Dim header As WAVEFILEHEADER


        '' ファイルの存在を確認
        If (System.IO.File.Exists(ulow_file)) Then
            ''ファイルを削除
            System.IO.File.Delete(ulow_file)
        End If

        ' Both handles are closed in Finally, so an exception during conversion does not leave
        ' either file open; a handle still at 0 was never assigned and is skipped.
        Try
        writer_h = FreeFile()
        FileOpen(writer_h, ulow_file, OpenMode.Binary, OpenAccess.Write)
        ' FreeFile is called after the writer is opened, so it returns a number different from
        ' writer_h.
        reader_h = FreeFile()
        FileOpen(reader_h, wave_file, OpenMode.Binary, OpenAccess.Read)

        ' Write waveheader
        Seek(reader_h, 1)
        Seek(writer_h, 1)

        ' Everything after a 58-byte input header is treated as sample data. A 1058-byte input
        ' gives write_size 1000 bytes and len_data 500 samples, since each 2-byte input sample
        ' becomes one output byte.
        write_size = LOF(reader_h) - 58
        len_data = write_size / 2

        With header
            .ckidRIFF = AscW("R")
            .ckidRIFF1 = AscW("I")
            .ckidRIFF2 = AscW("F")
            .ckidRIFF3 = AscW("F")
            ' With the example above, ckSizeRIFF is 500 + 50 = 550, while the data and fact sizes
            ' both hold 500.
            .ckSizeRIFF = len_data + 50
            .fccType = AscW("W")
            .fccType1 = AscW("A")
            .fccType2 = AscW("V")
            .fccType3 = AscW("E")
            .ckidFmt = AscW("f")
            .ckidFmt1 = AscW("m")
            .ckidFmt2 = AscW("t")
            .ckidFmt3 = AscW(" ")
            .ckSizeFmt = 18
            With .WaveFmt
                With .wf
                    .wFormatTag = 7
                    ' Channel count and sample rate come from f26.WaveIn1, not from the input
                    ' file's own header, so they must match how the input was recorded.
                    .nChannels = CShort(f26.WaveIn1.Channels)
                    .nSamplesPerSec = CInt(f26.WaveIn1.SamplesPerSec)
                    ' The average byte rate is fixed at 8000 whatever nSamplesPerSec holds; with
                    ' block align 1 and 8 bits per sample, each output byte is one sample.
                    .nAvgBytesPerSec = 8000
                    .nBlockAlign = 1
                End With
                .wBitsPerSample = 8
                .xx1_Type = 0
                .factType = AscW("f")
                .factType1 = AscW("a")
                .factType2 = AscW("c")
                .factType3 = AscW("t")
                .xx2_Type = 4
                .xx3_SizeData = len_data
            End With
            .ckidData = AscW("d")
            .ckidData1 = AscW("a")
            .ckidData2 = AscW("t")
            .ckidData3 = AscW("a")
            .ckSizeData = len_data
        End With
        ' Writing at position 1 places the header at the start of the output, and the later
        ' FilePut calls omit a position so they continue right after it.
        FilePut(writer_h, header, 1)

        s_leng = write_size

        s_leng = write_size

        ' Dump waveheader 
        Dim waveheader(57) As Byte
        ' Reading 58 bytes into this array moves the reader past the input header, so the first
        ' FileGet below starts at sample data.
        FileGet(reader_h, waveheader)

        ' Data is consumed in 1024-byte blocks of 512 samples, followed by one partial block. With
        ' write_size 2500, s_leng goes 2500, 1476, 452, and the last pass reads 452 \ 2 = 226
        ' samples and leaves the loop.
        While Not EOF(reader_h)
            ' Copy
            ' 16bit -> 8bit ulaw変換
            If (s_leng >= 1024) Then

                ' FileGet fills as many elements as the array holds, so sizing rx_buf to 512
                ' elements reads 512 samples, which the code counts as 1024 bytes of s_leng.
                ReDim buf.rx_buf(511)
                ReDim buf.dd(511)
                ' Read data
                FileGet(reader_h, buf.rx_buf)

                ' Convert
                For ch = 0 To 511
                    buf.dd(ch) = linear2ulaw(buf.rx_buf(ch))
                Next
                ' Write data
                FilePut(writer_h, buf.dd)
                s_leng = s_leng - 1024
            Else
                ' Integer division drops an odd trailing byte, so a final 453 bytes also reads 226
                ' samples.
                read_size = s_leng \ 2
                ' Create buffers
                ReDim buf.rx_buf(read_size - 1)
                ReDim buf.dd(read_size - 1)

                ' Read data
                FileGet(reader_h, buf.rx_buf)

                ' Convert
                For ch = 0 To read_size - 1
                    buf.dd(ch) = linear2ulaw(buf.rx_buf(ch))
                Next

                ' Write data
                FilePut(writer_h, buf.dd)

                ' The partial block is always the last one, so the loop ends here whatever EOF
                ' would report.
                s_leng = 0
                Exit While
            End If
        End While

        ' The shared file_size_data receives len_data, the byte count announced in the header's
        ' data and fact fields.
        file_size_data = len_data
        Finally
        ' Closing
        If writer_h <> 0 Then FileClose(writer_h)
        If reader_h <> 0 Then FileClose(reader_h)
        End Try

    End Sub
End Class
