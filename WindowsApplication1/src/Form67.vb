''' <summary>
''' On load, creates a Form30 and shows it as an MDI child, which needs this form to be an MDI
''' container.
''' </summary>
Public Class Form67
    Private Sub Form67_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim f As New Form30
        f.MdiParent = Me
        f.Show()
    End Sub
End Class
