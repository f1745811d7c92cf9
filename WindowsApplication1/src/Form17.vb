''' <summary>
''' Opens a new Form31 as an MDI child window whenever this form loads.
''' </summary>
Public Class Form17

    Private Sub Form17_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim form As New Form31
        form.MdiParent = Me
        form.Show()
    End Sub
End Class
