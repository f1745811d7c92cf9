''' <summary>
''' Lets the user choose groups for a one-touch entry and set their order, shows the members of the
''' selected group, and writes the chosen order back to one_group_field. Load fills datasets from
''' four Access files through Jet OLEDB, numbers the groups already stored in one_group_field, and
''' lists every group that has members in ListView2. Clicking a group row gives it the next order
''' number, or removes its number and closes the gap; holding Shift and clicking numbers a whole
''' range; hovering loads the selected group's members into ListView3. A group's order number is
''' kept in the 設定内容 column of row (group number − 1) of the ワンタッチ_グループ table, and set_suu holds the
''' count, which is also the highest number. Button2 writes the order back and closes the parent
''' window, and Button1 closes it without writing.
''' </summary>
Public Class Form19
    Dim group_ofset As Integer  'カウント用（その１）
    ''' <summary>
    ''' Number of rows currently in ListView2; loops over the on-screen rows use it as their upper
    ''' bound, and the display loops use it as the index of the row just added.
    ''' </summary>
    Dim group As Integer  'カウント用（その２）
    ''' <summary>
    ''' Order numbers in use run from 1 to set_suu with no gaps, because removing a number shifts
    ''' every higher number down by one.
    ''' </summary>
    Dim set_suu As Integer  '仮設定した数を入れる
    ''' <summary>
    ''' Holds the selected ListView2 index plus one for the group whose members are shown, so 0
    ''' means none is shown; clearing it makes the next hover reload.
    ''' </summary>
    Dim dsp_ofset_taihi As Integer
    ''' <summary>
    ''' 1 when the member-list comparer compares integers (column 0), 2 when it compares strings, so
    ''' ColumnClick builds a new comparer only when the mode changes.
    ''' </summary>
    Dim col_select_md As Integer
    Dim shft_key_in_chuu As Integer '1:割付中　0:割付なし
    ''' <summary>
    ''' Index of the ListView2 row that was selected when Shift went down; it is the start of a
    ''' Shift range.
    ''' </summary>
    Dim shft_key_ofs_ichi As Integer
    ''' <summary>
    ''' Member-list width after kojin_list_henkou has narrowed it; group_kojin_ld widens the list
    ''' from this base.
    ''' </summary>
    Dim list3_width_kihon As Integer
    Dim listViewItemSorter As ListViewItemComparer

    ''' <summary>
    ''' The datasets must be filled before group_list_dsp reads them, and kojin_list_henkou must run
    ''' before a member list is built so list3_width_kihon holds the narrowed width. At this point
    ''' group is still 0, so one_select_group_clr only sets set_suu to 0.
    ''' </summary>
    Private Sub Form19_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Label10.Text = one_touch_no
        Label5.Text = one_touch_name
        Label12.Text = ""
        Label3.Text = ""

        '選択をクリア
        one_select_group_clr()

        'グループデータセットに登録データ読込
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\グループ設定.mdb"
        ' Later code reads these tables as row (group number − 1) or row (person key − 1), and
        ' several loops walk rows 0 to 999, so the tables are expected to hold at least 1000 group
        ' rows in group-number order.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定内容")

        '個人データセットに登録データ読込　まだ指定なし
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        '個人グループをセット
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        'データセットにデータ読み込み
        f42.ワンタッチ_グループDataSet = dataset_base1
        ' f42's one-touch dataset is taken from dataset_base1 here, and Button2 hands it back to
        ' dataset_base1 before closing.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\ワンタッチワーク.mdb"
        ワンタッチ配列Adapter1.Fill(ワンタッチ配列DataSet, "ワンタッチ_グループ")

        ' Column 23 (the stop mark) starts out hidden; kojin_list_henkou hides it again when the
        ' stop menu is off.
        ListView3.Columns(23).Width = 0

        '停止の情報の設定で画面を隠す
        If teisi_set_menu = 0 Then
            ' With stop settings off, the stop-count column of the group list and the stop column
            ' of the member list are both collapsed to zero width.
            ListView2.Columns(4).Width = 0
            ListView3.Columns(1).Width = 0
        End If
        '人数制限の内容が隠す
        If ninzuu_set_menu = 0 Then
            ' Unless both the count menu and its content menu are on, the people column shows a
            ' plain count instead of "limit ／ available", so its header is renamed to match.
            ListView2.Columns(5).Text = "設定人数"
        ElseIf ninzuu_naiyou_menu = 0 Then
            ListView2.Columns(5).Text = "設定人数"
        End If

        ' Numbers the stored groups and fills ListView2; kojin_list_henkou then fixes which member
        ' columns are visible.
        Call group_list_dsp()
        '個人情報の内容で画面を隠す
        Call kojin_list_henkou()
        ' Column 0 of the member list holds the running row number, so the first comparer compares
        ' integers.
        listViewItemSorter = New ListViewItemComparer
        listViewItemSorter.ColumnModes _
        = New ListViewItemComparer.ComparerMode() _
        {
         ListViewItemComparer.ComparerMode.Integer,
         ListViewItemComparer.ComparerMode.Integer
        }
        col_select_md = 1
        ListView3.ListViewItemSorter = listViewItemSorter
        shft_key_in_chuu = 0
        ' The start value is never used as an anchor, because range mode only begins in KeyDown,
        ' which records the anchor first.
        shft_key_ofs_ichi = 255
    End Sub

    ''' <summary>
    ''' Adds up the widths of the member-list columns that the kojin_pc_* settings leave visible,
    ''' starting from 64, and collapses every other column to zero width. These column indices must
    ''' match the order in which group_kojin_ld adds subitems: 7–15 phones, 16–18 mail, 19–22 pager,
    ''' 24 address, 25 memo. Example: with only the name shown and stop settings off, hab = 64 + 84
    ''' + 180 = 328, which is under 624, so the list becomes 333 wide.
    ''' </summary>
    Sub kojin_list_henkou()
        Dim hab As Integer = 64
        '停止設定の内容
        If teisi_set_menu = 0 Then
            ListView3.Columns(23).Width = 0
        Else
            If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                ' Both stop-setting modes show the stop column, so both add 45.
                hab += 45
            Else
                hab += 45
            End If
        End If
        '管理番号
        hab += 84
        'Name
        If kojin_pc_name <> 0 Then
            hab += 180
        Else
            ListView3.Columns(3).Width = 0
        End If
        '所属名
        If kojin_pc_shozoku <> 0 Then
            hab += 140
        Else
            ListView3.Columns(4).Width = 0
        End If
        'ランク
        If kojin_pc_rank <> 0 Then
            hab += 48
        Else
            ListView3.Columns(5).Width = 0
        End If
        'ID番号
        If kojin_pc_IDno <> 0 Then
            hab += 84
        Else
            ListView3.Columns(6).Width = 0
        End If

        '電話
        If kojin_pc_tel <> 0 Then
            ' Nine phone columns: number and type for each of three phones (180 + 60 each), then
            ' three priority columns of 80, which adds 960 in total.
            hab += 180 + 60 + 180 + 60 + 180 + 60 + 80 + 80 + 80
        Else
            ListView3.Columns(7).Width = 0
            ListView3.Columns(8).Width = 0
            ListView3.Columns(9).Width = 0
            ListView3.Columns(10).Width = 0
            ListView3.Columns(11).Width = 0
            ListView3.Columns(12).Width = 0
            ListView3.Columns(13).Width = 0
            ListView3.Columns(14).Width = 0
            ListView3.Columns(15).Width = 0
        End If
        'メール
        If kojin_pc_mail <> 0 Then
            ' Two mail addresses and the mail label column add 684.
            hab += 300 + 300 + 84
        Else
            ListView3.Columns(16).Width = 0
            ListView3.Columns(17).Width = 0
            ListView3.Columns(18).Width = 0
        End If

        'ページャー
        If kojin_pc_pokebell <> 0 Then
            ' Pager number, type, mark and value columns add 444.
            hab += 180 + 60 + 84 + 120
        Else
            ListView3.Columns(19).Width = 0
            ListView3.Columns(20).Width = 0
            ListView3.Columns(21).Width = 0
            ListView3.Columns(22).Width = 0
        End If
        '住所
        If kojin_pc_adress <> 0 Then
            hab += 400
        Else
            ListView3.Columns(24).Width = 0
        End If
        'メモ
        If kojin_pc_memo <> 0 Then
            hab += 400
        Else
            ListView3.Columns(25).Width = 0
        End If
        ' This step can only narrow the list; a total of 624 or more leaves the designer width.
        ' The width that results here becomes the base that group_kojin_ld widens from.
        If hab < 624 Then
            ListView3.Width = hab + 5
        End If
        list3_width_kihon = ListView3.Width
    End Sub

    ''' <summary>
    ''' onoff is a busy flag shared with the hover and button handlers; while it is set, those
    ''' handlers skip their work. Any exception, such as a click with nothing selected so that
    ''' SelectedIndices(0) fails, is swallowed, and the flag is cleared afterward.
    ''' </summary>
    Private Sub ListView2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView2.Click
        Dim i As Integer
        Dim s As Integer
        Dim tyaku As Integer
        Dim grp_hab As String

        If onoff = 0 Then
            onoff = 1
            Try
                i = ListView2.SelectedIndices(0)
                ' In Shift range mode, every unnumbered row from the anchor to the clicked row
                ' receives the next number in list order, and rows that already have a number keep
                ' it. Example: anchor 2, click on 5, set_suu 3, rows 3 and 4 already numbered;
                ' rows 2 and 5 become 4 and 5.
                If shft_key_in_chuu = 1 Then
                    '選択範囲を決定する
                    If i >= shft_key_ofs_ichi Then
                        '範囲指定を一括
                        For kk = shft_key_ofs_ichi To i Step 1
                            grp_hab = ListView2.Items(kk).SubItems(2).Text
                            If ListView2.Items(kk).SubItems(0).Text = "" Then
                                '選択なし　→　選択
                                set_suu = set_suu + 1
                                ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(grp_hab) - 1)("設定内容") = set_suu
                                ListView2.Items(kk).SubItems(0).Text = "  " & set_suu
                                ListView2.Items(kk).BackColor = Color.PowderBlue
                            End If
                        Next kk
                    Else
                        '   割付け位置が不正であったらシフトキーを解除する
                        Dim result As DialogResult
                        ' A click above the anchor cannot form a range, so after the warning Shift
                        ' mode ends and hover selection is restored.
                        result = MessageBox.Show( _
                         "割付けできません。", _
                         "注意", _
                         MessageBoxButtons.OK, _
                         MessageBoxIcon.Warning)
                        If result = DialogResult.OK Then
                            ListView2.HoverSelection = True
                            shft_key_in_chuu = 0
                        End If
                    End If
                Else
                    ' Column 2 holds the group number, which selects the table row (group number −
                    ' 1) to update.
                    grp_hab = ListView2.Items(i).SubItems(2).Text
                    ' An empty first cell means the group has no number, so this click assigns
                    ' set_suu + 1 to both the table row and the screen.
                    If ListView2.Items(i).SubItems(0).Text = "" Then
                        '選択なし　→　選択
                        set_suu = set_suu + 1
                        ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(grp_hab) - 1)("設定内容") = set_suu
                        ListView2.Items(i).SubItems(0).Text = "  " & set_suu
                        ListView2.Items(i).BackColor = Color.PowderBlue
                    Else
                        ' A click on a numbered row removes its number; tyaku keeps the removed
                        ' number for the renumbering below.
                        ListView2.Items(i).SubItems(0).Text = ""
                        ListView2.Items(i).BackColor = Color.MintCream
                        tyaku = ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(grp_hab) - 1)("設定内容")
                        ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(grp_hab) - 1)("設定内容") = 0
                        '全ての設定データに対して、設定内容の着色ナンバーを１ずらす
                        For s = 0 To 999 Step 1
                            ' Every number above the removed one moves down by one, first in all
                            ' 1000 table rows and then on screen. Example: with groups numbered 1,
                            ' 2, 3, removing the 2 turns the 3 into a 2, and set_suu drops from 3
                            ' to 2.
                            If ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(s)("設定内容") > tyaku Then
                                ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(s)("設定内容") = ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(s)("設定内容") - 1
                            End If
                        Next s
                        '画面上の画面の着色ナンバーを１ずらす
                        For s = 0 To group - 1 Step 1
                            ' Val of an empty cell is 0, so unnumbered rows are never shifted. i
                            ' is reused here and no longer holds the clicked index.
                            i = Val(ListView2.Items(s).SubItems(0).Text)
                            If i > tyaku Then
                                ListView2.Items(s).SubItems(0).Text = "  " & i - 1
                            End If
                        Next s
                        set_suu = set_suu - 1
                    End If
                End If
                ' Refreshes the group count and the number of groups chosen.
                TextBox7.Text = group
                TextBox1.Text = set_suu
            Catch ex As Exception
            End Try
            onoff = 0
        End If
    End Sub

    ''' <summary>
    ''' Key codes are compared with string literals that are converted to numbers. Delete and Space
    ''' are matched but do nothing.
    ''' </summary>
    Private Sub ListView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView2.KeyDown
        'シフトキーが押されたまま移動中
        'Ctrl     17
        'Shift    16
        'Del      46
        'Space    32
        '↑       38
        '↓       40
        '←       37
        '→       39
        'PageUp   33
        'PageDown 34

        If e.KeyCode = "46" Then
        ElseIf e.KeyCode = "32" Then
        ElseIf e.KeyCode = "16" Then
            ' While Shift is down, hover selection is turned off so the anchor row stays selected.
            ListView2.HoverSelection = False
            '割付中でない時
            If shft_key_in_chuu = 0 Then
                Try
                    ' The selected row becomes the anchor only when range mode is not already on;
                    ' with nothing selected the exception leaves range mode off.
                    shft_key_ofs_ichi = ListView2.SelectedIndices(0)
                    shft_key_in_chuu = 1
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releasing Shift ends range mode and restores hover selection, whether or not a range click
    ''' happened.
    ''' </summary>
    Private Sub ListView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListView2.KeyUp
        If e.KeyCode = "16" Then
            ListView2.HoverSelection = True
            shft_key_in_chuu = 0
        End If
    End Sub

    ''' <summary>
    ''' Loads the members of the selected row, not the row under the pointer, but with
    ''' HoverSelection on, hovering also selects the row. The load runs only when the selection
    ''' differs from dsp_ofset_taihi. An error such as having no selection jumps to L0, which clears
    ''' the busy flag.
    ''' </summary>
    Private Sub ListView2_ItemMouseHover(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles ListView2.ItemMouseHover
        Dim i As Integer
        If onoff = 0 Then
            onoff = 1
            On Error GoTo L0
            i = ListView2.SelectedIndices(0)
            If dsp_ofset_taihi <> i + 1 Then
                Call group_kojin_dsp(i)
                dsp_ofset_taihi = i + 1
            End If
            onoff = 0
            Exit Sub
L0:
            Err.Clear()
            onoff = 0
        End If
    End Sub

    ''' <summary>
    ''' Marks every keystroke as handled, so the three count boxes cannot be typed into, while code
    ''' can still set their text.
    ''' </summary>
    Private Sub TextBox7_KeyPress1(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress, TextBox16.KeyPress, TextBox1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Takes the group number from column 2 and the name from column 3 of the given row, then sets
    ''' the global member count group_set_suu from that group's row before building the member list.
    ''' </summary>
    Sub group_kojin_dsp(ByVal group_numb As Integer)
        Label12.Text = ListView2.Items(group_numb).SubItems(2).Text
        Label3.Text = ListView2.Items(group_numb).SubItems(3).Text
        group_no_t = Val(Label12.Text)
        group_set_suu = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(group_no_t - 1)("個人情報数")
        Call group_kojin_ld(group_no_t - 1)
    End Sub

    ''' <summary>
    ''' Builds one ListView3 row per member of the group at zero-based index group_kojin. It reads
    ''' that group's person-group rows sorted by serial number, skips a row whose person key matches
    ''' the previous row's key, and stops once group_set_suu rows are built, since kojin_offset
    ''' stays 0. Each person's settings string gives seven flags (phones 1–3, mail 1–2, pager, stop)
    ''' that decide which details are shown. The person's details come from row (key − 1) of the
    ''' person table.
    ''' </summary>
    Sub group_kojin_ld(ByVal group_kojin As Integer)
        Dim p As Integer
        Dim tyaku_grp As Integer
        Dim kaisi_fp As Integer
        Dim kojin_jinzuu As Integer
        Dim kojin_offset As Integer
        Dim kojin_key As Integer
        Dim kojin_key_tyaku As Integer
        Dim kojin_teisi As String
        Dim kojin_main() As String
        Dim hab As String
        Dim kobetu_yuusen As Integer
        Dim kojin_data() As Object
        Dim subItems As ListViewItem.ListViewSubItemCollection
        ListView3.Items.Clear()

        ' A group with a member count of 0 leaves the member list empty.
        If group_set_suu <> 0 Then
            TextBox16.Text = group_set_suu
            '初期値の確定をとらせる
            kojin_offset = 0
            Dim elm_data As DataRow()
            '表示準備
            elm_data = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = '" & group_kojin + 1 & "'", "シリアル番号 ASC")
            ' The array holds exactly group_set_suu items. It is filled in order and added in one
            ' AddRange between BeginUpdate and EndUpdate.
            Dim listViewItems(group_set_suu - 1) As ListViewItem
            ListView3.BeginUpdate()
            kaisi_fp = 0
            kojin_jinzuu = 0
            kojin_key_tyaku = 0
            Do While kojin_offset + kaisi_fp < group_set_suu
                kojin_key = elm_data(kojin_jinzuu)("個人情報")
                kojin_teisi = elm_data(kojin_jinzuu)("個人設定")
                ' A new row is built only when the key differs from the previous row's key. A
                ' repeated key is skipped but still counted in kojin_jinzuu.
                If kojin_key_tyaku = 0 Or (kojin_key_tyaku <> 0 And kojin_key <> kojin_key_tyaku) Then
                    '個人情報に個人設定が入っていなかった時の対策
                    If kojin_teisi = "" Then
                        ' The default gives seven zero flags, so indexes 0–6 exist and every
                        ' optional detail stays hidden.
                        kojin_teisi = "0,0,0,0,0,0,0"
                    End If
                    kojin_main = kojin_teisi.Split(",")
                    '個人情報の値を取り出す
                    kojin_data = f2.個人情報DataSet.個人情報.Rows(kojin_key - 1).ItemArray
                    '個人番号を仮置き
                    listViewItems(kaisi_fp) = New ListViewItem(kaisi_fp + 1)
                    subItems = listViewItems(kaisi_fp).SubItems

                    '停止設定
                    If teisi_set_menu = 0 Then
                        subItems.Add("")
                    Else
                        If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                            If Val(kojin_data(22)) <> 0 Then
                                subItems.Add("停止")
                            Else
                                subItems.Add("")
                            End If
                        Else
                            If kojin_main(6) <> 0 Then
                                subItems.Add("停止")
                            Else
                                subItems.Add("")
                            End If
                        End If
                    End If
                    'Key
                    subItems.Add(kojin_data(1))
                    'Name
                    subItems.Add(kojin_data(2))
                    '所属名
                    subItems.Add(kojin_data(3))
                    'ランク（実は番号になっている）
                    tyaku_grp = Val(kojin_data(4))
                    ' Only ranks 1 to 5 are shown.
                    If tyaku_grp > 0 And tyaku_grp < 6 Then
                        subItems.Add(kojin_data(4))
                    Else
                        '0や6以外の数字や間違った文字はい全てブランクにする
                        subItems.Add("")
                    End If
                    'ＩＤ番号
                    subItems.Add(kojin_data(5))
                    ' A phone is shown only when both its settings flag and its priority (items
                    ' 12–14) are nonzero. An external flag of 1 sends the number through
                    ' f2.bar_set and labels it 外線; any other value labels it 内線. Each phone adds
                    ' exactly two subitems in every branch, so the later columns keep their
                    ' positions.
                    If Val(kojin_main(0)) <> 0 And Val(kojin_data(12)) <> 0 Then
                        hab = kojin_data(6)
                        If hab <> "" Then
                            If Val(kojin_data(7)) = 1 Then
                                '外室の時はハイフンの装着
                                subItems.Add(f2.bar_set(hab))
                                subItems.Add("外線")
                            Else
                                subItems.Add(hab)
                                subItems.Add("内線")
                            End If
                        Else
                            'データなしの時、内外線なし
                            subItems.Add("")
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                        subItems.Add("")
                    End If
                    '2番目の電話
                    If Val(kojin_main(1)) <> 0 And Val(kojin_data(13)) <> 0 Then
                        hab = kojin_data(8)
                        If hab <> "" Then
                            If Val(kojin_data(9)) = 1 Then
                                '外室の時はハイフンの装着
                                subItems.Add(f2.bar_set(hab))
                                subItems.Add("外線")
                            Else
                                subItems.Add(hab)
                                subItems.Add("内線")
                            End If
                        Else
                            'データなしの時、内外線なし
                            subItems.Add("")
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                        subItems.Add("")
                    End If
                    '3番目の電話
                    If Val(kojin_main(2)) <> 0 And Val(kojin_data(14)) <> 0 Then
                        hab = kojin_data(10)
                        If hab <> "" Then
                            If Val(kojin_data(11)) = 1 Then
                                '外室の時はハイフンの装着
                                subItems.Add(f2.bar_set(hab))
                                subItems.Add("外線")
                            Else
                                subItems.Add(hab)
                                subItems.Add("内線")
                            End If
                        Else
                            'データなしの時、内外線なし
                            subItems.Add("")
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                        subItems.Add("")
                    End If

                    '電話の優先順位
                    If Val(kojin_main(0)) <> 0 And Val(kojin_data(12)) <> 0 Then
                        subItems.Add(CStr(kojin_data(12)))
                    Else
                        subItems.Add("")
                    End If
                    If Val(kojin_main(1)) <> 0 And Val(kojin_data(13)) <> 0 Then
                        subItems.Add(CStr(kojin_data(13)))
                    Else
                        subItems.Add("")
                    End If
                    If Val(kojin_main(2)) <> 0 And Val(kojin_data(14)) <> 0 Then
                        subItems.Add(CStr(kojin_data(14)))
                    Else
                        subItems.Add("")
                    End If
                    'メール使用
                    If Val(kojin_main(3)) <> 0 Then
                        kobetu_yuusen = Val(kojin_data(17))
                        If kobetu_yuusen = 1 Then
                            subItems.Add(kojin_data(15))
                        ElseIf kobetu_yuusen = 2 Then
                            subItems.Add("")
                        ElseIf kobetu_yuusen = 3 Then
                            subItems.Add(kojin_data(15))
                        Else
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                    End If
                    If Val(kojin_main(4)) <> 0 Then
                        kobetu_yuusen = Val(kojin_data(17))
                        If kobetu_yuusen = 1 Then
                            subItems.Add("")
                        ElseIf kobetu_yuusen = 2 Then
                            subItems.Add(kojin_data(16))
                        ElseIf kobetu_yuusen = 3 Then
                            subItems.Add(kojin_data(16))
                        Else
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                    End If
                    ' The label combines item 17 with the flags. Example: item 17 = 3 with only
                    ' flag 3 set shows mail 1, blanks mail 2, and labels the row メール１.
                    If Val(kojin_main(3)) <> 0 Or Val(kojin_main(4)) <> 0 Then
                        kobetu_yuusen = Val(kojin_data(17))
                        If kobetu_yuusen = 1 Then
                            If Val(kojin_main(3)) <> 0 Then
                                subItems.Add("メール１")
                            Else
                                subItems.Add("")
                            End If
                        ElseIf kobetu_yuusen = 2 Then
                            If Val(kojin_main(4)) <> 0 Then
                                subItems.Add("メール２")
                            Else
                                subItems.Add("")
                            End If
                        ElseIf kobetu_yuusen = 3 Then
                            If Val(kojin_main(3)) <> 0 And Val(kojin_main(4)) <> 0 Then
                                subItems.Add("メール１、２")
                            ElseIf Val(kojin_main(3)) <> 0 Then
                                subItems.Add("メール１")
                            ElseIf Val(kojin_main(4)) <> 0 Then
                                subItems.Add("メール２")
                            Else
                                subItems.Add("")
                            End If
                        Else
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                    End If
                    'ポケベル
                    If Val(kojin_main(5)) <> 0 And Val(kojin_data(20)) <> 0 Then
                        hab = kojin_data(18)
                        If hab <> "" Then
                            kobetu_yuusen = Val(kojin_data(19))
                            If kobetu_yuusen = 1 Then
                                hab = f2.bar_set(hab)
                                subItems.Add(hab)
                                subItems.Add("外線")
                            Else
                                subItems.Add(hab)
                                subItems.Add("内線")
                            End If
                        Else
                            subItems.Add("")
                            subItems.Add("")
                        End If
                        kobetu_yuusen = Val(kojin_data(20))
                        If kobetu_yuusen <> 0 Then
                            subItems.Add("○")
                        Else
                            subItems.Add("")
                        End If
                        kobetu_yuusen = Val(kojin_data(21))
                        If kobetu_yuusen <> 0 Then
                            subItems.Add(kobetu_yuusen)
                        Else
                            subItems.Add("")
                        End If
                    Else
                        subItems.Add("")
                        subItems.Add("")
                        subItems.Add("")
                        subItems.Add("")
                    End If
                    ' Column 23 shows ○ only when the stop menu is on and its content menu is off.
                    If teisi_set_menu = 0 Then
                        subItems.Add("")
                    Else
                        If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                            If Val(kojin_data(22)) <> 0 Then
                                subItems.Add("○")
                            Else
                                subItems.Add("")
                            End If
                        Else
                            subItems.Add("")
                        End If
                    End If
                    '住所
                    subItems.Add(kojin_data(23))
                    'メモ
                    subItems.Add(kojin_data(24))

                    ' kaisi_fp advances only when a row is built, so it is both the next array
                    ' slot and the count of rows built.
                    kaisi_fp = kaisi_fp + 1
                    '中身を消去　次の設定時の問題を回避
                    subItems = Nothing
                End If
                kojin_jinzuu = kojin_jinzuu + 1
                kojin_key_tyaku = kojin_key
            Loop
            ListView3.Items.AddRange(listViewItems)
            ListView3.EndUpdate()
            '色付け
            For p = 0 To group_set_suu - 1 Step 1
                ' Rows alternate colors by 1-based position: p = 0 gives 1 And 1 = 1, so
                ' LemonChiffon; p = 1 gives LightYellow.
                If (p + 1) And 1 Then
                    ListView3.Items(p).BackColor = Color.LemonChiffon
                Else
                    ListView3.Items(p).BackColor = Color.LightYellow
                End If
            Next p
            '拡大
            If list3_width_kihon < 624 Then
                ' kojin_jinzuu counts table rows read, including skipped duplicates. If the list
                ' was narrowed below 624 and more than 28 rows were read, it is 18 pixels wider
                ' than its base width.
                If kojin_jinzuu > 28 Then
                    kaisi_fp = list3_width_kihon
                    ListView3.Width = kaisi_fp + 18
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Numbers the groups stored in one_group_field and shows the full group list. Slots 0–19 each
    ''' hold a comma list of group numbers; reading stops at the first empty slot, and numbering
    ''' continues across slots. Example: slot 0 "5,2" and slot 1 "9" give groups 5, 2 and 9 the
    ''' numbers 1, 2 and 3, and set set_suu to 3.
    ''' </summary>
    Sub group_list_dsp()
        Dim group_no_ofs As Integer
        Dim yojo_buff As String
        Dim hunkai_buff() As String
        Dim k As Integer

        ListView3.Items.Clear()
        ' With the member list cleared, resetting this makes the next hover load again.
        dsp_ofset_taihi = 0
        'ワンタッチ登録されているグループのドットの着色を行う
        ListView2.Items.Clear()   '一旦消して、再登録
        set_suu = 0         '既に設定されている数のカウントオフ
        '最初に設定されているグループの着色を行う
        For i = 0 To 19 Step 1
            yojo_buff = one_group_field(i)
            If yojo_buff = "" Then Exit For
            hunkai_buff = yojo_buff.Split(",")
            For k = 0 To UBound(hunkai_buff) Step 1
                group_no_ofs = Val(hunkai_buff(k)) - 1
                ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(group_no_ofs)("設定内容") = set_suu + 1
                set_suu = set_suu + 1
            Next k
        Next i
        Call one_group_list_dsp()
        TextBox7.Text = group
        TextBox1.Text = set_suu
    End Sub

    ''' <summary>
    ''' Writes the numbered groups, in number order, into one_group_field as comma lists of up to 50
    ''' group numbers per slot, and stops after set_suu entries. Example: 120 numbered groups fill
    ''' slots 0 and 1 with 50 each and slot 2 with 20, and slots 3–19 are emptied. It then hands the
    ''' f42 dataset to dataset_base1 and closes the parent window.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim ii As Integer
        Dim hap As Integer
        Dim group_hab As String
        Dim one_touch_no_ofset As Integer
        Dim dbdt() As System.Data.DataRow

        hap = 0
        one_touch_no_ofset = 0
        i = 0

        '設定した数ブン
        dbdt = ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Select("設定内容<>0", "設定内容 ASC")
        ' dbdt holds the rows with a nonzero number in ascending number order, so the slots
        ' receive groups in the chosen order.
        If set_suu <> 0 Then
            For ii = 0 To dbdt.Length - 1
                'ワンタッチ設定項目に設定数ｲｺｰﾙ書き込み終了の時はカウントオフ
                If i = 50 Then
                    ' After 50 entries, writing moves on to the next slot and starts a fresh list.
                    i = 0
                    one_touch_no_ofset = one_touch_no_ofset + 1
                End If
                group_hab = dbdt(ii).Item("グループ番号")
                If i <> 0 Then
                    one_group_field(one_touch_no_ofset) = one_group_field(one_touch_no_ofset) & "," & group_hab
                Else
                    one_group_field(one_touch_no_ofset) = group_hab
                End If
                hap = hap + 1
                i = i + 1
                If hap = set_suu Then Exit For
            Next ii
            ' Moves to the slot after the last one written, so the clearing loop leaves the filled
            ' slots alone.
            one_touch_no_ofset = one_touch_no_ofset + 1
            For i = one_touch_no_ofset To 19 Step 1
                one_group_field(i) = ""
            Next i
            dataset_base1 = f42.ワンタッチ_グループDataSet
            Me.MdiParent.Close()
        Else
            Dim result As DialogResult
            result = MessageBox.Show( _
             "グループの割付がありません。", _
             "注意", _
             MessageBoxButtons.OK, _
             MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Clears the numbers on the rows shown, then group_clr zeroes the number of every group with
    ''' members, including groups hidden by a search, so no choices remain.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If onoff = 0 Then
            onoff = 1

            Call one_select_group_clr()
            '最初に設定されているグループの着色を行う
            Call group_clr()
            TextBox1.Text = set_suu
            onoff = 0
        End If
    End Sub

    ''' <summary>
    ''' Only rows currently in ListView2 are cleared on screen and in the table; set_suu is still
    ''' reset to 0.
    ''' </summary>
    Sub one_select_group_clr()
        Dim i As Integer
        Dim grp_hab As Integer

        For i = 0 To group - 1 Step 1
            If ListView2.Items(i).SubItems(0).Text <> "" Then
                ListView2.Items(i).SubItems(0).Text = ""
                ListView2.Items(i).BackColor = Color.MintCream
                grp_hab = Val(ListView2.Items(i).SubItems(2).Text)
                ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(grp_hab - 1)("設定内容") = 0
            End If

        Next i
        set_suu = 0         '既に設定されている数のカウントオフ
    End Sub

    ''' <summary>
    ''' Walks all 1000 group rows and zeroes the number of each group with members; groups without
    ''' members were already zeroed when the lists were built.
    ''' </summary>
    Sub group_clr()
        '現存のリストを再着色する
        Dim a As Integer
        For a = 0 To 999 Step 1
            If f27.グループ内容DataSet.Tables("グループ設定内容").Rows(a)("個人情報数") <> 0 Then
                If ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(a)("設定内容") <> 0 Then
                    ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(a)("設定内容") = 0
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Closes without writing to one_group_field, so the choices made here are dropped.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.MdiParent.Close()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        'HELP用リンク
        f4.pdf_file_open(Application.StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")

    End Sub

    '項目選択　ソート用　2015.07.29
    Private Sub ListView3_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView3.ColumnClick
        ' Column 0 is sorted as integers and every other column as strings. A new comparer is made
        ' only when the mode changes; the column is then set and the list re-sorted.
        If e.Column = 0 Then
            If col_select_md <> 1 Then
                listViewItemSorter = New ListViewItemComparer
                listViewItemSorter.ColumnModes _
                = New ListViewItemComparer.ComparerMode() _
                {
                 ListViewItemComparer.ComparerMode.Integer,
                 ListViewItemComparer.ComparerMode.Integer
                }
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 1
            End If
        Else
            If col_select_md <> 2 Then
                listViewItemSorter = New ListViewItemComparer
                listViewItemSorter.ColumnModes _
                = New ListViewItemComparer.ComparerMode() _
                {
                 ListViewItemComparer.ComparerMode.String,
                 ListViewItemComparer.ComparerMode.String
                }
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 2
            End If
        End If
        listViewItemSorter.Column = e.Column
        ListView3.Sort()
    End Sub

    ''' <summary>
    ''' Opens the search dialog modally, then reads its result from the globals kensaku_rq and
    ''' kensaku_koumoku. A kensaku_rq of 11 selects a contains match on the group name, and any
    ''' other nonzero value selects an exact match. Single quotes are doubled so the text fits
    ''' inside the filter expression.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        'グループ検索
        Dim myForm77 As New Form77
        Dim dldr As DataRow()
        Dim dt_no As Integer
        Dim se_hab As String
        Dim numbs As Integer
        Dim yuusen As Integer
        Dim kojin_syoubun As Integer
        Dim group_ofs As Integer
        Dim subItems As ListViewItem

        myForm77.ShowDialog()
        myForm77.Dispose()
        If kensaku_rq <> 0 Then
            If kensaku_rq = 11 Then
                dldr = f27.グループ内容DataSet.グループ設定.Select("グループ名 LIKE '%" & Replace(kensaku_koumoku, "'", "''") & "%'")
            Else
                dldr = f27.グループ内容DataSet.グループ設定.Select("グループ名 = '" & Replace(kensaku_koumoku, "'", "''") & "'")
            End If
            ' The list is rebuilt with the matches only. set_suu is left unchanged, so numbered
            ' groups outside the results keep their numbers, and Button2 still writes them.
            If dldr.Length <> 0 Then
                Me.ListView2.Items.Clear()
                '表示開始
                group = 0
                For dt_no = 0 To dldr.Length - 1 Step 1
                    kojin_syoubun = dldr(dt_no)("個人情報数")
                    group_ofs = dldr(dt_no)("グループ番号")
                    If kojin_syoubun <> 0 Then
                        subItems = New ListViewItem("")
                        If ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(group_ofs - 1)("設定内容") <> 0 Then
                            subItems.Text = "  " & ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(group_ofs - 1)("設定内容")
                            yuusen = 1
                        Else
                            yuusen = 0
                        End If
                        ' The display number comes from the position among all matches, including
                        ' matches skipped for having no members, so the numbers can have gaps.
                        subItems.SubItems.Add(group_ofset + dt_no + 1)
                        subItems.SubItems.Add(group_ofs)
                        se_hab = dldr(dt_no)("グループ名")
                        subItems.SubItems.Add(se_hab)
                        Call f27.grp_teisi_keisan(group_ofs - 1)
                        '停止設定に対応
                        If teisi_set_menu <> 0 Then
                            If teisi_naiyou_menu <> 0 Then
                                subItems.SubItems.Add(teisi_suu & "人")
                            Else
                                subItems.SubItems.Add(teisi_suu & "人")
                            End If
                        Else
                            subItems.SubItems.Add("")
                        End If
                        ' People column when both count menus are on: "limit ／ available", where
                        ' available = members − stopped. Example: 10 members, 2 stopped, limit 5
                        ' gives "5 ／ 8"; limit 12 or 0 gives "8 ／ 8".
                        numbs = dldr(dt_no)("人数制限　RQ")
                        kojin_syoubun = dldr(dt_no)("個人情報数")
                        If ninzuu_set_menu <> 0 And ninzuu_naiyou_menu <> 0 Then
                            se_hab = ""
                            If kojin_syoubun <> 0 Then
                                If numbs <> 0 Then
                                    If numbs <= kojin_syoubun - teisi_suu Then
                                        se_hab = numbs
                                    Else
                                        se_hab = kojin_syoubun - teisi_suu
                                    End If
                                Else
                                    se_hab = kojin_syoubun - teisi_suu
                                End If
                                se_hab = se_hab & " ／ " & kojin_syoubun - teisi_suu
                            End If
                            subItems.SubItems.Add(se_hab)
                        Else
                            subItems.SubItems.Add(kojin_syoubun - teisi_suu & "人")
                        End If

                        ListView2.Items.AddRange(New ListViewItem() {subItems})

                        If yuusen <> 0 Then
                            ListView2.Items(group).BackColor = Color.PowderBlue
                        Else
                            ListView2.Items(group).BackColor = Color.MintCream
                        End If
                        group = group + 1
                    Else
                        ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(group_ofs - 1)("設定内容") = 0
                    End If
                Next dt_no
                ' The member list no longer matches the group list, so it is cleared, the hover
                ' cache is reset, and the member count shows 0.
                ListView3.Items.Clear()
                dsp_ofset_taihi = 0
                TextBox7.Text = group
                TextBox16.Text = "0"
                TextBox1.Text = set_suu
            Else
                Dim result As DialogResult
                result = MessageBox.Show( _
                 "該当するグループ情報はありません。", _
                 "確認", _
                 MessageBoxButtons.OK, _
                 MessageBoxIcon.Information)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Restores the full group list after a search without changing any numbers or set_suu.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'データセットに登録されている全てのグループを表示（最初の状態に）
        ListView3.Items.Clear()
        dsp_ofset_taihi = 0
        ListView2.Items.Clear()
        Call one_group_list_dsp()
        '最後の表示
        TextBox7.Text = group
        TextBox16.Text = "0"
        TextBox1.Text = set_suu
    End Sub


    'データセットから、全てのグループを表示する
    Sub one_group_list_dsp()
        ' Lists every group row from 0 to 999 that has members, with columns for order number,
        ' display number, group number, name, stop count and people. A group with no members has
        ' its number set to 0, so it never counts as chosen.
        Dim syoubun As Integer
        Dim numbs As Integer
        Dim se_hab As String
        Dim yuusen As Integer
        Dim subItems As ListViewItem

        group = 0
        For i = 0 To 999 Step 1
            syoubun = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i)("個人情報数")
            If syoubun <> 0 Then
                subItems = New ListViewItem("")
                ' A nonzero 設定内容 shows as the order number and colors the row PowderBlue;
                ' otherwise the row is MintCream.
                If ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(i)("設定内容") <> 0 Then
                    subItems.Text = "  " & ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(i)("設定内容")
                    yuusen = 1
                Else
                    yuusen = 0
                End If
                subItems.SubItems.Add(group_ofset + i + 1)
                subItems.SubItems.Add(f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i)("グループ番号"))
                se_hab = f27.グループ内容DataSet.Tables("グループ設定内容").Rows(i)("グループ名")
                subItems.SubItems.Add(se_hab)
                ' teisi_suu is read right after this call for the same group and feeds both the
                ' stop column and the available count.
                Call f27.grp_teisi_keisan(i)
                '停止設定に対応
                If teisi_set_menu <> 0 Then
                    If teisi_naiyou_menu <> 0 Then
                        subItems.SubItems.Add(teisi_suu & "人")
                    Else
                        subItems.SubItems.Add(teisi_suu & "人")
                    End If
                Else
                    subItems.SubItems.Add("")
                End If
                '2015.5.23
                numbs = f27.グループ内容DataSet.グループ設定.Rows(i)("人数制限　RQ")
                syoubun = f27.グループ内容DataSet.グループ設定.Rows(i)("個人情報数")
                If ninzuu_set_menu <> 0 And ninzuu_naiyou_menu <> 0 Then
                    se_hab = ""
                    If syoubun <> 0 Then
                        If numbs <> 0 Then
                            ' The limit is capped at the available count; for example, 20 members
                            ' with 3 stopped and a limit of 30 shows "17 ／ 17".
                            If numbs <= syoubun - teisi_suu Then
                                se_hab = numbs
                            Else
                                se_hab = syoubun - teisi_suu
                            End If
                        Else
                            se_hab = syoubun - teisi_suu
                        End If
                        se_hab = se_hab & " ／ " & syoubun - teisi_suu
                    End If
                    subItems.SubItems.Add(se_hab)
                Else
                    subItems.SubItems.Add(syoubun - teisi_suu & "人")
                End If

                ListView2.Items.AddRange(New ListViewItem() {subItems})

                ' group is the index of the row just added, because it is incremented only after
                ' the row is colored.
                If yuusen <> 0 Then
                    ListView2.Items(group).BackColor = Color.PowderBlue
                Else
                    ListView2.Items(group).BackColor = Color.MintCream
                End If
                group = group + 1

            Else
                ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(i)("設定内容") = 0
            End If
        Next
    End Sub

End Class
