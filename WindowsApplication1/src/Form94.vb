''' <summary>
''' Opens a Form87 inside this form when it loads.
''' </summary>
Public Class Form94
    '-----------------------------------------------------------------------------
    'フォームロード
    '-----------------------------------------------------------------------------
    Private Sub Form94_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Forms As New Form87
        ' MdiParent is set before Show so the child opens inside this form, which must be an MDI
        ' container.
        Forms.MdiParent = Me
        Forms.Show()
    End Sub

End Class
