''' <summary>
''' Loads four Jet databases into datasets held by other forms, then lists groups in ListView2 and,
''' when a group row is hovered, lists that group's members in ListView3. Member columns are hidden
''' or filled according to global display flags and each member's per-group setting string. Clicking
''' group rows builds an ordered priority selection, kept both in column 0 of ListView2 and in the
''' 設定内容 column of the ワンタッチ_グループ table. Button2 writes the selected group numbers, in priority
''' order, as comma lists into jouhou_2_group_field for the current step. The global onoff flag
''' keeps the hover, click and clear handlers from running inside one another, and jouhou_group_suu
''' and jouhou_set_group_suu hold the counts of shown and selected groups.
''' </summary>
Public Class Form33
    Dim kojin_ofset As Integer
    ''' <summary>
    ''' Holds the 1-based index of the group whose members are shown in ListView3, and is 0 until
    ''' the first display; hover uses it to skip a reload, and group_kojin_ld uses it to widen the
    ''' list only on the first display.
    ''' </summary>
    Dim dsp_ofset_taihi As Integer

    ''' <summary>
    ''' Replaced by a new comparer whenever sorting switches between integer and string comparison.
    ''' </summary>
    Dim listViewItemSorter As ListViewItemComparer
    ''' <summary>
    ''' Records which comparer mode is installed (1 integer, 2 string), so repeated clicks in the
    ''' same mode reuse the existing comparer.
    ''' </summary>
    Dim col_select_md As Integer

    Private Sub Form33_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' jouhou2_step(0) is 1-based, so the name array is indexed with it minus one.
        Label5.Text = jouhou_step
        Label11.Text = jouhou_1_name_field
        Label9.Text = jouhou2_step(0)
        Label12.Text = jouhou_2_name_field(jouhou2_step(0) - 1)
        ' These two labels stay empty until group_kojin_dsp fills them with the hovered group's
        ' number and name.
        Label3.Text = ""
        Label13.Text = ""

        ' Each database file sits beside the application start path, and each Fill loads one table
        ' into a dataset owned by another form. The fills must come before group_list_dsp and
        ' group_kojin_ld, which read only these in-memory tables.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        f10.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチワーク.mdb"
        f10.ワンタッチ配列Adapter1.Fill(f10.ワンタッチ配列DataSet, "ワンタッチ_グループ")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        '個人別停止列を非表示
        ListView3.Columns(23).Width = 0

        'グループlist項目変更
        If teisi_set_menu = 0 Then
            '設定停止設定なしで停止設定全て隠す
            ListView2.Columns(4).Width = 0
            ' With the stop menu off, both the group stop column and the member stop column (index
            ' 1) are hidden by zero width, so subitem positions stay unchanged.
            ListView3.Columns(1).Width = 0
        Else
            If teisi_naiyou_menu = 0 Then
                '各グループ確認の場合   
            Else
                '停止自動設定の場合
            End If
        End If

        ' The header becomes 設定人数 unless both headcount menus are on; in that case the designed
        ' header stays and group_list_dsp fills the column with a "selected / available" pair.
        If ninzuu_set_menu = 0 Then
            ListView2.Columns(5).Text = "設定人数"
        Else
            If ninzuu_naiyou_menu = 0 Then
                ListView2.Columns(5).Text = "設定人数"
            Else
            End If
        End If


        '個人情報list項目変更
        ListView3.Items.Clear()
        ' group_list_dsp also copies earlier selections into the group list, and kojin_list_henkou
        ' hides member columns and sizes ListView3 before any member is shown.
        group_list_dsp()
        kojin_list_henkou()

        listViewItemSorter = New ListViewItemComparer
        ' Integer mode at start matches what ListView3_ColumnClick installs for column 0, which
        ' holds the numeric row number.
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() _
        {ListViewItemComparer.ComparerMode.Integer, _
         ListViewItemComparer.ComparerMode.Integer}

        ' Marks integer mode as installed, so a first click on column 0 does not rebuild the
        ' comparer.
        col_select_md = 1
        Me.ListView3.ListViewItemSorter = listViewItemSorter

    End Sub


    ''' <summary>
    ''' Adds up the designed widths of the member columns that stay visible and hides the rest by
    ''' setting their width to 0. Hiding keeps column indexes fixed, so the subitem order built in
    ''' group_kojin_ld still lines up. Example: stop menu off and only names enabled gives 64+84+180
    ''' = 328, so ListView3 becomes 333 wide.
    ''' </summary>
    Sub kojin_list_henkou()
        Dim x1 As Integer

        x1 = 64   '登録順序
        ' Both non-zero branches add the 45 of the stop column; only a menu value of 0 leaves it
        ' out.
        If teisi_set_menu = 0 Then
        ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
            '各グループ確認の場合
            x1 = x1 + 45
        Else
            '停止自動設定の場合
            x1 = x1 + 45
        End If

        x1 = x1 + 84    '管理番号
        ' Each enabled flag adds that column's width, and each disabled one collapses the column
        ' instead of removing it.
        If kojin_pc_name <> 0 Then x1 = x1 + 180 Else ListView3.Columns(3).Width = 0 '名前
        If kojin_pc_shozoku <> 0 Then x1 = x1 + 140 Else ListView3.Columns(4).Width = 0    '所属名
        If kojin_pc_rank <> 0 Then x1 = x1 + 48 Else ListView3.Columns(5).Width = 0 'ランク
        If kojin_pc_IDno <> 0 Then x1 = x1 + 84 Else ListView3.Columns(6).Width = 0 'ID
        If kojin_pc_tel <> 0 Then
            ' The nine phone columns 7 to 15 are three number and line-type pairs (180+60 each)
            ' plus three priority columns (80 each), 960 in total.
            x1 = x1 + 180 + 60 + 180 + 60 + 180 + 60 + 80 + 80 + 80    '電話１、２、３、優先電話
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
        If kojin_pc_mail <> 0 Then
            ' Columns 16 to 18 (mail 1, mail 2, usage) add 684 together.
            x1 = x1 + 300 + 300 + 84    'メール１、２、使用
        Else
            ListView3.Columns(16).Width = 0
            ListView3.Columns(17).Width = 0
            ListView3.Columns(18).Width = 0
        End If
        If kojin_pc_pokebell <> 0 Then
            ' Columns 19 to 22 (pager number, line type, usage, note) add 444; column 23 was
            ' already hidden in Form33_Load.
            x1 = x1 + 180 + 60 + 84 + 120   'ポケベル、内／外　
        Else
            ListView3.Columns(19).Width = 0
            ListView3.Columns(20).Width = 0
            ListView3.Columns(21).Width = 0
            ListView3.Columns(22).Width = 0
        End If
        If kojin_pc_adress <> 0 Then
            x1 = x1 + 400       '住所
        Else
            ListView3.Columns(24).Width = 0
        End If
        If kojin_pc_memo <> 0 Then
            x1 = x1 + 400    'メモ
        Else
            ListView3.Columns(25).Width = 0
        End If

        ' Only layouts narrower than 584 are shrunk to fit their columns plus 5; wider ones keep
        ' the designer width and height.
        If x1 < 584 Then
            ListView3.Width = x1 + 5
            ListView3.Height = ListView3.Height - 16
        End If
    End Sub


    ''' <summary>
    ''' Reads the selected row, not the hovered one, so a hover only reloads members once a group
    ''' row is selected. With no selection, SelectedIndices(0) raises an error, and L0 resets onoff.
    ''' </summary>
    Private Sub ListView2_ItemMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ListViewItemMouseHoverEventArgs) Handles ListView2.ItemMouseHover
        Dim group_numb As Integer

        ' onoff is shared with the click and clear handlers, so a hover is ignored while one of
        ' them is running.
        If onoff <> 0 Then Exit Sub
        onoff = 1

        On Error GoTo L0
        group_numb = ListView2.SelectedIndices(0)
        ' dsp_ofset_taihi is 1-based, so group 0 still differs from the initial value 0 and loads
        ' on the first hover.
        If dsp_ofset_taihi <> (group_numb + 1) Then
            group_kojin_dsp(group_numb)
            dsp_ofset_taihi = group_numb + 1
        End If

        onoff = 0
        Exit Sub
