''' <summary>
''' 通知起動中: starts the notification prepared by the calling screen, or attaches to the one the
''' device is running (tsuchi_kidou = 3, notify menu while notifying), through the LAN thread.
''' The start request follows tsuuchi_mode (one-touch 30101, manual 30201, per-information 30301
''' and their one-touch recording forms 30511-30513); then 40100 reads the running notification
''' (kind, counts, start time, answer names) for the monitor Form127 opens next. lan_result is 0
''' when both succeeded, otherwise the device's code (3203, 9101-9113, 7000 ...) or 255.
''' Steps run one per Timer1 tick, like Form106/Form107.
''' </summary>
Public Class Form125

    Dim step_no As Integer

    Private Sub Form125_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If tsuchi_kidou = 3 Then
            Label1.Text = "通知内容を読み込んでいます．．．．　　　　　しばらくお待ちください。"
        Else
            Label1.Text = "通知を起動しています．．．．　　　　　　　しばらくお待ちください。"
        End If
        lan_result = 255
        step_no = 0
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Start request for a notification kind, or "" for a kind that has none.
    ''' </summary>
    Friend Shared Function kidou_command(ByVal mode As Byte) As String
        Select Case mode
            Case 1, 13
                Return _p_one_tsuuch_set
            Case 5, 14
                Return _p_manual_tsuuch_set
            Case 2
                Return _p_jouhou_tsuuch_set
            Case 7, 15
                Return _p_recmail_one_tsuuch_set
            Case 8, 16
                Return _p_recmail_manual_tsuuch_set
            Case 4, 17
                Return _p_recmail_jouhou_tsuuch_set
            Case Else
                Return ""
        End Select
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each step waits for a free request slot before posting and for the slot to clear before
        ' reading lan_result.
        If lan_rqcommand <> 0 Then Exit Sub

        Select Case step_no
            Case 0
                If tsuchi_kidou = 3 Then
                    ' Attaching to a running notification: nothing to start.
                    step_no = 2
                Else
                    Dim cmd As String = kidou_command(tsuuchi_mode)
                    If cmd = "" Then
                        kidou_end()
                        Exit Sub
                    End If
                    Label2.Text = "通知起動要求"
                    lan_rqcommand = cmd
                    step_no = 1
                End If
            Case 1
                If lan_result <> 0 Then
                    kidou_end()
                    Exit Sub
                End If
                step_no = 2
            Case 2
                Label2.Text = "通知内容要求"
                lan_rqcommand = _p_tsuuch_naiyou
                step_no = 3
            Case Else
                kidou_end()
        End Select
    End Sub

    Private Sub kidou_end()
        Timer1.Enabled = False
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
