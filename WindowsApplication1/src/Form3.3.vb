' Validates one person's contact record from this form's controls and saves it to the 個人情報 table,
' either as a new row or over the row whose management number already exists. Button16_Click
' drives the flow: a code from kojin_input_chk picks a missing-field message, kojin_kanrino_chk
' chooses between adding and overwriting, kojin_idno_chk or a row scan rejects a duplicate ID, and
' text_naiyou_chk runs the per-field checks, which use the character filters here. After the table
' adapter writes, the shared values kojin_suu, settei_henkou and app_koumoku_sel_rq are updated
' and the list and menu are reloaded. On overwrite, kojn_tsuuchisettei_kousin first switches on
' newly enabled channels in the person's group settings, which live in a separate database.
Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 1 when a row in the 個人情報 table already has the trimmed TextBox5 text as its ID, and
    ''' 0 otherwise. Single quotes are doubled before the text goes into the Select filter, so an ID
    ''' typed as 12'3 becomes the literal '12''3' and does not end the string early.
    ''' </summary>
    Public Function kojin_idno_chk() As Integer
        Dim str As String
        str = Trim(TextBox5.Text)

        If f2.個人情報DataSet.個人情報.Select("ＩＤ（認証番号） = '" & Replace(str, "'", "''") & "'").Length <> 0 Then
            kojin_idno_chk = 1
        Else
            kojin_idno_chk = 0
        End If

    End Function
    ''' <summary>
    ''' Returns 1 at the first character that is not single-byte in code page 932 (Shift-JIS) or
    ''' that falls in the half-width katakana ranges ｦ to ｯ or ｱ to ﾝ, and 0 otherwise. An empty
    ''' string returns 0. Example: "a@b" passes, but "aｱ" fails on its second character even though
    ''' ｱ is one byte. text_naiyou_chk applies it to the two mail address boxes.
    ''' </summary>
    Public Function moji_str_chk(ByVal moji As String) As Integer
        'チェック実装
        Dim i As Integer
        Dim key As String

        For i = 0 To moji.Length - 1
            key = Mid(moji, i + 1, 1) '　一文字ずつ取り出してkeyに代入

            ' Each character is measured on its own, so a full-width character such as ａ or ０
            ' counts two bytes and is rejected here, before the range test.
            If System.Text.Encoding.GetEncoding(932).GetByteCount(key) <> 1 Then
                moji_str_chk = 1
                Exit Function
            End If

            ' And binds tighter than Or in VB, so this reads as (ｦ to ｯ) or (ｱ to ﾝ).
            If key >= "ｦ" And key <= "ｯ" Or key >= "ｱ" And key <= "ﾝ" Then
                moji_str_chk = 1
                Exit Function
            End If
        Next
        moji_str_chk = 0
    End Function
    ''' <summary>
    ''' Returns 0 only when every character is a single-byte digit, '/', '#' or '*', and returns 1
    ''' at the first other character. Example: "03#12" gives 0, "03-12" gives 1 at the hyphen, and
    ''' an empty string gives 0. text_naiyou_chk applies it to the ID, management number, maximum
    ''' byte count, phone and pager boxes.
    ''' </summary>
    Public Function mojisuu_str_chk(ByVal moji As String) As Integer
        'チェック実装
        Dim i As Integer
        Dim key As String

        For i = 0 To moji.Length - 1
            key = Mid(moji, i + 1, 1) '　一文字ずつ取り出してkeyに代入

            ' Full-width digits such as ０ take two bytes in code page 932 and fail here, so only
            ' half-width digits reach the range test below.
            If System.Text.Encoding.GetEncoding(932).GetByteCount(key) <> 1 Then
                mojisuu_str_chk = 1
                Exit Function
            End If

            If key >= "0" And key <= "9" Or key = "/" Or key = "#" Or key = "*" Then
                'skip
            Else
                mojisuu_str_chk = 1
                Exit Function
            End If
        Next
        mojisuu_str_chk = 0
    End Function
    ''' <summary>
    ''' Stricter variant that accepts only the half-width digits 0 to 9. Example: "123" gives 0,
    ''' "12#" gives 1, and an empty string gives 0.
    ''' </summary>
    Public Function mojisuu_only_str_chk(ByVal moji As String) As Integer
        'チェック実装
        Dim i As Integer
        Dim key As String

        For i = 0 To moji.Length - 1
            key = Mid(moji, i + 1, 1) '　一文字ずつ取り出してkeyに代入

            If System.Text.Encoding.GetEncoding(932).GetByteCount(key) <> 1 Then
                mojisuu_only_str_chk = 1
                Exit Function
            End If

            If key >= "0" And key <= "9" Then
                'skip
            Else
                mojisuu_only_str_chk = 1
                Exit Function
            End If
        Next
        mojisuu_only_str_chk = 0
    End Function
    ''' <summary>
    ''' Handler for the register button. kojin_input_chk returns 0 when the required fields are
    ''' filled, or a code from 1 to 9 for the first missing field; that code picks the message and
    ''' the focus target in the outer Else branch. When all fields are filled, a kojin_kanrino_chk
    ''' result of 0 leads to adding a new row, and any other result offers to overwrite the existing
    ''' row.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim i, flg As Integer
        ' Set to 1 when the typed affiliation already appears among ComboBox6's items.
        Dim com_flg As Integer '　コンボボックス　フラグ

        flg = kojin_input_chk()

        If flg = 0 Then

            If kojin_kanrino_chk() = 0 Then
                ' Duplicate-ID check for a new row; a nonzero result stops before any field check
                ' or write.
                If kojin_idno_chk() <> 0 Then
                    Dim r As DialogResult = MessageBox.Show("このＩＤ番号はすでに登録済みです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If r = DialogResult.OK Then
                        TextBox5.Focus()
                        Exit Sub
                    End If
                End If

                ' text_naiyou_chk shows its own message and sets focus, so a nonzero result only
                ' needs to leave. It also clears TextBox29 when the pager is unticked and has no
                ' number, which makes the row built below store a maximum digit count of 0.
                If text_naiyou_chk() <> 0 Then
                    Exit Sub
                End If

                ' Capacity cap: once kojin_suu reaches 10000, no further row is added.
                If kojin_suu >= 10000 Then
                    Dim r As DialogResult = MessageBox.Show("個人情報の追加登録はもうできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If r = DialogResult.OK Then
                        Exit Sub
                    End If
                End If

                ' The buttons are disabled while the row is built and saved; afterwards only
                ' Button16 and Button7 are enabled again.
                Button16.Enabled = False
                Button7.Enabled = False
                Button3.Enabled = False
                Button4.Enabled = False

                ' The new row's offset value is one past the current count, so 5 counted rows give
                ' offset 6.
                kojin_a = kojin_suu + 1

                Dim newrow As DataRow = f2.個人情報DataSet.個人情報.NewRow()

                newrow("オフセット値") = kojin_a
                newrow("管理番号") = TextBox2.Text
                newrow("名前") = Trim(TextBox3.Text)
                newrow("所属名") = Trim(ComboBox6.Text)
                com_flg = 0
                ' Typed affiliation text that is not yet listed is added to ComboBox6's items so
                ' later entries can pick it; blank text adds nothing.
                If Trim(ComboBox6.Text).Length <> 0 Then
                    If ComboBox6.Items.Count <> 0 Then
                        For i = 0 To ComboBox6.Items.Count - 1
                            If ComboBox6.Items(i) = ComboBox6.Text Then
                                com_flg = 1
                            End If
                        Next
                    End If
                    If com_flg = 0 And ComboBox6.Text <> "" Then
                        ComboBox6.Items.AddRange(New Object() {ComboBox6.Text})
                    End If
                End If
                ' The first rank entry (index 0) is stored as 6; any other index is stored as it
                ' is, so index 3 stores 3.
                If ComboBox3.SelectedIndex <> 0 Then
                    newrow("呼出ランク") = ComboBox3.SelectedIndex
                Else
                    newrow("呼出ランク") = 6
                End If

                If TextBox5.Text <> "" Then
                    newrow("ＩＤ(認証番号)") = TextBox5.Text
                End If
                newrow("電話番号１") = TextBox7.Text
                newrow("電話番号２") = TextBox8.Text
                newrow("電話番号３") = TextBox9.Text
                newrow("メールアドレス１") = Trim(TextBox10.Text)
                newrow("メールアドレス２") = Trim(TextBox11.Text)
                newrow("ポケベル番号１") = TextBox12.Text
                ' Inside/outside choices are stored one-based: index 0 stores 1, index 1 stores 2,
                ' and no selection (-1) stores 0.
                newrow("電話番号１　内外指定") = ComboBox2.SelectedIndex + 1
                newrow("電話番号２　内外指定") = ComboBox1.SelectedIndex + 1
                newrow("電話番号３　内外指定") = ComboBox4.SelectedIndex + 1
                newrow("ポケベル番号１　内外指定") = ComboBox5.SelectedIndex + 1
                ' A phone's usage value comes from its text box only when its check box is ticked.
                ' Val yields 0 for non-numeric text, so "abc" and an unticked box both store 0.
                If CheckBox2.Checked Then
                    newrow("電話番号１　使用") = Val(TextBox24.Text)
                Else
                    newrow("電話番号１　使用") = 0
                End If
                If CheckBox3.Checked Then
                    newrow("電話番号２　使用") = Val(TextBox34.Text)
                Else
                    newrow("電話番号２　使用") = 0
                End If
                If CheckBox4.Checked Then
                    newrow("電話番号３　使用") = Val(TextBox35.Text)
                Else
                    newrow("電話番号３　使用") = 0
                End If
                ' Mail selection packs the two check boxes into one value: CheckBox5 alone gives
                ' 1, CheckBox6 alone gives 2, both give 3, and neither gives 0.
                If CheckBox5.Checked And CheckBox6.Checked Then
                    newrow("メールアドレス　選択") = 3
                Else
                    If CheckBox6.Checked Then
                        newrow("メールアドレス　選択") = 2
                    Else
                        If CheckBox5.Checked Then
                            newrow("メールアドレス　選択") = 1
                        Else
                            newrow("メールアドレス　選択") = 0
                        End If
                    End If
                End If

                If CheckBox7.Checked Then
                    newrow("ポケベル使用") = 1
                Else
                    newrow("ポケベル使用") = 0
                End If
                ' An empty maximum digit box stores 0; otherwise Val converts it, so "64" stores
                ' 64.
                If TextBox29.Text <> "" Then
                    newrow("ポケベル番号１　最大送信桁数") = Val(TextBox29.Text)
                Else
                    newrow("ポケベル番号１　最大送信桁数") = 0
                End If
                If CheckBox1.Checked Then
                    newrow("個人別停止") = 1
                Else
                    newrow("個人別停止") = 0
                End If
                newrow("住所") = Trim(TextBox6.Text)
                newrow("メモ") = Trim(TextBox13.Text)
                ' The row is inserted at kojin_ofset + kojin_suu, directly after the counted rows,
                ' and the adapter then sends it to the database.
                f2.個人情報DataSet.個人情報.Rows.InsertAt(newrow, kojin_ofset + kojin_suu)
                ' A failed Update is reported but not undone: the row stays in the table, and the
                ' count, flags and list refresh below still run.
                Try
                    f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                Catch ex As Exception
                    Dim r As DialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If r = DialogResult.OK Then
                        Exit Try
                    End If
                End Try

                ' kojin_suu grows only after the insert, so index kojin_suu - 1, used by
                ' EnsureVisible below, is the new row.
                kojin_suu = kojin_suu + 1
                settei_henkou = 2
                ' Shared flags: settei_henkou becomes 2, and element 3 of app_koumoku_sel_rq
                ' becomes 1 only when both lan_mode and lan_log are nonzero.
                If lan_mode <> 0 Then
                    If lan_log <> 0 Then
                        app_koumoku_sel_rq(3) = 1
                    End If
                End If
                個人_menu_load()
                shozoku_add()
                個人_1list_clr()
                Button16.Enabled = True
                Button7.Enabled = True
                ListView3.EnsureVisible(kojin_suu - 1)
            Else


                ' The management number already exists, so the user chooses whether to overwrite.
                ' No does nothing further and falls through to focusing TextBox2.
                Dim r As DialogResult = MessageBox.Show("この管理番号はすでに登録済みです。　上書きしますか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

                Select Case r
                    Case DialogResult.No

                    Case DialogResult.Yes
                        flg = 0
                        ' Duplicate-ID scan for an overwrite: every counted row except the one at
                        ' index kojin is compared with the untrimmed TextBox5 text, so that row
                        ' may keep its own ID.
                        For i = 0 To kojin_suu - 1
                            If kojin <> i And TextBox5.Text = f2.個人情報DataSet.個人情報.Rows(i)("ＩＤ（認証番号）") Then
                                flg = 1
                                Exit For
                            End If
                        Next
                        If flg <> 0 Then
                            Dim r2 As DialogResult = MessageBox.Show("このＩＤ番号はすでに登録済みです。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            If r2 = DialogResult.OK Then
                                TextBox5.Focus()
                                Exit Sub
                            End If
                        End If
                        If text_naiyou_chk() <> 0 Then
                            Exit Sub
                        End If
                        個人_1list_store(kojin_a)
                        ' Group settings for kojin_a are updated before the 個人情報 table is written.
                        ' Unlike the add path, a failed write here exits without reloading the
                        ' list.
                        Call kojn_tsuuchisettei_kousin(kojin_a)
                        Try
                            f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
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
                        ' Scrolls to index kojin rather than to the last row, because an overwrite
                        ' adds no row.
                        ListView3.EnsureVisible(kojin)
                End Select
            End If
        Else
            ' Missing-field codes from kojin_input_chk: 1 is the management number, 2 the ID, 3 to
            ' 5 phones one to three, 6 and 7 mails one and two, 8 the pager number, and 9 the
            ' maximum byte count. Any other nonzero code shows no message.
            If flg = 1 Then
                Dim r As DialogResult = MessageBox.Show("管理番号の項目を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If r = DialogResult.OK Then
                    TextBox2.Focus()
                    Exit Sub
                End If
            Else
                If flg = 2 Then
                    Dim r As DialogResult = MessageBox.Show("ＩＤ番号の項目を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If r = DialogResult.OK Then
                        TextBox5.Focus()
                        Exit Sub
                    End If
                Else
                    If flg = 3 Or flg = 4 Or flg = 5 Then
                        Dim r As DialogResult = MessageBox.Show("電話番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If r = DialogResult.OK Then
                            ' Codes 3 and 4 focus phones one and two; code 5 falls through to
                            ' phone three.
                            If flg = 3 Then
                                TextBox7.Focus()
                                Exit Sub
                            End If
                            If flg = 4 Then
                                TextBox8.Focus()
                                Exit Sub
                            End If
                            TextBox9.Focus()
                            Exit Sub
                        End If
                    Else
                        If flg = 6 Or flg = 7 Then
                            Dim r As DialogResult = MessageBox.Show("メールアドレスを入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If r = DialogResult.OK Then
                                If flg = 6 Then
                                    TextBox10.Focus()
                                    Exit Sub
                                Else
                                    TextBox11.Focus()
                                    Exit Sub
                                End If
                            End If
                        Else
                            If flg = 8 Then
                                Dim r As DialogResult = MessageBox.Show("ポケベル番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If r = DialogResult.OK Then
                                    TextBox12.Focus()
                                    Exit Sub
                                End If
                            Else
                                If flg = 9 Then
                                    Dim r As DialogResult = MessageBox.Show("最大送信バイト数を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    If r = DialogResult.OK Then
                                        TextBox29.Focus()
                                        Exit Sub
                                    End If

                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Reached after a completed add or overwrite, after No is chosen, or for an unmatched
        ' code; focus returns to the management number.
        TextBox2.Focus()

    End Sub
    ''' <summary>
    ''' Reloads the group table from 個人グループ.mdb in the application's startup folder. For each group
    ''' row whose 個人情報 equals kojin, it splits the comma-separated 個人設定, sets to "1" each of the
    ''' first six slots whose flag is nonzero in kojin_settei_jouhou but was 0 in
    ''' kojin_settei_jouhou_before, and writes the joined string back. Slots are only switched on,
    ''' never cleared. Example: before 0,1,0,0,0,0, now 1,1,0,0,0,0, and stored "0,0,1,0,0,0" give
    ''' "1,0,1,0,0,0". The stored string needs at least six fields.
    ''' </summary>
    Public Function kojn_tsuuchisettei_kousin(ByVal kojin As Integer) As Integer
        Dim i As Integer
        Dim settei_str As String
        Dim strs2() As String
        Dim grp_rows() As DataRow

        ' The connection string is rebuilt on every call, and the dataset is cleared before Fill
        ' so rows are not appended to an earlier load.
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb" 'DBに接続
        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ") 'DataSetへの読み込み
        ' The loop covers every row with a nonzero 個人情報.
        grp_rows = f45.個人_グループDataSet.個人_グループ.Select("個人情報 <> 0")
        For i = 0 To grp_rows.Length - 1
            If kojin = grp_rows(i)("個人情報") Then
                strs2 = grp_rows(i)("個人設定").Split(","c)
                If kojin_settei_jouhou_before(0) = 0 And kojin_settei_jouhou(0) <> 0 Then
                    strs2(0) = "1"
                End If
                If kojin_settei_jouhou_before(1) = 0 And kojin_settei_jouhou(1) <> 0 Then
                    strs2(1) = "1"
                End If
                If kojin_settei_jouhou_before(2) = 0 And kojin_settei_jouhou(2) <> 0 Then
                    strs2(2) = "1"
                End If
                If kojin_settei_jouhou_before(3) = 0 And kojin_settei_jouhou(3) <> 0 Then
                    strs2(3) = "1"
                End If
                If kojin_settei_jouhou_before(4) = 0 And kojin_settei_jouhou(4) <> 0 Then
                    strs2(4) = "1"
                End If
                If kojin_settei_jouhou_before(5) = 0 And kojin_settei_jouhou(5) <> 0 Then
                    strs2(5) = "1"
                End If
                ' Joining with the same comma keeps the stored layout, including any fields after
                ' the sixth, which stay unchanged.
                settei_str = Join(strs2, ",")
                grp_rows(i)("個人設定") = settei_str
            End If
        Next

        ' Update errors are shown in a message box. The function returns 0 because no value is assigned.
        Try
            ' Update sends the rows changed above back to 個人グループ.mdb.
            f45.個人_グループAdapter.Update(f45.個人_グループDataSet.個人_グループ)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Function
    ''' <summary>
    ''' Runs the field checks in a fixed order and stops at the first failure, returning 1 after
    ''' showing its message and focusing the offending control; it returns 0 when every check
    ''' passes. The order matters: the pager block may clear TextBox29 before that box's character
    ''' check, and the ID and management number are checked before the phones, mails and free text.
    ''' </summary>
    Public Function text_naiyou_chk() As Integer
        '   textbox　内容　チェック

        ' ポケベル関連チェック
        If CheckBox7.Checked Then
            ' Pager block: TextBox12 holds the pager number and is tested together with TextBox4.
            ' A ticked pager with no number is rejected only when TextBox4 has text, and a number
            ' with TextBox4 empty is rejected whether the pager is ticked or not.
            If TextBox12.Text = "" Then
                If TextBox4.Text <> "" Then
                    Dim r As DialogResult = MessageBox.Show("ポケベル番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If r = DialogResult.OK Then
                        TextBox29.Focus()
                        Return 1
                    End If
                End If
            Else
                If TextBox4.Text = "" Then
                    Dim r As DialogResult = MessageBox.Show("最大送信バイト数を４～１２８バイトの範囲に設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If r = DialogResult.OK Then
                        TextBox29.Focus()
                        Return 1
                    End If
                End If
            End If
        Else
            If TextBox12.Text <> "" Then
                If TextBox4.Text = "" Then
                    Dim r As DialogResult = MessageBox.Show("最大送信バイト数を４～１２８バイトの範囲に設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If r = DialogResult.OK Then
                        TextBox29.Focus()
                        Return 1
                    End If
                End If
            Else
                ' Pager unticked and its number empty: the maximum byte box is cleared, so the add
                ' path stores 0 for it.
                TextBox29.Text = ""
            End If
        End If

        ' At least one of the six channel boxes (three phones, two mails, the pager) must be
        ' ticked.
        If CheckBox2.Checked = False And CheckBox3.Checked = False And CheckBox4.Checked = False And CheckBox5.Checked = False And CheckBox6.Checked = False And CheckBox7.Checked = False Then
            Dim r As DialogResult = MessageBox.Show("通知先の指定をしてください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                CheckBox2.Focus()
                Return 1
            End If
        End If
        ' The ID, management number, maximum byte count and each phone and pager number accept
        ' only single-byte digits, '/', '#' and '*'; empty boxes pass.
        If mojisuu_str_chk(TextBox5.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("ＩＤ番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox5.Focus()
                Return 1
            End If
        End If
        If mojisuu_str_chk(TextBox2.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("管理番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox2.Focus()
                Return 1
            End If
        End If

        If mojisuu_str_chk(TextBox29.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("最大送信バイト数の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox29.Focus()
                Return 1
            End If
        End If
        If mojisuu_str_chk(TextBox7.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("電話番号１の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox7.Focus()
                Return 1
            End If
        End If
        ' A ticked phone whose text is exactly 110, 118 or 119 is rejected while its
        ' inside/outside box is at index 0; any other index lets these numbers through. The same
        ' rule follows for phones two and three and for the pager.
        If CheckBox2.Checked Then
            Select Case TextBox7.Text
                Case "110", "118", "119"
                    If ComboBox2.SelectedIndex = 0 Then
                        Dim r2 As DialogResult = MessageBox.Show("電話番号１の入力に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If r2 = DialogResult.OK Then
                            TextBox7.Focus()
                            Return 1
                        End If
                    End If
            End Select
        End If

        If mojisuu_str_chk(TextBox8.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("電話番号２の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox8.Focus()
                Return 1
            End If
        End If
        If CheckBox3.Checked Then
            Select Case TextBox8.Text
                Case "110", "118", "119"
                    If ComboBox1.SelectedIndex = 0 Then
                        Dim r2 As DialogResult = MessageBox.Show("電話番号２の入力に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If r2 = DialogResult.OK Then
                            TextBox8.Focus()
                            Return 1
                        End If
                    End If
            End Select
        End If
        If mojisuu_str_chk(TextBox9.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("電話番号３の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox9.Focus()
                Return 1
            End If
        End If
        If CheckBox4.Checked Then
            Select Case TextBox9.Text
                Case "110", "118", "119"
                    If ComboBox4.SelectedIndex = 0 Then
                        Dim r2 As DialogResult = MessageBox.Show("電話番号３の入力に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If r2 = DialogResult.OK Then
                            TextBox9.Focus()
                            Return 1
                        End If
                    End If
            End Select
        End If
        If mojisuu_str_chk(TextBox12.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("ポケベル番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox12.Focus()
                Return 1
            End If
        End If
        If CheckBox7.Checked Then
            Select Case TextBox12.Text
                Case "110", "118", "119"
                    If ComboBox5.SelectedIndex = 0 Then
                        Dim r2 As DialogResult = MessageBox.Show("ポケベル番号の入力に誤りがあります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If r2 = DialogResult.OK Then
                            TextBox12.Focus()
                            Return 1
                        End If
                    End If
            End Select
        End If

        ' The name, both mails, the address, the memo and the affiliation are rejected when
        ' f28.str_check returns nonzero; the mails must also pass moji_str_chk.
        If f28.str_check(TextBox3.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("名前の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox3.Focus()
                Return 1
            End If
        End If

        If f28.str_check(TextBox10.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("メール１の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox10.Focus()
                Return 1
            End If
        End If

        If moji_str_chk(TextBox10.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("メール１の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox10.Focus()
                Return 1
            End If
        End If

        If f28.str_check(TextBox11.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("メール２の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox11.Focus()
                Return 1
            End If
        End If

        If moji_str_chk(TextBox11.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("メール２の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox11.Focus()
                Return 1
            End If
        End If

        If f28.str_check(TextBox6.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("住所の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox6.Focus()
                Return 1
            End If
        End If

        If f28.str_check(TextBox13.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("メモの入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                TextBox13.Focus()
                Return 1
            End If
        End If

        If f28.str_check(ComboBox6.Text) <> 0 Then
            Dim r As DialogResult = MessageBox.Show("所属名の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            If r = DialogResult.OK Then
                ComboBox6.Focus()
                Return 1
            End If
        End If


        Return 0
    End Function
End Class
