''' <summary>
''' 通知停止 while the device is calling or answering (Form6 stop button). Button1 ends the
''' notification once the calls under way are over (30701), Button2 ends it at once (30702);
''' Button3 leaves it running.
''' </summary>
Public Class Form50

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        tsuuchi_stop(_p_tsuuch_wait_end)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        tsuuchi_stop(_p_tsuuch_kyousei_end)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Posts the stop request the way Form6's own stop button does: wait for the slot and for
    ''' the voice receive to pause, hold tsuuchi_kaisen_onoff while the request runs, then read
    ''' lan_result. 3704 means the remote control is in use.
    ''' </summary>
    Private Sub tsuuchi_stop(ByVal cmd As String)
        Dim ret As DialogResult

        Button1.Enabled = False
        Button2.Enabled = False
        Button3.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        While lan_rqcommand <> 0 Or msg_lan_kinsi_rq1 <> 0
            lan_thread.Join(100)
        End While
        tsuuchi_kaisen_onoff = 1
        lan_rqcommand = cmd
        While lan_rqcommand <> 0
            lan_thread.Join(100)
        End While
        tsuuchi_kaisen_onoff = 0
        Me.Cursor = Cursors.Default

        If lan_result = 3704 Then
            ret = MessageBox.Show("リモコン操作中です。通知終了できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf lan_result <> 0 Then
            ret = MessageBox.Show("通知を停止できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
        Me.Close()
    End Sub
End Class
