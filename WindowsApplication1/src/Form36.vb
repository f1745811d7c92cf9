''' <summary>
''' 終了確認 while logged in over LAN (Form1.app_end_shori). Button1 asks for a logout
''' (app_end_rq = 1), Button2 for ending the application (app_end_rq = 2); Button3 cancels with
''' cancel_rq = 1, and the caller then does nothing.
''' </summary>
Public Class Form36

    Private Sub Form36_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The dialog has no control box, so it only closes through its buttons.
        cancel_rq = 1
        app_end_rq = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        app_end_rq = 1
        cancel_rq = 0
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        app_end_rq = 2
        cancel_rq = 0
        Me.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cancel_rq = 1
        Me.Close()
    End Sub
End Class
