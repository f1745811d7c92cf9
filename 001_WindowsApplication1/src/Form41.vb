''' <summary>
''' 設定.mdb（テスト発信設定、装置１～３×回線１２の３６行）のデータ保持用（Module1 の f15）と、
''' Form63 の子画面「テスト発信設定」。
''' </summary>
Partial Public Class Form41
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.MdiParent.Close()
    End Sub
End Class
