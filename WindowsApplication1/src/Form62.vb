''' <summary>
''' When loaded, creates a new Form40 and shows it as this form's MDI child.
''' </summary>
Public Class Form62
    Private Sub Form62_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '子ウィンドウの作成　ｸﾞﾗﾌの再現
        Dim shobj As Form40 = New Form40
        shobj.MdiParent = Me
        shobj.Show()

    End Sub
End Class
