Public Class Form99

    'Start from the Form93 screen
    Private Sub Form99_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' MdiParent needs IsMdiContainer True in the designer, else this throws.
        Dim frmScreen1 As Form93 = New Form93 With {.MdiParent = Me}
        frmScreen1.Show()

    End Sub

End Class
