''' <summary>
''' When loaded, shows a new Form23 as this form's MDI child window.
''' </summary>
Public Class Form81

    Private Sub Form81_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim frm As New Form23
        frm.MdiParent = Me
        frm.Show()
    End Sub
End Class
