''' <summary>
''' When loaded, shows a new Form44 as this form's MDI child.
''' </summary>
Public Class Form80

    Private Sub Form80_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim frm As New Form44
        frm.MdiParent = Me
        frm.Show()
    End Sub
End Class
