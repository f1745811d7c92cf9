''' <summary>
''' PC用パスワード設定: Form8 opens inside this borderless host.
''' </summary>
Public Class Form71

    Private Sub Form71_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form8
        ' MdiParent is set before Show so the child opens inside this host; the child closes the
        ' host with Me.MdiParent.Close().
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
