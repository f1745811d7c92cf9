''' <summary>
''' アナログ
''' </summary>
Public Class Form123

    Private Sub Form123_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ana As New Form91
        ' Set before Show so Form91 opens embedded as an MDI child here.
        ana.MdiParent = Me
        ana.Show()
    End Sub
End Class