L0:
        Err.Clear()
        onoff = 0
    End Sub

    Private Sub TextBox7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress, TextBox7.KeyPress, TextBox16.KeyPress
        ' Marking every key press handled discards typing, so these three count boxes can only be
        ' changed by the code.
        e.Handled = True
    End Sub

    Sub group_kojin_dsp(ByVal group_numb As Integer)
        Dim num As Integer

        ' Subitem 2 holds the group number from the group settings row (1-based), and subitem 3
        ' holds the group name. Example: "7" reads row 6 of グループ設定 and passes 6 to group_kojin_ld.
        Label13.Text = ListView2.Items(group_numb).SubItems(2).Text
        Label3.Text = ListView2.Items(group_numb).SubItems(3).Text
        num = Val(Label13.Text)
        TextBox16.Text = f27.グループ内容DataSet.Tables("グループ設定").Rows((num - 1))("個人情報数")
        group_kojin_ld(num - 1)
    End Sub


    ''' <summary>
    ''' Builds one ListView3 item per member row of the given 0-based group, taking member data from
    ''' 個人情報 and per-group stop flags from 個人_グループ. The comma-separated 個人設定 string gives seven
    ''' flags: phones 1 to 3, mail 1 and 2, pager, then stop. Each flag that is 0 blanks that
    ''' contact in the row.
    ''' </summary>
    Sub group_kojin_ld(ByVal group_kojin As Integer)

        Dim grp_numb As Integer
        Dim rec As Integer
        Dim ras As Integer
        Dim rec_st As Integer
        Dim setting_field As String
        Dim kanji As String
        Dim kojin_data() As String
        Dim kojin_taihi_numb As Integer
        Dim group_tmp() As System.Data.DataRow
        Dim kojin_fld_set() As Object
        Dim itm() As System.Windows.Forms.ListViewItem
        Dim sbitems As System.Windows.Forms.ListViewItem.ListViewSubItemCollection

        '表示個人数取得
        group_set_suu = f27.グループ内容DataSet.Tables("グループ設定").Rows(group_kojin)("個人情報数")

        'listview 個人情報クリア 
        ListView3.Items.Clear()

        '個人情報の登録確認
        If f2.個人情報DataSet.個人情報.Count = 0 Then GoTo L7

        'グル－プ番号指定 
        group_tmp = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = '" & group_kojin + 1 & _
        "'", "シリアル番号 ASC")

        'レコードカウンドリセット及びindexデータ取得
        kojin_ofset = 0
        ' The loop runs group_set_suu times over group_tmp and itm, so it relies on 個人情報数 not
        ' exceeding the number of rows the Select returned.
        ReDim itm(group_tmp.Length - 1)
        ' BeginUpdate stops redrawing until EndUpdate, after the whole batch has been added.
        ListView3.BeginUpdate()

        ' rec counts items actually built, grp_numb counts group rows consumed, and rec_st holds
        ' the previous row's member number, 0 meaning none yet.
        rec = 0
        grp_numb = 0
        rec_st = 0
        ' A row whose member number equals the previous row's is skipped, and rec does not
        ' advance. Example: member numbers 5, 5, 8 give two items, for 5 and 8.
        Do
            'グループデータベースからの個人番号取得
            kojin_taihi_numb = group_tmp(grp_numb)("個人情報")

            'グループデータベースからの個人設定停止項目取得
            setting_field = group_tmp(grp_numb)("個人設定")

            '個人番号一致の場合も表示対象にするための処理
            If rec_st = 0 Or (rec_st <> 0 And kojin_taihi_numb <> rec_st) Then

                'データベース停止項目が無い時の対策
                If setting_field = "" Then setting_field = "0,0,0,0,0,0,0"
                '停止項目テキストを配列に変換
                kojin_data = setting_field.Split(",")

                'データベースからの個人内容取り込み
                kojin_fld_set = f2.個人情報DataSet.個人情報.Rows(kojin_taihi_numb - 1).ItemArray

                'サブアイテムコレクション作成
                itm(rec) = New ListViewItem(CStr(rec + 1))
                ' The subitems are added in strict column order: stop 1, number 2, name 3,
                ' affiliation 4, rank 5, ID 6, phones 7 to 15, mail 16 to 18, pager 19 to 22,
                ' member stop 23, address 24, memo 25. Every branch adds the same count, so later
                ' columns never shift.
                sbitems = itm(rec).SubItems

                '表示項目内容取り込み
                '停止
                If teisi_set_menu = 0 Then
                    '停止自動設定なしの場合
                    sbitems.Add("")
                ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                    '各グループ確認の場合
                    If Val(kojin_fld_set(22)) <> 0 Then sbitems.Add("停止") Else sbitems.Add("")
                Else
                    '停止自動設定の場合
                    If kojin_data(6) <> 0 Then sbitems.Add("停止") Else sbitems.Add("")
                End If

                '個人番号
                sbitems.Add(kojin_fld_set(1))

                '個人名前
                sbitems.Add(kojin_fld_set(2))

                '個人所属名
                sbitems.Add(kojin_fld_set(3))

                '個人ランク
                ras = kojin_fld_set(4)
                ' Only ranks 1 to 5 are displayed; 0 or any other value gives an empty cell.
                If ras > 0 And ras < 6 Then
                    sbitems.Add(kojin_fld_set(4))
                Else
                    sbitems.Add("")
                End If

                '個人ＩＤ番号
                sbitems.Add(kojin_fld_set(5))


                '電話１
                If (Val(kojin_data(0)) = 0) Or (Val(kojin_fld_set(12)) = 0) Then
                    ' Phone 1 and its line type are shown only when both the group flag
                    ' kojin_data(0) and the member's priority field 12 are non-zero.
                    sbitems.Add("")
                    sbitems.Add("")
                Else
                    kanji = kojin_fld_set(6)
                    If kanji <> "" Then
                        ras = kojin_fld_set(7)
                        ' A line-type field of 1 passes the number through f2.bar_set and labels
                        ' it 外線; any other value shows the raw number as 内線.
                        If ras = 1 Then
                            kanji = f2.bar_set(kanji)
                            sbitems.Add(kanji)
                            sbitems.Add("外線")
                        Else
                            sbitems.Add(kanji)
                            sbitems.Add("内線")
                        End If
                    Else
                        sbitems.Add("")
                        sbitems.Add("")
                    End If
                End If
                '電話２
                If (Val(kojin_data(1)) = 0) Or (Val(kojin_fld_set(13)) = 0) Then
                    ' Same rule as phone 1, using flag kojin_data(1) and member fields 8, 9 and
                    ' 13.
                    sbitems.Add("")
                    sbitems.Add("")
                Else
                    kanji = kojin_fld_set(8)
                    If kanji <> "" Then
                        ras = kojin_fld_set(9)
                        If ras = 1 Then
                            kanji = f2.bar_set(kanji)
                            sbitems.Add(kanji)
                            sbitems.Add("外線")
                        Else
                            sbitems.Add(kanji)
                            sbitems.Add("内線")
                        End If
                    Else
                        sbitems.Add("")
                        sbitems.Add("")
                    End If
                End If

                '電話３
                If (Val(kojin_data(2)) = 0) Or (Val(kojin_fld_set(14)) = 0) Then
                    ' Same rule again, using flag kojin_data(2) and member fields 10, 11 and 14.
                    sbitems.Add("")
                    sbitems.Add("")
                Else
                    kanji = kojin_fld_set(10)
                    If kanji <> "" Then
                        ras = kojin_fld_set(11)
                        If ras = 1 Then
                            kanji = f2.bar_set(kanji)
                            sbitems.Add(kanji)
                            sbitems.Add("外線")
                        Else
                            sbitems.Add(kanji)
                            sbitems.Add("内線")
                        End If
                    Else
                        sbitems.Add("")
                        sbitems.Add("")
                    End If
                End If

                '電話１優先
                If (Val(kojin_data(0)) = 0) Or (Val(kojin_fld_set(12)) = 0) Then
                    ' Each priority cell uses the same condition as its phone, so a hidden phone
                    ' never shows a priority.
                    sbitems.Add("")
                Else
                    sbitems.Add(kojin_fld_set(12))
                End If

                '電話２優先
                If (Val(kojin_data(1)) = 0) Or (Val(kojin_fld_set(13)) = 0) Then
                    sbitems.Add("")
                Else
                    sbitems.Add(kojin_fld_set(13))
                End If

                '電話３優先　　　　　　　
                If (Val(kojin_data(2)) = 0) Or (Val(kojin_fld_set(14)) = 0) Then
                    sbitems.Add("")
                Else
                    sbitems.Add(kojin_fld_set(14))
                End If

                'メール１
                If Val(kojin_data(3)) = 0 Then
                    sbitems.Add("")
                Else
                    ' Member field 17 selects which addresses are used: 1 is mail 1 only, 2 is
                    ' mail 2 only, 3 is both, and anything else is neither. Mail 1 (field 15)
                    ' appears for 1 or 3.
                    ras = kojin_fld_set(17)
                    If ras = 1 Then
                        sbitems.Add(kojin_fld_set(15))
                    ElseIf ras = 2 Then
                        sbitems.Add("")
                    ElseIf ras = 3 Then
                        sbitems.Add(kojin_fld_set(15))
                    Else
                        sbitems.Add("")
                    End If
                End If
                'メール２
                If Val(kojin_data(4)) = 0 Then
                    sbitems.Add("")
                Else
                    ' Mail 2 (field 16) appears only for values 2 or 3.
                    ras = kojin_fld_set(17)
                    If ras = 1 Then
                        sbitems.Add("")
                    ElseIf ras = 2 Then
                        sbitems.Add(kojin_fld_set(16))
                    ElseIf ras = 3 Then
                        sbitems.Add(kojin_fld_set(16))
                    Else
                        sbitems.Add("")
                    End If
                End If

                'メール使用設定
                If (Val(kojin_data(3)) = 0) And (Val(kojin_data(4)) = 0) Then
                    sbitems.Add("")
                Else
                    ' The usage label combines field 17 with both group flags. Example: field 17
                    ' is 3, kojin_data(3) is 1 and kojin_data(4) is 0, which gives メール１.
                    ras = kojin_fld_set(17)
                    If ras = 1 Then
                        If Val(kojin_data(3)) <> 0 Then
                            sbitems.Add("メール１")
                        Else
                            sbitems.Add("")
                        End If
                    ElseIf ras = 2 Then
                        If Val(kojin_data(4)) <> 0 Then
                            sbitems.Add("メール２")
                        Else
                            sbitems.Add("")
                        End If
                    ElseIf ras = 3 Then
                        If (Val(kojin_data(3)) <> 0 And Val(kojin_data(4)) <> 0) Then
                            sbitems.Add("メール１、２")
                        ElseIf Val(kojin_data(3)) <> 0 Then
                            sbitems.Add("メール１")
                        ElseIf Val(kojin_data(4)) <> 0 Then
                            sbitems.Add("メール２")
                        Else
                            sbitems.Add("")
                        End If
                    Else
                        sbitems.Add("")
                    End If
                End If

                'ポケベル番号、内／外、使用設定、備考設定
                If (Val(kojin_data(5)) = 0) Or (Val(kojin_fld_set(20)) = 0) Then
                    ' Pager cells need both the group flag kojin_data(5) and the member's pager
                    ' usage field 20 to be non-zero; otherwise all four are blank.
                    sbitems.Add("")
                    sbitems.Add("")
                    sbitems.Add("")
                    sbitems.Add("")
                Else
                    kanji = kojin_fld_set(18)
                    If kanji <> "" Then
                        ' Field 19 uses the same 1 = 外線 rule as the phones.
                        ras = kojin_fld_set(19)
                        If ras = 1 Then
                            kanji = f2.bar_set(kanji)
                            sbitems.Add(kanji)
                            sbitems.Add("外線")
                        Else
                            sbitems.Add(kanji)
                            sbitems.Add("内線")
                        End If
                        'ポケベル使用設定
                        ras = kojin_fld_set(20)
                        If ras <> 0 Then
                            sbitems.Add("○")
                        Else
                            sbitems.Add("")
                        End If
                        'ポケベル備考設定
                        ras = kojin_fld_set(21)
                        If ras <> 0 Then
                            ' A non-zero note field 21 is shown as its number.
                            sbitems.Add(ras)
                        Else
                            sbitems.Add("")
                        End If
                    Else
                        sbitems.Add("")
                        sbitems.Add("")
                        sbitems.Add("")
                        sbitems.Add("")
                    End If
                End If

                '個人停止設定
                If teisi_set_menu = 0 Then
                    '停止自動設定なしの場合
                    sbitems.Add("")
                ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                    '各グループ確認の場合
                    ras = kojin_fld_set(22)
                    ' In group-check mode this column mirrors member field 22. In auto mode it
                    ' stays blank, and column 1 shows the group stop flag kojin_data(6) instead.
                    If ras <> 0 Then sbitems.Add("○") Else sbitems.Add("")
                Else
                    '停止自動設定の場合
                    sbitems.Add("")
                End If

                '住所
                sbitems.Add(kojin_fld_set(23))

                'メモ
                sbitems.Add(kojin_fld_set(24))

                sbitems = Nothing
                ' rec advances only for built items, so row numbers stay consecutive when
                ' duplicates are skipped.
                rec = rec + 1
            End If
            'グルーブ対象カウント
            grp_numb = grp_numb + 1

            '一致データーを設定
            rec_st = kojin_taihi_numb

        Loop Until grp_numb >= group_set_suu

        'Listview に個人内容追加　
        ListView3.Items.AddRange(itm)
        ListView3.EndUpdate()

        ' rec+1 And 1 is non-zero for even rec, so rows 0, 2, 4 get LightGoldenrodYellow and rows
        ' 1, 3, 5 get LightYellow.
        For rec = 0 To group_set_suu - 1
            If (rec + 1 And 1) Then
                ListView3.Items(rec).BackColor = Color.LightGoldenrodYellow
            Else
                ListView3.Items(rec).BackColor = Color.LightYellow
            End If
        Next rec

        ' This runs on the first group display only, so while the width is under 584 it grows by
        ' 18 once.
        If ListView3.Width < 584 And dsp_ofset_taihi = 0 Then
            If kojin_pc_adress = 0 Then
                ListView3.Width = ListView3.Width + 18
            Else
                ListView3.Width = ListView3.Width + 18
            End If
        End If

        ' Leaves before L7, so the warning appears only when the member table is empty.
        Exit Sub
