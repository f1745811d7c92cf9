' Handles the mouse events of three picture-box buttons on the main form: settings and
' registration, results and totals, and exit. Each release handler swaps the button bitmap and may
' ask for a password through Form29. When LAN communication is on, it refuses the press while the
' shared _joutai state shows the device busy or while a press is already pending. The settings and
' results buttons also post request 10401 to the LAN thread, waiting on lan_rqcommand before and
' after, and then check lan_result. Every accepted press resets key_menu_cnt, stores a button code
' of 1, 2 or 3 in key_menu_pass and enables Timer2.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button code of the accepted press: 1 for settings, 2 for results, 3 for exit. While it is
    ''' nonzero, the LAN path of each release handler here returns at once, so a second press cannot
    ''' post another request.
    ''' </summary>
    Dim key_menu_pass As Integer
    ''' <summary>
    ''' Set to 0 on every accepted press, just before Timer2 is enabled.
    ''' </summary>
    Dim key_menu_cnt As Integer

    Friend WithEvents PictureBox10 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents Timer2 As Timer

    '設定･登録 ボタン
    Private Sub PictureBox8_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox8.MouseUp
        Dim ans As DialogResult

        ' Restores the unpressed bitmap before any check, so the button looks released even when
        ' the press is refused.
        set_pic_image(PictureBox8, _Application_StartupPath & "\bmp\設定・登録 淵なし.bmp")

        ' Without LAN communication, the state checks and the server request are skipped and the
        ' press is accepted straight away, even if key_menu_pass is already set.
        If lan_mode = 0 Or lan_log = 0 Then 'ＬＡＮ通信なし
            GoTo jump2
        End If
        If key_menu_pass <> 0 Then
            Exit Sub
        End If

        ' Each _joutai value below is a state in which settings cannot be opened, so a warning is
        ' shown and the handler returns. Unlike the results button, state 10 is refused here too.
        If _joutai = 10 Then
            ans = MessageBox.Show("ログインされた他のＰＣがアクセスしています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 11 Then
            ans = MessageBox.Show("ログインされたＰＣで設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 12 Then
            ans = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 13 Then
            ans = MessageBox.Show("ＯＳＢ装置よりアクセスされています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 7 Then
            ans = MessageBox.Show("タイマー通知待機中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 5 Or _joutai = 6 Then
            ans = MessageBox.Show("通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 14 Then
            ans = MessageBox.Show("ログインしている他のＰＣがあります。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 15 Then
            ans = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 0 Then
            ans = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 2 Or _joutai = 3 Or _joutai = 8 Then
            ans = MessageBox.Show("ＡＲＳ－８００操作中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 16 Or _joutai = 17 Then
            ans = MessageBox.Show("通知終了しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 18 Then
            ans = MessageBox.Show("ダイレクト通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
jump1:
        ' Waits for any earlier request to clear. Join(100) blocks the UI thread for up to 100 ms
        ' on each pass until lan_rqcommand reads 0.
        Do While lan_rqcommand <> 0
            lan_thread.Join(100)
        Loop

        ' The menu code is set before the command string is posted; the results button sends 2
        ' with the same command 10401.
        sousa_key_menu = 3
        lan_rqcommand = "10401"
        ' lan_result is read only after lan_rqcommand has dropped back to 0 again.
        Do While lan_rqcommand <> 0
            lan_thread.Join(100)
        Loop

        ' Any nonzero result refuses the press. For example, a result of 1 only warns, while 255,
        ' a failed exchange, also closes the LAN link through f21 and sets the logged-out display.
        If lan_result <> 0 Then
            ans = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If lan_result = 255 Then  '通信失敗
                f21.lan_close_shori()
                log_out_dsp_set()
                Exit Sub
            End If
            Exit Sub
        End If
        '-----------------------------------------------------
jump2:

        ' Reaching this point, the press is accepted. The counter is reset, button code 1 is
        ' stored, and Timer2 is started.
        key_menu_cnt = 0
        key_menu_pass = 1

        Timer2.Enabled = True
    End Sub

    '結果　・　集計 ボタン   (押)
    Private Sub PictureBox7_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox7.MouseDown
        ' Shows the pressed bitmap while the mouse button is down; MouseUp restores the normal
        ' one.
        set_pic_image(PictureBox7, _Application_StartupPath & "\bmp\結果・集計 押下 淵なしver2.bmp")
    End Sub

    '結果　・　集計　ボタン
    Private Sub PictureBox7_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox7.MouseUp
        Dim ans As DialogResult
        '集計メニュー-------------------------------------------
        set_pic_image(PictureBox7, _Application_StartupPath & "\bmp\結果・集計 淵なしver2.bmp")

        ' When results entry on the PC is selected, Form29 asks for a password and the prompt
        ' repeats until security_kekka is True. A nonzero cancel_rq leaves without going further.
        If pc_kekka_sel = True Then 'ＰＣにて入力 
kekka_re:
            Dim openForm As New Form29()
            openForm.ShowDialog()                       'パスワード入力 
            openForm.Dispose()
            If security_kekka = True Then GoTo kekka_ok
            If cancel_rq <> 0 Then Exit Sub
            ans = MessageBox.Show("もう一度、パスワードを入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If ans = vbOK Then
                GoTo kekka_re
            Else
                Exit Sub
            End If
        End If
kekka_ok:

        ' Without LAN, a correct password or no password step leads straight to acceptance.
        If lan_mode = 0 Or lan_log = 0 Then 'ＬＡＮ通信なし 
            GoTo jump2
        End If

        If key_menu_pass <> 0 Then
            Exit Sub
        End If

        ' State 10 is not refused for results: the handler goes straight to the server request.
        If _joutai = 10 Then
            GoTo jump1
        End If
        If _joutai = 11 Then
            ans = MessageBox.Show("ログインされたＰＣで設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 12 Then
            ans = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 13 Then
            ans = MessageBox.Show("ＯＳＢ装置よりアクセスされています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 7 Then
            ans = MessageBox.Show("タイマー通知待機中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 5 Or _joutai = 6 Then
            ans = MessageBox.Show("通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 14 Then
            ans = MessageBox.Show("ログインしている他のＰＣがあります。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 15 Then
            ans = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 0 Then
            ans = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 2 Or _joutai = 3 Or _joutai = 8 Then
            ans = MessageBox.Show("ＡＲＳ－８００操作中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 16 Or _joutai = 17 Then
            ans = MessageBox.Show("通知終了しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
        If _joutai = 18 Then
            ans = MessageBox.Show("ダイレクト通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If ans = vbOK Then
                Exit Sub
            End If
            GoTo jump1
        End If
jump1:
        Do While lan_rqcommand <> 0
            lan_thread.Join(100)
        Loop

        ' Menu code 2 marks this request as coming from the results button.
        sousa_key_menu = 2
        lan_rqcommand = "10401"
        Do While lan_rqcommand <> 0
            lan_thread.Join(100)
        Loop

        ' Same handling as the settings button: 255 closes the link and logs out; any other
        ' nonzero value only warns.
        If lan_result <> 0 Then
            ans = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If lan_result = 255 Then  '通信失敗 
                f21.lan_close_shori()
                log_out_dsp_set()
                Exit Sub
            End If
            Exit Sub
        End If
        '-----------------------------------------------------
jump2:

        key_menu_cnt = 0
        ' Code 2 identifies the results button.
        key_menu_pass = 2

        Timer2.Enabled = True
    End Sub

    '終了 ボタン (押)
    Private Sub PictureBox10_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox10.MouseDown
        ' Pressed bitmap for the exit button while the mouse is down.
        set_pic_image(PictureBox10, _Application_StartupPath & "\bmp\終了 押下 淵なし.bmp")
    End Sub

    '終了 ボタン   
    Private Sub PictureBox10_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox10.MouseUp

        Dim ans As DialogResult
        set_pic_image(PictureBox10, _Application_StartupPath & "\bmp\終了 淵なし.bmp")

        ' This is the same password loop as for results, but it is checked against
        ' security_pc_end. The empty Then branch lets a correct password fall through to the
        ' checks below.
        If pc_pc_end_sel = True Then 'ＰＣにて終了処理
end_re:
            Dim openForm As New Form29()
            openForm.ShowDialog()               'パスワード入力 
            openForm.Dispose()
            If security_pc_end = True Then

            Else
                If cancel_rq <> 0 Then Exit Sub
                ans = MessageBox.Show("もう一度、パスワードを入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                If ans = vbOK Then
                    GoTo end_re
                Else
                    Exit Sub
                End If
            End If
        End If

        ' The exit button sends no request and checks no device state. Without LAN it is accepted
        ' at once; with LAN, only a pending press blocks it.
        If lan_mode = 0 Or lan_log = 0 Then GoTo jump1 'ＬＡＮ通信なし 
        If key_menu_pass <> 0 Then Exit Sub
jump1:

        key_menu_cnt = 0
        ' Code 3 identifies the exit button before Timer2 is enabled.
        key_menu_pass = 3

        Timer2.Enabled = True

    End Sub

End Class
