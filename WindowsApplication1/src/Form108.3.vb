' Loads the single settings row of the 共通設定 table in Kyoutsu_DataSet into Form108's
' common-settings controls, and writes the controls back into that row. kyoutsu_load fills the
' controls and sets which answer controls are enabled. That choice comes from the YES/NO check box
' and from a headcount limit read out of 設定.mdb. kyoutsu_store copies the control state back into
' the same row and into the module-level YES/NO flag. CheckBox80_Click re-applies the enabling
' rules on each click. The KeyDown/KeyPress pairs share the nonNumberEntered field: KeyDown
' decides whether the coming character is dropped and moves focus along a fixed chain on Enter,
' and KeyPress acts on that decision.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Partial Public Class Form108
	Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every read takes row 0 of 共通設定, so the table must already hold at least one row; with none,
    ''' Rows(0) throws. Under Option Strict Off each Item value is converted implicitly into x or
    ''' into a Text property, so a DBNull in any column read here fails that conversion. A flag
    ''' counts as on for any nonzero stored value, while kyoutsu_store writes back exactly 1 or 0.
    ''' </summary>
    Sub kyoutsu_load()

        Dim x As Integer

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知先メッセージ録音")
        If x <> 0 Then
            CheckBox23.Checked = True
        Else
            CheckBox23.Checked = False
        End If

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("並行印字")
        If x <> 0 Then
            CheckBox24.Checked = True
        Else
            CheckBox24.Checked = False
        End If

        'ID確認リトライ回数

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("ＩＤ確認リトライ回数")
        ' The ID retry count is stored one-based, but the list index is zero-based. A stored 3
        ' selects index 2, and kyoutsu_store adds the 1 back. A stored 0 gives -1, which clears
        ' the selection, and a count past the last list item throws.
        ComboBox105.SelectedIndex = x - 1

        '外部ブザー

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("外部ブザー")
        ' Both radio buttons are set explicitly, so the pair always shows exactly one choice
        ' whatever state it had before.
        If x <> 0 Then
            RadioButton5.Checked = True
            RadioButton6.Checked = False
        Else
            RadioButton5.Checked = False
            RadioButton6.Checked = True
        End If

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定")
        If x <> 0 Then
            CheckBox80.Checked = True
        Else
            CheckBox80.Checked = False
        End If

        ' The dial digit count is also one-based. After the index is set, the shown text is
        ' overwritten: a stored 2 shows the two-digit text and every other value shows the
        ' one-digit text.
        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答ダイヤル　入力桁")
        ComboBox28.SelectedIndex = x - 1
        If x = 2 Then
            ComboBox28.Text = "　２桁"
        Else
            ComboBox28.Text = "　１桁"
        End If

        ' Dial values go straight into the boxes as strings. Each assignment that changes the text
        ' raises TextBox2_TextChanged, which handles these boxes, so f2.moji_chk also runs during
        ' loading.
        TextBox73.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("情報メッセージ繰返しダイヤル値")

        TextBox10.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＹＥＳダイヤル値")
        TextBox11.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＮＯダイヤル値")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答確認メッセージ送出")
        If x <> 0 Then
            CheckBox33.Checked = True
        Else
            CheckBox33.Checked = False
        End If

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("時刻確認メッセージ送出")
        If x <> 0 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　通知対象")
        If x <> 0 Then
            CheckBox53.Checked = True
        Else
            CheckBox53.Checked = False
        End If

        TextBox2.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　ダイヤル値")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メッセージ")
        ' Answer message and time-reply choices are stored as zero-based indexes, unlike the two
        ' one-based counts above. kyoutsu_store writes SelectedIndex back unchanged.
        ComboBox29.SelectedIndex = x

        ' Assigning names and mail replies raises TextBox3_TextChanged for each changed box, just
        ' as typing does.
        TextBox3.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　時刻回答")
        ComboBox177.SelectedIndex = x
        TextBox1.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メール回答")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　通知対象")
        If x <> 0 Then
            CheckBox54.Checked = True
        Else
            CheckBox54.Checked = False
        End If

        TextBox5.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　ダイヤル値")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メッセージ")
        ComboBox30.SelectedIndex = x

        TextBox4.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　名前")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　時刻回答")
        ComboBox178.SelectedIndex = x
        TextBox12.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メール回答")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　通知対象")
        If x <> 0 Then
            CheckBox55.Checked = True
        Else
            CheckBox55.Checked = False
        End If

        TextBox7.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　ダイヤル値")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メッセージ")
        ComboBox31.SelectedIndex = x

        TextBox6.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　名前")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　時刻回答")
        ComboBox179.SelectedIndex = x
        TextBox13.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メール回答")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　通知対象")
        If x <> 0 Then
            CheckBox56.Checked = True
        Else
            CheckBox56.Checked = False
        End If

        TextBox9.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　ダイヤル値")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メッセージ")
        ComboBox32.SelectedIndex = x

        TextBox8.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　名前")

        x = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　時刻回答")
        ComboBox180.SelectedIndex = x
        TextBox14.Text = Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メール回答")

        ' Enabling follows the loaded YES/NO flag. When it is checked, every answer control is
        ' enabled, including the four target check boxes, and the headcount test below may then
        ' turn those four off again. When it is unchecked, every answer control is disabled.
        If CheckBox80.Checked = True Then

            ComboBox28.Enabled = True
            TextBox73.Enabled = True
            TextBox10.Enabled = True
            TextBox11.Enabled = True
            CheckBox33.Enabled = True
            CheckBox2.Enabled = True
            CheckBox53.Enabled = True
            TextBox2.Enabled = True
            ComboBox29.Enabled = True
            TextBox3.Enabled = True
            ComboBox177.Enabled = True
            TextBox1.Enabled = True

            CheckBox54.Enabled = True
            TextBox5.Enabled = True
            ComboBox30.Enabled = True
            TextBox4.Enabled = True
            ComboBox178.Enabled = True
            TextBox12.Enabled = True
            CheckBox55.Enabled = True
            TextBox7.Enabled = True
            ComboBox31.Enabled = True
            TextBox6.Enabled = True
            ComboBox179.Enabled = True
            TextBox13.Enabled = True
            CheckBox56.Enabled = True
            TextBox9.Enabled = True
            ComboBox32.Enabled = True
            TextBox8.Enabled = True
            ComboBox180.Enabled = True
            TextBox14.Enabled = True

            ' Reads the headcount limit from the first row of 通知設定(1) in 設定.mdb under the startup
            ' folder. It then clears Tsuchi1_DataSet so the next Fill starts from an empty table.
            ' CheckBox80_Click reads ninzuu_set_menu the same way, and TextBox11's Enter handling
            ' relies on it.
            f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
            ninzuu_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限")
            f5.Tsuchi1_DataSet.Clear()
            ' A headcount limit of 0 leaves the four answer targets disabled. TextBox11_KeyDown
            ' and ComboBox177_KeyDown then route Enter straight to the dial values. When YES/NO is
            ' off this branch does not run, and ninzuu_set_menu keeps whatever value it held
            ' before.
            If ninzuu_set_menu = 0 Then
                CheckBox53.Enabled = False
                CheckBox54.Enabled = False
                CheckBox55.Enabled = False
                CheckBox56.Enabled = False
            End If
        Else
            ComboBox28.Enabled = False
            TextBox73.Enabled = False
            TextBox10.Enabled = False
            TextBox11.Enabled = False
            CheckBox33.Enabled = False
            CheckBox2.Enabled = False
            CheckBox53.Enabled = False
            TextBox2.Enabled = False
            ComboBox29.Enabled = False
            TextBox3.Enabled = False
            ComboBox177.Enabled = False
            TextBox1.Enabled = False
            CheckBox54.Enabled = False
            TextBox5.Enabled = False
            ComboBox30.Enabled = False
            TextBox4.Enabled = False
            ComboBox178.Enabled = False
            TextBox12.Enabled = False

            CheckBox55.Enabled = False
            TextBox7.Enabled = False
            ComboBox31.Enabled = False
            TextBox6.Enabled = False
            ComboBox179.Enabled = False
            TextBox13.Enabled = False
            CheckBox56.Enabled = False
            TextBox9.Enabled = False
            ComboBox32.Enabled = False
            TextBox8.Enabled = False
            ComboBox180.Enabled = False
            TextBox14.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Writes control state only into row 0 of the in-memory 共通設定 table; nothing here sends it to
    ''' the database. Controls are read whether they are enabled or not, so values shown while
    ''' YES/NO is off are saved unchanged. Check boxes and the radio pair become exactly 1 or 0.
    ''' </summary>
    Sub kyoutsu_store()

        If CheckBox23.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知先メッセージ録音") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知先メッセージ録音") = 0
        End If

        If CheckBox24.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("並行印字") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("並行印字") = 0
        End If

        'ID確認リトライ回数
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("ＩＤ確認リトライ回数") = ComboBox105.SelectedIndex + 1

        '外部ブザー
        If RadioButton5.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("外部ブザー") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("外部ブザー") = 0
        End If

        If CheckBox80.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定") = 1
            ' t_yesno_set_menu mirrors the saved flag and is copied into Module1.c_yesno_set_menu
            ' just below, so the row and both variables agree after a store.
            t_yesno_set_menu = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定") = 0
            t_yesno_set_menu = 0
        End If

        Module1.c_yesno_set_menu = t_yesno_set_menu

        ' SelectedIndex + 1 restores the one-based digit count. With no selection (-1) this stores
        ' 0, which kyoutsu_load turns into index -1 and the one-digit text.
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答ダイヤル　入力桁") = ComboBox28.SelectedIndex + 1

        ' Dial values are stored exactly as typed, while names and mail replies below go through
        ' Trim. A name " A " is saved as "A", but a dial value " 1" keeps its space.
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("情報メッセージ繰返しダイヤル値") = TextBox73.Text

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＹＥＳダイヤル値") = TextBox10.Text
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＮＯダイヤル値") = TextBox11.Text

        If CheckBox33.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答確認メッセージ送出") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答確認メッセージ送出") = 0
        End If

        If CheckBox2.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("時刻確認メッセージ送出") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("時刻確認メッセージ送出") = 0
        End If

        If CheckBox53.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　通知対象") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　通知対象") = 0
        End If

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　ダイヤル値") = TextBox2.Text

        ' Indexes are stored as-is. An empty selection stores -1, which kyoutsu_load hands back to
        ' SelectedIndex to clear the selection again.
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メッセージ") = ComboBox29.SelectedIndex

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前") = Trim(TextBox3.Text)

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　時刻回答") = ComboBox177.SelectedIndex
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メール回答") = Trim(TextBox1.Text)

        If CheckBox54.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　通知対象") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　通知対象") = 0
        End If

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　ダイヤル値") = TextBox5.Text

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メッセージ") = ComboBox30.SelectedIndex

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　名前") = Trim(TextBox4.Text)

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　時刻回答") = ComboBox178.SelectedIndex
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メール回答") = Trim(TextBox12.Text)

        If CheckBox55.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　通知対象") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　通知対象") = 0
        End If

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　ダイヤル値") = TextBox7.Text

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メッセージ") = ComboBox31.SelectedIndex

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　名前") = Trim(TextBox6.Text)

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　時刻回答") = ComboBox179.SelectedIndex
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メール回答") = Trim(TextBox13.Text)

        If CheckBox56.Checked = True Then
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　通知対象") = 1
        Else
            Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　通知対象") = 0
        End If

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　ダイヤル値") = TextBox9.Text

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メッセージ") = ComboBox32.SelectedIndex

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　名前") = Trim(TextBox8.Text)

        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　時刻回答") = ComboBox180.SelectedIndex
        Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メール回答") = Trim(TextBox14.Text)

    End Sub
    Private Sub CheckBox80_Click(sender As Object, e As EventArgs) Handles CheckBox80.Click
        ' Re-applies the load-time rules when the YES/NO box is clicked. The answer-target check
        ' boxes follow a fresh read of the headcount limit.
        If CheckBox80.Checked = True Then
            ' Unlike kyoutsu_load, this enable list leaves out the four target check boxes; their
            ' state comes only from the headcount test below. Checked already holds the state
            ' after the click when this handler runs.
            ComboBox28.Enabled = True
            TextBox73.Enabled = True
            TextBox10.Enabled = True
            TextBox11.Enabled = True
            CheckBox33.Enabled = True
            CheckBox2.Enabled = True
            TextBox2.Enabled = True
            ComboBox29.Enabled = True
            TextBox3.Enabled = True
            ComboBox177.Enabled = True
            TextBox1.Enabled = True
            TextBox5.Enabled = True
            ComboBox30.Enabled = True
            TextBox4.Enabled = True
            ComboBox178.Enabled = True
            TextBox12.Enabled = True
            TextBox7.Enabled = True
            ComboBox31.Enabled = True
            TextBox6.Enabled = True
            ComboBox179.Enabled = True
            TextBox13.Enabled = True
            TextBox9.Enabled = True
            ComboBox32.Enabled = True
            TextBox8.Enabled = True
            ComboBox180.Enabled = True
            TextBox14.Enabled = True
            ' Reads the headcount limit here too, since kyoutsu_load skips it when YES/NO is off.
            f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
            ninzuu_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限")
            f5.Tsuchi1_DataSet.Clear()
            If ninzuu_set_menu <> 0 Then
                CheckBox53.Enabled = True
                CheckBox54.Enabled = True
                CheckBox55.Enabled = True
                CheckBox56.Enabled = True
            Else
                CheckBox53.Enabled = False
                CheckBox54.Enabled = False
                CheckBox55.Enabled = False
                CheckBox56.Enabled = False
            End If

        Else
            ' Turning YES/NO off disables every answer control, target boxes included, but leaves
            ' their values alone, so kyoutsu_store still saves them.
            ComboBox28.Enabled = False
            TextBox73.Enabled = False
            TextBox10.Enabled = False
            TextBox11.Enabled = False
            CheckBox33.Enabled = False
            CheckBox2.Enabled = False
            CheckBox53.Enabled = False
            TextBox2.Enabled = False
            ComboBox29.Enabled = False
            TextBox3.Enabled = False
            ComboBox177.Enabled = False
            TextBox1.Enabled = False
            CheckBox54.Enabled = False
            TextBox5.Enabled = False
            ComboBox30.Enabled = False
            TextBox4.Enabled = False
            ComboBox178.Enabled = False
            TextBox12.Enabled = False

            CheckBox55.Enabled = False
            TextBox7.Enabled = False
            ComboBox31.Enabled = False
            TextBox6.Enabled = False
            ComboBox179.Enabled = False
            TextBox13.Enabled = False
            CheckBox56.Enabled = False
            TextBox9.Enabled = False
            ComboBox32.Enabled = False
            TextBox8.Enabled = False
            ComboBox180.Enabled = False
            TextBox14.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' One handler serves the four answer names and the four mail replies, passing each box with
    ''' the argument 8 to f2.moji_suu_limit. The CType cast holds because only TextBox controls are
    ''' listed in Handles.
    ''' </summary>
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox12.TextChanged, TextBox14.TextChanged, TextBox13.TextChanged, TextBox6.TextChanged, TextBox8.TextChanged, TextBox4.TextChanged, TextBox3.TextChanged, TextBox1.TextChanged
        Dim Tbox As TextBox = CType(sender, TextBox)
        f2.moji_suu_limit(Tbox, 8)
    End Sub

    ''' <summary>
    ''' Drops the character whenever the preceding CheckBox80_KeyDown set nonNumberEntered, which it
    ''' does for every key but Enter.
    ''' </summary>
    Private Sub CheckBox80_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox80.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' KeyDown fires before KeyPress, so it resets nonNumberEntered and decides for the KeyPress
    ''' that follows. The string "13" is compared to KeyCode under Option Strict Off and matches
    ''' Keys.Enter. Enter moves into the answer settings when YES/NO is on, because they are enabled
    ''' only then; otherwise it moves to CheckBox23.
    ''' </summary>
    Private Sub CheckBox80_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBox80.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox80.Checked = True Then
                ComboBox28.Focus()
            Else
                CheckBox23.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' The nine answer combos share this KeyPress. Their KeyDown handlers set the flag for every
    ''' key but Enter, so a typed character never reaches a combo.
    ''' </summary>
    Private Sub ComboBox28_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox28.KeyPress, ComboBox29.KeyPress, ComboBox30.KeyPress, ComboBox31.KeyPress, ComboBox32.KeyPress, ComboBox177.KeyPress, ComboBox178.KeyPress, ComboBox179.KeyPress, ComboBox180.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the digit-count combo to the repeat dial value TextBox73.
    ''' </summary>
    Private Sub ComboBox28_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox28.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox73.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Digits, # and * always pass, whatever the flag says. Any other character is dropped because
    ''' TextBox73_KeyDown set the flag for its key. Backspace leaves the flag false, so its
    ''' character reaches Case Else and is kept.
    ''' </summary>
    Private Sub TextBox73_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles TextBox73.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"
            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Keys.Back (8) and Keys.Delete (46) skip both branches and leave the flag false, so these
    ''' editing keys work. If A is typed, the flag is set and KeyPress drops 'A'. If 5 is typed, the
    ''' flag is also set, but KeyPress keeps '5' through its first Case.
    ''' </summary>
    Private Sub TextBox73_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox73.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                CheckBox33.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same digit, # and * filter as TextBox73_KeyPress1, paired with TextBox11_KeyDown.
    ''' </summary>
    Private Sub TextBox11_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles TextBox11.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"

            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter goes to answer 1's target check box only when the headcount limit is nonzero, which
    ''' matches the enabled state set by kyoutsu_load or CheckBox80_Click. Otherwise it goes
    ''' straight to answer 1's dial value.
    ''' </summary>
    Private Sub TextBox11_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox11.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                If ninzuu_set_menu <> 0 Then
                    CheckBox53.Focus()
                Else
                    TextBox2.Focus()
                End If
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the other dial boxes; the flag comes from TextBox10_KeyDown.
    ''' </summary>
    Private Sub TextBox10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox10.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"

            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from the YES dial value on to the NO dial value; Backspace and Delete are let
    ''' through as in TextBox73_KeyDown.
    ''' </summary>
    Private Sub TextBox10_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox10.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                TextBox11.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the other dial boxes, for answer 1's dial value.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"

            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from answer 1's dial value to its name, TextBox3.
    ''' </summary>
    Private Sub TextBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox2.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                TextBox3.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the other dial boxes, for answer 2's dial value.
    ''' </summary>
    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox5.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"

            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from answer 2's dial value to its name, TextBox4.
    ''' </summary>
    Private Sub TextBox5_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox5.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                TextBox4.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the other dial boxes, for answer 3's dial value.
    ''' </summary>
    Private Sub TextBox7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox7.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"

            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from answer 3's dial value to its name, TextBox6.
    ''' </summary>
    Private Sub TextBox7_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox7.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                TextBox6.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Same filter as the other dial boxes, for answer 4's dial value.
    ''' </summary>
    Private Sub TextBox9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox9.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "#", "*"

            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from answer 4's dial value to its name, TextBox8.
    ''' </summary>
    Private Sub TextBox9_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox9.KeyDown
        nonNumberEntered = False
        If Not e.KeyCode = "8" And Not e.KeyCode = "46" Then
            If e.KeyCode = "13" Then
                TextBox8.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Drops every character, because CheckBox33_KeyDown sets the flag for all keys but Enter.
    ''' </summary>
    Private Sub CheckBox33_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox33.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' In the Enter chain, ComboBox28 leads to TextBox73, then CheckBox33, then CheckBox2, then
    ''' TextBox10 and TextBox11; this step goes to CheckBox2.
    ''' </summary>
    Private Sub CheckBox33_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBox33.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Drops every character, because CheckBox2_KeyDown sets the flag for all keys but Enter.
    ''' </summary>
    Private Sub CheckBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox2.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from the time-confirmation check box to the YES dial value.
    ''' </summary>
    Private Sub CheckBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBox2.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox10.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Drops every character, because CheckBox53_KeyDown sets the flag for all keys but Enter.
    ''' </summary>
    Private Sub CheckBox53_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox53.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from answer 1's target check box to its dial value; focus reaches this box only
    ''' when the headcount limit is nonzero.
    ''' </summary>
    Private Sub CheckBox53_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBox53.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' The three remaining target check boxes share this handler; CheckBox54_KeyDown supplies the
    ''' flag for each of them.
    ''' </summary>
    Private Sub CheckBox54_KeyPress(sender As Object, e As KeyPressEventArgs) Handles CheckBox54.KeyPress, CheckBox55.KeyPress, CheckBox56.KeyPress
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from each answer-target check box to that answer's dial value, as
    ''' CheckBox53_KeyDown does for answer 1. Any other key has its character discarded.
    ''' </summary>
    Private Sub CheckBox54_KeyDown(sender As Object, e As KeyEventArgs) Handles CheckBox54.KeyDown, CheckBox55.KeyDown, CheckBox56.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If sender Is CheckBox54 Then
                TextBox5.Focus()
            ElseIf sender Is CheckBox55 Then
                TextBox7.Focus()
            Else
                ' The Else branch is CheckBox56, the only other control in Handles.
                TextBox9.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' The answer names refuse ' , and " as they are typed; the save-time check refuses the rest.
    ''' </summary>
    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox3.KeyPress, TextBox4.KeyPress, TextBox6.KeyPress, TextBox8.KeyPress
        Select Case e.KeyChar
            Case "'"c, ","c, ChrW(34)
                e.Handled = True
            ' TextBox3_KeyDown never sets nonNumberEntered, so the flag is false here for the name
            ' boxes, and every character other than the three above is accepted.
            Case Else
                If nonNumberEntered Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves from each answer name to that answer's message combo.
    ''' </summary>
    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown, TextBox4.KeyDown, TextBox6.KeyDown, TextBox8.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If sender Is TextBox3 Then
                ComboBox29.Focus()
            ElseIf sender Is TextBox4 Then
                ComboBox30.Focus()
            ElseIf sender Is TextBox6 Then
                ComboBox31.Focus()
            Else
                ComboBox32.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from each answer's message combo to its time-reply combo. Every other key has
    ''' its character discarded, so typing cannot change the combo text.
    ''' </summary>
    Private Sub ComboBox29_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox29.KeyDown, ComboBox30.KeyDown, ComboBox31.KeyDown, ComboBox32.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If sender Is ComboBox29 Then
                ComboBox177.Focus()
            ElseIf sender Is ComboBox30 Then
                ComboBox178.Focus()
            ElseIf sender Is ComboBox31 Then
                ComboBox179.Focus()
            Else
                ' The Else branch is ComboBox32, answer 4's message combo.
                ComboBox180.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves from each time-reply combo to the next answer: its target check box, or its
    ''' dial value when the headcount limit is off (as TextBox11_KeyDown does). After answer 4 it
    ''' moves to the first mail reply.
    ''' </summary>
    Private Sub ComboBox177_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox177.KeyDown, ComboBox178.KeyDown, ComboBox179.KeyDown, ComboBox180.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If sender Is ComboBox177 Then
                If ninzuu_set_menu <> 0 Then CheckBox54.Focus() Else TextBox5.Focus()
            ElseIf sender Is ComboBox178 Then
                If ninzuu_set_menu <> 0 Then CheckBox55.Focus() Else TextBox7.Focus()
            ElseIf sender Is ComboBox179 Then
                If ninzuu_set_menu <> 0 Then CheckBox56.Focus() Else TextBox9.Focus()
            Else
                ' The Else branch is ComboBox180. No further answer follows it, so the headcount
                ' limit is not consulted.
                TextBox1.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' The dial boxes drop a just-typed ' , " or any two-byte character through f2.moji_chk.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged, TextBox5.TextChanged, TextBox7.TextChanged, TextBox9.TextChanged, TextBox10.TextChanged, TextBox11.TextChanged, TextBox73.TextChanged
        f2.moji_chk(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' Builds the help PDF path from the startup folder and hands it to f4.pdf_file_open.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        'モジュールヘルプ表示
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        '設定表印刷（共通設定）
        Dim fm_print52 As Form52
        ' Both mode values are set before Form52 is created, so they are already in place while it
        ' is built and shown.
        print_mode = 1
        print_select_mode = 4
        fm_print52 = New Form52
        fm_print52.ShowDialog()
        ' ShowDialog does not dispose a form when it closes, so Dispose releases it once the
        ' dialog returns.
        fm_print52.Dispose()
    End Sub

    ''' <summary>
    ''' Returns how many of ' ( ) , the string holds. 0 means none, and an empty string gives 0.
    ''' </summary>
    Public Function str_check(ByVal ss As String) As Integer
        Dim moji As String, i As Integer, CNT As Integer
        CNT = 0
        ' i runs from 0 to Len - 1 and Mid is one-based, hence i + 1. An empty string skips the
        ' loop and returns 0.
        For i = 0 To Len(ss) - 1
            moji = Mid(ss, i + 1, 1)
            ' Each position holds one character, so every occurrence counts once. "a(b)" matches
            ' at positions 2 and 4, so CNT ends at 2.
            If moji = "'" Or moji = "(" Or moji = ")" Or moji = "," Then
                CNT = CNT + 1
            End If
        Next i
        str_check = CNT
    End Function

End Class
