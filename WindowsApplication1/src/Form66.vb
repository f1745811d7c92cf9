''' <summary>
''' On load, creates a Form28 and shows it as an MDI child, which needs this form to be an MDI
''' container.
''' </summary>
Public Class Form66
    Private Sub Form66_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim f As New Form28
        f.MdiParent = Me
        f.Show()
    End Sub
End Class
