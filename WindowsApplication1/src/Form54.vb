' Shows one progress bar and status label for each of seven output items whose file_select entry
' is nonzero, creates the output folder, then starts one background thread. The thread is chosen
' from file_form: csv if any entry is 1, otherwise exl if any entry is 2, otherwise org. Each
' thread's loop calls a dispatcher every 10 ms, and the dispatcher runs the routine for the first
' item still selected. dataset_form is a numbered command switch for progress and status updates,
' and it trades values with callers through the thread_str and thread_int1 fields.
Imports System.IO

Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar4 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar5 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar6 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar7 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Private thread_id As Integer
    ''' <summary>
    ''' Together with thread_int1, a shared mailbox: callers set it before a dataset_form command
    ''' that reads it, or read it after commands 15, 16, 19 and 20 that write it.
    ''' </summary>
    Private thread_str As String
    Private thread_int1 As Integer
    ''' <summary>
    ''' Also sets the wait cursor, which nothing in this form restores.
    ''' </summary>
    Private Sub Form54_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        ' Index-to-control map: 0 uses ProgressBar1/Label1, 1 uses ProgressBar2/Label4, 2 uses
        ' ProgressBar3/Label6, 3 uses ProgressBar6/Label11, 4 uses ProgressBar7/Label13, 5 uses
        ' ProgressBar4/Label8 and 6 uses ProgressBar5/Label10. Hidden items get an empty label.
        If file_select(0) = 0 Then
            ProgressBar1.Visible = False
            Label1.Visible = False
            Label1.Text = ""
        Else
            ProgressBar1.Visible = True
            Label1.Visible = True
            Label1.Text = "未"
        End If

        If file_select(1) = 0 Then
            ProgressBar2.Visible = False
            Label4.Visible = False
            Label4.Text = ""
        Else
            ProgressBar2.Visible = True
            Label4.Visible = True
            Label4.Text = "未"
        End If

        If file_select(2) = 0 Then
            ProgressBar3.Visible = False
            Label6.Visible = False
            Label6.Text = ""
        Else
            ProgressBar3.Visible = True
            Label6.Visible = True
            Label6.Text = "未"
        End If

        ' Index 3 drives ProgressBar6 and Label11, not ProgressBar4, so the control numbers do not
        ' follow the index order.
        If file_select(3) = 0 Then
            ProgressBar6.Visible = False
            Label11.Visible = False
            Label11.Text = ""
        Else
            ProgressBar6.Visible = True
            Label11.Visible = True
            Label11.Text = "未"
        End If

        If file_select(4) = 0 Then
            ProgressBar7.Visible = False
            Label13.Visible = False
            Label13.Text = ""
        Else
            ProgressBar7.Visible = True
            Label13.Visible = True
            Label13.Text = "未"
        End If

        If file_select(5) = 0 Then
            ProgressBar4.Visible = False
            Label8.Visible = False
            Label8.Text = ""
        Else
            ProgressBar4.Visible = True
            Label8.Visible = True
            Label8.Text = "未"
        End If

        If file_select(6) = 0 Then
            ProgressBar5.Visible = False
            Label10.Visible = False
            Label10.Text = ""
        Else
            ProgressBar5.Visible = True
            Label10.Visible = True
            Label10.Text = "未"
        End If

        ' Creates any missing parent folders and does nothing if the folder already exists, so
        ' reopening the form is harmless.
        Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file")
        Timer1.Enabled = True
        ' Only one thread starts. A 1 anywhere wins over a 2 anywhere, so a mix of 1 and 2 values
        ' runs only the csv path.
        If file_form(0) = 1 Or file_form(1) = 1 Or file_form(2) = 1 Or file_form(3) = 1 Or file_form(4) = 1 Or file_form(5) = 1 Or file_form(6) = 1 Then
            file_output1_thread = New System.Threading.Thread(AddressOf file_output1_make)
            file_output1_thread.Start()
        ElseIf file_form(0) = 2 Or file_form(1) = 2 Or file_form(2) = 2 Or file_form(3) = 2 Or file_form(4) = 2 Or file_form(5) = 2 Or file_form(6) = 2 Then
            file_output2_thread = New System.Threading.Thread(AddressOf file_output2_make)
            file_output2_thread.Start()
        Else
            file_output3_thread = New System.Threading.Thread(AddressOf file_output3_make)
            file_output3_thread.Start()
        End If
    End Sub
    ''' <summary>
    ''' Runs one UI change selected by id, using the thread_str and thread_int1 fields rather than
    ''' arguments. The parameter hides the thread_id field, so that field plays no part here.
    ''' </summary>
    Private Sub dataset_form(ByVal thread_id As Integer)
        Dim id As Integer
        id = thread_id
        Select Case id
            Case 0
                Label4.Text = thread_str
            Case 1
                Label6.Text = thread_str
            Case 2
                Label10.Text = thread_int1
            Case 3
                ' Increments are not clamped. The caller must keep Value within Minimum..Maximum,
                ' because ProgressBar.Value throws ArgumentOutOfRangeException outside that range.
                ProgressBar1.Value = ProgressBar1.Value + 10
            Case 4
                ProgressBar2.Value = ProgressBar2.Value + 1
            Case 5
                ProgressBar2.Value = ProgressBar2.Value + 10
            Case 6
                ProgressBar2.Minimum = 0
                ' Sets the range to 2076 plus thread_int1. For example, thread_int1 = 500 gives a
                ' Maximum of 2576.
                ProgressBar2.Maximum = 1000 + thread_int1 + 60 + 6 + 10 + 1000
                ProgressBar2.Value = 0
            Case 7
                ProgressBar3.Value = thread_int1
            Case 8
                ProgressBar3.Value = ProgressBar3.Value + 1
            Case 9
                ProgressBar4.Value = thread_int1
            Case 10
                ProgressBar5.Value = ProgressBar5.Value + 1
            Case 11
                ProgressBar6.Value = ProgressBar6.Value + 1
            Case 12
                ProgressBar7.Value = ProgressBar7.Value + 1
            Case 13
                ComboBox1.Items.Clear()
            Case 14
                ComboBox1.Items.Add(thread_str)
            Case 15
                ' Step one of a read-back: returns the item count in thread_int1. The caller then
                ' sets thread_int1 to an index from 0 to count minus 1 before command 16.
                thread_int1 = ComboBox1.Items.Count
            Case 16
                ' Reads the item at index thread_int1 into thread_str. An index outside the list
                ' throws ArgumentOutOfRangeException.
                thread_str = ComboBox1.Items(thread_int1)
            Case 17
                ComboBox2.Items.Clear()
            Case 18
                ComboBox2.Items.Add(thread_str)
            Case 19
                thread_int1 = ComboBox2.Items.Count
            Case 20
                thread_str = ComboBox2.Items(thread_int1)
            Case 21
                Label1.Text = "作成中"
                ProgressBar1.Minimum = 0
                ProgressBar1.Maximum = 564
                ProgressBar1.Value = 0
            Case 22
                Label1.Text = "作成中"
                ProgressBar1.Minimum = 0
                ProgressBar1.Value = 0
                ' Value is zeroed before Maximum is changed, so the bar starts empty whatever the
                ' new Maximum is.
                ProgressBar1.Maximum = thread_int1
            Case 23
                Label1.Text = "終了"
                ProgressBar1.Value = ProgressBar1.Maximum
            Case 24
                Label4.Text = "作成中"
                ProgressBar2.Minimum = 0
                ProgressBar2.Value = 0
                ' The fixed total is 1000+1000+60+6+10+1000+9000 = 12076.
                ProgressBar2.Maximum = 1000 + 1000 + 60 + 6 + 10 + 1000 + 9000
            Case 25
                Label4.Text = "終了"
                ProgressBar2.Value = ProgressBar2.Maximum
            Case 26
                Label6.Text = "作成中"
                ProgressBar3.Minimum = 0
                ' The range comes from the shared message_suu value, and command 27 sets Value to
                ' that same value to show completion.
                ProgressBar3.Maximum = message_suu
                ProgressBar3.Value = 0
            Case 27
                Label6.Text = "終了"
                ProgressBar3.Value = message_suu
            Case 28
                Label8.Text = "作成中"
                ProgressBar4.Minimum = 0
                ProgressBar4.Maximum = 15
                ProgressBar4.Value = 0
            Case 29
                Label8.Text = "終了"
                ProgressBar4.Value = ProgressBar4.Maximum
            Case 30
                ProgressBar4.Minimum = 0
                ProgressBar4.Maximum = 10
                ' Clearing file_select(5) is what lets the dispatcher loop move on to the next
                ' selected item on its next pass.
                file_select(5) = 0
                ProgressBar4.Value = 10
                Label8.Text = "終了"
            Case 31
                ProgressBar4.Minimum = 0
                ProgressBar4.Maximum = 10
                file_select(5) = 0
                ProgressBar4.Value = 10
                Label8.Text = "終了"
            Case 32
                Label10.Text = "作成中"
                ProgressBar5.Minimum = 0
                ' The range is the ComboBox2 item count, so that list must be filled before this
                ' command runs.
                ProgressBar5.Maximum = ComboBox2.Items.Count
                ProgressBar5.Value = 0
            Case 33
                Label10.Text = "作成中"
                ProgressBar5.Minimum = 0
                ' The fixed total is 10+20+10+1 = 41.
                ProgressBar5.Maximum = 10 + 20 + 10 + 1
                ProgressBar5.Value = 0
            Case 34
                Label10.Text = "終了"
                ProgressBar5.Value = ProgressBar5.Maximum
            Case 35
                ProgressBar5.Minimum = 0
                ProgressBar5.Maximum = 10
                ' Clearing file_select(6) means the dispatcher finds no selected item after this,
                ' so later passes call no routine.
                file_select(6) = 0
                ProgressBar5.Value = 10
                Label10.Text = "終了"
            Case 36
                ProgressBar5.Minimum = 0
                ProgressBar5.Maximum = 10
                file_select(6) = 0
                ProgressBar5.Value = 10
                Label10.Text = "終了"
            Case 37
                Label11.Text = "作成中"
                ProgressBar6.Minimum = 0
                ProgressBar6.Maximum = 100
                ProgressBar6.Value = 0
            Case 38
                Label11.Text = "終了"
                ProgressBar6.Value = ProgressBar6.Maximum
            Case 39
                Label13.Text = "作成中"
                ProgressBar7.Minimum = 0
                ProgressBar7.Maximum = 100
                ProgressBar7.Value = 0
            Case 40
                Label13.Text = "終了"
                ProgressBar7.Value = ProgressBar7.Maximum
        End Select
    End Sub
    ''' <summary>
    ''' Only raises the file_cancel flag. Stopping depends on output routines that read it, since
    ''' the loops below never check it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        file_cancel = 1
    End Sub
    Private Sub file_output1_make()
        ' Loops without exit, calling the csv dispatcher and then sleeping 10 ms. When every
        ' file_select entry is zero, each pass only sleeps.
        While (True)
            file_out_csv()
            System.Threading.Thread.Sleep(10)
        End While
    End Sub
    Private Sub file_output2_make()
        While (True)
            file_out_exl()
            System.Threading.Thread.Sleep(10)
        End While
    End Sub
    Private Sub file_output3_make()
        While (True)
            file_out_org()
            System.Threading.Thread.Sleep(10)
        End While
    End Sub
    Private Sub file_out_csv()
        ' Handles only the first nonzero entry in index order 0 to 6. A later item runs only after
        ' the earlier entries have been set to 0.
        If file_select(0) <> 0 Then
            file_csv_shoki()
        ElseIf file_select(1) <> 0 Then
            file_csv_tsuchsaki()
        ElseIf file_select(2) <> 0 Then
            file_csv_tsuch_msg()
        ElseIf file_select(3) <> 0 Then
            file_csv_tsuch_pok()
        ElseIf file_select(4) <> 0 Then
            file_csv_tsuch_mail()
        ElseIf file_select(5) <> 0 Then
            file_csv_tsuch_rireki()
        ElseIf file_select(6) <> 0 Then
            file_csv_tsuch_kekka()
        End If
    End Sub
    Private Sub file_out_exl()
        If file_select(0) <> 0 Then
            file_exl_shoki()
        ElseIf file_select(1) <> 0 Then
            file_exl_tsuchsaki()
        ElseIf file_select(2) <> 0 Then
            file_exl_tsuch_msg()
        ElseIf file_select(3) <> 0 Then
            file_exl_tsuch_pok()
        ElseIf file_select(4) <> 0 Then
            file_exl_tsuch_mail()
        ElseIf file_select(5) <> 0 Then
            file_csv_tsuch_rireki()
        ElseIf file_select(6) <> 0 Then
            ' For item 6 the two routines run back to back on each pass until file_select(6)
            ' becomes 0.
            file_exl_tsuch_kekka()
            file_exl_tsuch_tstkekka()
        End If
    End Sub
    Private Sub file_out_org()
        If file_select(0) <> 0 Then
            file_org_shoki()
        ElseIf file_select(1) <> 0 Then
            file_org_tsuchsaki()
        ElseIf file_select(2) <> 0 Then
            file_org_tsuch_msg()
        ElseIf file_select(3) <> 0 Then
            file_org_tsuch_pok()
        ElseIf file_select(4) <> 0 Then
            file_org_tsuch_mail()
        ElseIf file_select(5) <> 0 Then
            ' For item 5 both routines run on each pass, in this order, until file_select(5) is
            ' cleared.
            file_org_tsuch_rireki()
            file_org_dousa_rireki()
        ElseIf file_select(6) <> 0 Then
            file_org_tsuch_kekka()
            file_org_tsuch_tstkekka()
        End If
    End Sub
End Class
