''' <summary>
''' ワンタッチ.mdb（ワンタッチ情報・ワンタッチ_グループ情報）のデータ保持用（Module1 の f42）と、
''' Form123 の子画面「ワンタッチ登録」。画面は f42 のデータを使い、グループの割付は
''' Form120（Form19 ワンタッチ登録＜グループ選択＞）で行う。
''' </summary>
Partial Public Class Form91
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created on first use in one_teisi_suu and kept for later calls; the Form6 instance is never
    ''' shown and serves only for its one_teisi_suu.
    ''' </summary>
    Private one_keisan As Form6                 '停止人数計算用（表示しない）

    ''' <summary>
    ''' ワンタッチ（行 one_ofs）の停止人数を返す。計算は Form6.one_teisi_suu と同じなので、それを使う。
    ''' </summary>
    Public Function one_teisi_suu(ByVal one_ofs As Integer) As Integer
        ' The first call creates the Form6 and later calls reuse it, so counting many one-touch
        ' entries builds one form, not one per call.
        If one_keisan Is Nothing Then one_keisan = New Form6
        Return one_keisan.one_teisi_suu(one_ofs)
    End Function

    Private Sub Form91_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        one_list_dsp()
    End Sub

    ''' <summary>
    ''' ワンタッチ 1～60 の一覧を表示する。
    ''' </summary>
    Private Sub one_list_dsp()
        Dim i As Integer
        Dim itm As ListViewItem

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        ' Both DataSets are cleared before Fill so that the positional lookups below, Rows(i) and
        ' Rows(no * 20 + i), index only the rows of this load.
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        ListView1.Items.Clear()
        ' Rows 0 to 59 are read by position, so ワンタッチ情報 needs at least 60 rows; list item i is row
        ' i, which Button1_Click relies on when it uses the selected index as the row offset.
        For i = 0 To 59
            With f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(i)
                itm = New ListViewItem(CStr(.Item("ワンタッチ番号")))
                itm.SubItems.Add(.Item("ワンタッチ名") & "")
                itm.SubItems.Add(CStr(.Item("グループ設定数")))
                itm.SubItems.Add(CStr(.Item("人数制限全数")))
            End With
            ListView1.Items.Add(itm)
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        If ListView1.SelectedItems.Count <> 0 Then
            TextBox1.Text = ListView1.SelectedItems(0).SubItems(1).Text
        End If
    End Sub

    ''' <summary>
    ''' 選択したワンタッチのグループを Form120 で割り付け、名前とグループをワンタッチ.mdb に保存する。
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim i, no, suu As Integer

        If ListView1.SelectedItems.Count = 0 Then
            MessageBox.Show("ワンタッチを選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' The list index is the row offset: selecting the fifth item gives no = 4, one_touch_no =
        ' 5 and group rows 80 to 99.
        no = ListView1.SelectedItems(0).Index

        'Form19 に渡す：ワンタッチ番号・名前・設定済みグループ
        one_touch_no = no + 1
        one_touch_name = TextBox1.Text
        ' ワンタッチ_グループ情報 keeps 20 consecutive rows per one-touch entry, starting at row no * 20.
        For i = 0 To 19
            one_group_field(i) = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(no * 20 + i).Item("グループ情報") & ""
        Next
        dataset_base1 = f42.ワンタッチ_グループDataSet
        'Form19 はグループ設定（人数制限　RQ など）を f27 から読むので、読み込んでおく
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ内容DataSet.Clear()
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        Dim frm As New Form120
        frm.ShowDialog()
        frm.Dispose()
        ' Form120 works on dataset_base1, so whatever DataSet it leaves there is the one saved
        ' below.
        f42.ワンタッチ_グループDataSet = dataset_base1

        '割り付けられたグループ（one_group_field）を保存
        suu = 0
        For i = 0 To 19
            f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(no * 20 + i).Item("グループ情報") = one_group_field(i) & ""
            ' suu counts the comma-separated items over all 20 fields, e.g. "3,5" and "7" give 3;
            ' empty fields are skipped because Split on "" still returns one element.
            If one_group_field(i) <> "" Then suu += one_group_field(i).Split(","c).Length
        Next
        f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("ワンタッチ名") = TextBox1.Text
        f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("グループ設定数") = suu
        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        '人数制限全数とタイマーの設定人数を計算し直す
        f51.one_all_group_kojin_keisan()
        settei_henkou = 2
        If lan_mode <> 0 And lan_log <> 0 Then
            app_koumoku_sel_rq(3) = 1
        End If

        ' Reloading rebuilds the list and drops the selection; selecting item no again fires
        ' SelectedIndexChanged, which puts the saved name back in TextBox1.
        one_list_dsp()
        ListView1.Items(no).Selected = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()
        f42.OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub
End Class
