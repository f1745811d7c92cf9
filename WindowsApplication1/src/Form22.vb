''' <summary>
''' Lets the user build an ordered list of one-touch entries for the current timer step and saves
''' that list back into shared globals. Form22_Load fills the shared datasets from five Access files
''' next to the application, then timer_onelist_ld lists every usable one-touch in ListView4 and
''' rebuilds the saved order from timer_field into ListView1. Clicking a ListView4 row adds it to
''' the end of ListView1 or removes it, and the other ListView4 numbers are shifted to close the
''' gap. Hovering a ListView1 row fills ListView2 with that one-touch's groups, and hovering a
''' ListView2 row fills ListView3 with the group's members. Button2 writes ListView1's order back
''' into timer_field, up to 50 numbers per element, and sums the people counts. timer_set holds the
''' number of assigned rows and timer_suu the number of rows in ListView4, and most handlers rely on
''' both.
''' </summary>
Public Class Form22
    ''' <summary>
    ''' 1-based index of the ListView2 row whose members were last loaded into ListView3. 0 means
    ''' nothing is cached, so the next hover always reloads.
    ''' </summary>
    Dim dsp_ofset_taihi As Integer
    ''' <summary>
    ''' One-touch number (taken from Label10) that was current when ListView2 members were last
    ''' loaded. It is checked together with dsp_ofset_taihi so that the same row index under a
    ''' different one-touch still reloads.
    ''' </summary>
    Dim dsp_one_taihi As Integer
    ''' <summary>
    ''' 1-based index of the ListView1 row whose groups were last loaded. 0 forces a reload on the
    ''' next hover.
    ''' </summary>
    Dim dsp_ofset_taihi1 As Integer
    ''' <summary>
    ''' Running count of rows added to ListView2 by onetouch_grouplist_ld. It also supplies their
    ''' 1-based numbers and ends up in TextBox1.
    ''' </summary>
    Dim timer_grp As Integer
    Public Const One_set_Table As Integer = 9
    ''' <summary>
    ''' Records which comparer is installed on ListView3: 1 for integer column modes (column 0), 2
    ''' for string modes (other columns). ColumnClick uses it so the comparer is rebuilt only when
    ''' the kind of column changes.
    ''' </summary>
    Dim col_select_md As Integer
    Dim listViewItemSorter As Module1.ListViewItemComparer

    ''' <summary>
    ''' The data adapters must be filled before timer_onelist_ld runs, because that routine reads
    ''' rows of these tables by position. The window title depends only on one_settei_menu.
    ''' </summary>
    Private Sub Form22_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If one_settei_menu = 1 Then
            Text = "タイマー通知登録　＜ワンタッチ選択＞　＜ワンタッチ通知方式：追加式＞"
        Else
            Text = "タイマー通知登録　＜ワンタッチ選択＞　＜ワンタッチ通知方式：ボタン別＞"
        End If

        ' Each connection string must be set before its adapter's Fill, since the adapters open
        ' that connection. Every file is resolved relative to _Application_StartupPath.
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        ' The ワンタッチ_グループ情報 table is read in blocks of 20 rows per one-touch, so slot k of
        ' one-touch n is row (n-1)*20+k.
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        ' timer_onelist_ld resets timer_suu and timer_set and then recounts them. The two text
        ' boxes below are filled afterwards so they show the new counts.
        Label13.Text = timer_step + 1
        Label5.Text = timer_name
        Call timer_onelist_ld(timer_step)
        TextBox13.Text = timer_suu
        TextBox4.Text = timer_set
        ' TextBox1 (group count) and TextBox16 (member count) stay empty until a hover loads
        ' ListView2 or ListView3.
        TextBox1.Text = ""
        TextBox16.Text = ""

        ' A column is hidden by setting its width to 0 rather than removing it, so the subitem
        ' indexes added elsewhere still line up. Columns 7 and 8 hold the two 着信 values and column
        ' 3 the value gated by t_primsg_set_menu.
        If chakusin_set_menu = 0 Then   '着信：０＝非表示　１＝表示
            ListView4.Columns(7).Width = 0
            ListView4.Columns(8).Width = 0
            ListView1.Columns(7).Width = 0
            ListView1.Columns(8).Width = 0
        Else
            If c_primsg_set_menu = 0 Then
                ListView4.Columns(7).Width = 0
                ListView1.Columns(7).Width = 0
            End If
        End If
        If t_primsg_set_menu = 0 Then
            ListView4.Columns(3).Width = 0
            ListView1.Columns(3).Width = 0
        End If
        ' The header becomes 設定人数 unless both ninzuu flags are nonzero. That matches
        ' onetouch_grouplist_ld, which uses the "limit ／ available" form only in that combination.
        If ninzuu_set_menu = 0 Then
            ListView2.Columns(4).Text = "設定人数"
        Else
            If ninzuu_naiyou_menu = 0 Then
                ListView2.Columns(4).Text = "設定人数"
            End If
        End If
        ' ListView3 column 23 is hidden in every configuration. teisi_set_menu = 0 also hides the
        ' stop columns of ListView2 and ListView3.
        ListView3.Columns(23).Width = 0
        If teisi_set_menu = 0 Then
            ListView2.Columns(3).Width = 0
            ListView3.Columns(1).Width = 0
        End If

        ' All three mask entries start at 1. After a load with existing assignments, a clicked
        ' one-touch passes the mask check in ListView4_Click if any of its first three 通知対象 flags
        ' is set.
        settei_koumoku(0) = 1
        settei_koumoku(1) = 1
        settei_koumoku(2) = 1
        ' Built-in sorting is switched off so that ListView3 is only sorted by the comparer when a
        ' column header is clicked. The integer modes installed here match col_select_md = 1.
        ListView3.Sorting = SortOrder.None
        listViewItemSorter = New ListViewItemComparer()
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {Module1.ListViewItemComparer.ComparerMode.Integer, Module1.ListViewItemComparer.ComparerMode.Integer}
        col_select_md = 1
        ListView3.ListViewItemSorter = listViewItemSorter
        ' Hides and sizes the ListView3 columns before any member rows are loaded.
        Call kojin_list_henkou()
    End Sub

    ''' <summary>
    ''' Hides each group of ListView3 columns whose kojin_pc_* flag is 0 and adds the pixel widths
    ''' of the groups that stay visible to biics. biics starts at 64 and always includes 84 more.
    ''' Example: with teisi_set_menu = 0 and only kojin_pc_name set, 64+84+180 = 328, so the list is
    ''' narrowed to 333.
    ''' </summary>
    Sub kojin_list_henkou()
        Dim biics As Integer = 64
        If teisi_set_menu = 0 Then
            ListView3.Columns(23).Width = 0
        Else
            ' Both inner branches add 45, so any nonzero teisi_set_menu reserves width for the
            ' stop column whatever teisi_naiyou_menu holds.
            If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                biics = biics + 45
            Else
                biics = biics + 45
            End If
        End If
        biics = biics + 84
        If kojin_pc_name <> 0 Then
            biics = biics + 180
        Else
            ListView3.Columns(3).Width = 0
        End If
        If kojin_pc_shozoku <> 0 Then
            biics = biics + 140
        Else
            ListView3.Columns(4).Width = 0
        End If
        If kojin_pc_rank <> 0 Then
            biics = biics + 48
        Else
            ListView3.Columns(5).Width = 0
        End If
        If kojin_pc_IDno <> 0 Then
            biics = biics + 84
        Else
            ListView3.Columns(6).Width = 0
        End If
        If kojin_pc_tel <> 0 Then
            ' Covers the nine telephone-related columns 7 to 15, which add 960 pixels in total.
            biics = biics + 180 + 60 + 180 + 60 + 180 + 60 + 80 + 80 + 80
        Else
            ListView3.Columns(7).Width = 0 : ListView3.Columns(8).Width = 0 : ListView3.Columns(9).Width = 0 : ListView3.Columns(10).Width = 0
            ListView3.Columns(11).Width = 0 : ListView3.Columns(12).Width = 0 : ListView3.Columns(13).Width = 0 : ListView3.Columns(14).Width = 0 : ListView3.Columns(15).Width = 0
        End If
        If kojin_pc_mail <> 0 Then
            ' Covers mail columns 16 to 18; the pokebell branch below covers columns 19 to 22.
            biics = biics + 300 + 300 + 84
        Else
            ListView3.Columns(16).Width = 0 : ListView3.Columns(17).Width = 0 : ListView3.Columns(18).Width = 0
        End If
        If kojin_pc_pokebell <> 0 Then
            biics = biics + 180 + 60 + 84 + 120
        Else
            ListView3.Columns(19).Width = 0 : ListView3.Columns(20).Width = 0 : ListView3.Columns(21).Width = 0 : ListView3.Columns(22).Width = 0
        End If
        If kojin_pc_adress <> 0 Then
            biics = biics + 400
        Else
            ListView3.Columns(24).Width = 0
        End If
        If kojin_pc_memo <> 0 Then
            biics = biics + 400
        Else
            ListView3.Columns(25).Width = 0
        End If
        ' ListView3 is only narrowed when the visible columns total less than 352. Wider totals
        ' keep the designer width.
        If biics < 352 Then
            ListView3.Width = biics + 5
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds all four lists in two passes. The first pass adds each one-touch row with a nonzero
    ''' グループ設定数 to ListView4 as unassigned. The second pass reads the saved order from
    ''' timer_field(0) and timer_field(1), and for each number marks the matching ListView4 row and
    ''' adds a detail row to ListView1. Afterwards timer_suu equals the ListView4 row count and
    ''' timer_set equals the ListView1 row count.
    ''' </summary>
    Sub timer_onelist_ld(ByVal timer_ofs As Integer)   'タイマー内容データの表示
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim d As Integer
        Dim ind As Integer
        Dim strs As String
        Dim strs1 As String
        Dim strs2 As String
        Dim pcs() As String
        Dim itemsa As ListViewItem
        Dim itemsb As ListViewItem
        Dim rpa() As Object
        Dim penes As Integer
        Dim pcs1() As String
        Dim pcs_max As Integer

        ' Clearing the lists and both counters first means ListView4 indexes 0 to timer_suu-1 are
        ' exactly the rows added here. The second pass and ListView4_Click both index ListView4 by
        ' that range.
        ListView4.Items.Clear()
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ListView3.Items.Clear()
        timer_suu = 0
        timer_set = 0
        a = 0
        ' Only the first 60 rows of ワンタッチ情報 are scanned, so the table needs at least that many
        ' rows.
        While a < 60
            b = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(a).Item("グループ設定数")
            If b <> 0 Then
                ' A first column of exactly two spaces marks a row as unassigned. ListView4_Click
                ' compares against that exact text, so the marker must not change.
                itemsa = New ListViewItem("  ")
                rpa = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(a).ItemArray

                itemsa.SubItems.Add(rpa(0))
                itemsa.SubItems.Add(rpa(1))
                ' 通知対象 is a comma list of flags. Element 0 gates rpa(3) and rpa(4), element 1
                ' gates rpa(5), element 2 gates rpa(6), and a value is also shown only when it is
                ' nonzero. Example: "1,0,1" with rpa(4)=3 and rpa(5)=2 shows 3, then a blank in
                ' place of the 2.
                strs1 = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(a).Item("通知対象")
                penes = rpa(3)
                ' The rpa(3) column is also blanked whenever t_primsg_set_menu is 0, whatever 通知対象
                ' holds.
                If t_primsg_set_menu = 0 Then
                    itemsa.SubItems.Add("")
                Else
                    If strs1 <> "" Then
                        pcs1 = strs1.Split(",")
                        If Val(pcs1(0)) <> 0 Then
                            If penes <> 0 Then
                                itemsa.SubItems.Add(penes)
                            Else
                                itemsa.SubItems.Add("")
                            End If
                        Else
                            itemsa.SubItems.Add("")
                        End If
                    Else
                        itemsa.SubItems.Add("")
                    End If
                End If
                penes = rpa(4)
                If strs1 <> "" Then
                    pcs1 = strs1.Split(",")
                    If Val(pcs1(0)) <> 0 Then
                        If penes <> 0 Then
                            itemsa.SubItems.Add(penes)
                        Else
                            itemsa.SubItems.Add("")
                        End If
                    Else
                        itemsa.SubItems.Add("")
                    End If
                Else
                    itemsa.SubItems.Add("")
                End If
                penes = rpa(5)
                If strs1 <> "" Then
                    pcs1 = strs1.Split(",")
                    If Val(pcs1(1)) <> 0 Then
                        If penes <> 0 Then
                            itemsa.SubItems.Add(penes)
                        Else
                            itemsa.SubItems.Add("")
                        End If
                    Else
                        itemsa.SubItems.Add("")
                    End If
                Else
                    itemsa.SubItems.Add("")
                End If
                penes = rpa(6)
                If strs1 <> "" Then
                    pcs1 = strs1.Split(",")
                    If Val(pcs1(2)) <> 0 Then
                        If penes <> 0 Then
                            itemsa.SubItems.Add(penes)
                        Else
                            itemsa.SubItems.Add("")
                        End If
                    Else
                        itemsa.SubItems.Add("")
                    End If
                Else
                    itemsa.SubItems.Add("")
                End If
                If chakusin_set_menu <> 0 Then        '着信：０＝非表示　１＝表示
                    ' A zero value shows as blank, 6 shows the 通知ＣＨ label, and any other value
                    ' shows as the number. rpa(9) below works the same way but uses 71 as its
                    ' label value.
                    c = rpa(8)
                    If c <> 0 Then
                        If c = 6 Then
                            itemsa.SubItems.Add("通知ＣＨ")
                        Else
                            itemsa.SubItems.Add(c)
                        End If
                    Else
                        itemsa.SubItems.Add("")
                    End If
                    c = rpa(9)
                    If c <> 0 Then
                        If c = 71 Then
                            itemsa.SubItems.Add("通知ＣＨ")
                        Else
                            itemsa.SubItems.Add(c)
                        End If
                    Else
                        itemsa.SubItems.Add("")
                    End If
                Else
                    ' Two empty subitems are still added when 着信 is hidden, so the group list and
                    ' count that follow stay at fixed subitem indexes.
                    itemsa.SubItems.Add("")
                    itemsa.SubItems.Add("")
                End If

                'グループ設定情報
                c = 0
                strs1 = ""
                d = a * 20
                While c < 20
                    strs2 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(d + c).Item("グループ情報")
                    If strs2 = "" Then
                        Exit While
                    Else
                        If strs1 = "" Then
                            strs1 = strs2
                        Else
                            strs1 = strs1 & "," & strs2
                        End If
                    End If
                    c = c + 1
                End While
                itemsa.SubItems.Add(strs1)
                '停止人数
                teisi_suu = f42.one_teisi_suu(a)
                one_ninzuu_suu = Val(rpa(11))
                itemsa.SubItems.Add(one_ninzuu_suu - teisi_suu & "人")
                '登録動作表示位置へのセット
                ListView4.Items.AddRange(New ListViewItem() {itemsa})
                timer_suu = timer_suu + 1
            End If
            a = a + 1
        End While

        ' Button2 splits the saved order into at most 50 numbers per timer_field element, so
        ' reading elements 0 and 1 in sequence restores that order.
        b = 0
        While b < 2
            strs = timer_field(0 + b)
            If strs <> "" Then
                pcs = strs.Split(",")
                pcs_max = UBound(pcs)
                c = 0
                While c <= pcs_max
                    a = 0
                    ' Linear search for the ListView4 row whose subitem 1 has the same numeric
                    ' value. A number that matches no listed row is skipped, and timer_set does
                    ' not advance for it.
                    While a < timer_suu
                        If Val(pcs(c)) = Val(ListView4.Items(a).SubItems(1).Text) Then
                            timer_set = timer_set + 1
                            ' The assignment number is the running timer_set, so the third matched
                            ' number shows "  3" and ListView1 receives rows in saved order.
                            ListView4.Items(a).SubItems(0).Text = "  " & timer_set
                            ListView4.Items(a).BackColor = Color.PaleGoldenrod
                            '動作表示位置
                            itemsb = New ListViewItem(timer_set)
                            itemsb.SubItems.Add(Val(pcs(c)))
                            ' The row is fetched at position number-1, which relies on a
                            ' one-touch's number equalling its 1-based row position in ワンタッチ情報.
                            rpa = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(pcs(c)) - 1).ItemArray
                            itemsb.SubItems.Add(rpa(1))
                            strs1 = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(pcs(c)) - 1).Item("通知対象")
                            penes = rpa(3)
                            If t_primsg_set_menu = 0 Then
                                itemsb.SubItems.Add("")
                            Else
                                If strs1 <> "" Then
                                    pcs1 = strs1.Split(",")
                                    If Val(pcs1(0)) <> 0 Then
                                        If penes <> 0 Then
                                            itemsb.SubItems.Add(penes)
                                        Else
                                            itemsb.SubItems.Add("")
                                        End If
                                    Else
                                        itemsb.SubItems.Add("")
                                    End If
                                Else
                                    itemsb.SubItems.Add("")
                                End If
                            End If

                            penes = rpa(4)
                            If strs1 <> "" Then
                                pcs1 = strs1.Split(",")
                                If Val(pcs1(0)) <> 0 Then
                                    If penes <> 0 Then
                                        itemsb.SubItems.Add(penes)
                                    Else
                                        itemsb.SubItems.Add("")
                                    End If
                                Else
                                    itemsb.SubItems.Add("")
                                End If
                            Else
                                itemsb.SubItems.Add("")
                            End If
                            penes = rpa(5)
                            If strs1 <> "" Then
                                pcs1 = strs1.Split(",")
                                If Val(pcs1(1)) <> 0 Then
                                    If penes <> 0 Then
                                        itemsb.SubItems.Add(penes)
                                    Else
                                        itemsb.SubItems.Add("")
                                    End If
                                Else
                                    itemsb.SubItems.Add("")
                                End If
                            Else
                                itemsb.SubItems.Add("")
                            End If
                            penes = rpa(6)
                            If strs1 <> "" Then
                                pcs1 = strs1.Split(",")
                                If Val(pcs1(2)) <> 0 Then
                                    If penes <> 0 Then
                                        itemsb.SubItems.Add(penes)
                                    Else
                                        itemsb.SubItems.Add("")
                                    End If
                                Else
                                    itemsb.SubItems.Add("")
                                End If
                            Else
                                itemsb.SubItems.Add("")
                            End If
                            ' The same 着信 display rules as the first pass, with d reused as the
                            ' temporary value.
                            If chakusin_set_menu <> 0 Then  '着信：０＝非表示　１＝表示
                                d = rpa(8)
                                If d = 0 Then
                                    itemsb.SubItems.Add("")
                                Else
                                    If d = 6 Then
                                        itemsb.SubItems.Add("通知ＣＨ")
                                    Else
                                        itemsb.SubItems.Add(d)
                                    End If
                                End If
                                d = rpa(9)
                                If d = 0 Then
                                    itemsb.SubItems.Add("")
                                Else
                                    If d = 71 Then
                                        itemsb.SubItems.Add("通知ＣＨ")
                                    Else
                                        itemsb.SubItems.Add(d)
                                    End If
                                End If
                            Else
                                itemsb.SubItems.Add("")
                                itemsb.SubItems.Add("")
                            End If

                            'グループ設定情報
                            ind = 0
                            strs1 = ""
                            ' The group block for this one-touch starts at row (number-1)*20, the
                            ' same layout used in the first pass.
                            d = (Val(pcs(c)) - 1) * 20
                            While ind < 20
                                strs2 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(d + ind).Item("グループ情報")
                                If strs2 = "" Then
                                    Exit While
                                Else
                                    If strs1 = "" Then
                                        strs1 = strs2
                                    Else
                                        strs1 = strs1 & "," & strs2
                                    End If
                                End If
                                ind = ind + 1
                            End While
                            itemsb.SubItems.Add(strs1)
                            '停止人数
                            teisi_suu = f42.one_teisi_suu(Val(pcs(c)) - 1)
                            one_ninzuu_suu = Val(rpa(11))
                            itemsb.SubItems.Add(one_ninzuu_suu - teisi_suu & "人")
                            '動作表示
                            ListView1.Items.AddRange(New ListViewItem() {itemsb})
                            ' Leaves only the search over ListView4 after the first match; the
                            ' loop over the saved numbers carries on with the next entry.
                            Exit While
                        End If
                        a = a + 1
                    End While
                    c = c + 1
                End While
            End If
            b = b + 1
        End While
        ' Column hiding is applied again after the rebuild so both lists follow the current menu
        ' flags.
        If t_primsg_set_menu = 0 Then                     '本人確認メッセージ０＝表示しない　１＝表示する
            ListView1.Columns(3).Width = 0
            ListView4.Columns(3).Width = 0
        End If
        If chakusin_set_menu = 0 Then                     '着信：０＝非表示　１＝表示
            ListView1.Columns(7).Width = 0 : ListView1.Columns(8).Width = 0
            ListView4.Columns(7).Width = 0 : ListView4.Columns(8).Width = 0
        Else
            If c_primsg_set_menu = 0 Then                 '着信　本人確認メッセージ０＝表示しない　１＝表示する
                ListView1.Columns(7).Width = 0
                ListView4.Columns(7).Width = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the MDI parent without the write-back into timer_field that Button2 performs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Clears every assignment on screen: all ListView4 rows are unmarked and recoloured, and the
    ''' detail lists are emptied. timer_field is left untouched until Button2 writes it.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim biskr As Integer
        For biskr = 0 To timer_suu - 1
            ListView4.Items(biskr).SubItems(0).Text = "  "
            ListView4.Items(biskr).BackColor = Color.LightGoldenrodYellow
        Next
        ListView1.Items.Clear()
        ListView2.Items.Clear()
        ListView3.Items.Clear()
        TextBox4.Text = ""
        TextBox1.Text = ""
        TextBox16.Text = ""
        timer_set = 0

        ' Resetting the hover caches makes the next hover reload ListView2 and ListView3 even on
        ' the same row.
        dsp_ofset_taihi1 = 0
        dsp_ofset_taihi = 0

        ' With the mask zeroed and timer_set at 0, the next ListView4 click seeds the mask again
        ' from the clicked one-touch.
        Array.Clear(settei_koumoku, 0, settei_koumoku.Length)
    End Sub

    ''' <summary>
    ''' Saves ListView1's one-touch numbers, in display order, into timer_field as comma lists. It
    ''' also adds up each entry's 人数制限全数 into timer_zen_ninzu. Nothing is saved when no row is
    ''' assigned.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim strs As String
        Dim suus As Integer
        If timer_set <> 0 Then
            a = 0
            b = 0
            c = 0
            timer_zen_ninzu = 0
            ' Every timer_field element is cleared before the new lists are written.
            Array.Clear(timer_field, 0, timer_field.Length)
            While a < timer_set
                ' b counts the numbers in the current element, and the 51st number starts the next
                ' one. Example: 60 assignments put 50 numbers in timer_field(0) and 10 in
                ' timer_field(1).
                If b = 50 Then
                    b = 0
                    c = c + 1
                End If
                strs = ListView1.Items(a).SubItems(1).Text
                suus = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(strs) - 1).Item("人数制限全数")
                timer_zen_ninzu = timer_zen_ninzu + suus
                ' timer_ninzu_rq follows the running total, so after the loop it equals
                ' timer_zen_ninzu.
                timer_ninzu_rq = timer_zen_ninzu
                If b <> 0 Then
                    timer_field(c) = timer_field(c) & "," & strs
                Else
                    timer_field(c) = strs
                End If
                b = b + 1
                a = a + 1
            End While
            ' Any elements up to index 1 that received no numbers are set to the empty string.
            c = c + 1
            While c < 2
                timer_field(c) = ""
                c = c + 1
            End While
            MdiParent.Close()
        Else
            ' When nothing is assigned, a warning is shown and the form stays open.
            Dim result As DialogResult = MessageBox.Show("ワンタッチの割付がありません。", _
                "注意", _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Shared handler that discards every key press, so these four text boxes show only values set
    ''' by code.
    ''' </summary>
    Private Sub TextBox13_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress, TextBox16.KeyPress, TextBox13.KeyPress, TextBox1.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Loads ListView2 for the selected ListView1 row. The global onoff guards against re-entry
    ''' while a load is running. The selected index is used, not the hovered item. When nothing is
    ''' selected, SelectedIndices(0) raises an error, the jump to L0 clears it, and onoff is reset.
    ''' </summary>
    Private Sub ListView1_ItemMouseHover(sender As Object, e As ListViewItemMouseHoverEventArgs) Handles ListView1.ItemMouseHover
        Dim a As Integer
        Dim onetuch_numb As String
        Dim onetuch_kana As String
        If onoff = 0 Then
            onoff = 1
            On Error GoTo L0
            a = ListView1.SelectedIndices(0)
            ' Reloading is skipped when the same row was loaded last; storing a+1 keeps 0 free to
            ' mean "none".
            If dsp_ofset_taihi1 <> a + 1 Then
                If a < timer_set Then
                    onetuch_numb = ListView1.Items(a).SubItems(1).Text  'ワンタッチ番号
                    onetuch_kana = ListView1.Items(a).SubItems(2).Text  'ワンタッチ名
                    Label10.Text = onetuch_numb
                    Label11.Text = onetuch_kana
                    ' Subitem 1 holds the one-touch number, which selects its 20-slot group block.
                    Call onetouch_grouplist_ld(Val(onetuch_numb))
                End If
                dsp_ofset_taihi1 = a + 1
            End If
            onoff = 0
            Exit Sub
' Error path: onoff must be reset here as well, or every later hover would be ignored.
L0:
            Err.Clear()
            onoff = 0
        End If
    End Sub

    ''' <summary>
    ''' Loads ListView3 for the selected ListView2 row. It reloads when either the row index or the
    ''' one-touch shown in Label10 has changed since the last load. The same onoff guard and error
    ''' path as the ListView1 hover apply.
    ''' </summary>
    Private Sub ListView2_ItemMouseHover(sender As Object, e As ListViewItemMouseHoverEventArgs) Handles ListView2.ItemMouseHover
        Dim ofs As Integer
        Dim group_numb As Integer
        Dim ons_numb As Integer
        If onoff = 0 Then
            onoff = 1
            On Error GoTo L0
            ofs = ListView2.SelectedIndices(0)
            ons_numb = Val(Label10.Text)            'ワンタッチ番号
            If dsp_one_taihi <> ons_numb Or dsp_ofset_taihi <> ofs + 1 Then
                group_numb = ListView2.Items(ofs).SubItems(1).Text
                ' ListView2 subitem 1 holds the 1-based group number, and group_kojinlist_ld takes
                ' it as 0-based.
                Call group_kojinlist_ld(Val(group_numb) - 1)
                dsp_ofset_taihi = ofs + 1
                dsp_one_taihi = ons_numb
            End If
            onoff = 0
            Exit Sub
L0:
            Err.Clear()
            onoff = 0
        End If
    End Sub

    ''' <summary>
    ''' Fills ListView2 with every group of one-touch one_numb (1-based). The routine reads the 20
    ''' slots of its block until the first empty one. Each slot may hold several comma-separated
    ''' group numbers, and each number n reads row n-1 of グループ設定. ListView3 is cleared because its
    ''' members belonged to the previous group.
    ''' </summary>
    Private Sub onetouch_grouplist_ld(ByVal one_numb As Integer)
        Dim b As Integer
        Dim e As Integer
        Dim numb As String
        Dim pcs() As String
        Dim ups As Integer
        Dim itemsa As ListViewItem
        Dim rpa() As Object

        ListView2.Items.Clear()
        ListView3.Items.Clear()
        b = 0
        e = 0
        timer_grp = 0
        While b < 20
            numb = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((one_numb - 1) * 20 + b).Item("グループ情報")
            If numb = "" Then          'ワンタッチの中にグループがなくなった
                Exit While
            Else
                pcs = numb.Split(",")
                ups = UBound(pcs)
                e = 0
                While e <= ups          'ワンタッチに設定されたグループ複数
                    ' Rows are numbered 1 upward across all slots, not per slot.
                    itemsa = New ListViewItem(timer_grp + 1)
                    rpa = f27.グループ内容DataSet.Tables("グループ設定").Rows(Val(pcs(e)) - 1).ItemArray
                    itemsa.SubItems.Add(CStr(rpa(0)))
                    itemsa.SubItems.Add(rpa(1))
                    ' The value from f27.grp_teisi_suu for this group is subtracted from rpa(2) in
                    ' the count column below.
                    teisi_suu = f27.grp_teisi_suu(Val(pcs(e)) - 1)
                    If teisi_set_menu <> 0 Then   '停止：０＝非表示　１＝表示
                        itemsa.SubItems.Add(teisi_suu & "人")
                    Else
                        itemsa.SubItems.Add("")
                    End If
                    Dim ninzuu_sm As Integer
                    Dim ninzuu_sp As Integer
                    ninzuu_sm = rpa(4)
                    ninzuu_sp = rpa(2)
                    ' With both ninzuu flags set, the column shows "limit ／ available". Available
                    ' is rpa(2) minus teisi_suu, and limit is the smaller of rpa(4) and available,
                    ' or available when rpa(4) is 0. Example: rpa(2)=10, teisi_suu=2, rpa(4)=5
                    ' gives "5 ／ 8", and rpa(4)=9 gives "8 ／ 8". rpa(2)=0 gives an empty cell;
                    ' otherwise the column shows "8人".
                    If ninzuu_set_menu <> 0 And ninzuu_naiyou_menu <> 0 Then
                        numb = ""
                        If ninzuu_sp <> 0 Then
                            If ninzuu_sm <> 0 Then
                                If ninzuu_sm <= ninzuu_sp - teisi_suu Then
                                    numb = ninzuu_sm
                                Else
                                    numb = ninzuu_sp - teisi_suu
                                End If
                            Else
                                numb = ninzuu_sp - teisi_suu
                            End If
                            numb = numb & " ／ " & ninzuu_sp - teisi_suu
                        End If
                        itemsa.SubItems.Add(numb)
                    Else
                        itemsa.SubItems.Add(ninzuu_sp - teisi_suu & "人")
                    End If
                    ListView2.Items.AddRange(New ListViewItem() {itemsa})
                    timer_grp = timer_grp + 1
                    e = e + 1
                End While
            End If
            b = b + 1
        End While
        ' TextBox16 is cleared because no member list is loaded for the new groups yet.
        TextBox1.Text = timer_grp   '選択できるグループ数
        TextBox16.Text = ""
    End Sub

    ''' <summary>
    ''' Fills ListView3 with the members of 0-based group group_kojin, taken from 個人_グループ rows whose
    ''' グループ番号 matches group_kojin+1 and ordered by シリアル番号. Each row's 個人情報 is a 1-based row
    ''' position in the 個人情報 table. Its 個人設定 is a comma list whose elements 0 to 6 gate the phone,
    ''' mail, ポケベル and stop columns. Nothing is loaded when the 個人情報 table is empty.
    ''' </summary>
    Sub group_kojinlist_ld(ByVal group_kojin As Integer)
        Dim a As Integer
        Dim b As Integer
        Dim c As Integer
        Dim numb As String
        Dim pcs() As String
        Dim itemsa() As ListViewItem
        Dim rps As DataRow()
        Dim rpa() As Object

        ListView3.Items.Clear()
        TextBox16.Text = ""
        If f2.個人情報DataSet.個人情報.Count <> 0 Then
            ' The group number is embedded in the filter as a quoted literal, so the comparison
            ' follows the column's stored type.
            rps = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = '" & group_kojin + 1 & "'", "シリアル番号 ASC")
            ' kojin_ofset is a shared global set to 0 here, so the member rows are read from the
            ' first one.
            kojin_ofset = 0
            ' With no matching rows this gives an empty array, the loop does not run, and
            ' TextBox16 ends up showing 0.
            ReDim itemsa(0 To rps.Length - 1)
            ' BeginUpdate and EndUpdate wrap the loading so the list redraws once.
            ListView3.BeginUpdate()
            b = 0
            While b + kojin_ofset < rps.Length
                a = rps(kojin_ofset + b).Item("個人情報")
                rpa = f2.個人情報DataSet.個人情報.Rows(a - 1).ItemArray
                numb = rps(kojin_ofset + b).Item("個人設定")
                ' An empty 個人設定 is treated as all seven flags 0, so every gated column stays
                ' blank.
                If numb = "" Then
                    numb = "0,0,0,0,0,0,0"
                End If
                pcs = numb.Split(",")
                itemsa(b) = New ListViewItem(b + 1)
                With itemsa(b).SubItems
                    ' Stop column: blank when stop display is off. When teisi_naiyou_menu is 0 the
                    ' flag comes from rpa(22); otherwise it comes from element 6 of 個人設定.
                    If teisi_set_menu = 0 Then    '停止：０＝非表示　１＝表示
                        .Add("")
                    Else
                        If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then   '停止状態：0=手動変更　１＝曜日設定
                            If Val(rpa(22)) <> 0 Then   '停止フラグ
                                .Add("停止")
                            Else
                                .Add("")
                            End If
                        Else
                            If pcs(6) <> 0 Then         '停止フラグ
                                .Add("停止")
                            Else
                                .Add("")
                            End If
                        End If
                    End If
                    If numb = "" Then
                        numb = "0,0,0,0,0,0,0"
                    End If
                    pcs = numb.Split(",")
                    .Add(rpa(1))                          '名前
                    .Add(rpa(2))                          '所属
                    .Add(rpa(3))                          '役職
                    ' Rank is shown only for values 1 to 5; anything else is blank.
                    c = rpa(4)                            'ランクを表示
                    If c > 0 And c < 6 Then
                        .Add(c)
                    Else
                        .Add("")
                    End If
                    .Add(rpa(5))                      'ID№
                    ' Each phone pair needs both its 個人設定 flag and rpa(12), rpa(13) or rpa(14) to
                    ' be nonzero. A type value of 1 shows the number passed through f2.bar_set
                    ' with 外線, and any other type shows the raw number with 内線.
                    If Val(pcs(0)) <> 0 And Val(rpa(12)) <> 0 Then
                        numb = rpa(6)
                        If numb <> "" Then
                            c = rpa(7)
                            If c = 1 Then
                                numb = f2.bar_set(numb)
                                .Add(numb)
                                .Add("外線")
                            Else
                                .Add(numb)
                                .Add("内線")
                            End If
                        Else
                            .Add("")
                            .Add("")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If
                    If Val(pcs(1)) <> 0 And Val(rpa(13)) <> 0 Then
                        numb = rpa(8)
                        If numb <> "" Then
                            c = rpa(9)
                            If c = 1 Then
                                numb = f2.bar_set(numb)
                                .Add(numb)
                                .Add("外線")
                            Else
                                .Add(numb)
                                .Add("内線")
                            End If
                        Else
                            .Add("")
                            .Add("")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If
                    If Val(pcs(2)) <> 0 And Val(rpa(14)) <> 0 Then
                        numb = rpa(10)
                        If numb <> "" Then
                            c = rpa(11)
                            If c = 1 Then
                                numb = f2.bar_set(numb)
                                .Add(numb)
                                .Add("外線")
                            Else
                                .Add(numb)
                                .Add("内線")
                            End If
                        Else
                            .Add("")
                            .Add("")
                        End If
                    Else
                        .Add("")
                        .Add("")
                    End If
                    ' These three columns repeat the same gating and show rpa(12) to rpa(14)
                    ' themselves.
                    If Val(pcs(0)) <> 0 And Val(rpa(12)) <> 0 Then
                        .Add(CStr(rpa(12)))
                    Else
                        .Add("")
                    End If
                    If Val(pcs(1)) <> 0 And Val(rpa(13)) <> 0 Then
                        .Add(CStr(rpa(13)))
                    Else
                        .Add("")
                    End If
                    If Val(pcs(2)) <> 0 And Val(rpa(14)) <> 0 Then
                        .Add(CStr(rpa(14)))
                    Else
                        .Add("")
                    End If
                    ' rpa(17) selects which addresses may be shown (1, 2, or 3 for both, per the
                    ' comments). The first address also needs flag 3 and the second needs flag 4.
                    If pcs(3) <> 0 Then
                        c = rpa(17)
                        If c = 1 Then                 'メール１
                            .Add(rpa(15))
                        Else
                            If c = 2 Then               'メール２
                                .Add("")
                            Else
                                If c = 3 Then           'メール１、２
                                    .Add(rpa(15))
                                Else
                                    .Add("")
                                End If
                            End If
                        End If
                    Else
                        .Add("")
                    End If
                    If pcs(4) <> 0 Then
                        c = rpa(17)
                        If c = 1 Then                 'メール１
                            .Add("")
                        Else
                            If c = 2 Then               'メール２
                                .Add(rpa(16))
                            Else
                                If c = 3 Then           'メール１、２
                                    .Add(rpa(16))
                                Else
                                    .Add("")
                                End If
                            End If
                        End If
                    Else
                        .Add("")
                    End If

                    ' Summary label for the mail columns. Example: mode 3 with flag 3 set and flag
                    ' 4 clear shows "メール１", and both set shows "メール１、２".
                    If pcs(3) <> 0 Or pcs(4) <> 0 Then
                        c = rpa(17)
                        If c = 1 Then
                            If pcs(3) <> 0 Then
                                .Add("メール１")
                            Else
                                .Add("")
                            End If
                        Else
                            If c = 2 Then
                                If pcs(4) <> 0 Then
                                    .Add("メール２")
                                Else
                                    .Add("")
                                End If
                            Else
                                If c = 3 Then
                                    If pcs(3) <> 0 And pcs(4) <> 0 Then
                                        .Add("メール１、２")
                                    Else
                                        If pcs(3) <> 0 Then
                                            .Add("メール１")
                                        Else
                                            If pcs(4) <> 0 Then
                                                .Add("メール２")
                                            Else
                                                .Add("")
                                            End If
                                        End If
                                    End If
                                Else
                                    .Add("")
                                End If
                            End If
                        End If
                    Else
                        .Add("")
                    End If

                    ' The four ポケベル columns need flag 5, a nonzero rpa(20) and a non-empty
                    ' rpa(18). rpa(19) = 1 selects the bar_set form with 外線, rpa(20) shows ○, and
                    ' rpa(21) is shown when nonzero.
                    If Val(pcs(5)) = 0 Or Val(rpa(20)) = 0 Then   'ポケベル設定なし
                        .Add("")
                        .Add("")
                        .Add("")
                        .Add("")
                    Else
                        numb = rpa(18)
                        If numb <> "" Then
                            If Val(rpa(19)) = 1 Then
                                numb = f2.bar_set(numb)
                                .Add(numb)
                                .Add("外線")
                            Else
                                .Add(rpa(18))
                                .Add("内線")
                            End If
                            c = rpa(20)
                            If c <> 0 Then
                                .Add("○")
                            Else
                                .Add("")
                            End If
                            c = rpa(21)
                            If c <> 0 Then
                                .Add(c)
                            Else
                                .Add("")
                            End If
                        Else
                            .Add("")
                            .Add("")
                            .Add("")
                            .Add("")
                        End If
                    End If

                    ' This fills column 23, which is always hidden, with ○ only in mode
                    ' teisi_naiyou_menu = 0 when the rpa(22) flag is set.
                    If teisi_set_menu = 0 Then    '停止：０＝非表示　１＝表示
                        .Add("")
                    Else
                        If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then   '停止状態：0=手動変更　１＝曜日設定
                            If Val(rpa(22)) <> 0 Then      '停止フラグ
                                .Add("○")
                            Else
                                .Add("")
                            End If
                        Else
                            .Add("")
                        End If
                    End If
                    ' The subitem order must match the ListView3 column indexes that
                    ' kojin_list_henkou hides, for example 16 to 18 for mail and 24 and 25 for the
                    ' last two values.
                    .Add(rpa(23))
                    .Add(rpa(24))                       'メモ
                End With
                b = b + 1
            End While
            ' All rows are added in one call while updates are suspended.
            ListView3.Items.AddRange(itemsa)
            ListView3.EndUpdate()
            c = rps.Length - 1
            b = 0
            While b <= c
                ' Rows alternate colours by their 1-based position: odd rows are LightCyan and
                ' even rows Azure.
                If ((b + 1) And 1) <> 0 Then
                    ListView3.Items(b).BackColor = Color.LightCyan
                Else
                    ListView3.Items(b).BackColor = Color.Azure
                End If
                b = b + 1
            End While
            ' A list still narrower than 352 is widened by 18 when it holds more than 12 members.
            If ListView3.Width < 352 Then
                If rps.Length > 12 Then
                    ListView3.Width = ListView3.Width + 18
                End If
            End If
            ' TextBox16 shows how many members are listed.
            TextBox16.Text = rps.Length
        End If
    End Sub

    ''' <summary>
    ''' Toggles the clicked ListView4 row. An unassigned row is checked against the settei_koumoku
    ''' mask and, if it passes, appended to ListView1 with the next order number. An assigned row is
    ''' removed from ListView1 and the higher numbers move down by one. Either way ListView2,
    ''' ListView3 and the labels are cleared.
    ''' </summary>
    Private Sub ListView4_Click(sender As Object, e As EventArgs) Handles ListView4.Click
        Dim a As Integer
        Dim b As Integer
        Dim d As Integer
        Dim timer_numb As String
        Dim onetuch_numb As String
        Dim strs1 As String
        Dim strs2 As String

        ' Any exception, including a click with no selected row, is swallowed and the lists keep
        ' their current state.
        Try
            a = ListView4.SelectedIndices(0)
            timer_numb = ListView4.Items(a).SubItems(1).Text  'ワンスタッチ番号
            ListView2.Items.Clear()
            ListView3.Items.Clear()
            Label10.Text = ""
            Label11.Text = ""
            TextBox1.Text = ""
            TextBox16.Text = ""
            ' Two spaces alone means the row is unassigned; an assigned row carries its order
            ' number after the spaces.
            If ListView4.Items(a).SubItems(0).Text = "  " Then   'タイマー番号
                onetuch_numb = Trim(timer_numb)                 'ワンスタッチ番号
                Dim pc_settei() As String
                ' With nothing assigned, the mask is seeded from this one-touch's own 通知対象, so the
                ' first pick is refused only if none of its three flags is set. Later picks must
                ' share a set flag with the first. Example: after "1,0,0", "0,1,0" is refused and
                ' "1,1,0" is accepted.
                If timer_set = 0 Then    '登録台数
                    pc_settei = CStr(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(CInt(Val(onetuch_numb)) - 1).Item("通知対象")).Split(",")
                    settei_koumoku(0) = pc_settei(0)
                    settei_koumoku(1) = pc_settei(1)
                    settei_koumoku(2) = pc_settei(2)
                End If
                pc_settei = CStr(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("通知対象")).Split(",")
                Dim inb As ListViewItem
                If ((settei_koumoku(0) And pc_settei(0)) Or (settei_koumoku(1) And pc_settei(1)) Or _
                    (settei_koumoku(2) And pc_settei(2))) = 0 Then
                    Dim result As DialogResult = MessageBox.Show("選択されたワンタッチは通知対象の設定がありません。", _
                        "注意", _
                         MessageBoxButtons.OK, _
                         MessageBoxIcon.Warning)

                    ' The dialog has only an OK button, so a refused pick always leaves without
                    ' changing anything.
                    Select Case result
                        Case DialogResult.OK
                            Exit Sub
                    End Select
                End If
                ' The new row gets the next order number and is highlighted like the rows restored
                ' in timer_onelist_ld.
                timer_set = timer_set + 1
                ListView4.Items(a).SubItems(0).Text = "  " & timer_set
                ListView4.Items(a).BackColor = Color.PaleGoldenrod
                '動作表示
                inb = New ListViewItem(timer_set)

                inb.SubItems.Add(Val(timer_numb))
                inb.SubItems.Add(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("ワンタッチ名"))

                strs1 = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("通知対象")
                ' The same display rules as timer_onelist_ld, but values are read by column name
                ' instead of ItemArray position.
                d = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("発信　本人確認メッセージ")
                If t_primsg_set_menu = 0 Then
                    inb.SubItems.Add("")
                Else
                    If strs1 <> "" Then
                        pc_settei = strs1.Split(",")
                        If Val(pc_settei(0)) <> 0 Then
                            If (d <> 0) Then
                                inb.SubItems.Add(d)
                            Else
                                inb.SubItems.Add("")
                            End If
                        Else
                            inb.SubItems.Add("")
                        End If
                    Else
                        inb.SubItems.Add("")
                    End If
                End If
                d = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("発信　情報メッセージ")
                If strs1 <> "" Then
                    pc_settei = strs1.Split(",")
                    If Val(pc_settei(0)) <> 0 Then
                        If (d <> 0) Then
                            inb.SubItems.Add(d)
                        Else
                            inb.SubItems.Add("")
                        End If
                    Else
                        inb.SubItems.Add("")
                    End If
                Else
                    inb.SubItems.Add("")
                End If
                d = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("発信　メール")
                If strs1 <> "" Then
                    pc_settei = strs1.Split(",")
                    If Val(pc_settei(1)) <> 0 Then
                        If (d <> 0) Then
                            inb.SubItems.Add(d)
                        Else
                            inb.SubItems.Add("")
                        End If
                    Else
                        inb.SubItems.Add("")
                    End If
                Else
                    inb.SubItems.Add("")
                End If
                d = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("発信　ポケベル")
                If strs1 <> "" Then
                    pc_settei = strs1.Split(",")
                    If Val(pc_settei(2)) <> 0 Then
                        If (d <> 0) Then
                            inb.SubItems.Add(d)
                        Else
                            inb.SubItems.Add("")
                        End If
                    Else
                        inb.SubItems.Add("")
                    End If
                Else
                    inb.SubItems.Add("")
                End If
                ' Here a zero 着信 value shows "－", whereas timer_onelist_ld leaves the cell blank.
                If chakusin_set_menu <> 0 Then   '着信：０＝非表示　１＝表示
                    d = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("着信　本人確認メッセージ")
                    If d = 0 Then
                        inb.SubItems.Add("－")
                    Else
                        If d = 6 Then
                            inb.SubItems.Add("通知ＣＨ")
                        Else
                            inb.SubItems.Add(d)
                        End If
                    End If

                    d = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("着信　情報メッセージ")
                    If d = 0 Then
                        inb.SubItems.Add("－")
                    Else
                        If d = 71 Then
                            inb.SubItems.Add("通知ＣＨ")
                        Else
                            inb.SubItems.Add(d)
                        End If
                    End If
                Else
                    inb.SubItems.Add("")
                    inb.SubItems.Add("")
                End If
                'グループ設定情報
                b = 0
                strs1 = ""
                ' Joins this one-touch's non-empty group slots the same way timer_onelist_ld does.
                d = (Val(timer_numb) - 1) * 20
                While b < 20
                    strs2 = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(d + b).Item("グループ情報")
                    If strs2 = "" Then
                        Exit While
                    Else
                        If strs1 = "" Then
                            strs1 = strs2
                        Else
                            strs1 = strs1 & "," & strs2
                        End If
                    End If
                    b = b + 1
                End While
                inb.SubItems.Add(strs1)
                '停止人数
                teisi_suu = f42.one_teisi_suu(Val(timer_numb) - 1)
                ' The people count here comes from the 人数制限全数 column, the same column Button2 adds
                ' up.
                one_ninzuu_suu = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(Val(timer_numb) - 1).Item("人数制限全数")
                inb.SubItems.Add(one_ninzuu_suu - teisi_suu & "人")
                ListView1.Items.AddRange(New ListViewItem() {inb})
            Else
                ' d is the order number being removed, and every ListView4 row with a larger
                ' number moves down by one. Example: removing 2 from 1, 2, 3, 4 turns 3 and 4 into
                ' 2 and 3.
                onetuch_numb = ListView4.Items(a).SubItems(0).Text  'タイマー番号
                d = Val(onetuch_numb)
                b = 0
                While b < timer_suu
                    onetuch_numb = ListView4.Items(b).SubItems(0).Text  'タイマー番号
                    If Val(onetuch_numb) > d Then
                        ListView4.Items(b).SubItems(0).Text = "  " & Val(onetuch_numb) - 1
                    End If
                    b = b + 1
                End While
                ListView4.Items(a).SubItems(0).Text = "  "
                ListView4.Items(a).BackColor = Color.LightGoldenrodYellow
                b = 0
                d = 0
                ' Finds the removed one-touch in ListView1, then copies subitems 1 to 10 of every
                ' later row one row up. Column 0 is not copied, so after the last item is removed
                ' the remaining order numbers still run 1 to n.
                While b < timer_set
                    onetuch_numb = ListView1.Items(b).SubItems(1).Text  'ワンスタッチ番号
                    If d <> 0 Then
                        a = 0
                        While a < 10
                            ListView1.Items(b - 1).SubItems(a + 1).Text = ListView1.Items(b).SubItems(a + 1).Text
                            a = a + 1
                        End While
                    Else
                        If Val(timer_numb) = Val(onetuch_numb) Then
                            d = 1
                        End If
                    End If
                    b = b + 1
                End While
                ' After the loop b equals the old timer_set, so the last ListView1 item is removed
                ' and the count drops by one.
                If b <> 0 Then
                    ListView1.Items(b - 1).Remove()
                    timer_set = timer_set - 1
                End If
                ' Hover caches are reset because the row indexes they refer to may have shifted.
                dsp_ofset_taihi1 = 0
                dsp_ofset_taihi = 0
            End If
            ' TextBox4 shows the updated number of assigned one-touches.
            TextBox4.Text = timer_set  '設定済みワンタッチ数
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is compared as integers and every other column as strings. A new comparer is built
    ''' only when the click switches between those two kinds. Its column is then set and ListView3
    ''' is sorted.
    ''' </summary>
    Private Sub ListView3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView3.ColumnClick
        If (e.Column = 0) Then          ' 0列目をクリックされた
            If col_select_md <> 1 Then
                listViewItemSorter = New ListViewItemComparer()
                listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {Module1.ListViewItemComparer.ComparerMode.Integer, Module1.ListViewItemComparer.ComparerMode.Integer}
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 1
            End If
        Else                            ' それ以外
            If col_select_md <> 2 Then
                listViewItemSorter = New ListViewItemComparer()
                listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {Module1.ListViewItemComparer.ComparerMode.String, _
                Module1.ListViewItemComparer.ComparerMode.String}
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 2
            End If
        End If
        ' The comparer is told which column to use before Sort, which compares items through it.
        listViewItemSorter.Column = e.Column
        ListView3.Sort()
    End Sub

    ''' <summary>
    ''' Opens the help PDF in the help folder under the application startup path through
    ''' f4.pdf_file_open.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub


End Class
