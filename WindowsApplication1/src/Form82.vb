' A progress window for loading up to seven kinds of file data, one status row per slot. On load
' it shows a label and progress bar only for slots whose file_select entry is nonzero, then starts
' one background thread. Which thread starts depends on file_form: any 1 picks the csv loop,
' otherwise any 2 picks the xls loop, otherwise the org loop. Each loop repeatedly hands work to
' the routine for the first selected slot. dataset_form applies numbered display updates and reads
' the combo boxes, using the shared fields thread_str and thread_int1 to pass values in and out,
' while Button1 only raises the file_cancel flag.
Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label8 As Label
    Friend WithEvents ProgressBar2 As ProgressBar
    Friend WithEvents Label10 As Label
    Friend WithEvents ProgressBar4 As ProgressBar
    Friend WithEvents ProgressBar7 As ProgressBar
    Friend WithEvents ProgressBar6 As ProgressBar
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label11 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ProgressBar5 As ProgressBar
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents ProgressBar3 As ProgressBar
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ComboBox2 As ComboBox

    '固定
    Dim flags As Integer
    'スレッド制御
    Dim thread_id As Integer
    Dim thread_str As String
    Dim thread_int1 As Integer

    Private Sub Form82_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The wait cursor is set here and nothing in this method resets it.
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True

        ' The slots map to controls as follows: 0 to ProgressBar1/Label1, 1 to
        ' ProgressBar2/Label4, 2 to ProgressBar3/Label6, 3 to ProgressBar6/Label11, 4 to
        ' ProgressBar7/Label13, 5 to ProgressBar4/Label8, 6 to ProgressBar5/Label10. A nonzero
        ' slot shows its row with "未" as its starting text, and a zero slot hides the row and
        ' clears its text.
        If file_select(0) <> 0 Then
            ProgressBar1.Visible = True
            Label1.Visible = True
            Label1.Text = "未"
        Else
            ProgressBar1.Visible = False
            Label1.Visible = False
            Label1.Text = ""
        End If
        If file_select(1) <> 0 Then
            ProgressBar2.Visible = True
            Label4.Visible = True
            Label4.Text = "未"
        Else
            ProgressBar2.Visible = False
            Label4.Visible = False
            Label4.Text = ""
        End If
        If file_select(2) <> 0 Then
            ProgressBar3.Visible = True
            Label6.Visible = True
            Label6.Text = "未"
        Else
            ProgressBar3.Visible = False
            Label6.Visible = False
            Label6.Text = ""
        End If
        If file_select(3) <> 0 Then
            ProgressBar6.Visible = True
            Label11.Visible = True
            Label11.Text = "未"
        Else
            ProgressBar6.Visible = False
            Label11.Visible = False
            Label11.Text = ""
        End If
        If file_select(4) <> 0 Then
            ProgressBar7.Visible = True
            Label13.Visible = True
            Label13.Text = "未"
        Else
            ProgressBar7.Visible = False
            Label13.Visible = False
            Label13.Text = ""
        End If
        If file_select(5) <> 0 Then
            ProgressBar4.Visible = True
            Label8.Visible = True
            Label8.Text = "未"
        Else
            ProgressBar4.Visible = False
            Label8.Visible = False
            Label8.Text = ""
        End If
        If file_select(6) <> 0 Then
            ProgressBar5.Visible = True
            Label10.Visible = True
            Label10.Text = "未"
        Else
            ProgressBar5.Visible = False
            Label10.Visible = False
            Label10.Text = ""
        End If
        '------------------------------------------------------------------
        flags = 0
        ' Only one thread is started, and a 1 anywhere wins over a 2 anywhere. For example,
        ' file_form = {2, 1, 0, 0, 0, 0, 0} starts file_input1_make. Values with no 1 and no 2,
        ' including all zeros, fall to file_input3_make.
        If file_form(0) = 1 Or file_form(1) = 1 Or file_form(2) = 1 _
                Or file_form(3) = 1 Or file_form(4) = 1 _
                Or file_form(5) = 1 Or file_form(6) = 1 Then
            file_input1_thread = New System.Threading.Thread(AddressOf file_input1_make)
            file_input1_thread.Start()
        ElseIf file_form(0) = 2 Or file_form(1) = 2 Or file_form(2) = 2 _
                Or file_form(3) = 2 Or file_form(4) = 2 _
                Or file_form(5) = 2 Or file_form(6) = 2 Then
            file_input2_thread = New System.Threading.Thread(AddressOf file_input2_make)
            file_input2_thread.Start()
        Else
            file_input3_thread = New System.Threading.Thread(AddressOf file_input3_make)
            file_input3_thread.Start()
        End If
    End Sub

    '--------------------------------------------------------------------------
    Private Sub dataset_form(ByVal thread_id As Integer)
        ' The parameter hides the class field of the same name, so this method never reads or
        ' changes the field thread_id.
        Dim thread_id_set As Integer = thread_id

        ' Each code is one action. Callers put their input in thread_str or thread_int1 before
        ' calling. Codes 25, 26, 28 and 29 write their result back into those same fields, so the
        ' caller reads it after the call returns.
        Select Case thread_id_set
            ' Codes 0–5 do not follow the slot order used in Load: 2 sets Label8 (slot 5), 3 sets
            ' Label10 (slot 6), 4 sets Label11 (slot 3) and 5 sets Label13 (slot 4).
            Case 0
                Label1.Text = thread_str
            Case 1
                Label4.Text = thread_str
            Case 2
                Label8.Text = thread_str
            Case 3
                Label10.Text = thread_str
            Case 4
                Label11.Text = thread_str
            Case 5
                Label13.Text = thread_str

            Case 6
                ProgressBar1.Value = ProgressBar1.Value + 10
            Case 7
                ProgressBar1.Value = ProgressBar1.Maximum
            Case 8
                ProgressBar1.Value = 0
                ProgressBar1.Maximum = thread_int1
            Case 9
                ProgressBar2.Value = ProgressBar2.Value + 1
            Case 10
                ProgressBar2.Value = ProgressBar2.Maximum
            Case 11
                ProgressBar2.Value = ProgressBar2.Value + thread_int1
            Case 12
                ' The new maximum grows by thread_int1 minus 2. For example, a Maximum of 100 with
                ' thread_int1 = 5 becomes 103.
                ProgressBar2.Maximum = ProgressBar2.Maximum + thread_int1 - 2
            Case 13
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                ProgressBar2.Maximum = thread_int1
            Case 14
                ProgressBar3.Value = ProgressBar3.Value + 1
            Case 15
                ProgressBar4.Value = ProgressBar4.Value + 1
            Case 16
                ' This fills the bar to the item count, which equals the Maximum set by code 34 if
                ' ComboBox1 has not changed since then.
                ProgressBar4.Value = ComboBox1.Items.Count
            Case 17
                ProgressBar5.Value = ProgressBar5.Value + 1
            Case 18
                ProgressBar5.Value = ComboBox1.Items.Count
            Case 19
                ProgressBar6.Value = ProgressBar6.Value + 1
            Case 20
                ProgressBar6.Value = 100
            Case 21
                ProgressBar7.Value = ProgressBar7.Value + 1
            Case 22
                ProgressBar7.Value = 100

            Case 23
                ComboBox1.Items.Clear()
            Case 24
                ComboBox1.Items.Add(thread_str)
            Case 25
                ' Code 25 returns the count, and code 26 reads the item at index thread_int1. That
                ' index must lie in 0 to count−1, and the item object is converted to String when
                ' it is stored.
                thread_int1 = ComboBox1.Items.Count
            Case 26
                thread_str = ComboBox1.Items.Item(thread_int1)
            Case 27
                ComboBox2.Items.Clear()
            Case 28
                thread_int1 = ComboBox2.Items.Count
            Case 29
                thread_str = ComboBox2.Items.Item(thread_int1)
            Case 30
                ' Code 30 puts the text at the front of ComboBox2, and code 31 appends it at the
                ' end.
                ComboBox2.Items.Insert(0, thread_str)
            Case 31
                ComboBox2.Items.Add(thread_str)

            ' Code 32 uses a fixed range of 0–564. Code 33 changes only the label and Minimum, so
            ' Maximum and Value keep what an earlier code such as 8 set.
            Case 32
                Label1.Text = "読込中"
                ProgressBar1.Minimum = 0
                ProgressBar1.Maximum = 564
                ProgressBar1.Value = 0
            Case 33
                Label1.Text = "読込中"
                ProgressBar1.Minimum = 0
            Case 34
                Label8.Text = "読込中"
                ProgressBar4.Minimum = 0
                ProgressBar4.Maximum = ComboBox1.Items.Count
                ProgressBar4.Value = 0
            Case 35
                Label13.Text = "読込中"
                ProgressBar7.Minimum = 0
                ProgressBar7.Maximum = 100
                ProgressBar7.Value = 0
            Case 36
                Label13.Text = "読込中"
                ProgressBar7.Minimum = 0
                ProgressBar7.Maximum = 100
                ProgressBar7.Value = 0
            Case 37
                Label11.Text = "読込中"
                ProgressBar6.Minimum = 0
                ProgressBar6.Maximum = 100
                ProgressBar6.Value = 0
            Case 38
                Label10.Text = "読込中"
                ProgressBar5.Minimum = 0
                ProgressBar5.Maximum = ComboBox1.Items.Count
                ProgressBar5.Value = 0
            Case 39
                Label4.Text = "イニシャル中"
                ProgressBar2.Minimum = 0
                ProgressBar2.Maximum = 10000
                ProgressBar2.Value = 0
            Case 40
                Label4.Text = "読込中"
                ProgressBar2.Minimum = 0
                ProgressBar2.Maximum = thread_int1
                ProgressBar2.Value = 0
            Case 41
                Label4.Text = "終了"
                ' This sets the bar 1076 past thread_int1. For example, 5000 gives 6076. The
                ' result must not exceed Maximum, or setting ProgressBar.Value throws
                ' ArgumentOutOfRangeException.
                ProgressBar2.Value = thread_int1 + 1000 + 60 + 10 + 6
            Case 42
                Label6.Text = "読込中"
                ProgressBar3.Minimum = 0
                ' The range comes from message_suu, and code 43 sets Value to the same number so
                ' the bar shows full.
                ProgressBar3.Maximum = message_suu
                ProgressBar3.Value = 0
            Case 43
                Label6.Text = "終了"
                ProgressBar3.Value = message_suu
        End Select

    End Sub

    '-------------------------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This only sets the shared flag. The loading thread keeps running here, and stopping
        ' depends on code that reads file_cancel.
        file_cancel = 1
    End Sub


    '-------------------------------------------------------------------------------------------------
    Private Sub file_input1_make()
        ' The loop calls the dispatcher again every 10 ms for as long as the thread runs. The
        ' sleep keeps it from occupying a processor between passes.
        Do
            file_in_csv()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub file_input2_make()
        Do
            file_in_exl()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    Private Sub file_input3_make()
        Do
            file_in_org()
            Threading.Thread.Sleep(10)
        Loop
    End Sub
    '------------------------------------------------------------------------------------
    Private Sub file_in_csv()
        ' Each pass runs only the routine for the lowest-numbered nonzero slot. For example,
        ' file_select = {0, 3, 1, 0, 0, 0, 0} runs file_csv_tsuuch. When every slot is zero, the
        ' pass does nothing and the loop only sleeps.
        If file_select(0) <> 0 Then
            file_csv_shoki()
        ElseIf file_select(1) <> 0 Then
            file_csv_tsuuch()
        ElseIf file_select(2) <> 0 Then
            file_csv_message()
        ElseIf file_select(3) <> 0 Then
            file_csv_poke()
        ElseIf file_select(4) <> 0 Then
            file_csv_mail()
        ElseIf file_select(5) <> 0 Then
            file_csv_rireki()
        ElseIf file_select(6) <> 0 Then
            file_csv_kekka()
        Else
        End If

    End Sub

    Private Sub file_in_exl()
        ' Uses the same slot order 0 to 6 as the csv dispatcher, with one xls routine run per
        ' pass.
        If file_select(0) <> 0 Then
            file_xls_shoki()
        ElseIf file_select(1) <> 0 Then
            file_xls_tsuuch()
        ElseIf file_select(2) <> 0 Then
            file_xls_message()
        ElseIf file_select(3) <> 0 Then
            file_xls_poke()
        ElseIf file_select(4) <> 0 Then
            file_xls_mail()
        ElseIf file_select(5) <> 0 Then
            file_xls_rireki()
        ElseIf file_select(6) <> 0 Then
            file_xls_kekka()
        Else
        End If

    End Sub

    Private Sub file_in_org()
        ' Uses the same first-nonzero-slot rule to pick one org routine per pass.
        If file_select(0) <> 0 Then
            file_org_shoki()
        ElseIf file_select(1) <> 0 Then
            file_org_tsuuch()
        ElseIf file_select(2) <> 0 Then
            file_org_message()
        ElseIf file_select(3) <> 0 Then
            file_org_poke()
        ElseIf file_select(4) <> 0 Then
            file_org_mail()
        ElseIf file_select(5) <> 0 Then
            file_org_rireki()
        ElseIf file_select(6) <> 0 Then
            file_org_kekka()
        Else
        End If

    End Sub

End Class