L7:
        ' Reached with ListView3 already cleared, so no members are shown for any group.
        Dim result2 As DialogResult = MessageBox.Show("個人情報の登録がありません。", "注意",
                                                      MessageBoxButtons.OK,
                                                      MessageBoxIcon.Warning)
    End Sub

    ''' <summary>
    ''' Runs two passes. First, the comma lists stored for the current step in slots 0 and 1 of
    ''' jouhou_2_group_field are written into ワンタッチ_グループ as running priorities. Second, every group
    ''' with members is listed, and any group with a priority is marked. Example: slot 0 "3,7" and
    ''' slot 1 "2" give rows 2, 6 and 1 the priorities 1, 2 and 3, and TextBox1 shows 3.
    ''' </summary>
    Sub group_list_dsp()
        Dim rec_curs As Integer
        Dim group_numb As Integer
        Dim set_numb As Integer
        Dim grp_tmp_field() As Object
        Dim num1 As Integer
        Dim kojin_suu As Integer
        Dim gr_yusen As Integer
        Dim referens As String
        Dim kojin_data() As String
        Dim num2 As Integer
        Dim taihi_str As String

        ListView2.Items.Clear()
        rec_curs = 0     'グループ参照開始レコードカウント初期化
        group_numb = 0

        'グループ内容読み込み
        Do Until rec_curs >= 2
            '個人設定内容インディックス取得
            referens = jouhou_2_group_field(jouhou2_step(0) - 1, rec_curs)
            ' An empty slot ends the first pass, so slot 1 is read only after slot 0 is filled.
            If referens = "" Then Exit Do
            kojin_data = referens.Split(",")
            num1 = UBound(kojin_data)
            '設定数処理
            set_numb = 0
            ' Do...Loop Until runs at least once, then continues through UBound, so each
            ' comma-separated entry gets the next priority.
            Do
                f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows((Val(kojin_data(set_numb)) - 1))("設定内容") = group_numb + 1
                group_numb = group_numb + 1
                set_numb = set_numb + 1
            Loop Until set_numb > num1
            rec_curs = rec_curs + 1
        Loop

        'グループ設定数表示
        TextBox1.Text = group_numb


        '表示開始レコードカウント初期化
        rec_curs = 0
        ' From here group_numb counts displayed rows and serves as the ListView2 index, separate
        ' from rec_curs, which walks the first 50 settings rows.
        group_numb = 0

        'グル－プデータ取得＆表示
        Do Until rec_curs >= 50         'f27データベースカウント数表示―――――

            num2 = f27.グループ内容DataSet.Tables("グループ設定").Rows(rec_curs)("個人情報数")

            ' Groups whose 個人情報数 is 0 are not listed, so ListView2 indexes differ from settings
            ' row numbers.
            If num2 <> 0 Then
                Dim itm As New ListViewItem("")
                grp_tmp_field = f27.グループ内容DataSet.Tables("グループ設定").Rows(rec_curs).ItemArray
                ' Subitem 1 is the display sequence; subitem 2 is the group number from field 0,
                ' which the click and clear handlers use to find the ワンタッチ_グループ row (number minus
                ' one).
                itm.SubItems.Add(group_numb + 1)
                'グループ　　
                referens = grp_tmp_field(0)
                itm.SubItems.Add(referens)
                'グループ名　
                itm.SubItems.Add(grp_tmp_field(1))

                'グループ停止人数取得
                teisi_suu = f27.grp_teisi_suu(rec_curs)

                ' The stopped count from f27.grp_teisi_suu appears as "n人" only when the stop menu
                ' is on, but it is subtracted from the headcounts either way.
                If teisi_set_menu <> 0 Then     'メニュ－停止設定
                    '２．表示ワークより停止人数表示 
                    If teisi_naiyou_menu <> 0 Then        'ボタン「職員」選択(設定されている職員数)
                    End If
                    itm.SubItems.Add(teisi_suu & "人")
                Else
                    itm.SubItems.Add("")
                End If

                set_numb = grp_tmp_field(4)    '規定数取得
                kojin_suu = grp_tmp_field(2)   'グループ個人数 
                ' Shows "x ／ y", where y is members minus stopped and x is the set count capped at
                ' y, or y when no count is set. Example: set 3, 10 members, 2 stopped gives "3 ／
                ' 8"; set 12 gives "8 ／ 8". With no members, the cell is empty.
                If ninzuu_set_menu <> 0 And ninzuu_naiyou_menu <> 0 Then
                    taihi_str = ""
                    If kojin_suu <> 0 Then
                        If set_numb <> 0 Then
                            If set_numb <= (kojin_suu - teisi_suu) Then
                                taihi_str = set_numb
                            Else
                                taihi_str = kojin_suu - teisi_suu
                            End If
                        Else
                            taihi_str = kojin_suu - teisi_suu
                        End If
                        taihi_str = taihi_str & " ／ " & kojin_suu - teisi_suu
                    End If
                    itm.SubItems.Add(taihi_str)
                Else
                    '人数表示内容設定
                    taihi_str = kojin_suu - teisi_suu & "人"
                    itm.SubItems.Add(taihi_str)
                End If

                '指定したListView末尾尾にテキストを追加する
                ListView2.Items.AddRange(New ListViewItem() {itm})

                '優先数設定
                gr_yusen = f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(referens - 1)("設定内容")
                ' A non-zero value means the first pass gave this group a priority, so it is shown
                ' indented in column 0 and the row is coloured Bisque.
                If gr_yusen <> 0 Then
                    ListView2.Items(group_numb).SubItems.Item(0).Text = "   " & CStr(gr_yusen)
                    ListView2.Items(group_numb).BackColor = Color.Bisque
                End If

                group_numb = group_numb + 1
            End If
            rec_curs = rec_curs + 1
        Loop

        'グル－プ数
        TextBox7.Text = group_numb
        ' The clear and click handlers use this count as their loop bound over ListView2 rows.
        jouhou_group_suu = group_numb
        Exit Sub

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click '終了ボタンクリック　
        ' Closes the parent without writing the selection into jouhou_2_group_field, although
        ' ワンタッチ_グループ keeps any changes made so far.
        MdiParent.Close()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        If onoff <> 0 Then Exit Sub
        onoff = 1
        jouhou_select_group_clr()
        ' jouhou_select_group_clr has just set the selected count to 0, so TextBox1 shows 0.
        TextBox1.Text = jouhou_set_group_suu
        onoff = 0
    End Sub

    ''' <summary>
    ''' For each listed group, sets its ワンタッチ_グループ priority to 0, blanks column 0 and restores the
    ''' Linen colour; the selected count returns to 0.
    ''' </summary>
    Sub jouhou_select_group_clr()
        Dim num_1 As Integer
        Dim grup_numb As Integer

        For num_1 = 0 To jouhou_group_suu - 1
            grup_numb = Val(ListView2.Items(num_1).SubItems(2).Text)
            f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(grup_numb - 1)("設定内容") = 0
            ListView2.Items(num_1).SubItems.Item(0).Text = ""
            ListView2.Items(num_1).BackColor = Color.Linen
        Next num_1

        jouhou_set_group_suu = 0
        Exit Sub
    End Sub

    ''' <summary>
    ''' Toggles a group in the priority order. An unmarked row is appended as the last priority. A
    ''' marked row is removed, and every higher priority moves down by one so the order stays
    ''' gap-free. Example: priorities 1, 2, 3; removing 2 turns 3 into 2. Errors such as an empty
    ''' selection are swallowed, and onoff is still reset.
    ''' </summary>
    Private Sub ListView2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.Click
        Dim num_1 As Integer
        Dim num_2 As Integer

        If onoff <> 0 Then Exit Sub
        onoff = 1

        Try
            num_1 = ListView2.SelectedIndices(0)
            Dim num_3 As Integer

            'グループ番号取得
            Dim setting_field As String
            ' Subitem 2 holds the group number, and minus one gives the ワンタッチ_グループ row.
            setting_field = ListView2.Items(num_1).SubItems(2).Text

            '現在の状態に応じて
            If ListView2.Items(num_1).SubItems(0).Text = "" Then
                ' 新規登録の場合
                '新規グループ追加
                jouhou_set_group_suu = jouhou_set_group_suu + 1
                '優先順設定
                ListView2.Items(num_1).SubItems.Item(0).Text = "   " + CStr(jouhou_set_group_suu)
                ListView2.Items(num_1).BackColor = Color.Bisque
                'テンポラリークにも優先順設定
                f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(setting_field) - 1)("設定内容") = jouhou_set_group_suu
            Else
                ' 解除の場合
                '優先順取得
                num_2 = Val(ListView2.Items(num_1).SubItems(0).Text)
                'グループ選択内容クリア
                ListView2.Items(num_1).SubItems.Item(0).Text = ""
                ListView2.Items(num_1).BackColor = Color.Linen
                f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(setting_field) - 1)("設定内容") = 0
                For num_4 As Integer = 0 To jouhou_group_suu - 1
                    ' Val skips the leading spaces of the "   n" text, and an empty cell gives 0,
                    ' which is never greater than num_2.
                    If (Val(ListView2.Items(num_4).SubItems.Item(0).Text) > num_2) Then
                        num_3 = Val(ListView2.Items(num_4).SubItems.Item(0).Text)
                        ListView2.Items(num_4).SubItems.Item(0).Text = "   " & (num_3 - 1)
                        'テンポラリー処理
                        setting_field = ListView2.Items(num_4).SubItems(2).Text
                        f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Rows(Val(setting_field) - 1)("設定内容") = num_3 - 1
                    End If
                Next num_4
                jouhou_set_group_suu = jouhou_set_group_suu - 1
            End If
            '表示
            TextBox7.Text = jouhou_group_suu
            ' Both count boxes are refreshed after either branch.
            TextBox1.Text = jouhou_set_group_suu
        Catch ex As Exception

        End Try
        onoff = 0
        Exit Sub
    End Sub

