' Edits one person's record in the 個人情報 table reached through f2, using this form's text boxes,
' check boxes and combo boxes, and shows those records in ListView3. Clicking a list item computes
' the shared row index kojin and loads that row into the controls. 個人_1list_store writes the
' controls back into a row and records the old and new contact flags in kojin_settei_jouhou_before
' and kojin_settei_jouhou. Deletion first reloads the three databases and checks whether any group
' depends on the person. Closing saves the ComboBox6 items to a text file and releases the
' datasets reached through f2, f45 and f27.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' offset is one-based: the row written is offset - 1, so offset 1 updates the first row of
    ''' 個人情報. Each flag is written both to the row and to kojin_settei_jouhou, and the row's
    ''' previous value is first copied into kojin_settei_jouhou_before at the same index, so the two
    ''' arrays can be compared afterwards.
    ''' </summary>
    Sub 個人_1list_store(ByVal offset As Integer)
        Dim i As Integer
        Dim data_fg As Integer


        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("オフセット値") = offset
        ' 管理番号 and ＩＤ(認証番号) are overwritten only when their boxes hold text, so an empty box keeps
        ' the stored value rather than blanking it.
        If TextBox2.Text <> "" Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("管理番号") = TextBox2.Text
        End If
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("名前") = Trim(TextBox3.Text)
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("所属名") = Trim(ComboBox6.Text)
        ' data_fg becomes 1 when the typed 所属名 already appears among the ComboBox6 items. A new
        ' name is inserted at the top of a non-empty list, or appended to an empty one. This list
        ' is what shozoku_add later saves.
        data_fg = 0
        If ComboBox6.Items.Count <> 0 Then
            For i = 0 To ComboBox6.Items.Count - 1
                If ComboBox6.Items.Item(i) = ComboBox6.Text Then
                    data_fg = 1
                End If
            Next

        Else
            If ComboBox6.Text <> "" Then ComboBox6.Items.Add(ComboBox6.Text)
            data_fg = 1
        End If
        If data_fg = 0 And ComboBox6.Text <> "" Then
            ComboBox6.Items.Insert(0, ComboBox6.Text)
        End If
        ' Index 0 is stored as 6 and indices 1 to 5 as themselves; 個人_1list_load maps any stored
        ' value outside 1..5 back to index 0, so 6 round-trips to the first entry.
        If (ComboBox3.SelectedIndex <> 0) Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("呼出ランク") = ComboBox3.SelectedIndex
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("呼出ランク") = 6
        End If
        If TextBox5.Text <> "" Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ＩＤ(認証番号)") = TextBox5.Text
        End If
        ' The combo index is stored plus one (index 0 becomes 1); 個人_1list_load subtracts one
        ' again, so a stored 0 would give index -1, which clears the selection.
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号１　内外指定") = ComboBox2.SelectedIndex + 1
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号２　内外指定") = ComboBox1.SelectedIndex + 1
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号３　内外指定") = ComboBox4.SelectedIndex + 1
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル番号１　内外指定") = ComboBox5.SelectedIndex + 1

        ' Slots 0 to 2 of both arrays hold the 使用 numbers of the three phones. Val returns 0 for
        ' empty or non-numeric text, so a checked box with an empty field still stores 0.
        kojin_settei_jouhou_before(0) = f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号１　使用")

        If CheckBox2.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号１　使用") = Val(TextBox24.Text)
            kojin_settei_jouhou(0) = Val(TextBox24.Text)
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号１　使用") = 0
            kojin_settei_jouhou(0) = 0
        End If
        kojin_settei_jouhou_before(1) = f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号２　使用")
        If CheckBox3.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号２　使用") = Val(TextBox34.Text)
            kojin_settei_jouhou(1) = Val(TextBox34.Text)
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号２　使用") = 0
            kojin_settei_jouhou(1) = 0
        End If
        kojin_settei_jouhou_before(2) = f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号３　使用")
        If CheckBox4.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号３　使用") = Val(TextBox35.Text)
            kojin_settei_jouhou(2) = Val(TextBox35.Text)
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号３　使用") = 0
            kojin_settei_jouhou(2) = 0
        End If
        'メールアドレス　選択表示の作成
        Select Case CInt(f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス　選択"))
            Case 3
                kojin_settei_jouhou_before(3) = 1
                kojin_settei_jouhou_before(4) = 1
            Case 2
                kojin_settei_jouhou_before(3) = 0
                kojin_settei_jouhou_before(4) = 1
            Case 1
                kojin_settei_jouhou_before(3) = 1
                kojin_settei_jouhou_before(4) = 0
            Case Else
                kojin_settei_jouhou_before(3) = 0
                kojin_settei_jouhou_before(4) = 0
        End Select
        If CheckBox5.Checked = True And CheckBox6.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス　選択") = 3
            kojin_settei_jouhou(3) = 1
            kojin_settei_jouhou(4) = 1
        ElseIf CheckBox6.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス　選択") = 2
            kojin_settei_jouhou(3) = 0
            kojin_settei_jouhou(4) = 1
        ElseIf CheckBox5.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス　選択") = 1
            kojin_settei_jouhou(3) = 1
            kojin_settei_jouhou(4) = 0
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス　選択") = 0
            kojin_settei_jouhou(3) = 0
            kojin_settei_jouhou(4) = 0
        End If
        ' Slot 5 holds the pager-use flag, which is always 0 or 1 on the new side.
        kojin_settei_jouhou_before(5) = f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル使用")
        If CheckBox7.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル使用") = 1
            kojin_settei_jouhou(5) = 1
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル使用") = 0
            kojin_settei_jouhou(5) = 0
        End If

        ' An empty 最大送信桁数 box stores 0, and 個人_1list_load shows 0 as an empty box, so the two
        ' methods treat empty and zero alike.
        If TextBox29.Text <> "" Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル番号１　最大送信桁数") = Val(TextBox29.Text)
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル番号１　最大送信桁数") = 0

        End If

        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号１") = TextBox7.Text
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号２") = TextBox8.Text
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("電話番号３") = TextBox9.Text
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス１") = Trim(TextBox10.Text)
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メールアドレス２") = Trim(TextBox11.Text)
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("ポケベル番号１") = TextBox12.Text
        If CheckBox1.Checked = True Then
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("個人別停止") = 1
        Else
            f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("個人別停止") = 0
        End If
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("住所") = Trim(TextBox6.Text)
        f2.個人情報DataSet.個人情報.Rows(offset - 1).Item("メモ") = Trim(TextBox13.Text)


    End Sub


    ''' <summary>
    ''' Resets every entry control to its empty state. The SelectedIndex = 0 assignments require
    ''' each of those combo boxes to hold at least one item, otherwise they throw. kojin_tel_suu is
    ''' zeroed because 個人_1list_load counts it from the phones it shows.
    ''' </summary>
    Sub 個人_1list_clr()

        TextBox2.Text = ""
        TextBox3.Text = ""
        ComboBox6.Text = ""
        TextBox5.Text = ""
        ComboBox3.SelectedIndex = 0

        TextBox7.Text = ""
        TextBox8.Text = ""
        TextBox9.Text = ""
        TextBox10.Text = ""
        TextBox11.Text = ""
        TextBox12.Text = ""

        ComboBox2.SelectedIndex = 0
        ComboBox1.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0

        TextBox24.Text = ""
        TextBox34.Text = ""
        TextBox35.Text = ""
        ComboBox5.SelectedIndex = 0

        CheckBox2.Checked = False
        CheckBox3.Checked = False
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False

        TextBox29.Text = ""

        ' TextBox29 stays disabled until a load finds a pager number in TextBox12.
        TextBox29.Enabled = False
        TextBox4.Text = ""
        CheckBox1.Checked = False
        TextBox6.Text = ""
        TextBox13.Text = ""

        kojin_tel_suu = 0

    End Sub
    ''' <summary>
    ''' Hides ListView3 columns whose display flags are zero by setting their width to 0, while
    ''' adding up the widths of the columns that stay shown. Columns 0 to 2 are never hidden, and no
    ''' width is set back above zero here. For example, with teisi_set_menu = 0 and only
    ''' kojin_pc_name set, the total is 64 + 84 + 180 = 328 and the list becomes 333 wide.
    ''' </summary>
    Sub kojin_list_henkou()

        Dim sagyou_width As Integer

        sagyou_width = 64
        ' Column 23 is counted, at 45, only when teisi_set_menu is nonzero and teisi_naiyou_menu
        ' is zero; every other combination hides it.
        If teisi_set_menu = 0 Then
            ListView3.Columns.Item(23).Width = 0
        ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
            sagyou_width = sagyou_width + 45
        Else
            ListView3.Columns.Item(23).Width = 0
        End If
        sagyou_width = sagyou_width + 84
        If kojin_pc_name <> 0 Then
            sagyou_width = sagyou_width + 180
        Else
            ListView3.Columns.Item(3).Width = 0
        End If
        If kojin_pc_shozoku <> 0 Then
            sagyou_width = sagyou_width + 140
        Else
            ListView3.Columns.Item(4).Width = 0
        End If
        If kojin_pc_rank <> 0 Then
            sagyou_width = sagyou_width + 48
        Else
            ListView3.Columns.Item(5).Width = 0
        End If
        If kojin_pc_IDno <> 0 Then
            sagyou_width = sagyou_width + 84
        Else
            ListView3.Columns.Item(6).Width = 0
        End If

        If kojin_pc_tel <> 0 Then
            ' The nine phone columns (7 to 15) are shown or hidden together, adding 960 when
            ' shown.
            sagyou_width = sagyou_width + 180 + 60 + 180 + 60 + 180 + 60 + 80 + 80 + 80
        Else
            ListView3.Columns.Item(7).Width = 0
            ListView3.Columns.Item(8).Width = 0
            ListView3.Columns.Item(9).Width = 0
            ListView3.Columns.Item(10).Width = 0
            ListView3.Columns.Item(11).Width = 0
            ListView3.Columns.Item(12).Width = 0
            ListView3.Columns.Item(13).Width = 0
            ListView3.Columns.Item(14).Width = 0
            ListView3.Columns.Item(15).Width = 0
        End If
        If kojin_pc_mail <> 0 Then
            sagyou_width = sagyou_width + 300 + 300 + 84
        Else
            ListView3.Columns.Item(16).Width = 0
            ListView3.Columns.Item(17).Width = 0
            ListView3.Columns.Item(18).Width = 0
        End If
        If kojin_pc_pokebell <> 0 Then
            sagyou_width = sagyou_width + 180 + 60 + 84 + 120
        Else
            ListView3.Columns.Item(19).Width = 0
            ListView3.Columns.Item(20).Width = 0
            ListView3.Columns.Item(21).Width = 0
            ListView3.Columns.Item(22).Width = 0
        End If
        If kojin_pc_adress <> 0 Then
            sagyou_width = sagyou_width + 400

        Else
            ListView3.Columns.Item(24).Width = 0
        End If
        If kojin_pc_memo <> 0 Then
            sagyou_width = sagyou_width + 400
        Else
            ListView3.Columns.Item(25).Width = 0
        End If
        ' The list is resized only when the total is under 928; with every group shown the total
        ' passes 2800, so the width is left as it was. The extra 5 is added on top of the column
        ' total.
        If sagyou_width < 928 Then

            ListView3.Width = sagyou_width + 5
        End If
    End Sub


    ''' <summary>
    ''' Starts a fresh entry. Buttons 3 and 4 stay disabled afterwards, so they only return after
    ''' ListView3_Click loads a record.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Button16.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Button7.Enabled = False
        個人_1list_clr()

        Button16.Enabled = True
        Button7.Enabled = True
        Button9.Enabled = True
        TextBox2.Focus()


    End Sub

    ''' <summary>
    ''' Reads row kojin_ofset + offset, unlike 個人_1list_store, which takes a one-based offset.
    ''' ListView3_Click passes kojin - kojin_ofset, so the row read is kojin itself. Exceptions
    ''' raised by these reads reach that caller's handler.
    ''' </summary>
    Sub 個人_1list_load(ByVal offset As Integer)
        Dim renzoku_no As Integer
        Dim kojinno As Integer


        TextBox2.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("管理番号")
        TextBox3.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("名前")
        ComboBox6.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("所属名")
        TextBox5.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("ＩＤ(認証番号)")
        kojinno = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("呼出ランク")
        If kojinno > 0 And kojinno < 6 Then
            ComboBox3.SelectedIndex = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("呼出ランク")
        Else
            ComboBox3.SelectedIndex = 0
        End If
        TextBox7.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号１")
        TextBox8.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号２")
        TextBox9.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号３")
        TextBox10.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("メールアドレス１")
        TextBox11.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("メールアドレス２")
        TextBox12.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("ポケベル番号１")

        ComboBox2.SelectedIndex = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号１　内外指定") - 1
        ComboBox1.SelectedIndex = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号２　内外指定") - 1
        ComboBox4.SelectedIndex = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号３　内外指定") - 1
        ComboBox5.SelectedIndex = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("ポケベル番号１　内外指定") - 1
        ' kojin_tel_suu ends as the number of phones whose 使用 value is nonzero, from 0 to 3.
        kojin_tel_suu = 0
        renzoku_no = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号１　使用")
        If renzoku_no <> 0 Then
            CheckBox2.Checked = True
            TextBox24.Text = renzoku_no
            kojin_tel_suu = kojin_tel_suu + 1
        Else
            CheckBox2.Checked = False
            TextBox24.Text = ""
        End If
        renzoku_no = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号２　使用")
        If renzoku_no <> 0 Then
            CheckBox3.Checked = True
            TextBox34.Text = renzoku_no
            kojin_tel_suu = kojin_tel_suu + 1
        Else
            CheckBox3.Checked = False
            TextBox34.Text = ""
        End If
        renzoku_no = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("電話番号３　使用")
        If renzoku_no <> 0 Then
            CheckBox4.Checked = True
            TextBox35.Text = renzoku_no
            kojin_tel_suu = kojin_tel_suu + 1
        Else
            CheckBox4.Checked = False
            TextBox35.Text = ""
        End If
        ' Unpacks the mail selection into the two check boxes, the reverse of the packing in
        ' 個人_1list_store; any value other than 1, 2 or 3 clears both.
        renzoku_no = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("メールアドレス　選択")
        If renzoku_no = 1 Then
            CheckBox5.Checked = True
            CheckBox6.Checked = False
        ElseIf renzoku_no = 2 Then
            CheckBox6.Checked = True
            CheckBox5.Checked = False
        ElseIf renzoku_no = 3 Then
            CheckBox5.Checked = True
            CheckBox6.Checked = True
        Else
            CheckBox5.Checked = False
            CheckBox6.Checked = False
        End If

        If TextBox12.Text <> "" Then
            TextBox29.Enabled = True
        Else
            TextBox29.Enabled = False
        End If
        renzoku_no = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("ポケベル使用")
        If renzoku_no <> 0 Then
            CheckBox7.Checked = True
        Else
            CheckBox7.Checked = False
        End If
        If f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("ポケベル番号１　最大送信桁数") <> 0 Then
            TextBox29.Text = Val(f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("ポケベル番号１　最大送信桁数"))
        Else
            TextBox29.Text = ""
        End If

        renzoku_no = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("個人別停止")
        If renzoku_no <> 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If
        TextBox6.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("住所")
        TextBox13.Text = f2.個人情報DataSet.個人情報.Rows(kojin_ofset + offset).Item("メモ")


    End Sub

    ''' <summary>
    ''' Rewrites the affiliation file from scratch (the False argument truncates rather than
    ''' appends) with one ComboBox6 item per line in the system default encoding. A failure is only
    ''' reported in a message box, so callers carry on regardless.
    ''' </summary>
    Sub shozoku_add()
        Try
            Dim i As Integer
            Dim reader As System.IO.StreamWriter
            reader = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\shozoku_.txt", False, System.Text.Encoding.Default)


            For i = 0 To ComboBox6.Items.Count - 1
                reader.WriteLine(ComboBox6.Items.Item(i))
            Next
            reader.Close()

        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If result = System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Saves the affiliation list first, then empties the three datasets and closes their
    ''' connections before closing the MDI parent, which also closes this child form.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        shozoku_add()
        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()
        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()
        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' The first subitem holds a one-based position that is added to kojin_ofset. For example,
    ''' kojin_ofset 20 and text "3" give kojin = 22, and row 22 is loaded. Val turns non-numeric
    ''' text into 0, which gives kojin_ofset - 1.
    ''' </summary>
    Private Sub ListView3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView3.Click
        Dim index As Integer
        Dim offset As String


        ' A click with nothing selected is ignored. Any other failure clears the entry,
        ' reports the error and disables buttons 3 and 4.
        Try
            index = ListView3.SelectedIndices(0)

            offset = ListView3.Items(index).SubItems(0).Text
            kojin = kojin_ofset + Val(offset) - 1


            Call 個人_1list_load(kojin - kojin_ofset)
            Button16.Enabled = True
            Button3.Enabled = True
            Button4.Enabled = True
            Button7.Enabled = True
            Button9.Enabled = True


        Catch ex As Exception
            If ListView3.SelectedIndices.Count <> 0 Then
                個人_1list_clr()
                Button3.Enabled = False
                Button4.Enabled = False
                MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try


    End Sub



    ''' <summary>
    ''' kojin is the one-based 個人情報 value held in the link table. The result is the group number of
    ''' the first link whose group has 個人情報数 equal to 1, or 0 when there is none. Group rows are
    ''' looked up at grp - 1, so group numbers are one-based. For example, a link to group 4 whose
    ''' row 3 has 個人情報数 = 1 returns 4.
    ''' </summary>
    Function kojin_sanshou(ByVal kojin As Integer) As Integer
        Dim i As Integer
        Dim grp As Integer


        ' The loop bound comes from the binding context's count for the 個人_グループ table, while the
        ' rows themselves are read directly from that table.
        For i = 0 To BindingContext(f45.個人_グループDataSet, "個人_グループ").Count - 1
            If kojin = f45.個人_グループDataSet.個人_グループ.Rows(i).Item("個人情報") Then

                grp = f45.個人_グループDataSet.個人_グループ.Rows(i).Item("グループ番号")
                If f27.グループ内容DataSet.グループ設定.Rows(grp - 1).Item("個人情報数") = 1 Then
                    Return grp
                End If



            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Returns the index of the first link row whose グループ番号 equals grp, or 65535 when none matches.
    ''' A row that throws while being read is reported and skipped, and the scan continues.
    ''' </summary>
    Function gro_kojin_table_top(ByVal grp As Integer) As Integer
        Dim i As Integer
        Dim target_grp As Integer

        For i = 0 To f45.個人_グループDataSet.個人_グループ.Count - 1
            Try
                target_grp = f45.個人_グループDataSet.個人_グループ.Rows(i).Item("グループ番号")
                If grp = target_grp Then
                    Return i
                End If
            Catch ex As Exception
                Dim result As DialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Continue For
                End If
            End Try



        Next
        Return 65535

    End Function

    ''' <summary>
    ''' TextBox2 being non-empty is taken as the sign that a record is loaded. All five buttons are
    ''' locked while the three databases are refilled from their .mdb files under the startup path,
    ''' so the reference check uses current data.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim result As DialogResult


        If TextBox2.Text <> "" Then
            Button16.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Button7.Enabled = False
            Button9.Enabled = False

            f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\" + "グループ設定.mdb"
            f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
            f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\" + "個人グループ.mdb"
            f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

            f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\" + "個人情報.mdb"
            f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

            ' kojin is zero-based while the link table stores one-based numbers, hence the + 1.
            ' Any nonzero group number counts as True.
            If kojin_sanshou(kojin + 1) Then
                result = MessageBox.Show("この個人情報を参照しているグループがあります。　削除しますか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

                ' Yes jumps straight to the Form129 dialog without the second confirmation. No
                ' jumps to go_on, which skips that dialog but still reloads the menu, clears the
                ' entry and sets settei_henkou to 2.
                Select Case result
                    Case System.Windows.Forms.DialogResult.Yes
                        GoTo kojin_del
                    Case System.Windows.Forms.DialogResult.No
                        GoTo go_on
                End Select

            End If


            result = MessageBox.Show("個人情報の登録内容を消去してもよろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

            ' Answering No re-enables buttons 16, 7 and 9 and leaves before anything is changed.
            ' Buttons 3 and 4 stay disabled on every path through this handler.
            Select Case result
                Case System.Windows.Forms.DialogResult.Yes

                Case System.Windows.Forms.DialogResult.No
                    Button16.Enabled = True
                    Button7.Enabled = True
                    Button9.Enabled = True
                    Exit Sub
                Case Else
                    GoTo go_end

            End Select
kojin_del:
            Dim f As New Form129()

            f.ShowDialog()

            f.Dispose()
go_on:

            Call 個人_menu_load()
            Call 個人_1list_clr()
            settei_henkou = 2

            ' Slot 3 of app_koumoku_sel_rq is set only when both lan_mode and lan_log are on.
            If lan_mode Then
                If lan_log Then
                    app_koumoku_sel_rq(3) = 1

                End If


            End If
go_end:

            Button16.Enabled = True
            Button7.Enabled = True
            Button9.Enabled = True
        Else

            result = MessageBox.Show("削除する個人情報を選択してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Select Case result
                Case System.Windows.Forms.DialogResult.OK
                    Exit Sub
            End Select

        End If
        TextBox2.Focus()


    End Sub

    ''' <summary>
    ''' Returns 0, 1 or 2. It returns 0 when teisi_set_menu is zero or when the person is not linked
    ''' to grp. Otherwise it returns 2 when the person counts as stopped and 1 when not.
    ''' </summary>
    Function kojin_settei_rd(ByVal grp As Integer, ByVal kojin As Integer) As Integer
        Dim kegen As String
        Dim kojink As Integer
        Dim temp_kojin As Integer

        If teisi_set_menu <> 0 Then


            ' With teisi_naiyou_menu zero, the stop flag is the person's own 個人別停止, read from row
            ' 個人情報 - 1 of the person table.
            If teisi_naiyou_menu = 0 Then
                Dim rows() As DataRow

                rows = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = " & grp & " And 個人情報 = " & kojin)
                If rows.Length <> 0 Then
                    kojink = rows(0).Item("個人情報")

                    temp_kojin = f2.個人情報DataSet.Tables("個人情報").Rows(kojink - 1).Item("個人別停止")
                    If temp_kojin <> 0 Then

                        Return 2

                    Else
                        Return 1
                    End If

                Else
                    Return 0
                End If
            Else
                Dim rows() As DataRow

                rows = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = " & grp & " And 個人情報 = " & kojin)
                If rows.Length <> 0 Then
                    ' Otherwise the seventh comma-separated field of the link's 個人設定 decides. For
                    ' example, "0,0,0,0,0,0,1" gives "1" and returns 2. A value with fewer than
                    ' seven fields throws here.
                    kegen = CStr(rows(0).Item("個人設定")).Split(","c)(6)
                    If Val(kegen) Then
                        Return 2
                    Else
                        Return 1
                    End If
                Else
                    Return 0
                End If
            End If
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' Looks up the trimmed 管理番号 and returns 1 when a row matches, setting kojin_a to its オフセット値
    ''' and kojin to that value minus 1. With several matches, the first one is used. On no match it
    ''' returns 0 and leaves kojin unchanged.
    ''' </summary>
    Function kojin_kanrino_chk() As Integer
        Dim kanr_no As String
        Dim rows() As DataRow

        kanr_no = Trim(TextBox2.Text)
        ' Single quotes are doubled because the filter wraps the value in quotes in
        ' DataTable.Select expression syntax; an unescaped quote would end the literal early.
        rows = f2.個人情報DataSet.個人情報.Select("管理番号 = '" & kanr_no.Replace("'", "''") & "'")
        If rows.Length <> 0 Then
            kojin_kanrino_chk = 1
            kojin_a = rows(0).Item("オフセット値")
            kojin = kojin_a - 1
        Else
            kojin_kanrino_chk = 0
        End If


    End Function
End Class
