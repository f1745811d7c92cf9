''' <summary>
''' ファイル管理: form26 (ファイル) opens inside this borderless host.
''' </summary>
Public Class Form74

    Private Sub Form74_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form26
        ' MdiParent is set before Show so the child opens inside this host; the child closes the
        ' host with Me.MdiParent.Close().
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
