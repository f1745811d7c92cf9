''' <summary>
''' グループ登録 (Form30 Button7): names the 1000 groups of グループ設定.mdb and assigns the
''' registered persons to them (個人グループ.mdb, one row per member: シリアル番号 = order in the
''' group, 個人情報 = person number, 個人設定 = the person's six channel flags and the stop flag).
''' Edits are kept on the screen until Button6 saves them; Button4 copies a group through Form105
''' (group_no_t/group_name_t in, copy_group_no_t/copy_group_name_t out).
''' </summary>
Public Class Form119

    ''' <summary>
    ''' The table of 1000 groups is read by row position, so グループ設定 must hold at least 1000 rows,
    ''' and row i belongs to group i+1. All four arrays below use the same 0-based group index.
    ''' </summary>
    Const GROUP_MAX As Integer = 1000
    Dim grp_name(GROUP_MAX - 1) As String
    Dim grp_seigen(GROUP_MAX - 1) As Integer
    ''' <summary>
    ''' Member person numbers in display order. On save, list position k becomes シリアル番号 k+1.
    ''' </summary>
    Dim grp_kojin(GROUP_MAX - 1) As List(Of Integer)
    ''' <summary>
    ''' Marks the groups that hozon must write back; all flags are cleared after a save.
    ''' </summary>
    Dim grp_henkou(GROUP_MAX - 1) As Boolean
    ''' <summary>個人設定 of the stored memberships, by "group,person".</summary>
    Dim kojin_settei As New Dictionary(Of String, String)
    ''' <summary>
    ''' Stays -1 until grp_dsp first runs, and every button handler exits while it is -1. Load ends
    ''' with grp_dsp(0), so group 1 is shown at start.
    ''' </summary>
    Dim grp_sel As Integer = -1
    ''' <summary>
    ''' True while any edit is unsaved. Button6 refuses to save and Button7 asks before closing
    ''' based on it.
    ''' </summary>
    Dim henkou As Boolean

    Private Sub Form119_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim row As DataRow
        Dim it As ListViewItem

        ' Each shared form's connection is pointed at its mdb, and each DataSet is cleared before
        ' Fill so reopening this screen does not duplicate rows.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ内容DataSet.Clear()
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        For i = 0 To GROUP_MAX - 1
            row = f27.グループ内容DataSet.グループ設定.Rows(i)
            grp_name(i) = row("グループ名") & ""
            ' Val of an empty or non-numeric value gives 0, so a blank limit reads as 0.
            grp_seigen(i) = CInt(Val(row("人数制限　RQ") & ""))
            grp_kojin(i) = New List(Of Integer)
        Next
        ' Rows with 個人情報 0 are skipped. The sort makes list order follow シリアル番号: rows (group 3,
        ' serial 2, person 7) and (group 3, serial 1, person 4) give grp_kojin(2) = {4, 7}.
        For Each row In f45.個人_グループDataSet.個人_グループ.Select("個人情報 <> 0", "グループ番号 ASC, シリアル番号 ASC")
            i = CInt(row("グループ番号")) - 1
            ' Rows whose group number falls outside 1 to 1000 are ignored.
            If i >= 0 And i < GROUP_MAX Then
                grp_kojin(i).Add(CInt(row("個人情報")))
                ' Keys use the 0-based group index, as in Button4 and hozon.
                kojin_settei(settei_key(i, CInt(row("個人情報")))) = row("個人設定") & ""
            End If
        Next

        ListView3.Items.Clear()
        ' A person's number is their row position + 1. Button1 reads it back from the item text,
        ' and grp_dsp and settei_shoki index row p-1 with it.
        For i = 0 To f2.個人情報DataSet.個人情報.Rows.Count - 1
            row = f2.個人情報DataSet.個人情報.Rows(i)
            it = New ListViewItem(CStr(i + 1))
            it.SubItems.Add(row("名前") & "")
            it.SubItems.Add(row("所属名") & "")
            ListView3.Items.Add(it)
        Next
        ' Columns are hidden by setting their width to 0, so column indexes elsewhere stay valid.
        If kojin_pc_shozoku = 0 Then
            ListView2.Columns(3).Width = 0
            ListView3.Columns(2).Width = 0
        End If
        ' The per-group limit is entered here only when limits are set per group.
        If ninzuu_set_menu = 0 Or ninzuu_naiyou_menu = 0 Then
            Label6.Visible = False
            TextBox2.Visible = False
            ListView1.Columns(3).Width = 0
        End If

        ListView1.BeginUpdate()
        ListView1.Items.Clear()
        ' Three empty subitems are created so grp_list_set can write SubItems(1) to (3).
        For i = 0 To GROUP_MAX - 1
            it = New ListViewItem(CStr(i + 1))
            it.SubItems.Add("")
            it.SubItems.Add("")
            it.SubItems.Add("")
            ListView1.Items.Add(it)
            grp_list_set(i)
        Next
        ListView1.EndUpdate()
        henkou = False
        grp_dsp(0)
    End Sub

    ''' <summary>
    ''' Example: group index 2 and person 15 give "2,15".
    ''' </summary>
    Private Function settei_key(ByVal grp As Integer, ByVal kojin As Integer) As String
        Return grp & "," & kojin
    End Function

    Private Sub grp_list_set(ByVal i As Integer)
        ListView1.Items(i).SubItems(1).Text = grp_name(i)
        ListView1.Items(i).SubItems(2).Text = grp_kojin(i).Count & "人"
        ' The limit column stays blank for a group with no members.
        If grp_kojin(i).Count <> 0 Then
            ListView1.Items(i).SubItems(3).Text = grp_seigen(i) & "人"
        Else
            ListView1.Items(i).SubItems(3).Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows group i (0-based) on the right: name, limit and members.
    ''' </summary>
    Private Sub grp_dsp(ByVal i As Integer)
        Dim it As ListViewItem
        Dim k, p As Integer
        Dim row As DataRow

        grp_sel = i
        Label2.Text = CStr(i + 1)
        TextBox1.Text = grp_name(i)
        TextBox2.Text = CStr(grp_seigen(i))
        ListView2.Items.Clear()
        For k = 0 To grp_kojin(i).Count - 1
            p = grp_kojin(i)(k)
            it = New ListViewItem(CStr(k + 1))
            it.SubItems.Add(CStr(p))
            ' A person number beyond the loaded 個人情報 rows is listed without name or 所属 subitems.
            If p >= 1 And p <= f2.個人情報DataSet.個人情報.Rows.Count Then
                row = f2.個人情報DataSet.個人情報.Rows(p - 1)
                it.SubItems.Add(row("名前") & "")
                it.SubItems.Add(row("所属名") & "")
            End If
            ListView2.Items.Add(it)
        Next
        Label4.Text = grp_kojin(i).Count & "人"
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection is cleared, and then there is no item to show.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        grp_dsp(ListView1.SelectedItems(0).Index)
    End Sub

    ' 追加: the persons picked on the right join the group at its end.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim it As ListViewItem
        Dim p, old_suu As Integer
        Dim ret As DialogResult

        If grp_sel < 0 Then Exit Sub
        If ListView3.SelectedItems.Count = 0 Then
            ret = MessageBox.Show("追加する個人情報を選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The count before the change lets grp_kousin tell whether the old limit covered the whole
        ' group.
        old_suu = grp_kojin(grp_sel).Count
        For Each it In ListView3.SelectedItems
            p = CInt(it.Text)
            ' People already in the group are skipped, so a member never appears twice and Remove
            ' in Button2 removes exactly that person.
            If Not grp_kojin(grp_sel).Contains(p) Then
                grp_kojin(grp_sel).Add(p)
            End If
        Next
        grp_kousin(grp_sel, old_suu)
    End Sub

    ' 削除: the members picked on the left leave the group.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim it As ListViewItem
        Dim del As New List(Of Integer)
        Dim ret As DialogResult

        If grp_sel < 0 Then Exit Sub
        If ListView2.SelectedItems.Count = 0 Then
            ret = MessageBox.Show("削除する個人情報を選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        For Each it In ListView2.SelectedItems
            ' SubItems(1) holds the person number. The numbers are collected before grp_kousin
            ' rebuilds ListView2.
            del.Add(CInt(it.SubItems(1).Text))
        Next
        Dim old_suu As Integer = grp_kojin(grp_sel).Count
        For Each p As Integer In del
            ' The removed member's kojin_settei entry is kept, so re-adding them before or after a
            ' save reuses their stored 個人設定.
            grp_kojin(grp_sel).Remove(p)
        Next
        grp_kousin(grp_sel, old_suu)
    End Sub

    ''' <summary>
    ''' After a change of members: a limit that was the whole group (or more than it) follows the
    ''' new count, as Form129 keeps it after a deletion.
    ''' </summary>
    Private Sub grp_kousin(ByVal i As Integer, ByVal old_suu As Integer)
        ' With limit 5 in a group of 5, adding 2 raises the limit to 7. With limit 3 of 5,
        ' removing 3 lowers it to 2. With limit 3 of 5, adding 1 keeps 3.
        If grp_seigen(i) >= old_suu Or grp_seigen(i) > grp_kojin(i).Count Then
            grp_seigen(i) = grp_kojin(i).Count
        End If
        grp_henkou(i) = True
        henkou = True
        grp_list_set(i)
        ' This reloads TextBox1 and TextBox2 from the arrays, so a name or limit typed but not
        ' applied with Button3 is replaced.
        grp_dsp(i)
    End Sub

    ' 設定: name and limit of the group shown.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As DialogResult
        Dim seigen As Integer

        If grp_sel < 0 Then Exit Sub
        ' A nonzero result from f26.str_check rejects the name.
        If f26.str_check(TextBox1.Text) <> 0 Then
            ret = MessageBox.Show("グループ名の入力で使用できない文字があります。 半角カナ ', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ' While the limit box is hidden, the stored limit is left as it is.
        If TextBox2.Visible Then
            seigen = CInt(Val(TextBox2.Text))
            ' The accepted range is 0 to the current member count. An empty box gives 0 through
            ' Val.
            If seigen < 0 Or seigen > grp_kojin(grp_sel).Count Then
                ret = MessageBox.Show("人数制限は登録人数以内で設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                TextBox2.Focus()
                Exit Sub
            End If
            grp_seigen(grp_sel) = seigen
        End If
        grp_name(grp_sel) = TextBox1.Text
        grp_henkou(grp_sel) = True
        henkou = True
        grp_list_set(grp_sel)
    End Sub

    ' コピー: Form105 picks the target group and its name.
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim ret As DialogResult
        Dim t As Integer

        If grp_sel < 0 Then Exit Sub
        If grp_kojin(grp_sel).Count = 0 Then
            ret = MessageBox.Show("コピーする個人情報がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The source group goes to Form105 as a 1-based number.
        group_no_t = grp_sel + 1
        group_name_t = grp_name(grp_sel)
        Dim frm As New Form105
        frm.ShowDialog()
        frm.Dispose()
        ' Form105 fills its own copy of the group table; it is dropped so a later fill starts empty.
        If f27.グループ内容DataSet.Tables.Contains("グループ設定内容") Then
            f27.グループ内容DataSet.Tables("グループ設定内容").Clear()
        End If
        ' 0 here means Form105 returned no target group.
        If copy_group_no_t = 0 Then Exit Sub

        t = copy_group_no_t - 1
        ' A separate list is made so later edits to either group do not affect the other. The
        ' target's former members are replaced.
        grp_kojin(t) = New List(Of Integer)(grp_kojin(grp_sel))
        For Each p As Integer In grp_kojin(t)
            ' Members without a stored 個人設定 get settei_shoki's value when saved.
            If kojin_settei.ContainsKey(settei_key(grp_sel, p)) Then
                kojin_settei(settei_key(t, p)) = kojin_settei(settei_key(grp_sel, p))
            End If
        Next
        grp_name(t) = copy_group_name_t
        grp_seigen(t) = grp_seigen(grp_sel)
        grp_henkou(t) = True
        henkou = True
        grp_list_set(t)
        ' Selecting the item raises SelectedIndexChanged, which already calls grp_dsp(t).
        ListView1.Items(t).Selected = True
        ListView1.Items(t).EnsureVisible()
        grp_dsp(t)
    End Sub

    ''' <summary>
    ''' 個人設定 for a new member: its six channel flags from the person's usage settings (tel 1-3,
    ''' mail 1-2, pager), not stopped.
    ''' </summary>
    Private Function settei_shoki(ByVal p As Integer) As String
        ' p must be a 1-based row position in 個人情報.
        Dim row As DataRow = f2.個人情報DataSet.個人情報.Rows(p - 1)
        Dim mail As Integer = CInt(Val(row("メールアドレス　選択") & ""))
        Return flg(row("電話番号１　使用")) & "," & flg(row("電話番号２　使用")) & "," & flg(row("電話番号３　使用")) & "," & _
               IIf((mail And 1) <> 0, "1", "0") & "," & IIf((mail And 2) <> 0, "1", "0") & "," & flg(row("ポケベル使用")) & ",0"
    End Function

    Private Function flg(ByVal v As Object) As String
        ' Null, empty or non-numeric values give "0".
        If Val(v & "") <> 0 Then Return "1"
        Return "0"
    End Function

    ' 保存
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim ret As DialogResult

        If Not henkou Then
            ret = MessageBox.Show("変更がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ret = MessageBox.Show("グループの登録内容を保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        hozon()
        Me.Cursor = Cursors.Default
        ret = MessageBox.Show("保存しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub hozon()
        Dim i, k, p, old_suu, teisi As Integer
        Dim row, nr As DataRow
        Dim rows() As DataRow
        Dim akigrp As New List(Of Integer())

        For i = 0 To GROUP_MAX - 1
            ' Only groups marked changed are touched; all other rows and memberships are left as
            ' stored.
            If Not grp_henkou(i) Then Continue For
            row = f27.グループ内容DataSet.グループ設定.Rows(i)
            ' The stored member count before this save decides whether the group has only now
            ' become empty.
            old_suu = CInt(Val(row("個人情報数") & ""))
            ' The members of the group are written again in their order, keeping each stored
            ' member's 個人設定.
            rows = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = " & (i + 1))
            For Each r As DataRow In rows
                ' Delete only marks the rows. The Adapter.Update below sends them as deletes and
                ' the new rows as inserts.
                r.Delete()
            Next
            teisi = 0
            For k = 0 To grp_kojin(i).Count - 1
                p = grp_kojin(i)(k)
                nr = f45.個人_グループDataSet.個人_グループ.NewRow
                nr("シリアル番号") = k + 1
                nr("グループ番号") = i + 1
                nr("個人情報") = p
                If kojin_settei.ContainsKey(settei_key(i, p)) Then
                    nr("個人設定") = kojin_settei(settei_key(i, p))
                Else
                    nr("個人設定") = settei_shoki(p)
                    ' The new value is cached so a later save in this session writes the same
                    ' settings.
                    kojin_settei(settei_key(i, p)) = nr("個人設定")
                End If
                f45.個人_グループDataSet.個人_グループ.Rows.Add(nr)
            Next
            For k = 0 To grp_kojin(i).Count - 1
                ' Members for which f2.kojin_settei_rd returns 2 are counted into 個人停止数.
                If f2.kojin_settei_rd(i + 1, grp_kojin(i)(k)) = 2 Then teisi = teisi + 1
            Next
            ' An emptied group loses its name and limit. It is queued for clearing only if it had
            ' members before this save.
            If grp_kojin(i).Count = 0 Then
                grp_name(i) = ""
                grp_seigen(i) = 0
                If old_suu <> 0 Then akigrp.Add(New Integer() {i + 1, old_suu})
            End If
            row("グループ名") = grp_name(i)
            row("個人情報数") = grp_kojin(i).Count
            row("個人停止数") = teisi
            row("人数制限　RQ") = grp_seigen(i)
            grp_list_set(i)
            If i = grp_sel Then grp_dsp(i)
        Next
        ' The group table is updated before the membership table.
        f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
        f45.個人_グループAdapter.Update(f45.個人_グループDataSet, "個人_グループ")
        ' A group left without members is taken out of the one-touch and per-information settings,
        ' as when its last person is deleted (Form129); then their headcounts are summed again.
        For Each g As Integer() In akigrp
            ' Each call gets the 1-based group number and its former member count.
            f51.one_group_clear(g(0), g(1))
            f51.jouhou_group_clear(g(0), g(1))
        Next
        f51.one_all_group_kojin_keisan()
        f51.jouhou_all_group_kojin_keisan()

        ' Reload, so the rows hold the IDs the database gave them.
        f27.グループ内容DataSet.Clear()
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
        ' Flags are cleared only after the reload, so the next save starts from the reloaded rows.
        Array.Clear(grp_henkou, 0, grp_henkou.Length)
        henkou = False

        settei_henkou = 2
        If lan_mode <> 0 And lan_log <> 0 Then
            app_koumoku_sel_rq(3) = 1
        End If
    End Sub

    ' 印刷
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Form52 reads print_mode and print_select_mode to choose what to print.
        print_mode = 5
        print_select_mode = 0
        Dim frm52 As New Form52
        frm52.ShowDialog()
        frm52.Dispose()
    End Sub

    ' 戻る
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim ret As DialogResult
        If henkou Then
            ret = MessageBox.Show("変更内容が保存されていません。終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ret <> DialogResult.Yes Then Exit Sub
        End If
        ' Unsaved edits are discarded. The shared DataSets are emptied and their connections
        ' closed.
        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()
        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()
        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' f2.moji_suu_limit is given a limit of 18 for the group name box.
        f2.moji_suu_limit(CType(sender, TextBox), 18)
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' Only digits and backspace, ChrW(8), reach the box; other typed keys are dropped.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ChrW(8) Then e.Handled = True
    End Sub
End Class
