' Handles the one-touch recording and mail button on the main form, and returns the form to an
' offline, logged-out state. On mouse-up, the button image is restored and an optional password
' dialog can be required. In LAN mode with an active login, the shared state code _joutai can
' refuse the operation. Otherwise, command 10401 is posted to the LAN worker thread through
' lan_rqcommand, and the handler polls until the thread clears it, then reads lan_result.
' log_out_dsp_set reverts the display, reapplies security items through pass_set_int and rereads
' the LAN mode through lan_settei_set.
Imports AxWAVEINTERFACELib
Imports System.Threading
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports JpnKanaConvHelper
Imports System.Runtime.CompilerServices
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub PictureBox4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox4.MouseUp
        ' The image is swapped before any check, so the button's pressed look is undone even when
        ' the action is then refused.
        set_pic_image(PictureBox4, _Application_StartupPath & "\bmp\ワンタッチ録音メール有効.jpg")

        If pc_tsuuchi_sel = True Then
' The dialog sets security_tsuuchi or cancel_rq. A failed entry with cancel_rq 0 shows an OK-only
' prompt and jumps back here to reopen the dialog, so the loop runs until success or cancel.
syokika_pass2:
            Dim f29 As New Form29
            f29.ShowDialog()
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' on each pass of the loop.
            f29.Dispose()
            If security_tsuuchi = True Then
            ElseIf cancel_rq = 0 Then
                Dim ans As DialogResult = MessageBox.Show("もう一度、パスワードを入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If ans = DialogResult.OK Then
                    GoTo syokika_pass2
                End If
                Exit Sub
            Else
                Exit Sub
            End If
        End If
        ' Offline, or without a login, the state checks and LAN command are skipped and the key
        ' menu starts directly.
        If lan_mode <> 0 AndAlso lan_log <> 0 Then
            ' A nonzero key_menu_pass means a key menu sequence is already running, so the press
            ' jumps to kami and leaves the counter and Timer2 untouched.
            If key_menu_pass = 0 Then
                'もしログインボタンを押された後だったら禁止
                If _joutai = 10 Then
                    'ログインされた他のＰＣがアクセスしています。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("ログインされた他のＰＣがアクセスしています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    ' Every state message is OK-only, so each listed state always exits. States
                    ' not listed, such as 1, 4 or 9, fall through to the checks below.
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 11 Then
                    'ログインされたＰＣで設定変更しています。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("ログインされたＰＣで設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 12 Then
                    'ＡＲＳ－８００で設定変更しています。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 13 Then
                    'ＯＳＢ装置よりアクセスされています。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("ＯＳＢ装置よりアクセスされています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 7 Then
                    'タイマー通知待機中です。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("タイマー通知待機中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 5 Or _joutai = 6 Then
                    '通知中です。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 14 Then
                    'ログインしている他のＰＣがあります。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("ログインしている他のＰＣがあります。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 15 Then
                    'ＡＲＳ－８００で設定変更しています。
                    Dim ans As DialogResult = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 0 Then
                    'ＡＲＳ－８００で設定変更しています。
                    Dim ans As DialogResult = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 2 Or _joutai = 3 Or _joutai = 8 Then
                    'ＡＲＳ－８００操作中です。
                    Dim ans As DialogResult = MessageBox.Show("ＡＲＳ－８００操作中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 16 Or _joutai = 17 Then
                    '通知終了しています。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("通知終了しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                ElseIf _joutai = 18 Then
                    'ダイレクト通知中です。操作できません。
                    Dim ans As DialogResult = MessageBox.Show("ダイレクト通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.OK Then
                        Exit Sub
                    End If
                End If
                ' A nonzero _rnkts_joutai lets the user choose: Yes continues, No abandons the
                ' press.
                If _rnkts_joutai <> 0 Then
                    Dim ans As DialogResult = MessageBox.Show("連結時のエラーが発生しています。通知を継続しますか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                    If ans = DialogResult.Yes Then
                    ElseIf ans = DialogResult.No Then
                        Exit Sub
                    End If
                End If

                ' Any request already posted to the LAN thread must finish first, because
                ' lan_rqcommand holds only one command. Join(100) blocks the UI thread for up to
                ' 100 ms per turn while polling.
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While

                sousa_key_menu = 1

                ' CInt("10401") yields 10401. A nonzero value hands the request to the LAN thread,
                ' which resets it to 0 when done, ending the wait below.
                lan_rqcommand = CInt("10401")
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While

                ' A result of 1401 asks for the initial settings to be checked. A result of 255 is
                ' handled as a dropped connection: it is closed and the form switches to offline.
                ' Any other nonzero value only reports that the operation cannot proceed.
                If lan_result = 1401 Then
                    Dim ans As DialogResult = MessageBox.Show("初期設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                ElseIf lan_result <> 0 Then
                    Dim ans As DialogResult = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If lan_result = 255 Then
                        f21.lan_close_shori()
                        log_out_dsp_set()
                        Exit Sub
                    End If
                    Exit Sub
                End If
            Else
                GoTo kami
            End If
        End If

        key_menu_cnt = 0
        ' These values are set before Timer2 is enabled, so its first tick, which runs on the UI
        ' thread after this handler returns, sees the new values.
        key_menu_pass = 6

        Timer2.Enabled = True
kami:

    End Sub

    ''' <summary>
    ''' When f25.pc_pass_koumoku returns True, the security items for modes 0 to 3 are applied and
    ''' security_ becomes True. Any other mode value applies nothing but still sets security_ True.
    ''' </summary>
    Public Sub pass_set_int()
        If f25.pc_pass_koumoku() Then
            Select Case security_mode
                Case 0
                    f52.security_item_set(0)
                Case 1
                    f52.security_item_set(1)
                Case 2
                    f52.security_item_set(2)
                Case 3
                    f52.security_item_set(3)
            End Select
            security_ = True
        Else
            security_ = False
        End If
    End Sub

    ''' <summary>
    ''' Unlike pass_set_int, mode 0 applies nothing here.
    ''' </summary>
    Public Sub pass_dsp()
        If security_mode <> 0 Then
            f52.security_item_set(security_mode)
        End If
    End Sub

    ''' <summary>
    ''' TextBox3 and TextBox2 take the file names before those variables are cleared near the end,
    ''' so the boxes keep the last names shown. Update paints the offline images immediately, before
    ''' the modal message box blocks the UI thread.
    ''' </summary>
    Public Sub log_out_dsp_set()
        lan_onsei_sel = 0
        lan_log = 0
        form1_dsp.Focus()
        set_pic_image(PictureBox13, _Application_StartupPath & "\bmp\オフライン.jpg")
        PictureBox13.Update()
        Label1.Visible = False
        TextBox4.Visible = False
        set_pic_image(PictureBox6, _Application_StartupPath & "\bmp\通知無効.bmp")
        set_pic_image(PictureBox4, _Application_StartupPath & "\bmp\ワンタッチ録音メール無効.jpg")
        PictureBox6.Update()
        PictureBox4.Update()
        TextBox3.Text = app_filename_form
        TextBox2.Text = app_filecal_form
        pass_set_int()
        key_menu_pass = 0
        key_menu_cnt = 0
        ' timer_kidou stays set only when the state was 7, the timer-notification wait.
        If _joutai = 7 Then
            timer_kidou = True

        Else
            timer_kidou = False
        End If
        PictureBox13.Refresh()
        PictureBox6.Refresh()
        PictureBox4.Refresh()
        Dim ans As DialogResult = MessageBox.Show("ＡＲＳ－８００側もしくはファイアウォールなどによる原因でログアウトされました。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        app_filename_form = ""
        app_filecal_form = ""
        ' The database and LAN settings are reloaded after the user acknowledges the logout. The
        ' buttons are then disabled, so no press is handled until they are enabled again.
        app_database_initial()
        lan_settei_set()
        PictureBox6.Enabled = False
        PictureBox4.Enabled = False
    End Sub

    Public Sub lan_settei_set()

        ' The settings database is opened from the application startup folder.
        f48.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
        f48.ＬＡＮ設定Adapter1.Fill(f48.LAN_DataSet, "ＬＡＮ設定")
        ' Only row 0 is read. An empty table makes this line throw.
        lan_mode = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定")
        ' The dataset is cleared so that the next Fill starts empty and row 0 holds fresh data.
        f48.LAN_DataSet.Clear()
        f48.OleDbConnection1.Close()
        lan_password = ""

    End Sub

End Class
