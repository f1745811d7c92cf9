''' <summary>
''' When loaded, creates a new Form38 and shows it as this form's MDI child.
''' </summary>
Public Class Form60

    Private Sub Form60_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '子ウィンドウの作成　ｸﾞﾗﾌの再現
        Dim shobj38 As Form38 = New Form38
        shobj38.MdiParent = Me
        shobj38.Show()
    End Sub
End Class
