''' <summary>
''' 上顎下点
''' </summary>
Public Class Form122

    Private Sub Form122_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sjk As New Form14
        ' Parenting happens before Show, so Form14 appears within this container.
        sjk.MdiParent = Me
        sjk.Show()
    End Sub
End Class
