''' <summary>
''' 結論
''' </summary>
Public Class Form124

    Private Sub Form124_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dotou As New Form18
        ' Set before Show so Form18 opens nested inside this form, not separately.
        dotou.MdiParent = Me
        dotou.Show()
    End Sub
End Class