''' <summary>
''' Writes the selected group numbers, in priority order, into the current step's slots of
''' jouhou_2_group_field, then closes the parent. j1 counts entries in the current slot; after 50
''' entries j2 moves to the next slot. Example: three selections give slot 0 "3,7,2", and slot 1 is
''' cleared.
''' </summary>
Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim j1 As Integer
        Dim j2 As Integer
        Dim j3 As Integer
        Dim key As String
        Dim proc_cnt As Integer
        Dim group() As DataRow
        Dim num_2 As Integer

        j1 = 0
        j2 = 0
        j3 = 0

        'テンポラリークに割付があるか確認
        group = f10.ワンタッチ配列DataSet.Tables("ワンタッチ_グループ").Select("設定内容<>0", "設定内容")
        ' With nothing selected, the form stays open and the stored lists are left unchanged.
        If group.Length = 0 Then
            Dim result3 As DialogResult = MessageBox.Show("グループの割付がありません。", "注意",
                                                     MessageBoxButtons.OK,
                                                     MessageBoxIcon.Warning)
            Exit Sub
        End If


        proc_cnt = 0
        Do
            If j1 = 50 Then
                j1 = 0
                j2 = j2 + 1
            End If
            If proc_cnt < jouhou_set_group_suu Then
                key = group(j3)("グループ番号")
                ' The first entry of a slot replaces its old text, and later entries are appended
                ' after a comma.
                If j1 <> 0 Then
                    jouhou_2_group_field(jouhou2_step(0) - 1, j2) = jouhou_2_group_field(jouhou2_step(0) - 1, j2) + "," + key
                Else
                    jouhou_2_group_field(jouhou2_step(0) - 1, j2) = key
                End If
                proc_cnt = proc_cnt + 1
                j1 = j1 + 1
                ' Stops after jouhou_set_group_suu entries, even if more rows have a non-zero
                ' priority.
                If proc_cnt = jouhou_set_group_suu Then Exit Do
            End If
            j3 = j3 + 1
        Loop Until j3 >= group.Length

        'その後ラインフィード個所消去
        For num_2 = j2 + 1 To 1
            ' The range j2+1 To 1 runs only when j2 is 0, clearing slot 1 so an older second list
            ' is not read back by group_list_dsp.
            jouhou_2_group_field(jouhou2_step(0) - 1, num_2) = ""
        Next num_2
        MdiParent.Close()
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' Opens the help PDF in the help folder under the start path, through f4.pdf_file_open.
        Call f4.pdf_file_open(_Application_StartupPath + "\help\" + "ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    Private Sub ListView3_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView3.ColumnClick
        ' Column 0 holds the numeric row number and is compared as integers; all other columns
        ' compare as strings. The comparer is rebuilt only when the mode changes.
        If e.Column = 0 Then
            If col_select_md <> 1 Then
                listViewItemSorter = New ListViewItemComparer

                listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() _
                    {ListViewItemComparer.ComparerMode.Integer, _
                     ListViewItemComparer.ComparerMode.Integer}

                Me.ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 1
            End If
        Else
            If col_select_md <> 2 Then
                listViewItemSorter = New ListViewItemComparer

                listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() _
                    {ListViewItemComparer.ComparerMode.String, _
                     ListViewItemComparer.ComparerMode.String}

                Me.ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 2
            End If
        End If

        'クリックされた列に基づいてソートする
        'クリックされた列をListViewItemComparerに指定する
        listViewItemSorter.Column = e.Column
        'ソートする
        ListView3.Sort()
    End Sub
End Class
