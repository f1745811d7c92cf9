''' <summary>
''' When this form loads, it opens a new Form21 as an MDI child inside it.
''' </summary>
Public Class Form56

    Private Sub Form56_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form21
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
