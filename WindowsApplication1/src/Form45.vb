' Shows and edits the single LAN settings row of an Access database opened through the Jet OLE DB
' provider: the host IP address, four TCP port numbers and an on/off flag. On load, lan_load
' copies the row into the text boxes. The save button validates the inputs and may log out an
' active LAN session through the shared request variable lan_rqcommand. lan_store then copies the
' boxes back into the row and into the lan_* globals, the adapter writes the table, and the parent
' window closes. The test button connects to each port in turn and lists OK or NG per port in
' ListBox1, while KeyDown and KeyPress handlers share nonNumberEntered to filter typed characters
' and move focus on Enter.
Imports System.Text
Imports System.Data.OleDb
Imports System.Net
Imports System.Net.Sockets
Imports System.Windows.Forms

Public Class Form45
    ''' <summary>
    ''' Local computer name, filled by the connection test and shown in its result list.
    ''' </summary>
    Dim strHost As String
    ''' <summary>
    ''' Host entry for the local computer; its first IPv4 address is shown when the ARS port probe
    ''' fails.
    ''' </summary>
    Dim ip As System.Net.IPHostEntry
    ''' <summary>
    ''' Target address parsed from TextBox62; all four probes connect to it.
    ''' </summary>
    Dim ipAddr As System.Net.IPAddress
    ''' <summary>
    ''' Set by a KeyDown handler and read by the KeyPress that follows the same keystroke; True
    ''' means the pending character is dropped.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Sockets used by the connection test: NStream2 probes the ARS port, NStream1 the PC port,
    ''' NStream3 the voice port and NStream4 the monitor port; all four are created anew on each
    ''' test run.
    ''' </summary>
    Shared NStream1 As Socket
    Shared NStream2 As Socket
    Shared NStream3 As Socket
    Shared NStream4 As Socket

    ''' <summary>
    ''' The connection string is built at run time from the application folder, and the adapter must
    ''' fill the table before lan_load reads row 0 of it.
    ''' </summary>
    Private Sub Form45_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '******************************************************************************
        '* ＬＡＮ設定ﾌｫｰﾑ画面表示処理
        '******************************************************************************
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ＰＣ用設定.mdb"
        ＬＡＮ設定Adapter1.Fill(LAN_DataSet, "ＬＡＮ設定")
        lan_load()
        ListBox1.Items.Clear()
        ' While LAN mode and the LAN login flag are both nonzero, the connection test stays
        ' disabled whatever the checkbox shows; otherwise it follows the checkbox state that
        ' lan_load has just set.
        If lan_mode <> 0 And lan_log <> 0 Then
            Button2.Enabled = False
            ListBox1.Enabled = False
        Else
            If CheckBox80.Checked = True Then
                Button2.Enabled = True
                ListBox1.Enabled = True
            Else
                Button2.Enabled = False
                ListBox1.Enabled = False
            End If
        End If
        CheckBox80.Focus()
    End Sub

    ''' <summary>
    ''' Discards the loaded rows without calling Update, so edits made on this form are not written;
    ''' closing the MDI parent also closes this child form.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        '******************************************************************************
        '* 戻る処理
        '******************************************************************************
        LAN_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' When the checkbox is checked, the inputs are validated in a fixed order (blank ports,
    ''' numeric range, duplicate ports, IP address), and the first failure focuses the offending box
    ''' and exits. A jump to next_tobidasi1 skips the logout block, next_tobidasi2 leaves without
    ''' saving, and falling through reaches the logout check.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        '******************************************************************************
        '* 設定処理
        '******************************************************************************
        If CheckBox80.Checked = True Then
            ' A blank port stops the save; the dialog has only an OK button, so the branch focuses
            ' the box and exits.
            If Trim(TextBox61.Text) = "" Then
                Dim result As DialogResult = MessageBox.Show("ＡＲＳ用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox61.Focus()
                    Exit Sub
                End If
            End If
            If Trim(TextBox1.Text) = "" Then
                Dim result As DialogResult = MessageBox.Show("ＰＣ用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox1.Focus()
                    Exit Sub
                End If
            End If
            If Trim(TextBox2.Text) = "" Then
                Dim result As DialogResult = MessageBox.Show("音声用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox2.Focus()
                    Exit Sub
                End If
            End If
            If Trim(TextBox3.Text) = "" Then
                Dim result As DialogResult = MessageBox.Show("監視用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox3.Focus()
                    Exit Sub
                End If
            End If
            ' Each port must parse as a number from 0 to 65535, the TCP port range; for example
            ' '70000' or 'abc' is rejected here and focus returns to that box.
            If IsNumeric(TextBox61.Text) = False _
                    OrElse Val(TextBox61.Text) < 0 _
                    OrElse Val(TextBox61.Text) > 65535 Then
                MessageBox.Show("ＡＲＳ用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextBox61.Focus()
                Exit Sub
            End If
            If IsNumeric(TextBox1.Text) = False _
                    OrElse Val(TextBox1.Text) < 0 _
                    OrElse Val(TextBox1.Text) > 65535 Then
                MessageBox.Show("ＰＣ用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextBox1.Focus()
                Exit Sub
            End If
            If IsNumeric(TextBox2.Text) = False _
                    OrElse Val(TextBox2.Text) < 0 _
                    OrElse Val(TextBox2.Text) > 65535 Then
                MessageBox.Show("音声用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextBox2.Focus()
                Exit Sub
            End If
            If IsNumeric(TextBox3.Text) = False _
                    OrElse Val(TextBox3.Text) < 0 _
                    OrElse Val(TextBox3.Text) > 65535 Then
                MessageBox.Show("監視用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextBox3.Focus()
                Exit Sub
            End If
            ' Duplicates are found by comparing the raw texts pairwise, and the first box of the
            ' first matching pair gets focus. Example: PC port '55000' and voice port '55000'
            ' match the second condition, so TextBox1 is focused and the warning below is shown.
            ' With all four ports different, control jumps to next_sputter.
            If (TextBox1.Text = TextBox61.Text And TextBox1.Text <> "" And TextBox61.Text <> "") _
                    Or (TextBox1.Text = TextBox2.Text And TextBox1.Text <> "" And TextBox2.Text <> "") _
                    Or (TextBox1.Text = TextBox3.Text And TextBox1.Text <> "" And TextBox3.Text <> "") Then
                TextBox1.Focus()
            ElseIf (TextBox61.Text = TextBox2.Text And TextBox61.Text <> "" And TextBox2.Text <> "") _
                        Or (TextBox61.Text = TextBox3.Text And TextBox61.Text <> "" And TextBox3.Text <> "") Then
                TextBox61.Focus()
            ElseIf (TextBox2.Text = TextBox3.Text And TextBox2.Text <> "" And TextBox3.Text <> "") Then
                TextBox2.Focus()
            Else
                GoTo next_sputter
            End If
            Dim result2 As DialogResult = MessageBox.Show("入力したポート番号に同一のものがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result2 = DialogResult.OK Then
                Exit Sub
            End If
next_sputter:
            ' An empty stored address, or one equal to the entered text, goes straight to saving
            ' and so bypasses the logout block. A changed address must parse as an IP address and
            ' be confirmed with Yes, and only then does control fall through to the logout check.
            If Trim(TextBox62.Text) <> "" Then
                ' Concatenating with an empty string yields text even when the column holds no
                ' value, so the comparison below also works on an empty field.
                Dim ip_add As String = CStr(LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＩＰアドレス") & "")
                If ip_add = "" OrElse Trim(TextBox62.Text) = ip_add Then
                    GoTo next_tobidasi1
                Else
                    Try
                        ' The parsed value is discarded; the call serves only as a format check
                        ' whose exception raises the warning.
                        System.Net.IPAddress.Parse(TextBox62.Text)
                    Catch ex As Exception
                        result2 = MessageBox.Show("ＩＰアドレスを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result2 = DialogResult.OK Then
                            TextBox62.Focus()
                            Exit Sub
                        End If
                    End Try
                    result2 = MessageBox.Show("ＩＰアドレスを変更してもよろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    Select Case result2
                        Case DialogResult.Yes
                        Case DialogResult.No
                            TextBox62.Focus()
                            Exit Sub
                        ' Any other dialog result continues straight to saving without the logout
                        ' check.
                        Case Else
                            GoTo next_tobidasi1
                    End Select
                End If
            Else
                ' A checked LAN setting without an IP address is refused.
                Dim result As DialogResult = MessageBox.Show("ＩＰアドレスを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox62.Focus()
                    Exit Sub
                End If
                GoTo next_tobidasi1
            End If
        End If
        ' Reached when LAN is unchecked or the IP address was changed and confirmed. If a LAN
        ' session is active (mode and login flag both nonzero), the user must accept being logged
        ' out; No leaves through next_tobidasi2 without saving or closing.
        If lan_mode <> 0 AndAlso lan_log <> 0 Then
            Dim result As DialogResult = MessageBox.Show("ログアウトされますが、よろしいですか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            Select Case result
                Case DialogResult.Yes
                    GoTo next_sikenkai
                Case DialogResult.No
                    GoTo next_tobidasi2
            End Select
next_sikenkai:
            ' Requests to the LAN thread pass through lan_rqcommand: the form waits until it reads
            ' 0, writes a command code, then waits until it reads 0 again. The first wait keeps a
            ' pending request from being overwritten, and each Join(100) blocks the UI thread for
            ' up to 100 ms per pass.
            While (lan_rqcommand <> 0)
                lan_thread.Join(100)
            End While
            ' Command 10403 is issued and completed before 10103 is written, so the two requests
            ' always run in this order.
            lan_rqcommand = "10403"
            While (lan_rqcommand <> 0)
                lan_thread.Join(100)
            End While
            lan_rqcommand = "10103"
            While (lan_rqcommand <> 0)
                lan_thread.Join(100)
            End While
            ' After both commands complete, the local session state is reset: the login flag is
            ' cleared, the form1_dsp reinitialization routines run, the current file names are
            ' emptied and app_end_rq is raised.
            lan_log = 0
            form1_dsp.app_database_initial()
            app_filename_form = ""
            app_filecal_form = ""
            _rnkts_joutai = 0
            form1_dsp.lan_settei_set()
            form1_dsp.initial_base_init()
            app_end_rq = 1
            Button1.Text = "ログアウト！！　　　ＬＡＮ接続待受中"
        End If
' Common save path. lan_store updates the in-memory row and the lan_* globals, the adapter writes
' the row to the database, then the data set is cleared and the window closed. lan_store must run
' before Update, or the old values would be written.
next_tobidasi1:
        lan_store()
        ＬＡＮ設定Adapter1.Update(LAN_DataSet, "ＬＡＮ設定")
        LAN_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
' Exit point that leaves the form open and the settings unsaved.
next_tobidasi2:
    End Sub

    ''' <summary>
    ''' Enables the address and port boxes only while LAN is checked; even then, the test controls
    ''' stay disabled during an active LAN session, the same rule used on load.
    ''' </summary>
    Private Sub CheckBox80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox80.Click
        '******************************************************************************
        '* クリックイベント
        '******************************************************************************
        If CheckBox80.Checked = True Then
            TextBox61.Enabled = True
            TextBox62.Enabled = True
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            TextBox3.Enabled = True
            If lan_mode <> 0 And lan_log <> 0 Then
                Button2.Enabled = False
                ListBox1.Enabled = False
            Else
                Button2.Enabled = True
                ListBox1.Enabled = True
            End If
        Else
            TextBox61.Enabled = False
            TextBox62.Enabled = False
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Swallows the character of any key that CheckBox80_KeyDown marked, so on the checkbox only
    ''' Enter passes through to KeyPress.
    ''' </summary>
    Private Sub CheckBox80_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox80.KeyPress
        '******************************************************************************
        '* 文字列入力処理
        '******************************************************************************
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter (key code 13) moves focus to the IP box when LAN is checked, or straight to the save
    ''' button when it is not; the string '13' is converted to a number to compare with the Keys
    ''' value.
    ''' </summary>
    Private Sub CheckBox80_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox80.KeyDown
        '******************************************************************************
        '* [Enter]処理
        '******************************************************************************
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox80.Checked = True Then
                TextBox62.Focus()
            Else
                Button8.Focus()
            End If
            Exit Sub
        End If
        ' Every other key is marked so that the following KeyPress swallows its character.
        nonNumberEntered = True
    End Sub

    ''' <summary>
    ''' Copies row 0 of the LAN table into the form; the table must already be filled and hold at
    ''' least one row.
    ''' </summary>
    Sub lan_load()
        '******************************************************************************
        '* ＬＡＮ設定読込み処理
        '******************************************************************************
        Dim st As Integer
        TextBox62.Text = CStr(LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＩＰアドレス") & "")
        ' Port columns are converted to Integer before display, so they appear as plain digits.
        st = LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＡＲＳ用ポート番号")
        TextBox61.Text = st.ToString
        st = LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＰＣ用ポート番号")
        TextBox1.Text = st.ToString
        st = LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("音声用ポート番号")
        TextBox2.Text = st.ToString
        st = LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("タイマ用ポート番号")
        TextBox3.Text = st.ToString
        ' The LAN column acts as an on/off flag: any nonzero value checks the box and enables
        ' every address and port box, while 0 unchecks and disables them.
        st = LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定")
        If st <> 0 Then
            CheckBox80.Checked = True
            TextBox61.Enabled = True
            TextBox62.Enabled = True
            TextBox1.Enabled = True
            TextBox2.Enabled = True
            TextBox3.Enabled = True
        Else
            CheckBox80.Checked = False
            TextBox61.Enabled = False
            TextBox62.Enabled = False
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the form back into row 0 and mirrors each value into the lan_* globals; the database
    ''' itself is written afterwards by the adapter in the save handler.
    ''' </summary>
    Sub lan_store()
        '******************************************************************************
        '* ＬＡＮ設定書込み処理
        '******************************************************************************
        If CheckBox80.Checked = True Then
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定") = 1
            lan_mode = 1
        Else
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定") = 0
            lan_mode = 0
        End If
        LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＩＰアドレス") = Trim(TextBox62.Text)
        lan_ip_address = Trim(TextBox62.Text)
        ' An empty port box falls back to a fixed default: 55001 for ARS, 55000 for PC, 55002 for
        ' voice and 55003 for the timer port. Example: with LAN unchecked and TextBox1 empty,
        ' 55000 is stored; non-empty text goes through Val, so '55010' stores 55010.
        If TextBox61.Text <> "" Then
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＡＲＳ用ポート番号") = Val(TextBox61.Text)
            lan_ars_port = Val(TextBox61.Text)
        Else
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＡＲＳ用ポート番号") = 55001
            lan_ars_port = 55001
        End If
        If TextBox1.Text <> "" Then
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＰＣ用ポート番号") = Val(TextBox1.Text)
            lan_pc_port = Val(TextBox1.Text)
        Else
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＰＣ用ポート番号") = 55000
            lan_pc_port = 55000
        End If
        If TextBox2.Text <> "" Then
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("音声用ポート番号") = Val(TextBox2.Text)
            lan_oto_port = Val(TextBox2.Text)
        Else
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("音声用ポート番号") = 55002
            lan_oto_port = 55002
        End If
        If TextBox3.Text <> "" Then
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("タイマ用ポート番号") = Val(TextBox3.Text)
            lan_timer_port = Val(TextBox3.Text)
        Else
            LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("タイマ用ポート番号") = 55003
            lan_timer_port = 55003
        End If
    End Sub

    ''' <summary>
    ''' Filters the IP box: digits and '.' always pass, a single quote, comma or double quote is
    ''' always dropped, and any other character is dropped when TextBox62_KeyDown marked the key.
    ''' </summary>
    Private Sub TextBox62_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox62.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, "."c
            Case "'"c
                e.Handled = True
            Case ","c
                e.Handled = True
            Case """"c
                e.Handled = True
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Backspace (8) and Delete (46) leave the flag False so editing works, Enter moves focus to
    ''' the PC port box, and any other key sets the flag.
    ''' </summary>
    Private Sub TextBox62_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox62.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> "8" AndAlso e.KeyCode <> "46" Then
            If e.KeyCode = "13" Then
                TextBox1.Focus()
                Exit Sub
            End If
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Digits pass; any other character is dropped only when nonNumberEntered is True at the moment
    ''' the key is pressed.
    ''' </summary>
    Private Sub TextBox61_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox61.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Only Enter (code 13) acts here, moving focus from the ARS port box to the voice port box.
    ''' </summary>
    Private Sub TextBox61_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox61.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> "8" AndAlso e.KeyCode <> "46" AndAlso e.KeyCode = "13" Then
            TextBox2.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Same digit filter as the ARS port box, using the flag value current at the keystroke.
    ''' </summary>
    Private Sub TextBox1_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus through the form in this order: IP box, PC port, ARS port, voice port,
    ''' monitor port, save button. This handler provides the PC-to-ARS step.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode <> "8" AndAlso e.KeyCode <> "46" AndAlso e.KeyCode = "13" Then
            TextBox61.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox2_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus from the voice port box to the monitor port box.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown
        If e.KeyCode <> "8" AndAlso e.KeyCode <> "46" AndAlso e.KeyCode = "13" Then
            TextBox3.Focus()
            Exit Sub
        End If
    End Sub

    Private Sub TextBox3_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter from the monitor port box ends the focus chain at the save button.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown
        If e.KeyCode <> "8" AndAlso e.KeyCode <> "46" AndAlso e.KeyCode = "13" Then
            Button8.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both the IP box and the ARS port box; the box that raised the event is
    ''' passed to f2.moji_chk.
    ''' </summary>
    Private Sub TextBox62_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox62.TextChanged, TextBox61.TextChanged
        Dim textbox As TextBox = CType(sender, TextBox)
        f2.moji_chk(textbox)
    End Sub

    ''' <summary>
    ''' Validation here runs in a different order from saving: blanks and duplicates are checked
    ''' first, then the sockets are created, and only then are the IP address and port ranges
    ''' checked. Each probe resets lan_result to 0, and its Catch sets it to 1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        '******************************************************************************
        '* 接続テストボタンクリック処理
        '******************************************************************************
        If Trim(TextBox62.Text) = "" Then
            ' Unlike saving, the test always requires an IP address, even when the setting is
            ' unchanged.
            Dim result As DialogResult = MessageBox.Show("ＩＰアドレスを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result = DialogResult.OK Then
                TextBox62.Focus()
                Exit Sub
            End If
        End If
        If Trim(TextBox61.Text) = "" Then
            Dim result As DialogResult = MessageBox.Show("ＡＲＳ用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result = DialogResult.OK Then
                TextBox61.Focus()
                Exit Sub
            End If
        End If
        If Trim(TextBox1.Text) = "" Then
            Dim result As DialogResult = MessageBox.Show("ＰＣ用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result = DialogResult.OK Then
                TextBox1.Focus()
                Exit Sub
            End If
        End If
        If Trim(TextBox2.Text) = "" Then
            Dim result As DialogResult = MessageBox.Show("音声用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result = DialogResult.OK Then
                TextBox2.Focus()
                Exit Sub
            End If
        End If
        If Trim(TextBox3.Text) = "" Then
            Dim result As DialogResult = MessageBox.Show("監視用ポートを設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result = DialogResult.OK Then
                TextBox3.Focus()
                Exit Sub
            End If
        End If
        If (TextBox1.Text = TextBox61.Text And TextBox1.Text <> "" And TextBox61.Text <> "") _
                Or (TextBox1.Text = TextBox2.Text And TextBox1.Text <> "" And TextBox2.Text <> "") _
                Or (TextBox1.Text = TextBox3.Text And TextBox1.Text <> "" And TextBox3.Text <> "") Then
            TextBox1.Focus()
        ElseIf (TextBox61.Text = TextBox2.Text And TextBox61.Text <> "" And TextBox2.Text <> "") _
                    Or (TextBox61.Text = TextBox3.Text And TextBox61.Text <> "" And TextBox3.Text <> "") Then
            TextBox61.Focus()
        ElseIf (TextBox2.Text = TextBox3.Text And TextBox2.Text <> "" And TextBox3.Text <> "") Then
            TextBox2.Focus()
        Else
            GoTo next_sputter
        End If
        ' After the duplicate warning, the whole test is skipped through next_hantei.
        Dim result2 As DialogResult = MessageBox.Show("入力したポート番号に同一のものがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        If result2 = DialogResult.OK Then
            GoTo next_hantei
        End If
next_sputter:
        Dim st_addr As String
        Dim st_port As Integer
        Dim destPoint1 As IPEndPoint
        Dim destPoint2 As IPEndPoint
        Dim recedata() As String
        ' New sockets are created on every run, because a socket that has been closed cannot
        ' connect again.
        NStream1 = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        NStream2 = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        NStream3 = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        NStream4 = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
        lan_result = 0
        lan_ip_address = Trim(TextBox62.Text)
        Try
            ' A malformed address ends the test before anything is written to the list.
            ipAddr = System.Net.IPAddress.Parse(lan_ip_address)
        Catch ex As Exception
            Dim result3 As DialogResult = MessageBox.Show("ＩＰアドレスを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If result3 = DialogResult.OK Then
                TextBox62.Focus()
                Exit Sub
            End If
        End Try
        If IsNumeric(TextBox61.Text) = False _
                OrElse Val(TextBox61.Text) < 0 _
                OrElse Val(TextBox61.Text) > 65535 Then
            MessageBox.Show("ＡＲＳ用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox61.Focus()
            Exit Sub
        End If
        If IsNumeric(TextBox1.Text) = False _
                OrElse Val(TextBox1.Text) < 0 _
                OrElse Val(TextBox1.Text) > 65535 Then
            MessageBox.Show("ＰＣ用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        If IsNumeric(TextBox2.Text) = False _
                OrElse Val(TextBox2.Text) < 0 _
                OrElse Val(TextBox2.Text) > 65535 Then
            MessageBox.Show("音声用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox2.Focus()
            Exit Sub
        End If
        If IsNumeric(TextBox3.Text) = False _
                OrElse Val(TextBox3.Text) < 0 _
                OrElse Val(TextBox3.Text) > 65535 Then
            MessageBox.Show("監視用ポートを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox3.Focus()
            Exit Sub
        End If
        ' Refresh draws the waiting message at once, because the probes below run on the UI thread
        ' and block it.
        ListBox1.Items.Clear()
        st_addr = "　チェック中です。しばらくお待ちください．．．　"
        ListBox1.Items.Add(st_addr)
        ListBox1.Refresh()
        strHost = System.Net.Dns.GetHostName
        st_addr = "　コンピュータ名　：　" + strHost
        ListBox1.Items.Add(st_addr)
        ' The local host entry is fetched up front, so the fallback address is ready if the first
        ' probe fails.
        ip = System.Net.Dns.GetHostEntry(strHost)
        st_port = Val(TextBox61.Text)
        destPoint1 = New IPEndPoint(ipAddr, st_port)
        ' ARS port probe: connect, wait up to 2000 ms for any data, then read this end's local
        ' address. A timeout or refusal raises an exception, which marks the port NG and stops the
        ' test, so the later ports are tried only after ARS succeeds.
        NStream2.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, 2000)
        Try
            NStream2.Connect(destPoint1)
            Dim recebyte2(256) As Byte
            NStream2.Receive(recebyte2)
            recedata = NStream2.LocalEndPoint.ToString.Split(New Char() {":"c})
            NStream2.Shutdown(SocketShutdown.Both)
            NStream2.Close()
        Catch ex As Exception
            lan_result = 1
        End Try
        Dim s_ipaddr As String = ""
        If lan_result = 0 Then
            st_addr = "　ＩＰアドレス　　：　" + recedata(0)
            ListBox1.Items.Add(st_addr)
            st_addr = "　ＡＲＳ用ポート　ＬＡＮ接続：ＯＫ"
            ListBox1.Items.Add(st_addr)
        Else
            ' On failure, the first IPv4 address of the local host is shown instead; s_ipaddr
            ' stays empty if there is none.
            For Each ip_adrss As IPAddress In ip.AddressList
                If ip_adrss.AddressFamily = AddressFamily.InterNetwork Then
                    s_ipaddr = ip_adrss.ToString
                    Exit For
                End If
            Next
            st_addr = "　ＩＰアドレス　　：　" + s_ipaddr
            ListBox1.Items.Add(st_addr)
            st_addr = "　ＡＲＳ用ポート　ＬＡＮ接続：ＮＧ"
            ListBox1.Items.Add(st_addr)
            Exit Sub
        End If
        lan_result = 0
        ' PC port probe: sends a fixed request carrying code 10102, encoded with code page 51932
        ' and ending in Chr(0), then waits up to 2000 ms for a reply. The receive buffer holds 257
        ' bytes because VB array bounds are inclusive. A failure here also stops the test.
        st_port = Val(TextBox1.Text)
        destPoint1 = New IPEndPoint(ipAddr, st_port)
        NStream1.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, 2000)
        Try
            NStream1.Connect(destPoint1)
            Dim sendbyte1(256) As Byte
            Dim recebyte1(256) As Byte
            ' GetBytes returns a new array sized to the encoded text, replacing the 257-byte array
            ' declared above, so only that text is sent.
            sendbyte1 = System.Text.Encoding.GetEncoding(51932).GetBytes(
            "00000050" +
            "ars-800 " +
            "ars-pc " +
            " " +
            "10102" +
            "                    " + Chr(0))
            NStream1.Send(sendbyte1)
            NStream1.Receive(recebyte1)
            NStream1.Shutdown(SocketShutdown.Both)
            NStream1.Close()
        Catch ex As Exception
            lan_result = 1
        End Try
        If lan_result = 0 Then
            st_addr = "　ＰＣ  用ポート　ＬＡＮ接続：ＯＫ"
            ListBox1.Items.Add(st_addr)
        Else
            st_addr = "　ＰＣ  用ポート　ＬＡＮ接続：ＮＧ"
            ListBox1.Items.Add(st_addr)
            Exit Sub
        End If
        lan_result = 0
        st_port = Val(TextBox2.Text)
        ' The voice port probe only connects and disconnects, so no receive timeout is set; an NG
        ' result here does not stop the test.
        destPoint1 = New IPEndPoint(ipAddr, st_port)
        Try
            NStream3.Connect(destPoint1)
            NStream3.Shutdown(SocketShutdown.Both)
            NStream3.Close()
        Catch ex As Exception
            lan_result = 1
        End Try
        If lan_result = 0 Then
            st_addr = "　音声  用ポート  ＬＡＮ接続：ＯＫ"
            ListBox1.Items.Add(st_addr)
        Else
            st_addr = "　音声  用ポート　ＬＡＮ接続：ＮＧ"
            ListBox1.Items.Add(st_addr)
        End If
        lan_result = 0
        st_port = Val(TextBox3.Text)
        ' The monitor port probe sends a shorter fixed request with code 88888 and waits up to
        ' 2000 ms for a reply; its OK or NG line is the last entry in the list.
        destPoint2 = New IPEndPoint(ipAddr, st_port)
        NStream4.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, 2000)
        Try
            NStream4.Connect(destPoint2)
            Dim sendbyte1(256) As Byte
            Dim recebyte1(256) As Byte
            sendbyte1 = System.Text.Encoding.GetEncoding(51932).GetBytes(
            "00000030" +
            "ars-800 " +
            "ars-pc " +
            " " +
            "88888" + Chr(0))
            NStream4.Send(sendbyte1)
            NStream4.Receive(recebyte1)
            NStream4.Shutdown(SocketShutdown.Both)
            NStream4.Close()
        Catch ex As Exception
            lan_result = 1
        End Try
        If lan_result = 0 Then
            st_addr = "　監視　用ポート  ＬＡＮ接続：ＯＫ"
            ListBox1.Items.Add(st_addr)
        Else
            st_addr = "　監視　用ポート　ＬＡＮ接続：ＮＧ"
            ListBox1.Items.Add(st_addr)
        End If
' Shared exit for the duplicate-port case, reached after the warning without any probe.
next_hantei:
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Opens the help PDF in the help folder under the application path through
        ' f4.pdf_file_open.
        Call f4.pdf_file_open(_Application_StartupPath + "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    ''' <summary>
    ''' The two print globals are set before Form52 is shown modally, and the dialog is disposed
    ''' once it closes.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        '******************************************************************************
        '* 印刷処理
        '******************************************************************************
        print_mode = 2
        print_select_mode = 1
        Dim f3 As New Form52
        f3.ShowDialog()
        f3.Dispose()
    End Sub
End Class
