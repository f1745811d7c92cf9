''' <summary>
''' Edits the incoming-call settings kept in the local 設定.mdb file and writes them back. On load,
''' the form fills Chakusin_DataSet from the 着信設定 table and reads one shared flag from the 共通設定
''' table through f28's adapter. chakusin_load then copies row 0 into the controls and sets which
''' controls are enabled. The click handlers keep the enabled states consistent with a three-level
''' rule: CheckBox27 over CheckBox39 over CheckBox32. Button7 validates the ID, calls
''' chakusin_store, saves with Update and closes the MDI parent. Button2 closes without saving. The
''' KeyDown/KeyPress pairs share one flag to move focus on Enter and block typed characters.
''' </summary>
Public Class Form46
    ''' <summary>
    ''' Set by each KeyDown handler and read by the KeyPress that follows on the same control; True
    ''' means the pending character is to be swallowed.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False     'KeyPressイベントで使用
    ''' <summary>
    ''' フォームが開く時に初期処理を行う
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form46_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The database path is built from the startup folder, so the .mdb must sit beside the
        ' executable. The adapter's Fill opens and closes the connection itself when it is closed.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\設定.mdb"

        '着信設定データーセットを作成する
        着信Adapter1.Fill(Chakusin_DataSet, "着信設定")

        '共通設定テーブルから通知ＹＥＳ／ＮＯ判定の設定を読み込む
        f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & Application.StartupPath & "\設定.mdb"
        ' Only the flag read on the next line is needed from f28's table; the dataset is cleared
        ' straight after.
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")

        ' Row 0 must exist; an empty 共通設定 table makes Rows(0) throw. The value decides later
        ' whether CheckBox2 is enabled and where Enter moves from ComboBox1.
        t_yesno_set_menu = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定")
        ' Clearing f28's dataset keeps this read from leaving rows behind for f28's own next Fill.
        f28.Kyoutsu_DataSet.Clear()
        f28.OleDbConnection1.Close()

        ' Must run after the Fill above, because chakusin_load reads Rows(0) of the filled table.
        chakusin_load()

    End Sub

    ''' <summary>
    ''' Saves and closes. A failed ID check returns early, before chakusin_store and Update run, so
    ''' nothing is written.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim success As DialogResult
        Dim success1 As DialogResult

        '着信設定
        If CheckBox39.Checked = True Then
        '本人確認メッセージ使用がチェックされているとき、ID番号の入力がなければ確認のメッセージを表示する
            If CheckBox32.Checked = True Then
                ' The ID is validated only when both CheckBox39 and CheckBox32 are checked. An
                ' empty ID blocks the save.
                If TextBox10.Text = "" Then
                    success = MessageBox.Show("ＩＤ番号を入力してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' With only an OK button the dialog can only return OK here, so this branch
                    ' always focuses the box and exits.
                    If success = DialogResult.OK Then
                        TextBox10.Focus()
                        Exit Sub
                    End If
                Else
                    ' When the character check on f2 returns True, the save is refused and focus
                    ' goes back to the ID box.
                    If f2.mojisuu_only_str_chk(TextBox10.Text) Then
                        success1 = MessageBox.Show("ＩＤ番号の入力で使用できない文字があります。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If success1 = DialogResult.OK Then
                            TextBox10.Focus()
                            Exit Sub
                        End If
                    End If
                End If
            End If

        Else
            '本人確認メッセージ未使用でＩＤ番号が未入力なら、共通ＩＤのチェックを外す
            If CheckBox32.Checked = True Then
                If TextBox10.Text = "" Then
                    ' With the identity message off, a checked ID type with no ID is quietly
                    ' unchecked, so chakusin_store then writes ID type 0.
                    CheckBox32.Checked = False
                End If
            End If
        End If

        ' Set on each successful save, before the dataset is written.
        settei_henkou = 1
        ' Element 2 of app_koumoku_sel_rq is set to 1 (&H1s is a Short literal) only when both
        ' lan_mode and lan_log are nonzero.
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                app_koumoku_sel_rq(2) = &H1s
            End If
        End If
        ' Copies the controls into row 0 first, so that Update has changed values to send to the
        ' database.
        chakusin_store()
        着信Adapter1.Update(Chakusin_DataSet, "着信設定")

        ' Cleared after Update, so a later Fill starts from an empty table instead of keeping
        ' these rows.
        Chakusin_DataSet.Clear()
        OleDbConnection1.Close()

        ' Closes the MDI parent window, not just this child, which closes this form as well.
        Me.MdiParent.Close()

    End Sub

    ''' <summary>
    ''' Cancel path: chakusin_store and Update are skipped, so edits made in the controls are
    ''' dropped.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Chakusin_DataSet.Clear()
        OleDbConnection1.Close()

        Me.MdiParent.Close()

    End Sub
    ''' <summary>
    ''' Reads row 0 of 着信設定 into the controls, then sets each control's Enabled state from the
    ''' stored master switches. Setting Checked in code raises no Click event, so the enabled logic
    ''' of the Click handlers is repeated here.
    ''' </summary>
    Sub chakusin_load()
        Dim infoMsgSndTimes As Integer
        Dim temp_data As Integer

        '着信設定データーセットから設定を読み込み、インシャライズする
        '本人確認メッセージ　送出回数（可変変数）
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ送出回数")
        ' The send count is stored 1-based and the list index is 0-based. A stored 3 selects index
        ' 2, and chakusin_store adds the 1 back.
        ComboBox39.SelectedIndex = temp_data - 1

        '本人確認メッセージ　ポーズ時間（可変変数）
        infoMsgSndTimes = CInt(Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージポーズ時間"))
        ' Pause times 0 through 10 are used directly as the list index. Anything 11 or higher
        ' falls back to index 0; for example, a stored 12 shows the first item.
        If infoMsgSndTimes < 11 Then
            ComboBox40.SelectedIndex = infoMsgSndTimes
        Else
            ComboBox40.SelectedIndex = 0
        End If

        '不特定ＩＤ番号設定（チェックボックスビジブル可変変数）
        TextBox10.Text = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　不特定ＩＤ番号設定")

        'ＩＤ種別（チェックボックスビジブル可変変数）
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別")
        ' These Enabled values are provisional. The 着信設定 block further down sets TextBox10.Enabled
        ' again in every branch.
        If temp_data <> 0 Then
            CheckBox32.Checked = True
            TextBox10.Enabled = True
        Else
            CheckBox32.Checked = False
            TextBox10.Enabled = False
        End If

        'ＩＤ未確認後の情報メッセージ送出 
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出")
        If temp_data <> 0 Then
            CheckBox31.Checked = True
        Else
            CheckBox31.Checked = False
        End If

        '本人確認メッセージ使用
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用")
        If temp_data <> 0 Then
            CheckBox39.Checked = True
        Else
            CheckBox39.Checked = False
        End If

        '情報メッセージ　送出回数（可変変数）
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージ送出回数")
        ComboBox37.SelectedIndex = temp_data - 1

        '情報メッセージ　ポーズ時間
        infoMsgSndTimes = CInt(Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージポーズ時間"))
        If infoMsgSndTimes < 11 Then
            ComboBox38.SelectedIndex = infoMsgSndTimes
        Else
            ComboBox38.SelectedIndex = 0
        End If

        '電話着信・メール受信待受け時間
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信待受け時間")
        ' The stored wait time is the list index itself, with no offset, matching the plain
        ' SelectedIndex written back in chakusin_store.
        ComboBox1.SelectedIndex = temp_data

        '着信    ナンバーＤ使用（チェックボックスビジブル可変変数）
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ナンバーＤ使用")
        If temp_data <> 0 Then
            CheckBox1.Checked = True
        Else
            CheckBox1.Checked = False
        End If

        '着信    ＹＥＳ／ＮＯ回答（コードセーブ）
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＹＥＳ／ＮＯ回答")
        If temp_data <> 0 Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        'ここでは、共通設定とのリンクはしない（リンク処理は共通設定の選択で行う）
        If t_yesno_set_menu <> 0 Then
            CheckBox2.Enabled = True
        Else
            CheckBox2.Enabled = False
        End If

        ' Master switch. When it is off, everything under it is disabled. When it is on,
        ' CheckBox39 decides the identity-message controls, and CheckBox32 decides TextBox10.
        ' CheckBox27_Click applies the same rules and must stay in step with this block.
        temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
        If temp_data <> 0 Then
            CheckBox27.Checked = True
            CheckBox39.Enabled = True       '本人確認メッセージ使用
            CheckBox32.Enabled = True
            '不特定ＩＤ番号設定
            temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別")
            If temp_data <> 0 Then
                TextBox10.Enabled = True
            Else
                TextBox10.Enabled = False
            End If
            'ＩＤ未確認後の情報メッセージ送出
            CheckBox31.Enabled = True

            ' Re-reads the stored column; it equals the CheckBox39 state just loaded above.
            temp_data = Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用")
            If temp_data <> 0 Then
                ComboBox39.Enabled = True
                ComboBox40.Enabled = True
                CheckBox32.Enabled = True
                '不特定ＩＤ番号設定
                If CheckBox32.Checked = True Then
                    TextBox10.Enabled = True
                Else
                    TextBox10.Enabled = False
                End If
                CheckBox31.Enabled = True
                CheckBox1.Enabled = True
            Else
                ComboBox39.Enabled = False
                ComboBox40.Enabled = False
                CheckBox32.Enabled = False
                '不特定ＩＤ番号設定
                TextBox10.Enabled = False
                'ＩＤ未確認後の情報メッセージ送出
                CheckBox31.Enabled = False
                CheckBox1.Enabled = False
            End If

            ' The information-message combos depend only on the master switch, not on CheckBox39.
            ComboBox37.Enabled = True
            ComboBox38.Enabled = True

        Else
            ' ComboBox1 and CheckBox2 are not under the master switch and stay as set above.
            CheckBox27.Checked = False
            CheckBox39.Enabled = False
            ComboBox39.Enabled = False
            ComboBox40.Enabled = False
            ComboBox37.Enabled = False
            ComboBox38.Enabled = False
            CheckBox32.Enabled = False
            '不特定ＩＤ番号設定
            TextBox10.Enabled = False
            'ＩＤ未確認後の情報メッセージ送出
            CheckBox31.Enabled = False
            CheckBox1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' 本人確認メッセージ使用のクリック時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBox39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox39.Click
        ' The control is enabled only while CheckBox27 is checked, so a click can only happen
        ' then, and the master switch is not tested again here.
        If CheckBox39.Checked = True Then
            ComboBox39.Enabled = True
            ComboBox40.Enabled = True
            CheckBox32.Enabled = True
            '不特定ＩＤ番号設定
            If CheckBox32.Checked = True Then
                TextBox10.Enabled = True
            Else
                TextBox10.Enabled = False
            End If
            CheckBox31.Enabled = True
            CheckBox1.Enabled = True
        Else
            ComboBox39.Enabled = False
            ComboBox40.Enabled = False
            CheckBox32.Enabled = False
            '不特定ＩＤ番号設定
            TextBox10.Enabled = False
            CheckBox31.Enabled = False
            CheckBox1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' ＩＤ番号設定のクリック時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBox32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox32.Click
        ' TextBox10 is editable only while the ID type is checked. Its text is kept and saved
        ' either way.
        If CheckBox32.Checked = True Then
            TextBox10.Enabled = True
        Else
            TextBox10.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Writes each control back into row 0 of 着信設定 and also updates the shared chakusin_set_menu,
    ''' c_primsg_set_menu and c_yesno_set_menu flags. Nothing reaches the database until the caller
    ''' runs the adapter's Update.
    ''' </summary>
    Sub chakusin_store()
        '着信設定データーセットへ設定を書き込む

        '着信設定
        If CheckBox27.Checked = True Then
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定") = 1
            chakusin_set_menu = 1
        Else
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定") = 0
            chakusin_set_menu = 0
        End If

        '本人確認メッセージ使用（070724 追加）
        If CheckBox39.Checked = True Then
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用") = 1
            c_primsg_set_menu = 1
        Else
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用") = 0
            c_primsg_set_menu = 0
        End If

        '本人確認メッセージ　送出回数（可変変数）
        Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ送出回数") = ComboBox39.SelectedIndex + 1

        '本人確認メッセージ　ポーズ時間（可変変数）
        Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージポーズ時間") = ComboBox40.SelectedIndex

        '情報メッセージ　送出回数（可変変数）
        Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージ送出回数") = ComboBox37.SelectedIndex + 1

        '情報メッセージ　ポーズ時間
        Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージポーズ時間") = ComboBox38.SelectedIndex

        'ＩＤ種別
        If CheckBox32.Checked = True Then
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別") = 1
        Else
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別") = 0

        End If

        '不特定ＩＤ番号設定（チェックボックスビジブル可変変数）
        Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　不特定ＩＤ番号設定") = TextBox10.Text

        'ＩＤ未確認後の情報メッセージ送出 
        If CheckBox31.Checked = True Then
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出") = 1
        Else
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出") = 0
        End If

        '電話着信・メール受信待受け時間
        Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信待受け時間") = ComboBox1.SelectedIndex

        '着信    ナンバーＤ使用（チェックボックスビジブル可変変数）
        If CheckBox1.Checked = True Then
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ナンバーＤ使用") = 1
        Else
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ナンバーＤ使用") = 0

        End If

        '着信    ＹＥＳ／ＮＯ回答（コードセーブ）
        If CheckBox2.Checked = True Then
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＹＥＳ／ＮＯ回答") = 1
            c_yesno_set_menu = 1
        Else
            Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＹＥＳ／ＮＯ回答") = 0
            c_yesno_set_menu = 0
        End If

    End Sub
    ''' <summary>
    ''' 電話着信・メール受信機能使用のクリック時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CheckBox27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox27.Click

        ' Same enable rules as the 着信設定 block in chakusin_load, applied when the user toggles the
        ' master switch.
        If CheckBox27.Checked = False Then
            CheckBox39.Enabled = False
            ComboBox39.Enabled = False
            ComboBox40.Enabled = False
            ComboBox37.Enabled = False
            ComboBox38.Enabled = False
            CheckBox32.Enabled = False
            '不特定ＩＤ番号設定
            TextBox10.Enabled = False
            'ＩＤ未確認後の情報メッセージ送出
            CheckBox31.Enabled = False
            CheckBox1.Enabled = False
        Else
            CheckBox39.Enabled = True
            CheckBox39.Enabled = True
            If CheckBox39.Checked = True Then
                ComboBox39.Enabled = True
                ComboBox40.Enabled = True
                CheckBox32.Enabled = True
                '不特定ＩＤ番号設定
                If CheckBox32.Checked = True Then
                    TextBox10.Enabled = True
                Else
                    TextBox10.Enabled = False
                End If
                CheckBox31.Enabled = True

                CheckBox1.Enabled = True
            Else
                ComboBox39.Enabled = False
                ComboBox40.Enabled = False
                CheckBox32.Enabled = False
                '不特定ＩＤ番号設定
                TextBox10.Enabled = False
                'ＩＤ未確認後の情報メッセージ送出
                CheckBox31.Enabled = False
                CheckBox1.Enabled = False
            End If
            ' The information-message combos follow only the master switch.
            ComboBox37.Enabled = True
            ComboBox38.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' KeyDown runs before KeyPress. When KeyDown has flagged a non-Enter key, the character is
    ''' marked handled here and never reaches the control. The same pattern repeats for each control
    ''' below.
    ''' </summary>
    Private Sub CheckBox27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox27.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub CheckBox27_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox27.KeyDown
        '04/05/28KeyDown部追加
        nonNumberEntered = False
        ' Keys value 13 is Enter. The string is converted for the comparison. Enter moves to
        ' CheckBox39 when the master switch is on; otherwise it skips the disabled controls and
        ' goes to ComboBox1.
        If e.KeyCode = "13" Then
            If CheckBox27.Checked = True Then
                CheckBox39.Focus()
            Else
                ComboBox1.Focus()
            End If
        Else
            nonNumberEntered = True
        End If

    End Sub

    Private Sub CheckBox39_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox39.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub


    Private Sub CheckBox39_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox39.KeyDown
        nonNumberEntered = False
        ' Enter goes to the identity-message combos when they are enabled; otherwise it skips to
        ' the information-message combo ComboBox37.
        If e.KeyCode = "13" Then
            If CheckBox39.Checked = True Then
                ComboBox39.Focus()
            Else
                ComboBox37.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    ''' <summary>
    ''' Typed characters are swallowed, so the selection can't be changed by typing. Arrow keys
    ''' raise no KeyPress and still change it.
    ''' </summary>
    Private Sub ComboBox39_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox39.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub ComboBox39_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox39.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox40.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox37_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox37.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub ComboBox37_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox37.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox38.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox40_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox40.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub ComboBox40_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox40.KeyDown
        nonNumberEntered = False
        ' Continues the Enter chain: ComboBox39, then ComboBox40, then CheckBox32.
        If e.KeyCode = "13" Then
            CheckBox32.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    Private Sub ComboBox38_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox38.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub ComboBox38_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox38.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ' CheckBox1 is enabled only while CheckBox39 is checked, so otherwise focus jumps to
            ' ComboBox1.
            If CheckBox39.Checked = True Then
                CheckBox1.Focus()
            Else
                ComboBox1.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ' A nonzero common flag counts as True; this is the same test that enabled CheckBox2
            ' in chakusin_load, so focus never lands on a disabled CheckBox2.
            If t_yesno_set_menu Then
                CheckBox2.Focus()
            Else
                Button7.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox1.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub CheckBox1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox1.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox1.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub


    Private Sub CheckBox32_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox32.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub CheckBox32_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox32.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ' Enter enters the ID box only when CheckBox32 is checked, which is also when that box
            ' is enabled.
            If CheckBox32.Checked = True Then
                TextBox10.Focus()
            Else
                CheckBox31.Focus()
            End If
        Else
            nonNumberEntered = True
        End If
    End Sub


    Private Sub CheckBox31_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox31.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub CheckBox31_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox31.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ComboBox37.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub

    Private Sub CheckBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CheckBox2.KeyPress
        If nonNumberEntered Then e.Handled = True
    End Sub

    Private Sub CheckBox2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CheckBox2.KeyDown
        nonNumberEntered = False
        If e.KeyCode = "13" Then
            ' CheckBox2 is the last control in the Enter chain, which ends on the save button.
            Button7.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' ID番号のキープレス時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress
        Dim c As Char = e.KeyChar

        ' Digits always pass. Other characters pass only when KeyDown left the flag False. For
        ' example, Backspace resets the flag and exits early, so its character reaches the box,
        ' while a letter sets the flag and is swallowed.
        If c < "0"c OrElse c > "9"c Then
            If nonNumberEntered Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' ID番号のキーダウン時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox10.KeyDown
        nonNumberEntered = False
        ' Keys values 8 and 46 are Backspace and Delete. They leave the flag False so editing keys
        ' keep working.
        If e.KeyCode = "8" Then Exit Sub
        If e.KeyCode = "46" Then Exit Sub
        If e.KeyCode = "13" Then
            CheckBox31.Focus()
        Else
            nonNumberEntered = True
        End If
    End Sub
    ''' <summary>
    ''' ID番号のチェンジ時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox10_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TextBox10.TextChanged
        ' Only TextBox10 is wired to this handler, so the cast always gets that box. It is passed
        ' to f2 on every text change, including the change made when chakusin_load sets Text.
        Dim txt As TextBox = DirectCast(sender, TextBox)
        f2.moji_chk(txt)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Opens the help PDF in the help subfolder beside the executable.
        f4.pdf_file_open(Application.StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim f52 As Form52

        ' Sets the shared print_mode and print_select_mode before showing Form52. ShowDialog
        ' blocks until it closes, and Dispose is called because a modally shown form is only
        ' hidden, not disposed, when closed.
        print_mode = 1
        print_select_mode = 3
        f52 = New Form52
        f52.ShowDialog()
        f52.Dispose()
    End Sub


End Class
