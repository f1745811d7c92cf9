''' <summary>
''' インポート: Form16 opens inside this borderless host.
''' </summary>
Public Class Form76

    Private Sub Form76_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form16
        ' MdiParent is set before Show so the child opens inside this host; the child closes the
        ' host with Me.MdiParent.Close().
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
