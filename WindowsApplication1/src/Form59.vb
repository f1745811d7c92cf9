''' <summary>
''' When this form loads, it opens a new Form37 as an MDI child inside it.
''' </summary>
Public Class Form59

    Private Sub Form59_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form37
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
