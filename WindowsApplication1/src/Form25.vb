''' <summary>
''' 装置用データ (memory card) confirmation for Form5's export and Form16's import: lists the
''' items chosen in file_select and asks before the folder is picked. port_rq tells the direction
''' (1 export, 0 import). Cancel leaves file_cancel = 1, which abandons the job.
''' </summary>
Public Class Form25

    Private Sub Form25_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim koumoku() As String = {"初期設定", "通知先登録", "メッセージ", "ポケベル", "メール", "履歴", "通知結果"}
        Dim i As Integer

        file_cancel = 1
        If port_rq = 1 Then
            Me.Text = "エクスポート　＜装置用データ＞"
            Label1.Text = "次の項目をメモリーカードへ出力します。よろしいですか？"
        Else
            Me.Text = "インポート　＜装置用データ＞"
            Label1.Text = "次の項目をメモリーカードから入力します。登録内容は置き換えられます。よろしいですか？"
        End If
        ListBox1.Items.Clear()
        For i = 0 To koumoku.Length - 1
            If file_select(i) <> 0 Then
                ListBox1.Items.Add("　" & koumoku(i))
            End If
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        file_cancel = 0
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        file_cancel = 1
        Me.Close()
    End Sub
End Class
