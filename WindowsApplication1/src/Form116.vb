''' <summary>
''' 情報別通知登録 ＜グループ選択＞: Form33 opens inside this borderless host.
''' </summary>
Public Class Form116

    Private Sub Form116_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form33
        ' MdiParent is set before Show so the child opens inside this host; the child closes the
        ' host with Me.MdiParent.Close().
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
