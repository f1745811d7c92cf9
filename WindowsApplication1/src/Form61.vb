''' <summary>
''' When loaded, creates a new Form39 and shows it as this form's MDI child.
''' </summary>
Public Class Form61
    Private Sub Form61_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '子ウィンドウの作成　ｸﾞﾗﾌの再現
        Dim shobj As Form39 = New Form39
        shobj.MdiParent = Me
        shobj.Show()

    End Sub

End Class
