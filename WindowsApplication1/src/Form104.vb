''' <summary>
''' Gathers one search criterion for a person lookup and passes it back through shared variables
''' rather than a return value. On load, ComboBox6 is filled with one item per line of a text file,
''' the inputs are reset, and kojin_list_henkou disables each option whose kojin_pc_* flag is 0.
''' Clicking a criterion radio button clears every input and enables only the matching one. Button2
''' checks the active input, writes a code from 1 to 9 into kensaku_rq and the entered text into
''' kensaku_koumoku, then closes the form; Button1 closes with kensaku_rq at 0. The key handlers
''' share the nonNumberEntered flag: each KeyDown sets or clears it, and the KeyPress that follows
''' for the same key reads it to decide whether to swallow the character.
''' </summary>
Public Class Form104

    ''' <summary>
    ''' Set by each input's KeyDown handler and read by that input's KeyPress handler. WinForms
    ''' raises KeyDown before KeyPress, so the flag always describes the key currently being
    ''' processed.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False


    ''' <summary>
    ''' Prepares the form for a fresh search: the affiliation list, a blank state with only TextBox2
    ''' enabled, the disabled options, and the shared search variables reset to their starting
    ''' values.
    ''' </summary>
    Private Sub Form104_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim line As String
        ' The path is appended directly to _Application_StartupPath, so that value must not end
        ' with a separator of its own.
        Const P1 = "\Ars800V1\shozoku_.txt"

        RadioButton1.Checked = True

        ComboBox6.Items.Clear()
        folder_name = _Application_StartupPath & P1
        ' Encoding.Default reads the file in the system ANSI code page. If the file is missing,
        ' the constructor throws and the load stops at this point.
        Dim str As New System.IO.StreamReader(folder_name, System.Text.Encoding.Default)
        line = str.ReadLine
        ' ReadLine returns Nothing only at end of file. An empty line comes back as an empty
        ' string and is added as an empty item.
        Do Until line Is Nothing
            ComboBox6.Items.Add(line)
            line = str.ReadLine
        Loop
        str.Close()
        ' An empty file leaves the combo with no items, so its text is cleared instead of indexing
        ' Items(0).
        If ComboBox6.Items.Count <> 0 Then
            ComboBox6.Text = ComboBox6.Items(0)
        Else
            ComboBox6.Text = ""
        End If

        ComboBox3.Text = "　なし"
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        ' This matches the state RadioButton1_Click produces, because RadioButton1 is checked just
        ' above and its Click handler does not run for a checked value set from code.
        TextBox2.Enabled = True
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        ' Items(0) throws if ComboBox2 has no design-time items. This line therefore needs at
        ' least one item in the list.
        ComboBox2.Text = ComboBox2.Items(0)

        ' Runs after the enable flags above, so it can only disable further. It never touches
        ' TextBox2 or RadioButton1, so the management-number option always stays available.
        kojin_list_henkou()


        ' kensaku_rq starts at 0, so closing the form by any route other than a successful Button2
        ' reports that no search was requested.
        kensaku_rq = 0
        kojin_kensaku_ichi = 1
        RadioButton11.Checked = True
        kojin_kensaku_sel = 0
        kojin_kensaku_suu = 0

    End Sub

    ''' <summary>
    ''' Applies the kojin_pc_* switches. A value of 0 disables both the radio button and the input
    ''' for that criterion, so the user can neither pick it nor type into it. Any other value leaves
    ''' the current Enabled state unchanged.
    ''' </summary>
    Public Sub kojin_list_henkou()


        If kojin_pc_name = 0 Then
            TextBox3.Enabled = False
            RadioButton2.Enabled = False
        End If
        If kojin_pc_shozoku = 0 Then
            ComboBox6.Enabled = False
            RadioButton3.Enabled = False
        End If
        If kojin_pc_rank = 0 Then
            ComboBox3.Enabled = False
            RadioButton4.Enabled = False
        End If
        If kojin_pc_IDno = 0 Then
            TextBox5.Enabled = False
            RadioButton5.Enabled = False
        End If
        ' The phone criterion owns two controls, TextBox7 and ComboBox2, so both are disabled
        ' together.
        If kojin_pc_tel = 0 Then
            TextBox7.Enabled = False
            ComboBox2.Enabled = False
            RadioButton6.Enabled = False
        End If
        If kojin_pc_mail = 0 Then
            TextBox10.Enabled = False
            RadioButton7.Enabled = False
        End If
        If kojin_pc_pokebell = 0 Then
            TextBox12.Enabled = False
            RadioButton8.Enabled = False
        End If
        If kojin_pc_adress = 0 Then
            TextBox1.Enabled = False
            RadioButton9.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Cancel path. It resets kensaku_rq to 0 so the caller sees no request even if an earlier
    ''' Button2 attempt had set it.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        kensaku_rq = 0
        Me.Close()

    End Sub

    ''' <summary>
    ''' Confirms the search. The checked radio button chooses the criterion. If its input passes the
    ''' checks, kensaku_rq gets that criterion's code (RadioButton1 through RadioButton9 map to 1
    ''' through 9) and kensaku_koumoku gets the input's text.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim a As String, k As DialogResult

        ' Cleared first so that every early Exit Sub after a warning leaves kensaku_rq at 0 and
        ' keeps the form open for correction.
        kensaku_rq = 0

        If RadioButton1.Checked = True Then         '管理番号

            ' Trim is used only for the emptiness test. kensaku_koumoku receives the untrimmed
            ' text, so leading and trailing spaces reach the search unchanged.
            a = Trim(TextBox2.Text)
            If a.Length <> 0 Then
                kensaku_rq = 1
                kensaku_koumoku = TextBox2.Text

            Else
                ' The box offers only OK, so acknowledging it returns focus to the empty field and
                ' exits without closing the form.
                k = MessageBox.Show("管理番号がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox2.Focus()
                    Exit Sub
                End If
            End If


        ElseIf RadioButton2.Checked = True Then     '名前

            a = Trim(TextBox3.Text)
            If a.Length <> 0 Then
                ' Free-text criteria (name, mail address and address) also go through str_check.
                ' This catches characters pasted in past the KeyPress filters, for example
                ' "O'Neil", which contains one apostrophe and is refused.
                If str_check(a) <> 0 Then
                    k = MessageBox.Show("検索できない文字があります。 ( ) ' , などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If k = DialogResult.OK Then
                        TextBox3.Focus()
                        Exit Sub
                    End If
                Else
                    kensaku_rq = 2
                    kensaku_koumoku = TextBox3.Text

                End If
            Else
                k = MessageBox.Show("名前がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox3.Focus()
                    Exit Sub
                End If
            End If


        ElseIf RadioButton3.Checked = True Then     '所属名

            a = Trim(ComboBox6.Text)
            If a.Length <> 0 Then
                kensaku_rq = 3
                kensaku_koumoku = ComboBox6.Text
            Else
                k = MessageBox.Show("所属名がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    ComboBox6.Focus()
                    Exit Sub
                End If
            End If


        ElseIf RadioButton4.Checked = True Then     'ランク

            ' The rank criterion has no validation and is always accepted. Its value is a digit
            ' string derived from the selected position, not the text shown in the combo.
            kensaku_rq = 4
            ' Index 0 maps to "6" and indexes 1 to 5 map to their own digit. Any other index,
            ' including -1 when nothing is selected, also falls back to "6". For example,
            ' SelectedIndex 3 gives "3", and no selection gives "6".
            If ComboBox3.SelectedIndex = 0 Then
                kensaku_koumoku = "6"
            ElseIf ComboBox3.SelectedIndex = 1 Then
                kensaku_koumoku = "1"
            ElseIf ComboBox3.SelectedIndex = 2 Then
                kensaku_koumoku = "2"
            ElseIf ComboBox3.SelectedIndex = 3 Then
                kensaku_koumoku = "3"
            ElseIf ComboBox3.SelectedIndex = 4 Then
                kensaku_koumoku = "4"
            ElseIf ComboBox3.SelectedIndex = 5 Then
                kensaku_koumoku = "5"
            Else
                kensaku_koumoku = "6"
            End If


        ElseIf RadioButton5.Checked = True Then     'ID番号

            a = Trim(TextBox5.Text)
            If a.Length <> 0 Then
                kensaku_rq = 5
                kensaku_koumoku = TextBox5.Text
            Else
                k = MessageBox.Show("ＩＤ番号がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox5.Focus()
                    Exit Sub
                End If
            End If


        ElseIf RadioButton6.Checked = True Then     '電話番号

            a = Trim(TextBox7.Text)
            If a.Length <> 0 Then
                kensaku_rq = 6
                kensaku_koumoku = TextBox7.Text
            Else
                k = MessageBox.Show("電話番号がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox7.Focus()
                    Exit Sub
                End If
            End If


        ElseIf RadioButton7.Checked = True Then     'メールアドレス

            a = Trim(TextBox10.Text)
            If a.Length <> 0 Then
                If str_check(a) <> 0 Then
                    k = MessageBox.Show("検索できない文字があります。 ()', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If k = DialogResult.OK Then
                        TextBox10.Focus()
                        Exit Sub
                    End If
                Else

                    kensaku_rq = 7
                    kensaku_koumoku = TextBox10.Text

                End If
            Else
                k = MessageBox.Show("メールアドレスがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox10.Focus()
                    Exit Sub
                End If
            End If


        ElseIf RadioButton8.Checked = True Then     'ポケベル

            a = Trim(TextBox12.Text)
            If a.Length <> 0 Then
                kensaku_rq = 8
                kensaku_koumoku = TextBox12.Text
            Else
                k = MessageBox.Show("ポケベル番号がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox12.Focus()
                    Exit Sub
                End If
            End If

        ElseIf RadioButton9.Checked = True Then   '住所

            a = Trim(TextBox1.Text)
            If a.Length <> 0 Then
                If str_check(a) <> 0 Then
                    k = MessageBox.Show("検索できない文字があります。 ()', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If k = DialogResult.OK Then
                        TextBox1.Focus()
                        Exit Sub
                    End If
                Else
                    kensaku_rq = 9
                    kensaku_koumoku = TextBox1.Text
                End If
            Else
                k = MessageBox.Show("住所がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                If k = DialogResult.OK Then
                    TextBox1.Focus()
                    Exit Sub
                End If
            End If

     
        End If

        ' Reached only when no warning returned early. If no criterion button is checked,
        ' kensaku_rq stays 0 while kojin_kensaku_sel is still written.
        If RadioButton11.Checked = True Then
            kojin_kensaku_sel = 0
        Else
            kojin_kensaku_sel = 1
        End If

        ' The form closes only on this success path.
        Me.Close()


    End Sub

    ''' <summary>
    ''' Inside a criterion radio button, only the key '1' does anything: it jumps to the matching
    ''' input. Every other character is marked handled and discarded. The same pattern repeats for
    ''' each RadioButtonN_KeyPress below.
    ''' </summary>
    Private Sub Radiobutton1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton1.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox2.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Digits always pass. Any other character is swallowed when KeyDown has set nonNumberEntered.
    ''' For example, typing 'a' sets the flag and 'a' is dropped, while '7' passes even with the
    ''' flag set.
    ''' </summary>
    Private Sub TextBox2_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress

        Dim c As Char
        c = e.KeyChar
        If c < "0"c OrElse c > "9"c Then
            If nonNumberEntered = True Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Back, Delete and Enter leave the flag False, so their control characters reach KeyPress. For
    ''' Backspace this means the character '\b', which is below '0', still deletes. Enter moves
    ''' focus to Button2 so a second Enter confirms the search. Every other key sets the flag.
    ''' </summary>
    Private Sub TextBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox2.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            Else
                nonNumberEntered = True
            End If
        End If
    End Sub

    Private Sub Radiobutton3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton3.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            ComboBox6.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Blocks the apostrophe, the double quote and the comma. Because ComboBox6_KeyDown only ever
    ''' clears nonNumberEntered, the Case Else branch lets every other character through.
    ''' </summary>
    Private Sub ComboBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox6.KeyPress

        Select Case e.KeyChar
            Case "'"c
                e.Handled = True
            Case """"c
                e.Handled = True
            Case ","c
                e.Handled = True
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Enter moves focus to Button2. The flag is reset here but never set, which leaves
    ''' ComboBox6_KeyPress filtering only its listed characters.
    ''' </summary>
    Private Sub ComboBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox6.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Caps the combo text at 18 bytes in Shift_JIS, where a character counts as one or two bytes.
    ''' It drops characters from the end until the count is 18 or 17, then writes the shortened text
    ''' back.
    ''' </summary>
    Private Sub combobox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox6.TextChanged
        Dim n1 As Integer, n2 As Integer, n3 As Integer, n4 As Integer, combo As ComboBox, s1 As String
        combo = sender
        ' The byte count, not Len, is compared, so 18 ASCII characters fit but only nine
        ' double-byte characters do.
        n1 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(combo.Text)
        If n1 > 18 Then
            s1 = combo.Text
            n3 = 0
            ' Each step removes one character, which takes away 1 or 2 bytes. Starting above 18,
            ' the count therefore always lands on 18 or 17 without skipping below. For example, 19
            ' bytes ending in a double-byte character drops to 17, and 20 bytes made of ten
            ' double-byte characters drops to 18 after one step.
            Do Until n1 = 18 Or n1 = 17
                n2 = Len(s1)
                s1 = Microsoft.VisualBasic.Left(s1, n2 - 1)
                n1 = System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(s1)
                n3 += 1
            Loop
            ' n3 counts the characters removed in the loop, so the same number is cut from the
            ' real text. Writing combo.Text raises TextChanged again, but the new count is at most
            ' 18, so the second call does nothing.
            If n3 <> 0 Then
                n4 = Len(combo.Text)
                combo.Text = Microsoft.VisualBasic.Left(combo.Text, n4 - n3)
                ' The caret is placed after the last remaining character so typing continues at
                ' the end.
                combo.Select(n4 - n3, 0)
                combo.Focus()            'ComboBoxのTextProperty値は全選択になるので上書きできる。
            End If
        End If
    End Sub

    Private Sub Radiobutton9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton9.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox1.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Address input. It rejects quotes, parentheses, square brackets and the comma at the
    ''' keyboard. The KeyDown for this box never sets nonNumberEntered, so everything else passes.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress

        Select Case e.KeyChar
            Case "'"c
                e.Handled = True
            Case "("c
                e.Handled = True
            Case ")"c
                e.Handled = True
            Case "["c
                e.Handled = True
            Case "]"c
                e.Handled = True
            Case ","c
                e.Handled = True
            Case """"c
                e.Handled = True
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Enter moves focus to Button2. The flag is cleared, so TextBox1_KeyPress never uses its Case
    ''' Else block.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs on every change to the address text, including the clearing done by the radio button
    ''' Click handlers. The box is passed to f2.moji_suu_limit together with 128.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim text1 As TextBox
        text1 = sender
        f2.moji_suu_limit(text1, 128)
    End Sub


    Private Sub Radiobutton2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton2.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox3.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Name input. It uses the same blocked characters as the address box, which includes all four
    ''' that str_check counts.
    ''' </summary>
    Private Sub TextBox3_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress

        Select Case e.KeyChar
            Case "'"c
                e.Handled = True
            Case "("c
                e.Handled = True
            Case ")"c
                e.Handled = True
            Case "["c
                e.Handled = True
            Case "]"c
                e.Handled = True
            Case ","c
                e.Handled = True
            Case """"c
                e.Handled = True
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' 8, 46 and 13 are the numeric values of Keys.Back, Keys.Delete and Keys.Enter, so this
    ''' matches the other KeyDown handlers.
    ''' </summary>
    Private Sub TextBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> 8 AndAlso e.KeyCode <> 46 Then
            If e.KeyCode = 13 Then
                Button2.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns how many characters of ss are an apostrophe, an opening or closing parenthesis, or a
    ''' comma. Button2 treats any nonzero result as a refusal.
    ''' </summary>
    Public Function str_check(ByVal ss As String) As Integer
        Dim moji As String, i As Integer, CNT As Integer, n As Integer
        Dim s As String
        s = ss
        n = Len(s)
        CNT = 0
        ' For example, "A(B),C" has length 6 and gives 3. An empty string skips the loop and
        ' returns 0.
        For i = 0 To n - 1
            moji = Mid(s, i + 1, 1)    'i+1で先頭一文字目は１とする
            If moji = "'" Or moji = "(" Or moji = ")" Or moji = "," Then
                CNT = CNT + 1
            End If
        Next i
        str_check = CNT
    End Function

    ''' <summary>
    ''' The name box is passed to f2.moji_suu_limit with 36, the same call the address box makes
    ''' with 128.
    ''' </summary>
    Private Sub TextBox3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.TextChanged
        Dim text1 As TextBox
        text1 = sender
        f2.moji_suu_limit(text1, 36)

    End Sub

    Private Sub Radiobutton4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton4.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            ComboBox3.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Suppresses every typed character while nonNumberEntered is set. ComboBox3_KeyDown sets it
    ''' for all keys except Enter, so typing cannot change the rank text. Arrow keys raise no
    ''' KeyPress, so they can still change the selection.
    ''' </summary>
    Private Sub ComboBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox3.KeyPress

        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Unlike the text boxes, there is no exemption for Back or Delete here, so those keys also set
    ''' the flag.
    ''' </summary>
    Private Sub ComboBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox3.KeyDown

        nonNumberEntered = False
        If e.KeyCode = Keys.Enter Then
            Button2.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub Radiobutton5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton5.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox5.Focus()
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' ID-number input. It uses the same digit-only rule as TextBox2: any non-digit is dropped when
    ''' KeyDown has set the flag.
    ''' </summary>
    Private Sub TextBox5_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress

        Dim c As Char
        c = e.KeyChar
        If c < "0"c OrElse c > "9"c Then
            If nonNumberEntered = True Then
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Back, Delete and Enter leave the flag False. Every other key sets it, which lets
    ''' TextBox5_KeyPress1 drop non-digits.
    ''' </summary>
    Private Sub TextBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox5.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            Else
                nonNumberEntered = True
            End If
        End If

    End Sub

    Private Sub Radiobutton7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton7.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox10.Focus()
        Else
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Mail-address input. It blocks a wide set of punctuation and the space character. The KeyDown
    ''' for this box never sets nonNumberEntered, so letters, digits, '@', '.', '-' and '_' pass
    ''' through the Case Else branch.
    ''' </summary>
    Private Sub TextBox10_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress

        Select Case e.KeyChar
            Case "'"c
                e.Handled = True
            Case "`"c
                e.Handled = True
            Case ","c
                e.Handled = True
            Case "("c
                e.Handled = True
            Case ")"c
                e.Handled = True
            Case "{"c
                e.Handled = True
            Case "}"c
                e.Handled = True
            Case "<"c
                e.Handled = True
            Case ">"c
                e.Handled = True
            Case "["c
                e.Handled = True
            Case "]"c
                e.Handled = True
            Case ":"c
                e.Handled = True
            Case ";"c
                e.Handled = True
            Case "\"c
                e.Handled = True
            Case "!"c
                e.Handled = True
            Case "#"c
                e.Handled = True
            Case "$"c
                e.Handled = True
            Case "|"c
                e.Handled = True
            Case "*"c
                e.Handled = True
            Case "/"c
                e.Handled = True
            Case "?"c
                e.Handled = True
            Case "&"c
                e.Handled = True
            Case " "c
                e.Handled = True
            Case """"c
                e.Handled = True
            Case Else
                If nonNumberEntered = True Then
                    e.Handled = True
                End If
        End Select


    End Sub

    ''' <summary>
    ''' Enter moves focus to Button2. The flag is only ever cleared here.
    ''' </summary>
    Private Sub TextBox10_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            End If
        End If

    End Sub

    Private Sub Radiobutton8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton8.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox12.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Pager input. Digits pass, and '#', '*' and '/' fall into their empty Case branches, so they
    ''' pass too. Any other character is dropped only while the flag is set, and TextBox12_KeyDown
    ''' never sets it.
    ''' </summary>
    Private Sub TextBox12_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox12.KeyPress

        Dim c As Char
        c = e.KeyChar
        If c < "0"c OrElse c > "9"c Then
            Select Case e.KeyChar
                Case "#"c
                Case "*"c
                Case "/"c
                Case Else
                    If nonNumberEntered = True Then
                        e.Handled = True
                    End If
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Enter moves focus to Button2. The flag is reset here but never set.
    ''' </summary>
    Private Sub TextBox12_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox12.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            End If
        End If

    End Sub

    Private Sub Radiobutton6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton6.KeyPress
        Dim c As Char
        c = e.KeyChar
        If c = "1"c Then
            TextBox7.Focus()
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Phone input. It uses the same rule as the pager box: digits, '#', '*' and '/' always pass,
    ''' and the Case Else branch depends on a flag that TextBox7_KeyDown only clears.
    ''' </summary>
    Private Sub TextBox7_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress

        Dim c As Char
        c = e.KeyChar
        If c < "0"c OrElse c > "9"c Then
            Select Case e.KeyChar
                Case "#"c
                Case "*"c
                Case "/"c
                Case Else
                    If nonNumberEntered = True Then
                        e.Handled = True
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Enter moves focus to Button2. The flag is only ever cleared here.
    ''' </summary>
    Private Sub TextBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox7.KeyDown

        nonNumberEntered = False
        If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Delete Then
            If e.KeyCode = Keys.Enter Then
                Button2.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Each criterion Click handler follows the same shape: it clears all seven text boxes, enables
    ''' only its own input, sets kojin_kensaku_ichi to 1 and focuses that input. The combo boxes
    ''' keep their text and are only enabled or disabled.
    ''' </summary>
    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = True
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        ' TabStop is turned off on the clicked button. Tab then skips it, while the KeyPress '1'
        ' shortcut still reaches the input.
        RadioButton1.TabStop = False
        TextBox2.Focus()

    End Sub

    Private Sub RadioButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        TextBox3.Text = ""
        TextBox2.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = True
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton2.TabStop = False
        TextBox3.Focus()
    End Sub

    Private Sub RadioButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.Click
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = True
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton3.TabStop = False
        ComboBox6.Focus()

    End Sub

    ''' <summary>
    ''' The rank combo is enabled, but its current selection is kept from before. Button2 reads
    ''' SelectedIndex directly.
    ''' </summary>
    Private Sub RadioButton4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.Click
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = True
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton4.TabStop = False
        ComboBox3.Focus()

    End Sub

    Private Sub RadioButton5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.Click
        TextBox5.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = True
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton5.TabStop = False
        TextBox5.Focus()

    End Sub

    ''' <summary>
    ''' Only the phone criterion enables a second control, ComboBox2, alongside its text box.
    ''' </summary>
    Private Sub RadioButton6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.Click
        TextBox7.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = True
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = True

        kojin_kensaku_ichi = 1
        RadioButton6.TabStop = False
        TextBox7.Focus()

    End Sub

    Private Sub RadioButton7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.Click
        TextBox10.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox12.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = True
        TextBox12.Enabled = False
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton7.TabStop = False
        TextBox10.Focus()

    End Sub

    Private Sub RadioButton8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.Click
        TextBox12.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox1.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = True
        TextBox1.Enabled = False
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton8.TabStop = False
        TextBox12.Focus()

    End Sub

    Private Sub RadioButton9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton9.Click

        TextBox1.Text = ""
        TextBox2.Text = ""
        TextBox3.Text = ""
        TextBox5.Text = ""
        TextBox7.Text = ""
        TextBox10.Text = ""
        TextBox12.Text = ""

        TextBox2.Enabled = False
        TextBox3.Enabled = False
        TextBox5.Enabled = False
        TextBox7.Enabled = False
        TextBox10.Enabled = False
        TextBox12.Enabled = False
        TextBox1.Enabled = True
        ComboBox3.Enabled = False
        ComboBox6.Enabled = False
        ComboBox2.Enabled = False

        kojin_kensaku_ichi = 1
        RadioButton9.TabStop = False
        TextBox1.Focus()


    End Sub

    ''' <summary>
    ''' One handler serves the five boxes that have no length call of their own. The sender is cast
    ''' to TextBox, so it must only be wired to TextBox controls. The box is then handed to
    ''' f2.moji_chk on every text change.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        TextBox12.TextChanged, TextBox10.TextChanged, TextBox7.TextChanged, TextBox5.TextChanged, TextBox2.TextChanged
        Dim text1 As TextBox
        text1 = sender
        f2.moji_chk(text1)
    End Sub

End Class
