''' <summary>
''' 初期化項目の選択 (form26 new file, "No" to initialising everything). init_menu(0..6) get the
''' ticked items: 0 初期設定, 1 通知先登録, 2 通知内容 (pager, mail, messages), 3 通知結果・履歴,
''' 4 PC用パスワード, 5 システム設定, 6 ＬＡＮ接続設定. init_kakutei is 1 when Button1 runs the
''' initialisation, 0 when Button2 cancels it.
''' </summary>
Public Class Form101

    Private Sub Form101_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        init_kakutei = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim boxes() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7}
        Dim i, n As Integer
        Dim ret As DialogResult

        n = 0
        For i = 0 To boxes.Length - 1
            If boxes(i).Checked Then n = n + 1
        Next
        If n = 0 Then
            ret = MessageBox.Show("初期化する項目が選択されていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ret = MessageBox.Show("選択した項目を初期化してよろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub

        For i = 0 To boxes.Length - 1
            If boxes(i).Checked Then
                init_menu(i) = 1
            Else
                init_menu(i) = 0
            End If
        Next
        init_kakutei = 1
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        init_kakutei = 0
        Me.Close()
    End Sub
End Class
