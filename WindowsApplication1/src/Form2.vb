''' <summary>
''' LAN login (Form1.login_out, at start in LAN mode and from the connect button). The password
''' goes into lan_password; f21.log_in_initial opens the four device channels and the connect
''' request 10102, which carries the password, is posted to the LAN thread like every other
''' request. On success lan_log is set and lan_result is 0. Cancel leaves with cancel_rq = 1.
''' </summary>
Public Class Form2

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cancel_rq = 1
        lan_result = 255
        TextBox1.Text = ""
        Label3.Text = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        Dim setsuzoku As Boolean

        Button1.Enabled = False
        Button2.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Label3.Text = "接続しています．．．．"
        Label3.Refresh()

        lan_password = TextBox1.Text
        ' Reads the ＬＡＮ設定 row and connects; lan_result 0 means all four channels are open.
        f21.log_in_initial()
        setsuzoku = (lan_result = 0)
        If setsuzoku Then
            ' The request slot takes one command at a time: wait for it to be free, post, and wait
            ' until the LAN thread has cleared it again. The result is then in lan_result.
            While lan_rqcommand <> 0
                lan_thread.Join(100)
            End While
            lan_rqcommand = _p_setsuzoku
            While lan_rqcommand <> 0
                lan_thread.Join(100)
            End While
            If lan_result <> 0 Then
                ' Refused or no answer: the channels opened above are closed again.
                f21.lan_close_shori()
            End If
        End If
        Me.Cursor = Cursors.Default
        Label3.Text = ""

        If lan_result = 0 Then
            lan_log = 1
            cancel_rq = 0
            Me.Close()
            Exit Sub
        End If

        If Not setsuzoku Then
            ret = MessageBox.Show("ＬＡＮ接続できませんでした。ＬＡＮ接続設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        ElseIf lan_result = 255 Then
            ret = MessageBox.Show("応答がありません。ログインできませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            ret = MessageBox.Show("ログインできませんでした。パスワードを確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        TextBox1.Text = ""
        Button1.Enabled = True
        Button2.Enabled = True
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        lan_password = ""
        cancel_rq = 1
        Me.Close()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = ChrW(13) Then
            e.Handled = True
            Button1.PerformClick()
        End If
    End Sub
End Class
