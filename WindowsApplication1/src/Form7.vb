''' <summary>
''' 結果・集計: Form9 (the result list) opens inside this borderless host.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form9
        ' MdiParent is set before Show so the child opens inside this host; the child closes the
        ' host with Me.MdiParent.Close().
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
