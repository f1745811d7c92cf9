' Edits one entry of the shared notification-settings arrays, chosen by jouhou2_step(0), from a
' form whose MDI parent is closed when editing ends. Button35 resets the entry to a default
' 11-field comma-separated string and repaints the controls from it. Button34 checks the controls
' and writes them back in the same layout, along with the group count and name. Key handlers share
' nonNumberEntered so each KeyDown decides whether the following KeyPress swallows the character,
' and Enter walks focus from control to control. jouhou_group_set_chk scans the group table in
' 情報別.mdb for a group number.
Imports System.Runtime.InteropServices.Marshal
Imports JpnKanaConvHelper
Imports System.Math
Imports microsoft.Win32
Imports System.Drawing.Imaging
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class Form34
    Inherits System.Windows.Forms.Form

  ''' <summary>
  ''' One instance each for the pager and mail viewers, shared by Button3/Button2 (which show them)
  ''' and Button1 (which closes them); onoff_poke and onoff_mail record whether each is open.
  ''' </summary>
  Dim frm1 As New Form132
  Dim frm2 As New Form133

  ''' <summary>
  ''' Set by each KeyDown handler and read by the KeyPress that follows for the same key, so a
  ''' KeyDown that sets it to True makes that key's character be dropped.
  ''' </summary>
  Private nonNumberEntered As Boolean

  Friend WithEvents Button17 As Button
  Friend WithEvents Button35 As Button
  ''' <summary>
  ''' Adapters and data sets that jouhou_group_set_chk fills from 情報別.mdb.
  ''' </summary>
  Friend WithEvents 情報別設定Adapter1 As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents 情報別グループAdapter1 As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents 情報別設定DataSet As WindowsApplication1.DataSet17
  Friend WithEvents 情報別名Adapter1 As System.Data.OleDb.OleDbDataAdapter
  Friend WithEvents 情報別名DataSet As WindowsApplication1.DataSet16

  ''' <summary>
  ''' Each Close sits in its own Try, so a failure on one viewer does not stop the other from
  ''' closing or the parent from closing; a flag is reset only when its Close did not throw.
  ''' </summary>
  Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    Try
      frm1.Close()
      onoff_poke = 0
    Catch ex As Exception
    End Try

    Try
      frm2.Close()
      onoff_mail = 0
    Catch ex As Exception
    End Try

    Me.MdiParent.Close()
  End Sub

  ''' <summary>
  ''' Both buttons stay disabled until the controls have been repainted, so a save cannot run
  ''' against a half-reset entry.
  ''' </summary>
  Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
    Dim ki() As String
    Button34.Enabled = False
    Button35.Enabled = False
    ' Default entry: with this string the four combo boxes land on their first item, all three
    ' checkboxes are ticked, ComboBox28 gets index 5 from field 9 (6 - 1), and ComboBox27 shows
    ' the " 通知ＣＨ" text because field 10 is 71, which is not below 69.
    jouhou_2_settei_field(jouhou2_step(0) - 1) = "1,1,1,1,1,1,1,0,0,6,71"
    jouhou_2_group_suu(jouhou2_step(0) - 1) = 0
    jouhou_2_group_field(jouhou2_step(0) - 1, 0) = ""
    jouhou_2_group_field(jouhou2_step(0) - 1, 1) = ""
    jouhou_2_name_field(jouhou2_step(0) - 1) = ""
    Label2.Text = jouhou_step
    Label5.Text = jouhou_1_name_field
    Label6.Text = jouhou2_step(0)
    TextBox1.Text = jouhou_2_name_field(jouhou2_step(0) - 1)
    ' Fields 0–3 feed ComboBox18, 17, 16 and 15, fields 4–6 feed CheckBox3, 1 and 2, field 9 feeds
    ' ComboBox28 and field 10 feeds ComboBox27. Each field is a string compared with a number, so
    ' VB converts it to Double and a non-numeric field would throw.
    ki = jouhou_2_settei_field(jouhou2_step(0) - 1).Split(CChar(","))
    ' A stored value n selects index n-1; 0 means no choice was saved, so the first item's text is
    ' shown instead.
    If ki(0) <> 0 Then
      ComboBox18.SelectedIndex = ki(0) - 1
    Else
      ComboBox18.Text = ComboBox18.Items(0)
    End If
    If ki(1) <> 0 Then
      ComboBox17.SelectedIndex = ki(1) - 1
    Else
      ComboBox17.Text = ComboBox17.Items(0)
    End If
    If ki(2) <> 0 Then
      ComboBox16.SelectedIndex = ki(2) - 1
    Else
      ComboBox16.Text = ComboBox16.Items(0)
    End If
    If ki(3) <> 0 Then
      ComboBox15.SelectedIndex = ki(3) - 1
    Else
      ComboBox15.Text = ComboBox15.Items(0)
    End If
    If ki(4) <> 0 Then
      CheckBox3.Checked = True
    Else
      CheckBox3.Checked = False
    End If
    If ki(5) <> 0 Then
      CheckBox1.Checked = True
    Else
      CheckBox1.Checked = False
    End If
    If ki(6) <> 0 Then
      CheckBox2.Checked = True
    Else
      CheckBox2.Checked = False
    End If
    ' Both ComboBox28 and ComboBox27 are gated on field 3 (ComboBox15's value), not on their own
    ' fields. When field 3 is 0, ComboBox28 falls back to index 5 and ComboBox27 to its
    ' placeholder text.
    If ki(3) <> 0 Then
      ComboBox28.SelectedIndex = ki(9) - 1
    Else
      ComboBox28.SelectedIndex = 5
    End If

    ' Values 1 to 68 restore indexes 0 to 67. The 71 written by Button34 for any higher index
    ' fails the test and shows the placeholder text instead.
    If ki(3) <> 0 And ki(10) < 69 Then
      ComboBox27.SelectedIndex = ki(10) - 1
    Else
      ComboBox27.Text = " 通知ＣＨ"
    End If

    ' Uses the cleared entry to reload the group list, then shows the resulting
    ' jouhou_set_group_suu as the group count.
    Call jouhou_grouplist_ld()
    TextBox13.Text = jouhou_set_group_suu
    TextBox1.Focus()
    Button34.Enabled = True
    Button35.Enabled = True
  End Sub

  Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
    Dim ki As String
    Dim msg As DialogResult
    Button34.Enabled = False
    Button35.Enabled = False
    ' With no groups set, every check and the write-back are skipped and the form just closes,
    ' leaving the arrays as they were.
    If jouhou_set_group_suu = 0 Then
    Else
      ' At least one of the three notification-target checkboxes must be ticked. Because only an
      ' OK button is offered, the branch always returns focus and re-enables the buttons.
      If CheckBox3.Checked = False And CheckBox1.Checked = False And CheckBox2.Checked = False Then
        msg = MessageBox.Show("通知対象の設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        If msg = Windows.Forms.DialogResult.OK Then
          CheckBox3.Focus()
          Button34.Enabled = True
          Button35.Enabled = True
          Exit Sub
        End If
      End If
      If f26.str_check(TextBox1.Text) <> 0 Then
        msg = MessageBox.Show("通知先名の入力で使用できない文字があります。 半角カナ ', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        If msg = Windows.Forms.DialogResult.OK Then
          TextBox1.Focus()
          Button34.Enabled = True
          Button35.Enabled = True
          Exit Sub
        End If
      End If

      ' Builds the same 11-field layout that Button35 reads. Example: combo indexes 0,2,1,0, boxes
      ' ticked/unticked/ticked, ninzuu values 0 and 6, ComboBox28 index 5 and ComboBox27 index 70
      ' give "1,3,2,1,1,0,1,0,6,6,71".
      ki = ComboBox18.SelectedIndex + 1 & "," & ComboBox17.SelectedIndex + 1 & "," & ComboBox16.SelectedIndex + 1 & "," & ComboBox15.SelectedIndex + 1
      If CheckBox3.Checked = True Then
        ki = ki & ",1"
      Else
        ki = ki & ",0"
      End If
      If CheckBox1.Checked = True Then
        ki = ki & ",1"
      Else
        ki = ki & ",0"
      End If
      If CheckBox2.Checked = True Then
        ki = ki & ",1"
      Else
        ki = ki & ",0"
      End If
      ' Fields 7 and 8 are copied from the shared jouhou_ninzuu_rq and jouhou_ninzuu_suu, not from
      ' any control on this form.
      ki = ki & "," & jouhou_ninzuu_rq & "," & jouhou_ninzuu_suu
      ' Indexes 68 and above are all saved as 71, and the load side shows 71 as the placeholder
      ' text rather than an item.
      If ComboBox27.SelectedIndex < 68 Then
        ki = ki & "," & ComboBox28.SelectedIndex + 1 & "," & ComboBox27.SelectedIndex + 1
      Else
        ki = ki & "," & ComboBox28.SelectedIndex + 1 & "," & 71
      End If
      jouhou_2_settei_field(jouhou2_step(0) - 1) = ki
      jouhou_2_group_suu(jouhou2_step(0) - 1) = jouhou_set_group_suu
      jouhou_2_name_field(jouhou2_step(0) - 1) = TextBox1.Text

    End If
    Button34.Enabled = True
    Button35.Enabled = True
    Me.MdiParent.Close()

  End Sub

  Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
    Dim code As TextBox = CType(sender, TextBox)
    f2.moji_suu_limit(code, 18)

  End Sub

  ''' <summary>
  ''' Apostrophe, comma and double quote are always swallowed. TextBox1_KeyDown only ever clears
  ''' nonNumberEntered, so any other key is let through here.
  ''' </summary>
  Private Sub TextBox1_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
    Select Case e.KeyChar
      Case "'"c
        e.Handled = True
      Case ","c
        e.Handled = True
      Case CChar(Chr(&H22)) ' ダブルクォート
        e.Handled = True
      Case Else
        '数字以外の入力をはじく
        If nonNumberEntered = True Then
          e.Handled = True
        End If
    End Select
  End Sub

  Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Back
      Case Keys.Delete
      Case Keys.Enter
        ' Enter skips ComboBox18 and goes straight to CheckBox3 when t_primsg_set_menu is 0.
        If t_primsg_set_menu = 0 Then
          CheckBox3.Focus()
        Else
          ComboBox18.Focus()
        End If
    End Select

  End Sub

  Private Sub ComboBox18_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox18.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  ''' <summary>
  ''' Every key except Enter sets the flag, so ComboBox18_KeyPress drops all typed characters; Enter
  ''' moves on to CheckBox3. The other combo boxes and checkboxes follow the same pattern with their
  ''' own next stop.
  ''' </summary>
  Private Sub ComboBox18_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox18.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        CheckBox3.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub

  Private Sub ComboBox17_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox17.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  Private Sub ComboBox17_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox17.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        CheckBox1.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub
  Private Sub ComboBox16_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox16.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  Private Sub ComboBox16_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox16.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        CheckBox2.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub

  Private Sub ComboBox15_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox15.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  ''' <summary>
  ''' Enter does nothing when both ninzuu_set_menu and ninzuu_naiyou_menu are nonzero. Otherwise it
  ''' goes to Button17 if chakusin_set_menu is 0, else to ComboBox27 or ComboBox28 depending on
  ''' c_primsg_set_menu.
  ''' </summary>
  Private Sub ComboBox15_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox15.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        If ninzuu_set_menu <> 0 And ninzuu_naiyou_menu <> 0 Then
        Else
          If chakusin_set_menu = 0 Then
            Button17.Focus()
          Else
            If c_primsg_set_menu = 0 Then
              ComboBox27.Focus()
            Else
              ComboBox28.Focus()
            End If
          End If

        End If
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub

  Private Sub ComboBox28_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox28.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  Private Sub ComboBox28_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox28.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        ComboBox27.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub
  Private Sub ComboBox27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox27.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub
  Private Sub ComboBox27_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox27.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        Button17.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub

  Private Sub CheckBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox3.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  ''' <summary>
  ''' The Enter chain alternates checkbox and combo box: CheckBox3 leads to ComboBox17, then
  ''' CheckBox1, then ComboBox16, then CheckBox2, then ComboBox15.
  ''' </summary>
  Private Sub CheckBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox3.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        ComboBox17.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub

  Private Sub CheckBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox1.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  Private Sub CheckBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox1.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        ComboBox16.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub


  Private Sub CheckBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox2.KeyPress

    '数字以外の入力をはじく
    If nonNumberEntered = True Then
      e.Handled = True
    End If
  End Sub

  Private Sub CheckBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox2.KeyDown

    nonNumberEntered = False

    Select Case e.KeyCode
      Case Keys.Enter
        ComboBox15.Focus()
      Case Else
        '数字以外の入力をはじく
        nonNumberEntered = True
    End Select
  End Sub

  ''' <summary>
  ''' Returns 1 as soon as any list in the group table contains the number group, else 0. It assumes
  ''' at least six rows, since Rows(0) to Rows(5) are read directly.
  ''' </summary>
  Function jouhou_group_set_chk(ByVal group As Integer) As Integer
    Dim ki() As String
    Dim i As Integer
    Dim j As Integer
    Dim k As Integer
    Dim a As Integer = 0

    ' The connection string is reset on every call to point at 情報別.mdb in the startup folder
    ' before the three Fill calls.
    OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"

    情報別名Adapter1.Fill(情報別名DataSet, "情報別名")
    情報別グループAdapter1.Fill(情報別グループDataSet, "情報別グループ")
    情報別設定Adapter1.Fill(情報別設定DataSet, "情報別設定")
    ' Each row holds ten blocks at columns 1, 4, 7, … 28. A nonzero block column enables the two
    ' following columns, each a comma-separated list of group numbers. Example: row 2 column 4 = 1
    ' and column 5 = "3,12"; with group = 12, Val("12") matches, a becomes 1 and the scan jumps to
    ' chk_ok.
    For i = 0 To 5
      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(2 + j)).Split(CChar(","))
          ' An empty list is skipped, and the scan goes on with the next list, block and row.
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            ' Val reads the leading number from each piece, so extra spaces around a number still
            ' match.
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(5 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(8 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(11 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(14 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(17 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(20 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(23 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(26 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If

      If 情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28) <> 0 Then
        For j = 0 To 1
          ki = (情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(29 + j)).Split(CChar(","))
          If ki(0) = "" Then
            Continue For
          End If
          For k = 0 To UBound(ki)
            If Val(ki(k)) = group Then
              a = 1
              GoTo chk_ok
            End If
          Next k
        Next j
      End If
    Next i
' The group data set is cleared on both the match and the no-match path, so the next Fill starts
' from an empty table instead of appending rows.
chk_ok:
    情報別グループDataSet.Clear()
    jouhou_group_set_chk = a
  End Function


  ''' <summary>
  ''' Opens the help PDF from the help folder under the startup path.
  ''' </summary>
  Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
    f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
  End Sub

  Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
    Dim msg As DialogResult

    ' The flag allows only one mail viewer to be open. Button1 resets the flag to 0 when it closes
    ' the viewer.
    If onoff_mail = 0 Then
      onoff_mail = 1
      frm2.Show()
    Else
      msg = MessageBox.Show("メールデータの内容表示中です。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If

  End Sub

  Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    Dim msg As DialogResult
    ' Same guard for the pager viewer, using onoff_poke.
    If onoff_poke = 0 Then
      onoff_poke = 1
      frm1.Show()
    Else
      msg = MessageBox.Show("ポケベルデータの内容表示中です。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If
  End Sub


End Class
