''' <summary>
''' Consistency check before a notification is opened (Form1, notify menu). fugouri_mode names the
''' kind: 14 group, 13 one-touch, 2 per-information, 3 timer, 15-17 one-touch recording. The check
''' is Form5's fugouri_chk with the registration set the kind uses; it shows its own warning.
''' chekc_result is 1 when a check failed (the caller then gives up), 0 when all passed.
''' </summary>
Public Class Form88

    Private Sub Form88_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A dialog closed before the check has run counts as failed.
        chekc_result = 1
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Cursor = Cursors.Default
        If f43.fugouri_chk(fugouri_sel(fugouri_mode)) Then
            chekc_result = 1
        Else
            chekc_result = 0
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' fugouri_chk's sel for a notification kind: 2 one-touch registration (one-touch and timer,
    ''' which fires one-touch entries), 4 per-information registration, 3 one-touch recording.
    ''' Group notification uses no registration, so 1 runs only the line, remote ID and extension
    ''' checks; any other kind runs every check (0).
    ''' </summary>
    Friend Shared Function fugouri_sel(ByVal mode As Byte) As Byte
        Select Case mode
            Case 13, 3
                Return 2
            Case 2
                Return 4
            Case 15, 16, 17
                Return 3
            Case 14
                Return 1
            Case Else
                Return 0
        End Select
    End Function
End Class
