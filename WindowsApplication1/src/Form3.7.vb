' Handles search, input filtering and record insertion for the 個人情報 table held in f2's dataset. A
' search stores the hit count in kojin_kensaku_suu and returns one hit's offset; Button10_Click
' and Button11_Click then step kojin_kensaku_ichi forward or back through those hits and select
' the matching list item. Text boxes are filtered as their text changes, check boxes move focus to
' a text box on Enter and swallow other keys, and ListView3 sorts by the clicked column.
' Button9_Click validates the inputs. It then either inserts a record, first shifting every later
' オフセット値 and the matching references in the group database, or overwrites an existing record after
' confirmation.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Searches the 個人情報 table for rows matching the search text kensaku_koumoku in the field
    ''' chosen by kensaku_rq. The fields are 1 管理番号, 2 名前, 3 所属名, 4 呼出ランク, 5 ID, 6 any phone number,
    ''' 7 either mail address, 8 pager number 1 and 9 住所. It stores the hit count in
    ''' kojin_kensaku_suu and returns the オフセット値 of the data_ichi-th hit, counting from 1. mode_sel
    ''' 0 asks for a substring match and any other value for an exact match; the result is 0 when
    ''' nothing matches or the filter cannot be evaluated.
    ''' </summary>
    Function kojin_kensaku_set(mode_sel As Integer, data_ichi As Integer) As Integer
        Dim drow() As DataRow
        ' Single quotes are doubled so that a quote in the search text stays inside the filter's
        ' string literal, e.g. ab'c becomes ab''c instead of ending the literal early.
        Dim kensaku_moji As String = Replace(kensaku_koumoku, "'", "''")

        Select Case kensaku_rq
            Case 1

                Try
                    ' LIKE with % on both sides matches the text anywhere in the column, so "12"
                    ' finds "0123"; the other branch compares the whole value.
                    If mode_sel = 0 Then
                        drow = f2.個人情報DataSet.個人情報.Select("管理番号 LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("管理番号 = '" & kensaku_moji & "'")
                    End If
                Catch
                    ' A filter expression that DataTable.Select rejects throws here; the search
                    ' counts as having no result, and kojin_kensaku_suu keeps its earlier value.
                    kojin_kensaku_set = 0
                    Exit Function
                End Try

            Case 2
                Try
                    If mode_sel = 0 Then
                        drow = f2.個人情報DataSet.個人情報.Select("名前 LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("名前 = '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try
            Case 3
                Try
                    If mode_sel = 0 Then
                        drow = f2.個人情報DataSet.個人情報.Select("所属名 LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("所属名 = '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try

            Case 4
                Try
                    ' The rank is compared as a number, so the raw kensaku_koumoku is used without
                    ' quoting and mode_sel is ignored; text that is not a number makes Select
                    ' throw, and the function returns 0.
                    drow = f2.個人情報DataSet.個人情報.Select("呼出ランク = " & kensaku_koumoku)
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try

            Case 5
                Try
                    If mode_sel = 0 Then
                        drow = f2.個人情報DataSet.個人情報.Select("ＩＤ（認証番号） LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("ＩＤ（認証番号）= '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try

            Case 6
                Try
                    If mode_sel = 0 Then
                        ' A row matches if any of its three phone columns matches, so a number is
                        ' found whichever slot it was registered in.
                        drow = f2.個人情報DataSet.個人情報.Select("電話番号１ LIKE '%" & kensaku_moji & "%' Or 電話番号２ LIKE '%" & kensaku_moji & "%' Or 電話番号３ LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("電話番号１ = '" & kensaku_moji & "' Or 電話番号２ = '" & kensaku_moji & "' Or 電話番号３ = '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try

            Case 7
                Try
                    If mode_sel = 0 Then
                        ' The two mail address columns are searched the same way, either one being
                        ' enough.
                        drow = f2.個人情報DataSet.個人情報.Select("メールアドレス１ LIKE '%" & kensaku_moji & "%' Or メールアドレス２ LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("メールアドレス１ = '" & kensaku_moji & "' Or メールアドレス２ = '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try

            Case 8
                Try
                    If mode_sel = 0 Then
                        drow = f2.個人情報DataSet.個人情報.Select("ポケベル番号１ LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("ポケベル番号１ = '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try
            Case 9
                Try
                    If mode_sel = 0 Then
                        drow = f2.個人情報DataSet.個人情報.Select("住所 LIKE '%" & kensaku_moji & "%'")
                    Else
                        drow = f2.個人情報DataSet.個人情報.Select("住所 = '" & kensaku_moji & "'")
                    End If
                Catch
                    kojin_kensaku_set = 0
                    Exit Function
                End Try
        End Select

        ' The count is kept so that Button10_Click and Button11_Click know how many hits to wrap
        ' through.
        kojin_kensaku_suu = drow.Length
        kojin_kensaku_set = 0
        If (drow.Length <> 0) Then
            ' data_ichi is a 1-based position among the hits: with 3 hits, data_ichi 2 returns the
            ' offset of drow(1), while a position past the end, such as 5, falls back to the first
            ' hit.
            If data_ichi <= kojin_kensaku_suu Then
                kojin_kensaku_set = CInt(drow(data_ichi - 1).Item("オフセット値"))
            Else
                kojin_kensaku_set = CInt(drow(0).Item("オフセット値"))
            End If
        End If
    End Function

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same key, so the flag set in CheckBox2_KeyDown decides
    ''' here whether the character is swallowed; nonNumberEntered is shared by all the check box
    ''' handlers below.
    ''' </summary>
    Private Sub CheckBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox2.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter (key code 13) moves focus to TextBox7; every other key sets the flag, so the KeyPress
    ''' that follows discards its character.
    ''' </summary>
    Private Sub CheckBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox2.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox7.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub CheckBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox3.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Same pattern as CheckBox2: Enter moves to TextBox8, and other keys are discarded.
    ''' </summary>
    Private Sub CheckBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox3.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox8.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub CheckBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox4.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to TextBox9; other keys are discarded by CheckBox4_KeyPress.
    ''' </summary>
    Private Sub CheckBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox4.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox9.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub CheckBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox5.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to TextBox10; other keys are discarded.
    ''' </summary>
    Private Sub CheckBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox5.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox10.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub CheckBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox6.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to TextBox11; other keys are discarded.
    ''' </summary>
    Private Sub CheckBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox6.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox11.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub CheckBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox7.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to TextBox12; other keys are discarded.
    ''' </summary>
    Private Sub CheckBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox7.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            TextBox12.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    ''' <summary>
    ''' Opens the help PDF in the help folder under the application's startup path through
    ''' f4.pdf_file_open.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    ''' <summary>
    ''' One handler serves eight text boxes. Each edit runs moji_chk on the box that changed, and
    ''' for TextBox12 it also switches TextBox29 on or off.
    ''' </summary>
    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged, _
                        TextBox5.TextChanged, TextBox7.TextChanged, TextBox8.TextChanged, TextBox9.TextChanged, TextBox10.TextChanged, TextBox11.TextChanged, TextBox12.TextChanged
        moji_chk(CType(sender, TextBox))
        If CType(sender, TextBox) Is TextBox12 Then
            ' TextBox29 is saved by Button9_Click as the pager's maximum send digit count, so it
            ' is enabled only while a pager number is present.
            If TextBox12.Text <> "" Then
                TextBox29.Enabled = True

            Else
                TextBox29.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Looks only at the last character, which is the one just typed when typing at the end. In
    ''' code page 932 (Shift-JIS), a one-byte comma, double quote or single quote is removed, and so
    ''' is any two-byte character such as a full-width letter or kana. Half-width ASCII and one-byte
    ''' kana are kept. An empty box gives a byte count of 0, and nothing happens.
    ''' </summary>
    Public Sub moji_chk(tx As TextBox)
        Dim moji As String, be As Integer
        moji = Microsoft.VisualBasic.Right(tx.Text, 1)

        be = System.Text.Encoding.GetEncoding(932).GetByteCount(moji)
        If be = 1 Then
            Select Case moji
                Case ",", """", "'"
                    ' When called from the TextChanged handler, removing the character changes
                    ' Text, which raises TextChanged again and rechecks the new last character, so
                    ' rejected characters at the end are stripped one by one.
                    moji_1_del(tx)
            End Select
        ElseIf be = 2 Then
            moji_1_del(tx)
        End If
    End Sub
    ''' <summary>
    ''' Works like moji_chk but keeps two-byte characters, so only the comma and the two quote marks
    ''' are rejected.
    ''' </summary>
    Public Sub moji_mukou_chk(tx As TextBox)
        Dim moji As String, be As Integer
        moji = Microsoft.VisualBasic.Right(tx.Text, 1)
        be = System.Text.Encoding.GetEncoding(932).GetByteCount(moji)
        If be = 1 Then
            Select Case moji
                Case ",", """", "'"
                    moji_1_del(tx)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Drops the last character and puts the caret at the new end with nothing selected. Callers
    ''' pass a box whose last character was just examined, so Text has at least one character and m
    ''' - 1 is not negative.
    ''' </summary>
    Public Sub moji_1_del(txt As TextBox)
        Dim m As Integer
        m = Len(txt.Text)
        txt.Text = Microsoft.VisualBasic.Left(txt.Text, m - 1)

        ' m - 1 equals the new length, so typing continues after the remaining text.
        txt.SelectionStart = m - 1

        txt.SelectionLength = 0
        txt.Focus()

    End Sub

    Private Sub CheckBox7_Click(sender As Object, e As EventArgs) Handles CheckBox7.Click
        If CheckBox7.Checked = True Then
            If TextBox29.Text <> "" Then

            End If
        End If
    End Sub


    ''' <summary>
    ''' Column 0 is sorted with Integer comparer modes and every other column with String modes.
    ''' col_select_md records which comparer is installed (1 or 2), so a new ListViewItemComparer is
    ''' built only when switching between column 0 and the others; otherwise only the column changes
    ''' before sorting again.
    ''' </summary>
    Private Sub ListView3_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView3.ColumnClick
        If e.Column = 0 Then
            If col_select_md <> 1 Then
                ' Create a new instance of the ListViewItemComparer class.
                ' Set the ListViewItemSorter property to a new ListViewItemComparer
                ' object. Setting this property immediately sorts the 
                ' ListView using the ListViewItemComparer object.
                listViewItemSorter = New ListViewItemComparer()
                listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() { _
                    ListViewItemComparer.ComparerMode.Integer, _
                    ListViewItemComparer.ComparerMode.Integer}
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 1
            End If
        Else
            If col_select_md <> 2 Then

                listViewItemSorter = New ListViewItemComparer()
                listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() { _
                   ListViewItemComparer.ComparerMode.String, _
                   ListViewItemComparer.ComparerMode.String}
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 2
            End If
        End If
        ' Perform the sort with these new sort options.
        listViewItemSorter.Column = e.Column
        ListView3.Sort()

    End Sub

    ''' <summary>
    ''' Inserts a new personal record before the row selected in ListView3 or, when the management
    ''' number already exists, offers to overwrite that record. kojin_input_chk returns 0 when the
    ''' required input is present and otherwise a code naming the missing field, which is handled at
    ''' the end.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim wk As Integer, _
            i1 As Integer, d As Integer _
            , newRow As DataRow, eko As Integer

        Try
            ' The first column holds the 1-based number, so kojin_a becomes the 0-based insert
            ' index; with no selection, SelectedIndices(0) throws and the user is asked to pick a
            ' place.
            kojin_a = Val(ListView3.Items(ListView3.SelectedIndices(0)).SubItems(0).Text) - 1
        Catch ex As Exception
            Dim result As DialogResult = MessageBox.Show("挿入する箇所を一覧より選択してください。", _
            "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

            If result = DialogResult.OK Then
                Exit Sub
            End If
        End Try

        wk = kojin_input_chk()

        If wk = 0 Then
            ' A result of 0 from kojin_kanrino_chk leads to adding a new row; any other result
            ' leads to the overwrite branch below.
            If kojin_kanrino_chk() = 0 Then

                ' A new record may not reuse an ID number already held by another record.
                If kojin_idno_chk() <> 0 Then
                    Dim result As DialogResult = MessageBox.Show("このＩＤ番号はすでに登録済みです。", _
                    "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If result = DialogResult.OK Then
                        TextBox5.Focus()
                        Exit Sub
                    End If
                End If

                If text_naiyou_chk() <> 0 Then
                    Exit Sub
                End If

                ' The table is capped at 10000 records; at that count nothing is added.
                If kojin_suu >= 10000 Then
                    Dim result As DialogResult = MessageBox.Show("個人情報の追加登録はもうできません。", _
                            "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                    If result = DialogResult.OK Then
                        Exit Sub
                    End If
                End If

                ' Buttons are disabled while the table and the group file are rewritten; Button16,
                ' Button7 and Button9 are turned back on at the end, while Button3 and Button4
                ' stay off.
                Button16.Enabled = False
                Button7.Enabled = False

                Button3.Enabled = False
                Button4.Enabled = False
                Button9.Enabled = False

                i1 = kojin_a + 1

                ' Offsets are 1-based list positions. Every row at or after the insert point moves
                ' down one to open a slot, e.g. with No. 3 selected (kojin_a = 2), offsets
                ' 3, 4, 5 become 4, 5, 6 and the new row takes 3. This must run before the new row
                ' is added, or the new row would be shifted too.
                For d = 0 To f2.個人情報DataSet.個人情報.Count - 1
                    wk = CInt(f2.個人情報DataSet.個人情報.Rows(d).Item("オフセット値"))
                    If i1 <= wk Then
                        f2.個人情報DataSet.個人情報.Rows(d).Item("オフセット値") = wk + 1
                    End If
                Next

                newRow = f2.個人情報DataSet.個人情報.NewRow
                ' The new row takes the slot freed by the shift above.
                newRow("オフセット値") = kojin_a + 1
                newRow("管理番号") = TextBox2.Text
                newRow("名前") = Trim(TextBox3.Text)
                newRow("所属名") = Trim(ComboBox6.Text)
                wk = 0

                ' A new affiliation name is added to ComboBox6's list so it can be picked for
                ' later records; wk is reused here and becomes 1 when the text is already listed.
                If Trim(ComboBox6.Text).Length <> 0 Then
                    If ComboBox6.Items.Count <> 0 Then
                        For d = 0 To ComboBox6.Items.Count - 1
                            If ComboBox6.Items(d) = ComboBox6.Text Then
                                wk = 1
                            End If
                        Next
                    End If
                    If wk = 0 And ComboBox6.Text <> "" Then
                        ComboBox6.Items.AddRange(New Object() {ComboBox6.Text})
                    End If
                End If


                ' Rank index 0 is stored as 6, and other indices as themselves, e.g. index 3
                ' stores 3.
                If ComboBox3.SelectedIndex <> 0 Then
                    newRow("呼出ランク") = ComboBox3.SelectedIndex
                Else
                    newRow("呼出ランク") = 6
                End If
                ' With an empty ID box, the column is not assigned and keeps the new row's
                ' default.
                If TextBox5.Text <> "" Then
                    newRow("ＩＤ（認証番号）") = TextBox5.Text
                End If

                newRow("電話番号１") = TextBox7.Text
                newRow("電話番号２") = TextBox8.Text
                newRow("電話番号３") = TextBox9.Text
                newRow("メールアドレス１") = Trim(TextBox10.Text)
                newRow("メールアドレス２") = Trim(TextBox11.Text)
                newRow("ポケベル番号１") = TextBox12.Text
                ' The inside/outside choices are stored as SelectedIndex + 1, so the first entry
                ' is saved as 1 and no selection (-1) as 0.
                newRow("電話番号１　内外指定") = ComboBox2.SelectedIndex + 1
                newRow("電話番号２　内外指定") = ComboBox1.SelectedIndex + 1
                newRow("電話番号３　内外指定") = ComboBox4.SelectedIndex + 1

                newRow("ポケベル番号１　内外指定") = ComboBox5.SelectedIndex + 1


                ' A checked phone stores the numeric value of its paired box (TextBox24, TextBox34
                ' and TextBox35 for phones 1 to 3); Val turns empty or non-numeric text into 0,
                ' and an unchecked phone stores 0.
                If CheckBox2.Checked Then
                    newRow("電話番号１　使用") = Val(TextBox24.Text)
                Else
                    newRow("電話番号１　使用") = 0
                End If


                If CheckBox3.Checked Then
                    newRow("電話番号２　使用") = Val(TextBox34.Text)
                Else
                    newRow("電話番号２　使用") = 0
                End If


                If CheckBox4.Checked Then
                    newRow("電話番号３　使用") = Val(TextBox35.Text)
                Else
                    newRow("電話番号３　使用") = 0
                End If

                ' The two mail check boxes share one value: 1 for address 1 only, 2 for address 2
                ' only, 3 for both and 0 for none.
                If CheckBox5.Checked = True And CheckBox6.Checked = True Then
                    newRow("メールアドレス　選択") = 3
                ElseIf CheckBox6.Checked = True Then
                    newRow("メールアドレス　選択") = 2
                ElseIf CheckBox5.Checked = True Then
                    newRow("メールアドレス　選択") = 1
                Else
                    newRow("メールアドレス　選択") = 0
                End If


                If CheckBox7.Checked Then
                    newRow("ポケベル使用") = 1
                Else
                    newRow("ポケベル使用") = 0

                End If
                If TextBox29.Text <> "" Then
                    newRow("ポケベル番号１　最大送信桁数") = Val(TextBox29.Text)
                Else
                    newRow("ポケベル番号１　最大送信桁数") = 0
                End If


                If CheckBox1.Checked Then
                    newRow("個人別停止") = 1
                Else
                    newRow("個人別停止") = 0
                End If
                newRow("住所") = Trim(TextBox6.Text)
                newRow("メモ") = Trim(TextBox13.Text)

                ' The row is placed in the Rows collection at index kojin_ofset + kojin_a.
                f2.個人情報DataSet.個人情報.Rows.InsertAt(newRow, kojin_ofset + kojin_a)


                Try
                    ' A failed save is shown to the user, and execution carries on, so the count
                    ' and the group renumbering below still run.
                    f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                Catch ex As Exception
                    Dim result As DialogResult = MessageBox.Show(ex.Message, _
                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If result = DialogResult.OK Then
                        Exit Try
                    End If
                End Try

                ' kojin_suu is the count checked against the 10000 limit above.
                kojin_suu = kojin_suu + 1
                ' settei_henkou is set to 2; when both lan_mode and lan_log are nonzero, slot 3 of
                ' app_koumoku_sel_rq is set to 1.
                settei_henkou = 2
                If lan_mode <> 0 Then
                    If lan_log <> 0 Then
                        app_koumoku_sel_rq(3) = 1
                    End If
                End If

                個人_menu_load()
                shozoku_add()

                ' The group file 個人グループ.mdb in the startup folder is opened through the Jet OLE DB
                ' 4.0 provider and reloaded, so the renumbering works on its current rows.
                f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
                f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
                i1 = kojin_a + 1

                ' Group rows refer to people by the same 1-based offset used in 個人情報, so they are
                ' shifted in the same way: after an insert at 3, a reference to 3 or higher rises
                ' by one and still names the same person.
                For d = 0 To f45.個人_グループDataSet.個人_グループ.Count - 1
                    wk = CInt(f45.個人_グループDataSet.個人_グループ.Rows(d).Item("個人情報"))
                    If i1 <= wk Then
                        f45.個人_グループDataSet.個人_グループ.Rows(d).Item("個人情報") = wk + 1
                    End If
                Next
                Try
                    f45.個人_グループAdapter.Update(f45.個人_グループDataSet.個人_グループ)
                Catch ex As Exception
                    Dim result As DialogResult = MessageBox.Show(ex.Message, _
                    "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try

                個人_1list_clr()
                Button16.Enabled = True
                Button7.Enabled = True
                Button9.Enabled = True

                ' EnsureVisible takes a 0-based index; this brings the item just above the new one
                ' into view, or the top of the list when inserting at the start.
                If kojin_a <> 0 Then
                    ListView3.EnsureVisible(kojin_a - 1)
                Else
                    ListView3.EnsureVisible(0)
                End If
            Else
                ' On No, the data is left unchanged; on Yes, the ID is checked against every other
                ' record, the text is validated and the inputs are stored into the existing row.
                Dim result As DialogResult = MessageBox.Show("この管理番号はすでに登録済みです。　上書きしますか？", _
                    "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

                Select Case result
                    Case DialogResult.No

                    Case DialogResult.Yes
                        eko = 0
                        For d = 0 To kojin_suu - 1
                            ' Row kojin is skipped, so the record being overwritten may keep its
                            ' own ID; the first clash stops the scan.
                            If kojin <> d And TextBox5.Text = f2.個人情報DataSet.個人情報.Rows(d).Item("ＩＤ（認証番号）") Then
                                eko = 1
                                Exit For
                            End If
                        Next

                        If eko <> 0 Then
                            Dim result1 As DialogResult = MessageBox.Show("このＩＤ番号はすでに登録済みです。", _
                            "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            If result1 = DialogResult.OK Then
                                TextBox5.Focus()
                                Exit Sub
                            End If
                        End If

                        If text_naiyou_chk() <> 0 Then
                            Exit Sub
                        End If

                        ' kojin_kanrino_chk has set kojin_a to the matched row's 1-based offset.
                        個人_1list_store(kojin_a)

                        Try
                            ' Unlike the insert path, a failed save here leaves the method before
                            ' the change flags are set and the list is reloaded.
                            f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")

                        Catch ex As Exception
                            MessageBox.Show(ex.Message, _
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End Try
                        settei_henkou = 2
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                app_koumoku_sel_rq(3) = 1
                            End If
                        End If

                        個人_menu_load()
                        個人_1list_clr()

                        ListView3.EnsureVisible(kojin)
                End Select
            End If
            ' Both the insert and the overwrite outcomes end here, with focus back on the
            ' management number box.
            TextBox2.Focus()
            Exit Sub
        End If

        ' Each code from kojin_input_chk names one missing field and focuses its box: 1 management
        ' number, 2 ID, 3 to 5 phones 1 to 3, 6 and 7 the two mail addresses, 8 the pager number
        ' and 9 the maximum send bytes.
        If wk = 1 Then
            Dim result As DialogResult = MessageBox.Show("管理番号の項目を入力してください。", _
                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                TextBox2.Focus()
                Exit Sub
            End If
        End If


        If wk = 2 Then
            Dim result As DialogResult = MessageBox.Show("ＩＤ番号の項目を入力してください。", _
                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                TextBox5.Focus()
                Exit Sub
            End If
        End If
        If wk = 3 Or wk = 4 Or wk = 5 Then
            Dim result As DialogResult = MessageBox.Show("電話番号を入力してください。", _
                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                If wk = 3 Then
                    TextBox7.Focus()
                    Exit Sub
                ElseIf wk = 4 Then
                    TextBox8.Focus()
                    Exit Sub
                Else
                    TextBox9.Focus()
                    Exit Sub
                End If
            End If
        End If
        If wk = 6 Or wk = 7 Then
            Dim result As DialogResult = MessageBox.Show("メールアドレスを入力してください。", _
                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                If wk = 6 Then
                    TextBox10.Focus()
                    Exit Sub
                Else
                    TextBox11.Focus()
                    Exit Sub
                End If
            End If
        End If
        If wk = 8 Then
            Dim result As DialogResult = MessageBox.Show("ポケベル番号を入力してください。", _
                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                TextBox12.Focus()
                Exit Sub
            End If
        End If
        If wk = 9 Then
            Dim result As DialogResult = MessageBox.Show("最大送信バイト数を入力してください。", _
                    "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If result = DialogResult.OK Then
                TextBox29.Focus()
                Exit Sub
            End If
        End If

        ' Reached when kojin_input_chk returns a code other than 0 to 9.
        TextBox2.Focus()
    End Sub

    ''' <summary>
    ''' Steps back to the previous search hit, wrapping from the first hit to the last: with 4 hits
    ''' at position 1, it moves to 4. The list is cleared first, rebuilt by 個人_menu_load, and the
    ''' hit is then scrolled into view and selected.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim hyouji_no As Integer


        ListView3.Items.Clear()
        ' Stepping needs hits from an earlier search and kojn_kensaku_md equal to 1; otherwise the
        ' user is told nothing matches, and the cleared list is loaded again.
        If kojin_kensaku_suu > 0 And kojn_kensaku_md = 1 Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If kojin_kensaku_ichi > 1 Then
                kojin_kensaku_ichi = kojin_kensaku_ichi - 1
            Else
                kojin_kensaku_ichi = kojin_kensaku_suu
            End If
            ' f2.kojin_kensaku_set returns the hit's 1-based offset, so hyouji_no - 1 is used as
            ' the list index.
            hyouji_no = f2.kojin_kensaku_set(kojin_kensaku_sel, kojin_kensaku_ichi)
            個人_menu_load()
            ListView3.EnsureVisible(hyouji_no - 1)
            ListView3.Focus()
            ' Focus is called repeatedly until it reports success, and only then is the item
            ' selected.
            Do Until (ListView3.Focus())
            Loop

            ListView3.Items(hyouji_no - 1).Selected = True
            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        Else
            Dim result As DialogResult = MessageBox.Show("該当する個人情報はありません。", _
            "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If result = DialogResult.OK Then
                個人_menu_load()
                個人_1list_clr()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Steps forward to the next hit, wrapping from the last hit back to the first: with 4 hits at
    ''' position 4, it moves to 1. The rest works as in Button11_Click.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim hyouji_no As Integer
        ListView3.Items.Clear()
        If kojin_kensaku_suu > 0 And kojn_kensaku_md = 1 Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            If kojin_kensaku_ichi < kojin_kensaku_suu Then
                kojin_kensaku_ichi = kojin_kensaku_ichi + 1
            Else
                kojin_kensaku_ichi = 1
            End If
            hyouji_no = f2.kojin_kensaku_set(kojin_kensaku_sel, kojin_kensaku_ichi)


            個人_menu_load()
            ListView3.EnsureVisible(hyouji_no - 1)
            ListView3.Focus()
            Do Until (ListView3.Focus())
            Loop
            ListView3.Items(hyouji_no - 1).Selected = True

            Me.Cursor = System.Windows.Forms.Cursors.Default
            Exit Sub
        Else
            Dim result As DialogResult = MessageBox.Show("該当する個人情報はありません。", _
            "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            If result = DialogResult.OK Then
                個人_menu_load()
                個人_1list_clr()
            End If
        End If

    End Sub


End Class
