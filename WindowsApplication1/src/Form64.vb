''' <summary>
''' When loaded, creates a new Form42 and shows it as this form's MDI child.
''' </summary>
Public Class Form64
    Private Sub Form64_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '子ウィンドウの作成　ｸﾞﾗﾌの再現
        Dim shobj As Form42 = New Form42
        shobj.MdiParent = Me
        shobj.Show()

    End Sub
End Class
