Option Strict Off
Option Explicit On
Partial Public Class Form108
    Inherits System.Windows.Forms.Form

    '回答ダイヤルエラーチェック用

    Private Sub Form108_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The database file is expected in the application startup folder. The Jet 4.0 OLE DB
        ' provider is available only to 32-bit processes.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"



        '回答データセット作成
        共通Adapter1.Fill(Kyoutsu_DataSet, "共通設定")

        ' f5's connection is pointed at the same file so that its 通知設定(1) table can be filled.
        ' Both the save path and the cancel path clear and close it.
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"

        ' If 設定.mdb or the 通知設定(1) table cannot be read, Fill throws, and the rest of this handler
        ' does not run, including kyoutsu_load and the counter resets below.
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")


        ' This runs only after both data sets have been filled.
        Call kyoutsu_load()

        ' CheckBox80 gets the first focus. It is the switch that decides in Button7_Click whether
        ' any validation runs before saving.
        CheckBox80.Focus()

        '回答ダイヤルチェック用に初期化
        kaitou_err = 0
        ' Both counters are reset each time the form loads.
        mail_err = 0
    End Sub

    ''' <summary>
    ''' 入力された文字に0～9と#と*の文字以外があるかをチェックする
    ''' </summary>
    ''' <param name="moji"></param>
    ''' <returns>0=オッケー、1=エラー</returns>
    Function mojidial_str_chk(ByVal moji As String) As Integer
        Dim num As Integer
        Dim tmp As String

        ' For an empty string the loop body never runs and the function returns 0, so an empty
        ' field passes. The callers rely on this because they also accept a length of zero.
        For num = 0 To moji.Length - 1
            ' Mid is 1-based, so the 0-based loop index is shifted by one.
            tmp = Mid(moji, num + 1, 1)

            '半角文字以外、エラー
            If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(tmp) <> 1 Then
                ' Each character is measured on its own, so any character that Shift_JIS encodes
                ' in two bytes, such as a full-width digit １, returns 1 here before the range test
                ' is reached.
                Return 1
            End If

            ' And binds tighter than Or, so this reads as (digit range) Or "#" Or "*". A
            ' half-width kana is one byte in Shift_JIS and passes the byte test, but this test
            ' still rejects it.
            If Not (tmp >= "0" And tmp <= "9" Or tmp = "#" Or tmp = "*") Then
                ' Example: for "12#" every character passes both tests and the loop ends. For "1a"
                ' the first pass accepts "1", and the second pass returns 1 on "a".
                Return 1
            End If
        Next num

        ' Reached only when every character passed both tests, or when the string was empty.
        Return 0
    End Function


    ''' <summary>
    ''' All validation runs only while CheckBox80 is checked. When it is clear, the handler saves
    ''' straight away. Every failed check leaves through Exit Sub or PASS, so the form stays open
    ''' and the data sets stay filled for another try.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        '確認ダイヤル(No、Yesは同時に入力できない


        If CheckBox80.Checked = True Then


            'ダイヤル同一チェック
            If TextBox10.Text = TextBox11.Text And _
                TextBox10.Text <> "" And TextBox11.Text <> "" Then
                ' Yes and No must differ when both are filled in. An empty value is never treated
                ' as a duplicate.
                Dim result As DialogResult = _
                     MessageBox.Show("入力した確認ダイヤル値に同一のものがあります。", _
                                     "注意", _
                                     MessageBoxButtons.OK, _
                                     MessageBoxIcon.Exclamation)
                ' The dialog offers only an OK button. The handler stops only when the result is
                ' OK; any other result would fall through to the later checks.
                If result = DialogResult.OK Then
                    ' IME input is switched off for this field only on this path, before focus
                    ' returns to it.
                    TextBox10.ImeMode = System.Windows.Forms.ImeMode.Disable
                    TextBox10.Focus()
                    ' Exit Sub and GoTo PASS end this handler the same way, since PASS sits just
                    ' before End Sub. Neither one saves, clears or closes anything.
                    Exit Sub
                End If
            End If


            '回答１〜４、情報メッセージ繰返回答
            If TextBox73.Text = TextBox2.Text And TextBox73.Text <> "" And TextBox2.Text <> "" Or _
                TextBox73.Text = TextBox5.Text And TextBox73.Text <> "" And TextBox5.Text <> "" Or _
                TextBox73.Text = TextBox7.Text And TextBox73.Text <> "" And TextBox7.Text <> "" Or _
                TextBox73.Text = TextBox9.Text And TextBox73.Text <> "" And TextBox9.Text <> "" Then
                ' Each condition groups as (a = b And a <> "" And b <> "") Or ..., so two empty
                ' fields never count as equal. The chain covers all ten pairs among TextBox73, 2,
                ' 5, 7 and 9 (4 + 3 + 2 + 1). The first matching branch picks the field that gets
                ' focus. Example: with TextBox2 = TextBox9 = "3" and all others different, the
                ' first test fails and the second lands on TextBox2.
                TextBox73.Focus()
            ElseIf TextBox2.Text = TextBox5.Text And TextBox2.Text <> "" And TextBox5.Text <> "" Or _
                TextBox2.Text = TextBox7.Text And TextBox2.Text <> "" And TextBox7.Text <> "" Or _
                TextBox2.Text = TextBox9.Text And TextBox2.Text <> "" And TextBox9.Text <> "" Then
                TextBox2.Focus()
            ElseIf TextBox5.Text = TextBox7.Text And TextBox5.Text <> "" And TextBox7.Text <> "" Or _
                TextBox5.Text = TextBox9.Text And TextBox5.Text <> "" And TextBox9.Text <> "" Then
                TextBox5.Focus()
            ElseIf TextBox7.Text = TextBox9.Text And TextBox7.Text <> "" And TextBox9.Text <> "" Then
                ' This is the last pair left. By this point every pair involving TextBox73,
                ' TextBox2 or TextBox5 has already been ruled out.
                TextBox7.Focus()
            Else
                ' With no duplicate, checking goes on. With a duplicate, the message is shown and
                ' the handler leaves through PASS without saving.
                GoTo PASS_1
            End If
            ' Reached only after one of the branches above has set focus, because the Else jumps
            ' past this dialog.
            Dim result_dial As DialogResult = _
                MessageBox.Show("入力した回答ダイヤル値に同一のものがあります。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            If result_dial = DialogResult.OK Then
                ' GoTo PASS leaves without saving. If the result were anything but OK, control
                ' would fall into PASS_1 and the checks would go on.
                GoTo PASS
            End If
' PASS_1 is entered both from the Else above and by falling through, so the mail-answer duplicate
' check always comes next once the dial duplicate check is passed.
PASS_1:
            '回答1〜４、メール回答
            If TextBox1.Text = TextBox12.Text And TextBox1.Text <> "" And TextBox12.Text <> "" Or _
                TextBox1.Text = TextBox13.Text And TextBox1.Text <> "" And TextBox13.Text <> "" Or _
                TextBox1.Text = TextBox14.Text And TextBox1.Text <> "" And TextBox14.Text <> "" Then
                ' The same pattern applies to the four mail answers TextBox1, 12, 13 and 14. That
                ' makes six pairs (3 + 2 + 1), and focus goes to the first field of the first
                ' duplicate pair found.
                TextBox1.Focus()
            ElseIf TextBox12.Text = TextBox13.Text And TextBox12.Text <> "" And TextBox13.Text <> "" Or _
                TextBox12.Text = TextBox14.Text And TextBox12.Text <> "" And TextBox14.Text <> "" Then
                TextBox12.Focus()
            ElseIf TextBox13.Text = TextBox14.Text And TextBox13.Text <> "" And TextBox14.Text <> "" Then
                TextBox13.Focus()
            Else
                ' With no duplicate mail answer, the dialog is skipped and control goes on to the
                ' per-field dial checks.
                GoTo PASS_2
            End If
            Dim result_mail As DialogResult = _
                MessageBox.Show("入力したメール回答に同一のものがあります。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
            If result_mail = DialogResult.OK Then
                GoTo PASS
            End If
' From here each dial field is checked in a fixed order: answers 1 to 4, then the repeat field
' TextBox73, then Yes and No. The first failure shows its message, focuses that field and stops
' the handler.
PASS_2:
            '回答1
            If TextBox2.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox2.TextLength = 0 Then
                ' Length comes first. The required length is ComboBox28.SelectedIndex + 1, so
                ' index 0 means one digit and index 3 means four. With SelectedIndex 2, "123"
                ' passes and "12" fails. An empty field is always allowed. If nothing is selected
                ' the index is -1, the required length becomes 0, and only an empty field passes.
                If mojidial_str_chk(TextBox2.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("回答１　回答ダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox2.Focus()
                        Exit Sub
                    End If
                End If
            Else
                ' Only a field of acceptable length reaches the character test. A wrong-length
                ' field therefore gets this digit-count message even if it also holds bad
                ' characters.
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox2.Focus()
                    ' This digit-count message is shared by all seven dial fields. Only the focus
                    ' tells the user which field failed, and the field keeps its text for editing.
                    Exit Sub
                End If
            End If

            '回答2
            If TextBox5.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox5.TextLength = 0 Then
                ' Answer 2 goes through the same two steps as answer 1: first the length, then the
                ' characters.
                If mojidial_str_chk(TextBox5.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("回答２　回答ダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox5.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox5.Focus()
                    Exit Sub
                End If
            End If

            '回答3
            If TextBox7.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox7.TextLength = 0 Then
                ' Answer 3 follows the same rules, with the same digit count taken from
                ' ComboBox28.
                If mojidial_str_chk(TextBox7.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("回答３　回答ダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox7.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox7.Focus()
                    Exit Sub
                End If
            End If

            '回答4
            If TextBox9.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox9.TextLength = 0 Then
                ' Answer 4 follows the same rules.
                If mojidial_str_chk(TextBox9.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("回答４　回答ダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox9.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox9.Focus()
                    Exit Sub
                End If
            End If

            '情報メッセージ繰り返し
            If TextBox73.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox73.TextLength = 0 Then
                ' TextBox73 uses the same length rule as the answers, so when it is filled the
                ' repeat dial must have the same digit count as they do.
                If mojidial_str_chk(TextBox73.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("情報メッセージ繰返しダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox73.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox73.Focus()
                    Exit Sub
                End If
            End If


            'Ｙes入力文字数チェック
            If TextBox10.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox10.TextLength = 0 Then
                ' Yes and No were compared with each other at the top. Here they get the same
                ' length and character rules as the answers.
                If mojidial_str_chk(TextBox10.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("確認（Ｙｅｓ）ダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox10.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox10.Focus()
                    Exit Sub
                End If
            End If

            'Ｎｏ入力文字数チェック
            If TextBox11.TextLength = ComboBox28.SelectedIndex + 1 Or TextBox11.TextLength = 0 Then
                ' No is checked last among the dial fields, so it is reached only when every
                ' earlier dial field has passed.
                If mojidial_str_chk(TextBox11.Text) <> 0 Then
                    Dim result2 As DialogResult = _
                        MessageBox.Show("確認（Ｎｏ）ダイヤルの入力で使用できない文字があります。", _
                                        "注意", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Exclamation)
                    If result2 = DialogResult.OK Then
                        TextBox11.Focus()
                        Exit Sub
                    End If
                End If
            Else
                Dim result As DialogResult = _
                    MessageBox.Show("入力したダイヤル値の桁数に誤りがあります。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox11.Focus()
                    Exit Sub
                End If
            End If





            '回答を入力しているか
            If TextBox2.Text = "" And TextBox5.Text = "" And _
                TextBox7.Text = "" And TextBox9.Text = "" And _
                TextBox1.Text = "" And TextBox12.Text = "" And _
                TextBox13.Text = "" And TextBox14.Text = "" Then
                ' Only the eight answer fields count here: four dials and four mail answers. A
                ' filled TextBox73, TextBox10 or TextBox11 on its own does not satisfy this check,
                ' while one filled field among the eight is enough to pass. No field receives
                ' focus on this failure.
                Dim result As DialogResult = _
                MessageBox.Show("回答を入力してください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    GoTo PASS
                End If
            End If

            '確認ダイヤルを入力しているか
            If Me.CheckBox33.Checked = True Or Me.CheckBox2.Checked = True Then
                ' Yes and No become required when either CheckBox33 or CheckBox2 is checked.
                ' Because of the Or, one empty field of the two is enough to fail. The length
                ' checks above let both be empty, so this is the only place that demands them.
                If TextBox10.Text = "" Or TextBox11.Text = "" Then
                    Dim result As DialogResult = _
                    MessageBox.Show("確認ダイヤルを入力してください。", _
                                    "注意", _
                                    MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                        GoTo PASS
                    End If
                End If
            End If

            '回答1〜4　半角カナ ', などを排除
            If f26.str_check(TextBox3.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答１の名前で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox3.Focus()
                    Exit Sub
                End If
            End If
            If f26.str_check(TextBox4.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答２の名前で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox4.Focus()
                    Exit Sub
                End If
            End If
            If f26.str_check(TextBox6.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答３の名前で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox6.Focus()
                    Exit Sub
                End If
            End If
            If f26.str_check(TextBox8.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答４の名前で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox8.Focus()
                    Exit Sub
                End If
            End If

            'メール回答の文字チェック（回答１の場合は回答２、3、4についても残しておく）
            If str_check(TextBox1.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答１　メール回答の入力で使用できない文字があります。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox1.Focus()
                    Exit Sub
                End If
            End If
            ' A mail answer that passes the first check can still fail here, with the message that
            ' warns about half-width kana, the apostrophe and the comma.
            If f26.str_check(TextBox1.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答１のメール回答で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox1.Focus()
                    Exit Sub
                End If
            End If
            If str_check(TextBox12.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答２　メール回答の入力で使用できない文字があります。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox12.Focus()
                    Exit Sub
                End If
            End If
            If f26.str_check(TextBox12.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答２のメール回答で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox12.Focus()
                    Exit Sub
                End If
            End If
            If str_check(TextBox13.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答３　メール回答の入力で使用できない文字があります。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox13.Focus()
                    Exit Sub
                End If
            End If
            If f26.str_check(TextBox13.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答３のメール回答で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox13.Focus()
                    Exit Sub
                End If
            End If
            ' The fourth mail answer is the last check of all. Passing it leads straight to
            ' saving.
            If str_check(TextBox14.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答４　メール回答の入力で使用できない文字があります。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox14.Focus()
                    Exit Sub
                End If
            End If
            If f26.str_check(TextBox14.Text) <> 0 Then
                Dim result As DialogResult = _
                MessageBox.Show("回答４のメール回答で使用できない文字があります。 半角カナ ', などは使用しないでください。", _
                                "注意", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Exclamation)
                If result = DialogResult.OK Then
                    TextBox14.Focus()
                    Exit Sub
                End If
            End If
        End If


        '共通設定データセット変更フラグを立てる
        settei_henkou = 1

        ' app_koumoku_sel_rq(2) is set only when lan_mode and lan_log are both nonzero.
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                ' Any other combination leaves app_koumoku_sel_rq(2) as it was, because this
                ' handler never clears it.
                app_koumoku_sel_rq(2) = 1
            End If
        End If

        ' The form values go into Kyoutsu_DataSet here, before the Update below.
        Call kyoutsu_store()

        '共通設定データセットの格納
        共通Adapter1.Update(Kyoutsu_DataSet, "共通設定")

        ' Clearing has to wait until after Update. Cleared rows would no longer be written.
        Kyoutsu_DataSet.Clear()
        ' The adapter opens and closes the connection for Fill and Update by itself, and closing
        ' an already closed connection does nothing.
        OleDbConnection1.Close()

        ' This form never calls Update on f5's adapter, so clearing drops the 通知設定(1) rows without
        ' writing anything back.
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()



        ' Closing the MDI parent also closes this child form. MdiParent must be set, which means
        ' this form is expected to run as an MDI child.
        Me.MdiParent.Close()
' This is the exit for failed checks. It skips saving and cleanup.
PASS:
    End Sub

    ''' <summary>
    ''' Cancel discards the edits by clearing without Update. It then does the same cleanup as a
    ''' save and closes the parent window.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clear runs without any Update call, so nothing from this form reaches 設定.mdb.
        ' settei_henkou and app_koumoku_sel_rq are also left untouched, unlike on the save path.
        Kyoutsu_DataSet.Clear()
        OleDbConnection1.Close()

        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

        ' Both data sets are already empty and both connections closed by the time the parent
        ' window closes, the same state the save path leaves behind.
        Me.MdiParent.Close()
    End Sub

End Class
