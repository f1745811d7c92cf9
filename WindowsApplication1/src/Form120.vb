''' <summary>
''' 下顎下点
''' </summary>
Public Class Form120

    Private Sub Form120_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sjk As New Form19
        ' Set before Show so the new form opens inside this form's window.
        sjk.MdiParent = Me
        sjk.Show()
    End Sub
End Class
