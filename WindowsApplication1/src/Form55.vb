''' <summary>
''' 個人情報一覧 (Form3 Button13): lists the persons of the 個人情報 table that Form3 hands over in
''' dataset_base1. Display only; fields switched off by the kojin_pc_* display settings stay
''' hidden as in the other lists.
''' </summary>
Public Class Form55

    Private Sub Form55_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim it As ListViewItem
        Dim row As DataRow
        Dim i As Integer

        ListView1.Items.Clear()
        If dataset_base1.Tables.Contains("個人情報") Then
            For i = 0 To dataset_base1.Tables("個人情報").Rows.Count - 1
                row = dataset_base1.Tables("個人情報").Rows(i)
                If row.RowState = DataRowState.Deleted Then Continue For
                it = New ListViewItem(CStr(i + 1))
                it.SubItems.Add(row("管理番号") & "")
                it.SubItems.Add(row("名前") & "")
                it.SubItems.Add(row("所属名") & "")
                it.SubItems.Add(rank_moji(Val(row("呼出ランク") & "")))
                it.SubItems.Add(row("ＩＤ（認証番号）") & "")
                it.SubItems.Add(row("電話番号１") & "")
                it.SubItems.Add(row("メールアドレス１") & "")
                it.SubItems.Add(row("ポケベル番号１") & "")
                it.SubItems.Add(row("住所") & "")
                it.SubItems.Add(row("メモ") & "")
                If Val(row("個人別停止") & "") <> 0 Then
                    it.SubItems.Add("停止")
                Else
                    it.SubItems.Add("")
                End If
                ListView1.Items.Add(it)
            Next
        End If
        Label2.Text = ListView1.Items.Count & "人"

        ' Same display switches as Form19 and Form33.
        If kojin_pc_name = 0 Then ListView1.Columns(2).Width = 0
        If kojin_pc_shozoku = 0 Then ListView1.Columns(3).Width = 0
        If kojin_pc_rank = 0 Then ListView1.Columns(4).Width = 0
        If kojin_pc_IDno = 0 Then ListView1.Columns(5).Width = 0
        If kojin_pc_tel = 0 Then ListView1.Columns(6).Width = 0
        If kojin_pc_mail = 0 Then ListView1.Columns(7).Width = 0
        If kojin_pc_pokebell = 0 Then ListView1.Columns(8).Width = 0
        If kojin_pc_adress = 0 Then ListView1.Columns(9).Width = 0
        If kojin_pc_memo = 0 Then ListView1.Columns(10).Width = 0
    End Sub

    ''' <summary>
    ''' 呼出ランク 1-5 as shown; 6 (and 0) is "なし", as Form104's rank search maps it.
    ''' </summary>
    Private Function rank_moji(ByVal rank As Integer) As String
        If rank >= 1 And rank <= 5 Then
            Return CStr(rank)
        Else
            Return "なし"
        End If
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
