' Handles part of a notification-settings form. It copies the state of its check boxes, radio
' buttons, combo boxes and one text box into the first row of the "通知設定(1)" table, and mirrors a
' few of those values into shared menu variables. Most of the remaining code is paired
' KeyDown/KeyPress handlers: Enter moves focus to the next field, skipping detail fields whose
' enabling check box is off, and the typed characters of other keys are swallowed. Each pair works
' through one shared flag, where KeyDown decides and the KeyPress for the same keystroke obeys.
' Small handlers also toggle the head-count radio buttons, pass text edits to f2.moji_chk, open a
' help PDF and show a modal print dialog.
Partial Public Class Form38
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by each KeyDown handler and read by the KeyPress that follows for the same keystroke. It
    ''' is False after Enter (and, in TextBox1, after Backspace or Delete) and True after any other
    ''' key. When it is True, the KeyPress handler marks the character handled so the control never
    ''' receives it. One flag can serve all controls because WinForms raises KeyDown before the
    ''' KeyPress of the same key.
    ''' </summary>
    Private nonNumberEntered As Boolean


    ''' <summary>
    ''' Writes the current control values into row 0 of the table, so the table must already hold at
    ''' least one row or the Rows(0) lookup throws. Check boxes become 1 or 0, and radio-button
    ''' pairs become 0 or 1. Combo boxes store either SelectedIndex as is or SelectedIndex + 1, so
    ''' some columns are 0-based and others 1-based. For example, the third item of ComboBox18
    ''' (index 2) stores a send count of 3, while the third item of ComboBox19 stores a pause of 2.
    ''' A combo box with no selection has index -1 and so writes -1 or 0.
    ''' </summary>
    Sub tsuchi1_store()

        '通知設定(1)
        'チェックボックス（各項目をデータセットに格納する）

        'チェックボックス（各項目をデータセットに格納する）
        '本人
        If CheckBox13.Checked = True Then
            ' The same 0/1 also goes to the shared t_primsg_set_menu, so the column and the
            ' variable agree after every store; a change to one mapping must be made in both
            ' places.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ使用") = 1
            t_primsg_set_menu = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ使用") = 0
            t_primsg_set_menu = 0
        End If
        '送出　本人
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ送出回数") = ComboBox18.SelectedIndex + 1
        'ポーズ　本人
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージポーズ時間") = ComboBox19.SelectedIndex
        '送出　ID用
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージ送出回数") = ComboBox20.SelectedIndex + 1
        'ポーズ　ID用
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージポーズ時間") = ComboBox21.SelectedIndex
        '再通知
        If CheckBox4.Checked = True Then
            ' 再通知 is 1 only while CheckBox4 is ticked, but the four 再通知対象 flags and the count and
            ' interval below are written either way. With re-notify off, the row therefore still
            ' holds whatever those controls show.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知設定") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知設定") = 0
        End If
        '通知先 話中
        If CheckBox16.Checked = True Then
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　話中") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　話中") = 0
        End If
        '通知先 不応答
        If CheckBox17.Checked = True Then
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不応答") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不応答") = 0
        End If
        '通知先 不明
        If CheckBox18.Checked = True Then
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不明") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不明") = 0
        End If
        '通知先 トーキー
        If CheckBox19.Checked = True Then
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　トーキ") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　トーキ") = 0
        End If
        '再通知回数
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知回数") = ComboBox176.SelectedIndex + 1
        '再通知間隔
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知間隔") = ComboBox1.SelectedIndex + 1
        '通知方式 選択
        If RadioButton1.Checked = True Then
            ' A checked RadioButton1 stores 0 and any other state stores 1, which is the reverse
            ' sense of the check boxes. Of the combo boxes that follow, 追っかけ takes ComboBox4's raw
            ' 0-based index, while 順位 and ワンタッチ add 1.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　選択") = 0
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　選択") = 1
        End If
        '通知方式 追っかけ
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　追っかけ") = ComboBox4.SelectedIndex
        '通知方式 順位
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　順位") = ComboBox23.SelectedIndex + 1
        '通知方式 ワンタッチ
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　ワンタッチ") = ComboBox25.SelectedIndex + 1
        'ＩＤ種別
        If CheckBox20.Checked = True Then
            ' The unspecified ID number below is stored as TextBox1's text whether or not this box
            ' is ticked, so an unticked ID type keeps the text box contents in the row.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ種別") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ種別") = 0
        End If
        '不特定ＩＤ番号
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("不特定ＩＤ番号") = TextBox1.Text
        'ＩＤ未確認後の情報メッセージ送出
        If CheckBox21.Checked = True Then
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ未確認後の情報メッセージ送出") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ未確認後の情報メッセージ送出") = 0
        End If
        '通知停止
        If CheckBox29.Checked = True Then
            ' The stop-notification flag goes both to the row and to teisi_set_menu. Its method,
            ' ComboBox27's 0-based index, is copied the same way into teisi_naiyou_menu, so the
            ' second item gives 1 in both places.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止") = 1
            teisi_set_menu = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止") = 0
            teisi_set_menu = 0
        End If
        '通知停止　設定方式
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止　設定方式") = ComboBox27.SelectedIndex
        teisi_naiyou_menu = ComboBox27.SelectedIndex
        '１タッチ録音　ポケベル設定
        If CheckBox1.Checked = True Then
            ' The one-touch recording flags are stored independently of their data numbers:
            ' ComboBox5, ComboBox3 and ComboBox7 are written with SelectedIndex + 1 even when
            ' CheckBox1 or CheckBox2 is off.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベル設定") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベル設定") = 0
        End If
        '１タッチ録音　メール設定
        If CheckBox2.Checked = True Then
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メール設定") = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メール設定") = 0
        End If
        '１タッチ録音 本人番号
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　本人確認メッセージ番号") = ComboBox5.SelectedIndex + 1
        '１タッチ録音 ポケベル番号
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベルデータ番号") = ComboBox3.SelectedIndex + 1
        '１タッチ録音 メール番号
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メールデータ番号") = ComboBox7.SelectedIndex + 1
        '人数制限設定　内容
        If RadioButton4.Checked = True Then
            ' RadioButton4 gives 0, and RadioButton3 (or neither) gives 1, in both the column and
            ' ninzuu_naiyou_menu. This is written even while CheckBox22 is off and the radio
            ' buttons are disabled, because disabling a radio button does not change its Checked
            ' value.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限　設定内容") = 0
            ninzuu_naiyou_menu = 0
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限　設定内容") = 1
            ninzuu_naiyou_menu = 1
        End If
        '人数制限使用設定
        If CheckBox22.Checked = True Then
            ' The same 0/1 is copied to ninzuu_set_menu. The pager pause and timestamp after this
            ' block store raw 0-based indices.
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限") = 1
            ninzuu_set_menu = 1
        Else
            Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限") = 0
            ninzuu_set_menu = 0
        End If
        'ポケベルデータポーズ
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ポケベルデータのポーズ時間") = ComboBox2.SelectedIndex
        'タイムスタンプ
        Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("タイムスタンプ") = ComboBox6.SelectedIndex

    End Sub

    ''' <summary>
    ''' Runs when the user clicks CheckBox22, after AutoCheck has already flipped Checked, so the
    ''' test sees the new state. The 人数制限 radio buttons stay usable only while the box is ticked.
    ''' Setting Checked from code raises no Click, so any code that sets CheckBox22 must also set
    ''' these Enabled states.
    ''' </summary>
    Private Sub CheckBox22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.Click
        '人数制限
        If CheckBox22.Checked = True Then
            RadioButton4.Enabled = True
            RadioButton3.Enabled = True
        Else
            RadioButton4.Enabled = False
            RadioButton3.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' Swallows the character of any key whose KeyDown was not Enter, so the check box receives no
    ''' typed text. The carriage return from Enter itself passes, because its KeyDown cleared the
    ''' flag.
    ''' </summary>
    Private Sub CheckBox13_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox13.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Enter (key code 13, with the string converted to a number for the comparison) moves to
    ''' ComboBox18 when the 本人 message is enabled. Otherwise it goes straight to whichever of
    ''' RadioButton1 and RadioButton2 is checked, skipping the pause, ID type, ID number and
    ''' CheckBox21 fields.
    ''' </summary>
    Private Sub CheckBox13_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox13.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox13.Checked = True Then
                ComboBox18.Focus()
            ElseIf RadioButton1.Checked = True Then
                RadioButton1.Focus()
            Else
                RadioButton2.Focus()
            End If
        Else
            ' Keys that produce no character raise no KeyPress, so setting the flag for them
            ' affects nothing; only character keys end up blocked.
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Digits always pass, whatever the flag says, and any other character is blocked unless its
    ''' KeyDown left the flag False. For example, "A" sets the flag in KeyDown and is swallowed
    ''' here, while Backspace leaves the flag False so its character goes through and erases text.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c
                ' Do nothing.
            Case Else
                If nonNumberEntered = True Then e.Handled = True
        End Select
    End Sub
    ''' <summary>
    ''' Key codes 8 and 46 (Backspace and Delete) leave the flag False so editing works, and Enter
    ''' jumps to CheckBox21. Every other key sets the flag, digits included; digits still get
    ''' through only because TextBox1_KeyPress exempts them.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        nonNumberEntered = False

        If e.KeyCode <> "8" AndAlso e.KeyCode <> "46" Then
            If e.KeyCode = "13" Then
                CheckBox21.Focus()
            Else
                nonNumberEntered = True
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' Blocks typed characters in the combo box, so its value changes only through the list or keys
    ''' such as the arrows, which raise no KeyPress.
    ''' </summary>
    Private Sub ComboBox18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox18.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Every combo box handler below follows this pattern and differs only in its target. The Enter
    ''' order is therefore the chain of these targets and is independent of the form's tab order.
    ''' </summary>
    Private Sub ComboBox18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox18.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox19.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox19.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox19_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox19.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox20.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox21.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Enter lands on whichever notification-method radio button is checked, the same choice
    ''' CheckBox13 makes when it skips its detail fields.
    ''' </summary>
    Private Sub CheckBox21_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox21.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If RadioButton1.Checked = True Then
                RadioButton1.Focus()
            Else
                RadioButton2.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub RadioButton1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton1.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Both method radio buttons lead to ComboBox4, so the two paths rejoin here whichever method
    ''' is chosen.
    ''' </summary>
    Private Sub RadioButton1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RadioButton1.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub RadioButton2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton2.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub RadioButton2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RadioButton2.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox4.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox4.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox23.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox23.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox23_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox23.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox25.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox25.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' ComboBox25 ends the notification-method group and hands Enter to CheckBox4, where the
    ''' re-notify branch starts.
    ''' </summary>
    Private Sub ComboBox25_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox25.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox4.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub


    Private Sub CheckBox22_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox22.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' With 人数制限 on, Enter goes to the checked one of RadioButton4 and RadioButton3. With it off,
    ''' CheckBox22_Click has disabled those buttons, so Enter skips them and goes to ComboBox2.
    ''' </summary>
    Private Sub CheckBox22_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox22.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox22.Checked = True Then
                If RadioButton4.Checked = True Then
                    RadioButton4.Focus()
                Else
                    RadioButton3.Focus()
                End If
            Else
                ComboBox2.Focus()
            End If

        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub RadioButton4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton4.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub RadioButton4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RadioButton4.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub RadioButton3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles RadioButton3.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub RadioButton3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles RadioButton3.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox2.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox20.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' With the ID type ticked, Enter goes to the ID number in TextBox1; otherwise it skips that
    ''' box and goes to CheckBox21.
    ''' </summary>
    Private Sub CheckBox20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox20.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox20.Checked = True Then
                TextBox1.Focus()
            Else
                CheckBox21.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox4.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' With re-notify ticked, Enter runs through CheckBox16 to CheckBox19, then ComboBox176 and
    ''' ComboBox1, and reaches ComboBox20. With it unticked, Enter jumps straight to ComboBox20, so
    ''' both paths meet at the information-message send count.
    ''' </summary>
    Private Sub CheckBox4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox4.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox4.Checked = True Then
                CheckBox16.Focus()
            Else
                ComboBox20.Focus()
            End If

        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox16_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox16.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub CheckBox16_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox16.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox17.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox17_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox17.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub CheckBox17_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox17.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox18.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox18_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox18.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub CheckBox18_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox18.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox19.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox19_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox19.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Last of the re-notify target boxes; the count and interval combo boxes come next.
    ''' </summary>
    Private Sub CheckBox19_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox19.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox176.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox176_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox176.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox176_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox176.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox1.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' ComboBox1 closes the re-notify branch at ComboBox20, the same field CheckBox4 jumps to when
    ''' it is unticked.
    ''' </summary>
    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox20.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox5.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox5.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox1.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        If nonNumberEntered = True Then e.Handled = True

    End Sub
    Private Sub ComboBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox2.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox6.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub
    Private Sub ComboBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox6.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' ComboBox6 sends Enter back to ComboBox5, so the one-touch recording fields come after the
    ''' pause and timestamp in the Enter order.
    ''' </summary>
    Private Sub ComboBox6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox6.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox5.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub
    Private Sub CheckBox29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox29.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' With stop-notification on, Enter visits its method in ComboBox27 first; either way the chain
    ''' continues at CheckBox22.
    ''' </summary>
    Private Sub CheckBox29_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox29.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox29.Checked = True Then
                ComboBox27.Focus()
            Else
                CheckBox22.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox27.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox27_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox27.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox22.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox20_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox20.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox20_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox20.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox21.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox21_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox21.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' After the information-message pause, the chain moves on to the stop-notification check box.
    ''' </summary>
    Private Sub ComboBox21_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox21.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox29.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub CheckBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox1.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' With one-touch pager recording ticked, Enter goes to its data number in ComboBox3; otherwise
    ''' it goes to CheckBox2.
    ''' </summary>
    Private Sub CheckBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox1.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox1.Checked = True Then
                ComboBox3.Focus()
            Else
                CheckBox2.Focus()
            End If
        Else
            nonNumberEntered = True

        End If

    End Sub
    Private Sub CheckBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox2.KeyPress
        If nonNumberEntered = True Then e.Handled = True

    End Sub
    ''' <summary>
    ''' Last branch of the chain. Enter goes to the mail data number in ComboBox7 when the box is
    ''' ticked, and otherwise directly to Button7, which is also where ComboBox7 sends it.
    ''' </summary>
    Private Sub CheckBox2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox2.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            If CheckBox2.Checked = True Then
                ComboBox7.Focus()
            Else
                Button7.Focus()
            End If
        Else
            nonNumberEntered = True

        End If

    End Sub
    Private Sub ComboBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox3.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox3.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            CheckBox2.Focus()
        Else
            nonNumberEntered = True

        End If

    End Sub
    Private Sub ComboBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox7.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub ComboBox7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox7.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            Button7.Focus()
        Else
            nonNumberEntered = True
        End If

    End Sub

    ''' <summary>
    ''' Runs on every text change, both from typing and from assignment in code, and hands the
    ''' sender box to f2.moji_chk. DirectCast throws unless the sender is a TextBox; that holds here
    ''' because only TextBox1 is wired to this handler.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        Dim tb As System.Windows.Forms.TextBox

        tb = DirectCast(sender, TextBox)
        f2.moji_chk(tb)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        'モジュールヘルプ表示
        Dim file_open_path As String
        ' The path is joined by plain string concatenation under a help folder of
        ' _Application_StartupPath and then passed to f4.pdf_file_open. The file name must match
        ' the file on disk character for character, including its half-width katakana.
        file_open_path = _Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf"
        f4.pdf_file_open(file_open_path)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        '設定表印刷

        Dim fm_print52 As Form52 '設定表印刷＿ダイアログ

        ' print_mode and print_select_mode are shared values, set before Form52 is created, so
        ' they are already in place when the dialog starts.
        print_mode = 1 '印刷状況フラグ＝１（設定表印刷）
        print_select_mode = 2 '印刷選択モード設定（設定表）
        fm_print52 = New Form52 '設定表印刷ダイアログオープン
        ' ShowDialog blocks this handler until the dialog is closed.
        fm_print52.ShowDialog()
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
        ' explicitly. Setting the variable to Nothing afterwards only clears this local reference.
        fm_print52.Dispose()
        fm_print52 = Nothing

    End Sub

End Class
