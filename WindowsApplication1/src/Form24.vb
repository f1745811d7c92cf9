''' <summary>
''' グループ通知: Form27 (マニュアル通知) opens inside this borderless host; it sets cancel_rq.
''' </summary>
Public Class Form24

    Private Sub Form24_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form27
        ' MdiParent is set before Show so the child opens inside this host; the child closes the
        ' host with Me.MdiParent.Close().
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
