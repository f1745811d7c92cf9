''' <summary>
''' When this form loads, it opens a new Form35 as an MDI child inside it.
''' </summary>
Public Class Form57

    Private Sub Form57_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form35
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
