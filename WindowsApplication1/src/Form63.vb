''' <summary>
''' When loaded, creates a new Form41 and shows it as this form's MDI child.
''' </summary>
Public Class Form63
    Private Sub Form63_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '子ウィンドウの作成　ｸﾞﾗﾌの再現
        Dim shobj As Form41 = New Form41
        shobj.MdiParent = Me
        shobj.Show()

    End Sub
End Class
