''' <summary>
''' 情報別通知登録 (Form99, from Form30 Button8): the six information boxes of 情報別.mdb — their
''' names (情報別名) and, per box, ten recipients (通知先) with name, settings (情報別設定) and
''' groups (情報別グループ). A recipient is edited in Form34 (which opens Form116 for the groups)
''' through the globals jouhou_step, jouhou_1_name_field, jouhou2_step(0) and the jouhou_2_*
''' fields; this screen copies them in before and back after. Button3 saves 情報別.mdb.
''' </summary>
Public Class Form93

    Const JOUHOU_MAX As Integer = 6
    Const TSUUCHISAKI_MAX As Integer = 10
    ''' <summary>
    ''' Settings text given to a recipient whose 設定 column is empty before Form34 opens.
    ''' </summary>
    Const SETTEI_SHOKI As String = "1,1,1,1,1,1,1,0,0,6,71"
    ''' <summary>
    ''' Stays -1 until jouhou_dsp shows a box; Button1 and Button2 do nothing while it is negative.
    ''' </summary>
    Dim jou_sel As Integer = -1
    ''' <summary>
    ''' True when the in-memory rows differ from 情報別.mdb; Button1 and Button2 set it, Load and
    ''' Button3 clear it, and it decides whether Button3 saves and Button5 asks before leaving.
    ''' </summary>
    Dim henkou As Boolean

    Private Sub Form93_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim it As ListViewItem

        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別名DataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()
        ' Row i of each of the three tables is box i; every lookup below is by position, so the
        ' tables must keep at least six rows in the same order.
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        ListView1.Items.Clear()
        For i = 0 To JOUHOU_MAX - 1
            it = New ListViewItem(CStr(i + 1))
            it.SubItems.Add("")
            it.SubItems.Add("")
            ' The item is added before jouhou_list_set(i) runs, because that method writes into
            ' ListView1.Items(i).SubItems(1) and (2).
            ListView1.Items.Add(it)
            jouhou_list_set(i)
        Next
        ' The ten recipient rows are made once here; jouhou_dsp only rewrites their texts when
        ' another box is shown.
        ListView2.Items.Clear()
        For i = 0 To TSUUCHISAKI_MAX - 1
            it = New ListViewItem(CStr(i + 1))
            it.SubItems.Add("")
            it.SubItems.Add("")
            ListView2.Items.Add(it)
        Next
        henkou = False
        ListView1.Items(0).Selected = True
        ' Sets jou_sel to 0 and fills the recipient list, so the buttons act on box 1 from the
        ' start.
        jouhou_dsp(0)
    End Sub

    Private Function zen(ByVal n As Integer) As String
        ' Column names use full-width digits: 1 gives "１" and 10 gives "１０", so recipient 10's
        ' name column is 通知先１０名.
        Return StrConv(CStr(n), VbStrConv.Wide)
    End Function

    Private Function mei_row(ByVal i As Integer) As DataRow
        Return f9.情報別名DataSet.Tables("情報別名").Rows(i)
    End Function

    Private Function settei_row(ByVal i As Integer) As DataRow
        Return f9.情報別設定DataSet.Tables("情報別設定").Rows(i)
    End Function

    Private Function group_row(ByVal i As Integer) As DataRow
        Return f9.情報別グループDataSet.Tables("情報別グループ").Rows(i)
    End Function

    ''' <summary>
    ''' Group count of recipient k (0-based) of box i; 情報別グループ holds three columns per
    ''' recipient after シリアル番号: count, field 1, field 2.
    ''' </summary>
    Private Function group_suu(ByVal i As Integer, ByVal k As Integer) As Integer
        ' Recipient k's count is column 1 + 3k, e.g. k = 0 is column 1 and k = 9 is column 28; Val
        ' of an empty value gives 0.
        Return CInt(Val(group_row(i).Item(1 + 3 * k) & ""))
    End Function

    Private Sub jouhou_list_set(ByVal i As Integer)
        Dim k, n As Integer
        For k = 0 To TSUUCHISAKI_MAX - 1
            ' n counts the recipients whose group count is not zero, not the groups themselves;
            ' that number is shown as the box's second column.
            If group_suu(i, k) <> 0 Then n = n + 1
        Next
        ListView1.Items(i).SubItems(1).Text = mei_row(i)("情報名") & ""
        ListView1.Items(i).SubItems(2).Text = CStr(n)
    End Sub

    Private Sub jouhou_dsp(ByVal i As Integer)
        Dim k As Integer
        jou_sel = i
        Label2.Text = CStr(i + 1)
        TextBox1.Text = mei_row(i)("情報名") & ""
        For k = 0 To TSUUCHISAKI_MAX - 1
            ListView2.Items(k).SubItems(1).Text = mei_row(i)("通知先" & zen(k + 1) & "名") & ""
            ListView2.Items(k).SubItems(2).Text = CStr(group_suu(i, k))
        Next
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' With no item selected nothing is shown, so deselecting alone leaves the current box on
        ' screen.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        jouhou_dsp(ListView1.SelectedItems(0).Index)
    End Sub

    ' 情報名設定
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        If jou_sel < 0 Then Exit Sub
        If f26.str_check(TextBox1.Text) <> 0 Then
            ret = MessageBox.Show("情報名の入力で使用できない文字があります。 半角カナ ', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Only the in-memory row changes; 情報別.mdb is written only by Button3.
        mei_row(jou_sel)("情報名") = TextBox1.Text
        henkou = True
        jouhou_list_set(jou_sel)
    End Sub

    ' 通知先の設定: Form34 edits the recipient picked in ListView2.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ret As DialogResult
        Dim i, k As Integer

        If jou_sel < 0 Then Exit Sub
        If ListView2.SelectedItems.Count = 0 Then
            ret = MessageBox.Show("通知先を選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        i = jou_sel
        jouhou_step = i + 1
        jouhou_1_name_field = mei_row(i)("情報名") & ""
        ' All ten recipients of the box are copied into the globals, not just the selected one, so
        ' Form34 sees the whole box.
        For k = 0 To TSUUCHISAKI_MAX - 1
            jouhou_2_name_field(k) = mei_row(i)("通知先" & zen(k + 1) & "名") & ""
            jouhou_2_settei_field(k) = settei_row(i)("通知先" & zen(k + 1) & "設定") & ""
            ' When the column is empty the compare below sees a difference, so SETTEI_SHOKI is
            ' written into the row even if Form34 changes nothing.
            If jouhou_2_settei_field(k) = "" Then jouhou_2_settei_field(k) = SETTEI_SHOKI
            jouhou_2_group_suu(k) = group_suu(i, k)
            jouhou_2_group_field(k, 0) = group_row(i).Item(2 + 3 * k) & ""
            jouhou_2_group_field(k, 1) = group_row(i).Item(3 + 3 * k) & ""
        Next
        k = ListView2.SelectedItems(0).Index
        ' jouhou2_step(0) is the 1-based recipient that Form34 edits.
        jouhou2_step(0) = k + 1

        Me.Cursor = Cursors.WaitCursor
        Form23.host_show(New Form34)
        Me.Cursor = Cursors.Default
        ' Form34 fills these DataSets for its lists and leaves them filled.
        f27.グループ内容DataSet.Clear() : f27.OleDbConnection1.Close()
        f45.個人_グループDataSet.Clear() : f45.OleDbConnection1.Close()
        f2.個人情報DataSet.Clear() : f2.OleDbConnection1.Close()
        f16.ポケベル内容_DataSet.Clear() : f16.OleDbConnection1.Close()
        f17.メール内容_DataSet.Clear() : f17.OleDbConnection1.Close()

        ' What Form34 set is copied back; values it left alone are written unchanged.
        If jouhou_2_name_field(k) <> mei_row(i)("通知先" & zen(k + 1) & "名") & "" Or _
           jouhou_2_settei_field(k) <> settei_row(i)("通知先" & zen(k + 1) & "設定") & "" Or _
           jouhou_2_group_suu(k) <> group_suu(i, k) Or _
           jouhou_2_group_field(k, 0) <> group_row(i).Item(2 + 3 * k) & "" Or _
           jouhou_2_group_field(k, 1) <> group_row(i).Item(3 + 3 * k) & "" Then
            mei_row(i)("通知先" & zen(k + 1) & "名") = jouhou_2_name_field(k) & ""
            settei_row(i)("通知先" & zen(k + 1) & "設定") = jouhou_2_settei_field(k) & ""
            group_row(i).Item(1 + 3 * k) = jouhou_2_group_suu(k)
            group_row(i).Item(2 + 3 * k) = jouhou_2_group_field(k, 0) & ""
            group_row(i).Item(3 + 3 * k) = jouhou_2_group_field(k, 1) & ""
            henkou = True
        End If
        jouhou_list_set(i)
        jouhou_dsp(i)
        ' Keeps the edited recipient selected after the texts are rewritten.
        ListView2.Items(k).Selected = True
    End Sub

    ' 保存
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As DialogResult
        If Not henkou Then
            ret = MessageBox.Show("変更がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ret = MessageBox.Show("情報別通知の登録内容を保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' The three tables are written back in turn; nothing is written when henkou is False or
        ' the question is not answered Yes.
        f9.情報別名Adapter1.Update(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
        ' The head counts kept in the settings follow the groups now saved.
        f51.jouhou_all_group_kojin_keisan()
        f27.グループ内容DataSet.Clear() : f27.OleDbConnection1.Close()
        ' The DataSets are refilled from 情報別.mdb after the head counts are recomputed, so the rows
        ' on screen match the saved file in the same row order that jou_sel relies on.
        f9.情報別名DataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
        Me.Cursor = Cursors.Default
        ' Cleared only after the save and reload, so leaving afterwards asks nothing.
        henkou = False
        settei_henkou = 2
        If lan_mode <> 0 And lan_log <> 0 Then
            app_koumoku_sel_rq(3) = 1
        End If
        ret = MessageBox.Show("保存しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' 印刷
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        print_mode = 8
        print_select_mode = 0
        Dim frm52 As New Form52
        frm52.ShowDialog()
        frm52.Dispose()
    End Sub

    ' 戻る
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ret As DialogResult
        If henkou Then
            ret = MessageBox.Show("変更内容が保存されていません。終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ret <> DialogResult.Yes Then Exit Sub
        End If
        ' Releases the data and the connection of f9 before the MDI parent closes.
        f9.情報別名DataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()
        f9.OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The box name is limited to 18 characters as it is typed.
        f2.moji_suu_limit(CType(sender, TextBox), 18)
    End Sub
End Class
