Partial Public Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents TextBox35 As TextBox
    Friend WithEvents TextBox34 As TextBox
    Friend WithEvents TextBox24 As TextBox
    Friend WithEvents CheckBox5 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents TextBox29 As TextBox
    Friend WithEvents CheckBox4 As CheckBox

    Private nonNumberEntered As Boolean ' キーフラグ

    ' 列ソート用の比較クラス
    Private Sub TextBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox3.KeyDown
        nonNumberEntered = False
        ' バックスペース
        If e.KeyCode <> Keys.Back Then
            ' 削除
            If e.KeyCode <> Keys.Delete Then
                If e.KeyCode = Keys.Enter Then
                    TextBox6.Focus()
                End If
            End If
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        Call moji_suu_limit(sender, 36)
    End Sub
    ' 文字数制限モジュール
    Sub moji_suu_limit(ByVal txt As TextBox, ByVal keta As Integer)
        Dim str_len, col, cut_suu As Integer
        Dim str3 As String
        ' Byte count in Shift-JIS (code page 932), so a full-width character counts as 2 toward
        ' keta and a half-width one as 1.
        col = System.Text.Encoding.GetEncoding(932).GetByteCount(txt.Text)
        If col > keta Then
            str3 = txt.Text
            cut_suu = 0
            ' Stopping at keta - 1 as well as keta is needed because removing a 2-byte character
            ' can jump past keta. For example, 37 bytes with keta 36 and a full-width last
            ' character gives 35, and an equality-only test would keep trimming.
            Do Until col = keta Or col = keta - 1
                str_len = Len(str3)                 ' 文字列の長さを返す
                str3 = Strings.Left(str3, str_len - 1)
                col = System.Text.Encoding.GetEncoding(932).GetByteCount(str3)
                ' cut_suu counts characters, not bytes, so the same number can be cut from the end
                ' of txt.Text.
                cut_suu = cut_suu + 1
            Loop
            If cut_suu <> 0 Then                 ' 変更あり
                col = Len(txt.Text)                       ' 文字列の長さを返す
                ' Setting Text raises TextChanged again. The new text is within keta, so the
                ' second pass changes nothing.
                txt.Text = Strings.Left(txt.Text, col - cut_suu)
                ' Puts the caret at the new end, since replacing Text would otherwise move it.
                txt.SelectionStart = col - cut_suu
                txt.SelectionLength = 0
                txt.Focus()
            End If
        End If
    End Sub

    Private Sub TextBox29_TextChanged(sender As Object, e As EventArgs) Handles TextBox29.TextChanged
        Dim txt As TextBox
        Dim ss As String
        Dim byteLength As Integer
        txt = sender
        ' Only the last character is checked, i.e. the one just typed at the end.
        ss = Microsoft.VisualBasic.Right(txt.Text, 1)
        byteLength = System.Text.Encoding.GetEncoding(932).GetByteCount(ss)
        If byteLength = 1 Then
            ' A single-byte character triggers the removal only when it is a quote or comma.
            If ss = "'" Or ss = "," Then
                moji_1_del(txt)
            End If
        ElseIf byteLength = 2 Then
            moji_1_del(txt)
        End If
        ' Only values from 4 to 128 give a result. For example, 10 gives (10 - 2) \ 2 = 4, 11
        ' gives 9 \ 2 = 4, and 3 or 129 clear TextBox4.
        If Val(TextBox29.Text) > 3 And Val(TextBox29.Text) < 129 Then
            TextBox4.Text = (Math.Round(Val(TextBox29.Text) - 2) \ 2)

        Else
            TextBox4.Text = ""
        End If
    End Sub

    Private Sub ComboBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox2.KeyPress
        If nonNumberEntered = True Then
            ' イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        ' The ComboBox KeyDown/KeyPress pairs share this flag. KeyDown always sets it before the
        ' matching KeyPress, so every typed character except Enter is cancelled and the text
        ' cannot be edited by typing.
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            CheckBox3.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox3.KeyPress
        If nonNumberEntered = True Then
            ' イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox3_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox3.KeyDown
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            TextBox5.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        If nonNumberEntered = True Then
            ' イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            CheckBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox4.KeyPress
        If nonNumberEntered = True Then
            ' イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox4.KeyDown
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            CheckBox5.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox5.KeyPress
        If nonNumberEntered = True Then
            ' イベントをキャンセルする
            e.Handled = True
        End If
    End Sub

    Private Sub ComboBox5_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox5.KeyDown
        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            ' When TextBox29 is disabled, focus skips to TextBox13.
            If TextBox29.Enabled Then
                TextBox29.Focus()
            Else
                TextBox13.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' CheckBox2, 3 and 4 number the checked phones 1..n in the order they were checked, with
    ''' kojin_tel_suu holding n. An empty box means unchecked.
    ''' </summary>
    Private Sub CheckBox2_Click(sender As Object, e As EventArgs) Handles CheckBox2.Click
        If CheckBox2.Checked Then
            kojin_tel_suu = kojin_tel_suu + 1
            TextBox24.Text = kojin_tel_suu
        Else
            ' On uncheck, any number above the removed one drops by 1 to keep 1..n contiguous. For
            ' example, 1, 2, 3 with the first unchecked becomes blank, 1, 2. This must run before
            ' TextBox24 is cleared, because Val("") is 0 and every other number would then be
            ' decremented.
            If TextBox34.Text <> "" Then
                If Val(TextBox34.Text) > Val(TextBox24.Text) Then
                    TextBox34.Text = Val(TextBox34.Text) - 1
                End If
            End If
            If TextBox35.Text <> "" Then
                If Val(TextBox35.Text) > Val(TextBox24.Text) Then
                    TextBox35.Text = Val(TextBox35.Text) - 1
                End If
            End If
            ' Own box is cleared last, after the others have been compared against its number.
            kojin_tel_suu = kojin_tel_suu - 1
            TextBox24.Text = ""
        End If
    End Sub

    Private Sub CheckBox3_Click(sender As Object, e As EventArgs) Handles CheckBox3.Click
        If CheckBox3.Checked Then
            kojin_tel_suu = kojin_tel_suu + 1
            TextBox34.Text = kojin_tel_suu
        Else
            If TextBox24.Text <> "" Then
                If Val(TextBox24.Text) > Val(TextBox34.Text) Then
                    TextBox24.Text = Val(TextBox24.Text) - 1
                End If
            End If
            If TextBox35.Text <> "" Then
                If Val(TextBox35.Text) > Val(TextBox34.Text) Then
                    TextBox35.Text = Val(TextBox35.Text) - 1
                End If
            End If
            kojin_tel_suu = kojin_tel_suu - 1
            TextBox34.Text = ""
        End If
    End Sub

    Private Sub CheckBox4_Click(sender As Object, e As EventArgs) Handles CheckBox4.Click
        If CheckBox4.Checked Then
            kojin_tel_suu = kojin_tel_suu + 1
            TextBox35.Text = kojin_tel_suu
        Else
            If TextBox24.Text <> "" Then
                If Val(TextBox24.Text) > Val(TextBox35.Text) Then
                    TextBox24.Text = Val(TextBox24.Text) - 1
                End If
            End If
            If TextBox34.Text <> "" Then
                If Val(TextBox34.Text) > Val(TextBox35.Text) Then
                    TextBox34.Text = Val(TextBox34.Text) - 1
                End If
            End If

            kojin_tel_suu = kojin_tel_suu - 1
            TextBox35.Text = ""
        End If
    End Sub

    Private Sub combobox6_TextChanged(sender As Object, e As EventArgs) Handles ComboBox6.TextChanged
        Call combo_moji_limit(sender, 18)
    End Sub
    ' comboboxの文字数制限モジュール
    Sub combo_moji_limit(ByVal tx As ComboBox, ByVal keta As Integer)
        Dim str_len, col, cut_suu As Integer
        Dim str3 As String
        col = System.Text.Encoding.GetEncoding(932).GetByteCount(tx.Text)
        If col > keta Then
            str3 = tx.Text
            cut_suu = 0
            ' Same byte-limit rule as moji_suu_limit, but focus is not moved.
            Do Until col = keta Or col = keta - 1
                str_len = Len(str3)                 ' 文字列の長さを返す
                str3 = Strings.Left(str3, str_len - 1)
                col = System.Text.Encoding.GetEncoding(932).GetByteCount(str3)
                cut_suu = cut_suu + 1
            Loop
            If cut_suu <> 0 Then                 ' 変更あり
                col = Len(tx.Text)                       ' 文字列の長さを返す
                tx.Text = Strings.Left(tx.Text, col - cut_suu)
                tx.SelectionStart = col - cut_suu
                tx.SelectionLength = 0

            End If
        End If
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles TextBox6.TextChanged, TextBox13.TextChanged
        Call moji_suu_limit(sender, 128)
    End Sub
    ''' <summary>
    ''' Inserts a hyphen before the last 4 characters: "0312345678" becomes "031234-5678". 1 to 4
    ''' characters are returned unchanged, and an empty string gives "".
    ''' </summary>
    Function bar_set(ByVal ss As String) As String
        Dim ttl, rrr As String
        Dim ks As Integer

        ks = Len(ss)
        If ks > 4 Then
            ttl = Microsoft.VisualBasic.Left(ss, ks - 4)
            rrr = Microsoft.VisualBasic.Right(ss, 4)
            rrr = "-" & rrr
            bar_set = ttl & rrr
        ElseIf ks <= 4 And ks <> 0 Then
            bar_set = ss
        Else
            bar_set = ""
        End If
    End Function


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        kojn_kensaku_md = 0        ' 0=あいうえお　1=指定検索　2=キャンセル
        Dim kensk As New Form104
        kensk.ShowDialog()
        kensk.Dispose()

        If kensaku_rq Then      '0=取消　1=データあり
            Call kojin_row_set()
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        kojn_kensaku_md = 1
        Dim kensk As New Form104
        kensk.ShowDialog()
        kensk.Dispose()
        Me.Refresh()
        If kensaku_rq Then      '0=取消　1=データあり
            Dim rowsel As Integer
            ' rowsel is a 1-based row number, and the ListView calls below use rowsel - 1 as the
            ' index.
            rowsel = kojin_kensaku_set(kojin_kensaku_sel, kojin_kensaku_ichi)

            If kojin_kensaku_suu > 0 Then
                Me.Cursor = Cursors.WaitCursor      ' マウスカーソルを砂時計にする
                'Column Click　モジュール
                listViewItemSorter = New Module1.ListViewItemComparer
                ' Rows are sorted by column 0 as integers, descending, before the row at rowsel -
                ' 1 is scrolled to and selected.
                listViewItemSorter.ColumnModes() = {Module1.ListViewItemComparer.ComparerMode.Integer, Module1.ListViewItemComparer.ComparerMode.Integer}
                listViewItemSorter.Order = SortOrder.Descending
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 1
                listViewItemSorter.Column = 0
                ListView3.Sort()        ' ソートを実行する


                個人_menu_load()

                ' 指定列が表示されるようスクロールする
                ListView3.EnsureVisible(rowsel - 1)
                ListView3.Focus()
                ' フォーカスが設定されるまで待つ
                Do Until ListView3.Focus() = True
                Loop
                ' 指定項目の　Selected プロパティ を　True にする 
                ListView3.Items(rowsel - 1).Selected = True
                Me.Cursor = Cursors.Default
            Else            ' 該当データが無い時
                Dim id As DialogResult = MessageBox.Show("該当する個人情報はありません。",
                                                      "確認",
                                                      MessageBoxButtons.OK,
                                       MessageBoxIcon.Information)
                If id = DialogResult.OK Then
                    個人_menu_load()
                End If
            End If
        End If

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Cursor = Cursors.WaitCursor      ' マウスカーソルを砂時計にする
        kojn_kensaku_md = 0        ' 0=あいうえお　1=指定検索　2=キャンセル

        個人_menu_load()

        Me.Cursor = Cursors.Default
    End Sub
End Class
