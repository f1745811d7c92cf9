''' <summary>
''' 下顎
''' </summary>
Public Class Form121

    Private Sub Form119_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim count As New Form13
        ' Assigned before Show, so Form13 opens as a child inside this window.
        count.MdiParent = Me
        count.Show()
    End Sub
End Class
