''' <summary>
''' When this form loads, it opens a new Form46 as an MDI child inside it.
''' </summary>
Public Class Form58

    Private Sub Form58_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim nForm As New Form46
        nForm.MdiParent = Me
        nForm.Show()
    End Sub
End Class
