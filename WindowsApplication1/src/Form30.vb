''' <summary>
''' Serves as a settings menu window: each button can ask for a password through Form29 and then
''' opens a sub-screen modally, and the class also holds public routines that keep several Jet .mdb
''' settings databases consistent with each other. The buttons use two password memories,
''' pass_word_rogu for the data screens and pass_word_rogu1 for the message screens. One successful
''' entry unlocks the rest of that set until Button3 clears both. The public routines fill datasets
''' held by f2, f5, f6, f9, f27, f28, f41 and f42, edit rows in memory and write them back with
''' adapter Update calls. Counts flow upward: group member counts feed one-touch totals, one-touch
''' totals feed timer totals, and group counts also feed per-destination totals in the information
''' tables, so the recalculation and removal routines cascade in that order. Most readers assume
''' fixed row counts and take 1-based numbers that they turn into 0-based row indexes.
''' </summary>
Public Class Form30
    ''' <summary>
    ''' Becomes True once any data button (Button10, 7, 6, 4 or 8) gets past its password step, so
    ''' the other data buttons open their screens without asking again; only Button3 sets it back to
    ''' False.
    ''' </summary>
    Dim pass_word_rogu As Boolean = False
    ''' <summary>
    ''' Same role as pass_word_rogu but for the message buttons (Button12, 11 and 1), which check
    ''' pc_message_sel and security_message instead; Button3 also resets it.
    ''' </summary>
    Dim pass_word_rogu1 As Boolean = False

    ''' <summary>
    ''' Reloads the menu globals, then, only when lan_mode and lan_log are both nonzero, runs two
    ''' request/response exchanges with the LAN worker through the shared lan_rqcommand and
    ''' lan_result values, closing the whole MDI parent if either exchange reports failure.
    ''' </summary>
    Private Sub Form30_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Runs before the LAN exchange so the *_menu globals are loaded even if the LAN branch
        ' later closes the parent window.
        Call kousin_shoki_naiyou()
        '無通信時にパスワード認証表示は消灯しておく
        Label11.Visible = False
        Label12.Visible = False
        ' Both LAN values must be nonzero; with either at zero the form opens with no exchange at
        ' all and the two indicator labels stay hidden.
        If (lan_mode <> 0) And (lan_log <> 0) Then
            ' Waits for any earlier request to finish: the loop keeps going while lan_rqcommand
            ' reads as nonzero, and each Join(100) blocks the UI thread for up to 100 ms,
            ' returning sooner if lan_thread ends.
            While (lan_rqcommand)
                lan_thread.Join(100)
            End While
            ' Posting a request code into lan_rqcommand hands work to the LAN side; the loop that
            ' follows waits until the slot reads zero again before lan_result is inspected, so
            ' lan_result is never read while the request is still pending.
            lan_rqcommand = "10202"
            While (lan_rqcommand)
                lan_thread.Join(100)
            End While
            ' A nonzero lan_result means the request failed; after the warning box the MDI parent
            ' is closed instead of showing a menu whose data could not be prepared.
            If (lan_result <> 0) Then
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("設定メニューの画面が開けません。", "注意", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Me.MdiParent.Close()
                    Exit Sub
                End If
            End If
            ' Same wait written as Do Until; the second request must not be posted while the slot
            ' still holds the first one.
            Do Until (lan_rqcommand = 0)
                lan_thread.Join(100)
            Loop
            ' The second request is only reached when the first returned lan_result = 0, so the
            ' two run strictly in sequence.
            lan_rqcommand = "10203"
            While (lan_rqcommand)
                lan_thread.Join(100)
            End While
            ' Unlike the first check, this one leaves the handler whichever way the warning box is
            ' closed.
            If (lan_result <> 0) Then
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("設定メニューの画面が開けません。", "注意", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                If result = System.Windows.Forms.DialogResult.OK Then
                    Me.MdiParent.Close()
                End If
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens Form81 after an optional password step gated by pc_settei_sel and accepted by
    ''' security_settei, then reloads the menu globals so any edits made in Form81 show up in them.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Disabling the whole form keeps its other buttons from being clicked while the dialogs
        ' run; the cancel and completion paths set it back to True.
        Me.Enabled = False

        ' A password is asked only when pc_settei_sel is True; otherwise Form81 opens straight
        ' away.
        If (pc_settei_sel = True) Then
            ' Repeats Form29 until security_settei turns True (leave the loop and continue) or
            ' cancel_rq is set (re-enable and stop); any other outcome shows a retry prompt and
            ' starts another round.
            Do
                ' A new Form29 is created and disposed for each attempt, so every round starts
                ' from a fresh dialog instance.
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_settei = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        ' Both branches open Form81 and reload the settings in the same way; the LAN branch
        ' differs only by the settei_henkou check after it.
        If (lan_mode <> 0) And (lan_log <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            ' The wait cursor is set before the modal dialog and restored after it closes,
            ' covering the reload that follows.
            Dim Form81 As System.Windows.Forms.Form = New Form81()
            Form81.ShowDialog()
            Form81.Dispose()

            '初期設定内容を更新する
            Call kousin_shoki_naiyou()

            Me.Cursor = Cursors.Default

            If (settei_henkou) Then
            End If

        Else
            Me.Cursor = Cursors.WaitCursor
            Dim Form81 As System.Windows.Forms.Form = New Form81()
            Form81.ShowDialog()
            Form81.Dispose()

            '初期設定内容を更新する
            Call kousin_shoki_naiyou()

            Me.Cursor = Cursors.Default

        End If

        '終了時
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens Form71 after an optional password step gated by security_ and accepted only when
    ''' security_mode ends up as 3; afterwards both password memories are cleared so every data and
    ''' message button will ask again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Same whole-form lock as the other data handlers; the cancel, retry-refused and
        ' completion paths all re-enable it here.
        Me.Enabled = False

        If (security_ = True) Then
            Do

                ' security_ON is True only while this Form29 is open and is set back to False
                ' straight after, so other uses of Form29 see it False.
                security_ON = True

                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                security_ON = False

                ' Success is read from security_mode = 3 rather than from a per-set Boolean as in
                ' the other handlers.
                If (security_mode = 3) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
            Loop
        End If

        ' From here both password memories and their indicator labels are reset before Form71
        ' opens, so the next data or message button asks for its password again even if Form71 is
        ' simply closed.
        Me.Cursor = Cursors.WaitCursor
        '無通信時にパスワード認証表示は消灯しておく
        Label11.Visible = False
        Label12.Visible = False
        pass_word_rogu = False
        pass_word_rogu1 = False

        Dim Form71 As System.Windows.Forms.Form = New Form71()
        Form71.ShowDialog()
        Form71.Dispose()

        Me.Cursor = Cursors.Default

        '終了時
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Reloads row 0 of three tables in 設定.mdb into the *_menu globals. Each table is pointed at
    ''' the file, filled, read, cleared and its connection closed before the next one, so every call
    ''' reflects the current file. Only row 0 is read, so each of the three tables must hold at
    ''' least one row or the Rows(0) access throws.
    ''' </summary>
    Public Sub kousin_shoki_naiyou()

        '設定.mdbにアクセスする
        '着信Tableにアクセスする
        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"

        ' Fill uses the connection string set just above; the path is built from
        ' _Application_StartupPath, so the .mdb file must sit in that folder.
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

        chakusin_set_menu = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
        c_primsg_set_menu = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用")

        ' Clearing after reading means the next call's Fill starts from an empty table instead of
        ' adding to leftover rows.
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()

        '共通Tableにアクセスする
        f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"

        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")

        t_yesno_set_menu = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定")
        ' c_yesno_set_menu has no column of its own; it always mirrors the value just read into
        ' t_yesno_set_menu.
        c_yesno_set_menu = t_yesno_set_menu

        f28.Kyoutsu_DataSet.Clear()
        f28.OleDbConnection1.Close()

        '通知(1)Tableにアクセスする
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"

        ' Six values come from row 0 of 通知設定(1); every one of those columns must exist or Item
        ' throws.
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

        teisi_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止")
        teisi_naiyou_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式")
        teisi_afterset_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去")
        t_primsg_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
        ninzuu_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限")
        ninzuu_naiyou_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容")

        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Closing the MDI parent also closes this child form and any sibling children.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Opens Form126 after the shared data-password step; success is remembered in pass_word_rogu
    ''' so the other data buttons skip the dialog.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click

        Me.Enabled = False

        ' The password is asked only when pc_tdata_sel is True and no data button has passed yet
        ' in this form instance; pass_word_rogu True skips the whole loop.
        If (pc_tdata_sel = True) And (pass_word_rogu = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                ' security_tdata is the success flag for the data set of buttons; Button7, 6, 4
                ' and 8 test the same flag.
                If (security_tdata = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        ' The LAN and non-LAN branches do the same work: mark the password as passed, light
        ' Label11 when passwords are in use, and show Form126.
        If (lan_mode <> 0) And (lan_log <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            ' Success is recorded before the dialog opens, so the next data button skips the
            ' password even if this dialog is closed without changes.
            pass_word_rogu = True
            ' Label11 is lit only when a password was actually required, so it shows that the data
            ' password is currently unlocked.
            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If
            Dim Form126 As System.Windows.Forms.Form = New Form126()
            Form126.ShowDialog()
            Form126.Dispose()


            Me.Cursor = Cursors.Default

            If (settei_henkou) Then
            End If


        Else
            Me.Cursor = Cursors.WaitCursor
            pass_word_rogu = True
            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If
            Dim Form126 As System.Windows.Forms.Form = New Form126()
            Form126.ShowDialog()
            Form126.Dispose()


            Me.Cursor = Cursors.Default

        End If
        '終了時
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Same password step as Button10, then group_touroku, which opens Form119 only when personal
    ''' records exist.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Me.Enabled = False

        If (pc_tdata_sel = True) And (pass_word_rogu = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_tdata = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then

            ' Marked as passed before group_touroku runs, so the memory is set even when
            ' group_touroku only warns that there is nothing to group.
            pass_word_rogu = True
            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If
            Call group_touroku()

            If (settei_henkou) Then

            End If

        Else

            pass_word_rogu = True
            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If

            Call group_touroku()

        End If
        '終了時
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Opens Form123 only when group_kojin_suu_keisan reports at least one member across all
    ''' groups; with a total of 0 it only shows a warning.
    ''' </summary>
    Public Sub onetouch_touroku()

        ' group_kojin_suu_keisan fills and clears f27's group table itself, so no other table has
        ' to be loaded first.
        If (group_kojin_suu_keisan() <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            Dim Form123 As System.Windows.Forms.Form = New Form123()
            Form123.ShowDialog()
            Form123.Dispose()

            Me.Cursor = Cursors.Default
        Else
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("グループの登録がありません。", "注意", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Same password step as the other data buttons, then onetouch_touroku.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Me.Enabled = False

        If (pc_tdata_sel = True) And (pass_word_rogu = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_tdata = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then
            pass_word_rogu = True

            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If

            ' Called in both branches; onetouch_touroku itself decides between opening Form123 and
            ' warning.
            Call onetouch_touroku()

            If (settei_henkou) Then
            End If

        Else
            pass_word_rogu = True

            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If

            Call onetouch_touroku()

        End If
        '終了時
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns the number of rows in the 個人情報 table of 個人情報.mdb, 0 when it is empty. The dataset is
    ''' cleared and the connection closed before returning, so each call counts from a fresh fill.
    ''' </summary>
    Public Function kojin_suu_chk() As Integer

        Dim kojin_suu As Integer

        '個人情報.mdbにアクセスする
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\個人情報.mdb"

        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        ' Count is the typed table's row count, so every row is counted whatever its contents.
        kojin_suu = f2.個人情報DataSet.個人情報.Count

        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()

        Return (kojin_suu)

    End Function

    ''' <summary>
    ''' Opens Form119 only when kojin_suu_chk finds at least one personal record; with none it shows
    ''' a warning and nothing else.
    ''' </summary>
    Public Sub group_touroku()

        Dim kojin_suu As Integer

        kojin_suu = kojin_suu_chk()
        If (kojin_suu <> 0) Then

            Me.Cursor = Cursors.WaitCursor
            Dim Form119 As System.Windows.Forms.Form = New Form119()
            Form119.ShowDialog()
            Form119.Dispose()

            Me.Cursor = Cursors.Default
        Else
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("個人情報の登録がありません。", "注意", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Opens Form117 only when one_touroku_chk finds at least one one-touch slot with groups; with
    ''' none it only warns.
    ''' </summary>
    Public Sub timer_touroku()

        Dim one_suu As Integer

        one_suu = one_touroku_chk()
        If (one_suu <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            Dim Form117 As System.Windows.Forms.Form = New Form117()
            Form117.ShowDialog()
            Form117.Dispose()

            Me.Cursor = Cursors.Default
        Else
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("ワンタッチの登録がありません。", "注意", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Same password step as the other data buttons, then timer_touroku.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Me.Enabled = False

        If (pc_tdata_sel = True) And (pass_word_rogu = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_tdata = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then
            pass_word_rogu = True

            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If

            ' timer_touroku decides whether Form117 opens, based on the one-touch table.
            Call timer_touroku()

            If (settei_henkou) Then
            End If

        Else
            pass_word_rogu = True

            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If

            Call timer_touroku()

        End If
        '終了時
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens Form99 only when group_kojin_suu_keisan reports a nonzero member total; otherwise it
    ''' shows the same warning as onetouch_touroku.
    ''' </summary>
    Public Sub jouhou_touroku()

        If (group_kojin_suu_keisan() <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            Dim Form99 As System.Windows.Forms.Form = New Form99()
            Form99.ShowDialog()
            Form99.Dispose()

            Me.Cursor = Cursors.Default
        Else
            Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("グループの登録がありません。", "注意", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' Same password step as the other data buttons, then jouhou_touroku.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Me.Enabled = False

        If (pc_tdata_sel = True) And (pass_word_rogu = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_tdata = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Me.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then
            pass_word_rogu = True

            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If

            ' jouhou_touroku chooses between Form99 and the warning.
            Call jouhou_touroku()

            If (settei_henkou) Then
            End If

        Else
            pass_word_rogu = True

            If (pc_tdata_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label11.Visible = True
            End If


            Call jouhou_touroku()

        End If
        '終了時
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Sums 個人情報数 over rows 0 to 999 of グループ設定 in グループ設定.mdb, giving the member total across all
    ''' groups; rows holding 0 add nothing. Every index is read, so the table must hold at least
    ''' 1000 rows. Example: rows holding 2, 0 and 5 with all others 0 give 7.
    ''' </summary>
    Public Function group_kojin_suu_keisan() As Integer

        Dim i As Integer
        Dim group_suu As Integer
        Dim group_setteisuu As Integer
        Dim kojin_suu As Integer

        '"グループ設定.mdb"にアクセスする
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"

        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        group_suu = 0
        ' Fixed bound of 1000 rows; the loop does not use the table's actual row count.
        For i = 0 To 999

            group_setteisuu = f27.グループ内容DataSet.グループ設定.Rows(i).Item("個人情報数")
            If (group_setteisuu <> 0) Then
                group_suu = group_suu + group_setteisuu
            End If
        Next

        ' The dataset is emptied here, so group_settei_check cannot rely on it after this call;
        ' the callers that use group_settei_check fill the table again themselves.
        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()

        kojin_suu = group_suu

        Return (kojin_suu)

    End Function

    ''' <summary>
    ''' Returns 個人情報数 for 1-based group number group, reading f27's dataset without filling it. The
    ''' caller must have filled グループ内容DataSet beforehand, as one_all_group_kojin_keisan and
    ''' jouhou_all_group_kojin_keisan do. Example: group 12 reads row 11.
    ''' </summary>
    Public Function group_settei_check(ByVal group As Integer) As Integer

        Dim settei_suu As Integer

        settei_suu = f27.グループ内容DataSet.グループ設定.Rows(group - 1).Item("個人情報数")

        Return (settei_suu)
    End Function

    ''' <summary>
    ''' Returns 人数制限全数 for 1-based one-touch number one (row one - 1) after filling from ワンタッチ.mdb;
    ''' the dataset is not cleared afterwards. Example: one = 5 reads row 4.
    ''' </summary>
    Public Function one_kojin_suu_check(ByVal one As Integer) As Integer

        Dim kojin_suu As Integer

        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        kojin_suu = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(one - 1).Item("人数制限全数")

        Return (kojin_suu)

    End Function

    ''' <summary>
    ''' Counts how many of the 60 one-touch slots (rows 0 to 59) have a nonzero グループ設定数. Example:
    ''' slots 1, 4 and 60 in use give 3. The table must hold at least 60 rows.
    ''' </summary>
    Public Function one_touroku_chk() As Integer

        Dim i As Integer
        Dim touroku_suu As Integer
        Dim one_suu As Integer

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        touroku_suu = 0
        For i = 0 To 59
            ' CInt makes the comparison numeric whatever type the column returns.
            If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数")) <> 0) Then
                touroku_suu = touroku_suu + 1
            End If
        Next

        one_suu = touroku_suu

        Return (one_suu)

    End Function

    ''' <summary>
    ''' Adds 人数制限全数 of every one-touch slot whose グループ設定数 is nonzero, over rows 0 to 59. Example:
    ''' two used slots with totals 4 and 9 give 13; unused slots are skipped even if their total is
    ''' nonzero.
    ''' </summary>
    Public Function one_kojin_suu_keisan() As Integer

        Dim i As Integer
        Dim touroku_suu As Integer
        Dim one_suu As Integer

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        touroku_suu = 0
        For i = 0 To 59
            If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数")) <> 0) Then

                ' Val turns the column into a Double before it is added to the Integer total.
                touroku_suu = touroku_suu + Val(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数"))

            End If
        Next

        one_suu = touroku_suu

        Return (one_suu)

    End Function

    ''' <summary>
    ''' Recomputes 人数制限全数 for every used one-touch slot from the current group member counts, lowers
    ''' 人数制限RQ where it is now larger, saves the one-touch table, then runs
    ''' timer_all_one_kojin_keisan so timer totals follow.
    ''' </summary>
    Public Sub one_all_group_kojin_keisan()

        Dim i, j, k As Integer
        Dim group_suu As Integer
        Dim group_() As String
        Dim kojin_suu As Integer
        Dim settei_suu As Integer

        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        ' Both one-touch tables are loaded: the slot table gives the group counts and totals, the
        ' group-list table gives the group numbers.
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")


        '"グループ設定.mdb"にアクセスする
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"

        ' Must be filled before the loop because group_settei_check reads this dataset without
        ' filling it.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")


        For i = 0 To 59
            If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数")) <> 0) Then
                kojin_suu = 0

                ' Each slot i owns 20 consecutive rows of ワンタッチ_グループ情報, rows i*20 to i*20+19; slot
                ' index 2 uses rows 40 to 59. The first blank row ends the slot's list.
                For j = 0 To 19

                    ' Splitting an empty string gives a single empty element, which the check
                    ' below treats as the end of the list.
                    group_ = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + j).Item("グループ情報").Split(CChar(","))

                    If (group_(0) = "") Then
                        Exit For
                    End If

                    group_suu = UBound(group_)
                    ' Every comma entry is a 1-based group number whose member count is added.
                    ' Example: rows "3,8" and "11" where those groups have 2, 5 and 1 members give
                    ' a total of 8.
                    For k = 0 To group_suu
                        settei_suu = group_settei_check(group_(k))
                        kojin_suu = kojin_suu + settei_suu
                    Next

                Next

                ' The recomputed total replaces the stored one, and 人数制限RQ is lowered to it only
                ' if larger, so after this pass RQ is never above the total; a smaller RQ is kept
                ' as it is.
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数") = kojin_suu
                If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ")) > kojin_suu) Then
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ") = kojin_suu
                End If

            End If
        Next
        ' Only the slot table is written back; the group-list rows were read but not changed.
        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        ' Must follow the Update above, because timer totals are summed from the one-touch totals
        ' this method just recomputed.
        timer_all_one_kojin_keisan()

    End Sub

    Public Sub timer_all_one_kojin_keisan()

        Dim i, j, k As Integer
        Dim one_suu As Integer
        Dim one_() As String
        Dim touroku_suu As Integer

        'タイマー.mdbにアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        '"ワンタッチ.mdb"にアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        ' Ten timer rows, 0 to 9; the table must hold at least ten rows.
        For i = 0 To 9
            one_suu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数")
            If (one_suu <> 0) Then
                touroku_suu = 0
                ' one_suu is reused as scratch here; the list entries, not the stored count,
                ' decide which totals are added.
                one_suu = 0

                For j = 0 To 1

                    ' Positional columns 8 and 9 hold comma lists of 1-based one-touch numbers; a
                    ' blank first entry ends the scan, so column 9 is read only when column 8 has
                    ' content.
                    one_ = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item(j + 8).Split(CChar(","))

                    If (one_(0) = "") Then
                        Exit For
                    End If

                    For k = 0 To UBound(one_)
                        ' CDbl then CInt turns the text into a number and subtracting 1 gives the
                        ' row. Example: "3,7" adds the totals of rows 2 and 6.
                        touroku_suu += f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(CInt(CDbl(one_(k)) - 1)).Item("人数制限全数")
                    Next

                Next
                ' The stored 設定人数 is replaced by the fresh sum.
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("設定人数") = touroku_suu
                one_suu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("人数制限　RQ")
                If (one_suu > touroku_suu) Then
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("人数制限　RQ") = touroku_suu
                End If

            End If

        Next
        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")

    End Sub

    ''' <summary>
    ''' Recomputes the member total for every destination of the six information rows from the
    ''' current group member counts, writes it into field 8 of that destination's settings string,
    ''' lowers field 7 to it when larger, and saves the settings table.
    ''' </summary>
    Public Sub jouhou_all_group_kojin_keisan()

        Dim i, j, k As Integer
        Dim jouhou_() As String
        Dim temp As String
        Dim kojin_suu As Integer


        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        ' Settings and group-list tables both come from 情報別.mdb; the settings table is written,
        ' the group table only read.
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")


        '"グループ設定.mdb"にアクセスする
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\グループ設定.mdb"

        ' Must be filled before the loop because group_settei_check reads this dataset without
        ' filling it.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")


        ' Six information rows, each with ten destinations. Destination d keeps its group count in
        ' 情報別グループ column 3d-2, its group lists in columns 3d-1 and 3d, and its settings string in
        ' 情報別設定 column d. The ten blocks below repeat the same steps for d = 1 to 10.
        For i = 0 To 5

            ' Destination 1: count in column 1, lists in columns 2 and 3, settings in column 1.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1)) <> 0) Then

                    For j = 0 To 1

                        ' The two list columns are read in order; a blank first column ends the
                        ' scan, so column 3 is read only when column 2 has content.
                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 2).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            ' Each entry goes through CInt and group_settei_check, adding that
                            ' group's member count to the running total.
                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    ' The settings string is split on commas; field 8 receives the recomputed
                    ' total and field 7 is lowered to it when larger. Example:
                    ' "1,1,1,1,1,1,1,5,0,6,71" with groups of 3 and 4 members ends with field 8 =
                    ' 7 and field 7 still 5; with a single 3-member group field 7 drops to 3. The
                    ' string must have at least nine fields.
                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(1).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    ' Join rebuilds the string with the same number and order of fields, so only
                    ' fields 7 and 8 change.
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(1) = temp

                End If
            End If

            ' Destination 2: count in column 4, lists in columns 5 and 6, settings in column 2;
            ' the steps match destination 1.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 5).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(2).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(2) = temp

                End If
            End If

            ' Destination 3: count in column 7, lists in columns 8 and 9, settings in column 3.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 8).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(3).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(3) = temp

                End If
            End If

            ' Destination 4: count in column 10, lists in columns 11 and 12, settings in column 4.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 11).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(4).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(4) = temp

                End If
            End If

            ' Destination 5: count in column 13, lists in columns 14 and 15, settings in column 5.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 14).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(5).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(5) = temp

                End If
            End If

            ' Destination 6: count in column 16, lists in columns 17 and 18, settings in column 6.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 17).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(6).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(6) = temp

                End If
            End If

            ' Destination 7: count in column 19, lists in columns 20 and 21, settings in column 7.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 20).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(7).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(7) = temp

                End If
            End If

            ' Destination 8: count in column 22, lists in columns 23 and 24, settings in column 8.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 23).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(8).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(8) = temp

                End If
            End If

            ' Destination 9: count in column 25, lists in columns 26 and 27, settings in column 9.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 26).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(9).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(9) = temp

                End If
            End If

            ' Destination 10: count in column 28, lists in columns 29 and 30, settings in column
            ' 10.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28) <> 0) Then

                kojin_suu = 0
                If (CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28)) <> 0) Then

                    For j = 0 To 1

                        jouhou_ = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(j + 29).Split(CChar(","))

                        If (jouhou_(0) = "") Then
                            Exit For
                        End If

                        For k = 0 To UBound(jouhou_)

                            kojin_suu = kojin_suu + group_settei_check(CInt(jouhou_(k)))

                        Next
                    Next

                    jouhou_ = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(10).Split(CChar(","))
                    jouhou_(8) = CStr(kojin_suu)

                    If (CDbl(jouhou_(7)) > CDbl(jouhou_(8))) Then
                        jouhou_(7) = jouhou_(8)
                    End If
                    temp = Join(jouhou_, ",")
                    f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(10) = temp

                End If
            End If

        Next
        ' Only the settings table is saved; afterwards both datasets are cleared and the
        ' connection is closed, so the next user of f9 starts from empty tables.
        f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")

        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()

        f9.OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Returns グループ設定数 for 1-based one-touch number one, read from row one - 1 after a fresh fill;
    ''' the dataset is left filled.
    ''' </summary>
    Public Function one_settei_check(ByVal one As Integer) As Integer

        Dim group_suu As Integer

        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        group_suu = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(one - 1).Item("グループ設定数")

        Return (group_suu)
    End Function

    ''' <summary>
    ''' Resets every one-touch slot whose グループ設定数 is 0 to fixed default values, blanks its 20
    ''' group-list rows and removes that slot from every timer through timer_one_clear.
    ''' </summary>
    Public Sub one_group_check()


        Dim i, j As Integer

        Dim one_suu As Integer
        Dim kojin_suu As Integer

        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        one_suu = 0
        For i = 0 To 59
            If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数")) = 0) Then

                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ名") = ""
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数") = 0
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　本人確認メッセージ") = 1
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　情報メッセージ") = 1
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　メール") = 1
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　ポケベル") = 1
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ") = 0
                ' The old total is captured before it is zeroed, because timer_one_clear subtracts
                ' it from the 設定人数 of each timer that lists this slot.
                kojin_suu = CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数"))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数") = 0
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("通知対象") = "1,1,1"
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　本人確認メッセージ") = 6
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　情報メッセージ") = 71
                ' Blanks all 20 list rows of the slot, i*20 to i*20+19, whether or not they held
                ' text; the timer_one_clear call after this loop receives the 1-based slot number
                ' i + 1.
                For j = 0 To 19
                    f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + j).Item("グループ情報") = ""
                Next
                'タイマー情報をクリアーする
                Call timer_one_clear(i + 1, kojin_suu)

            End If

        Next
        ' Both one-touch tables are saved once after the loop; timer_one_clear saves its own timer
        ' changes inside the loop.
        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

    End Sub

    ''' <summary>
    ''' Resets every information destination whose group count is 0 to default name, settings and
    ''' lists; when all ten counts of a row are 0 it also blanks 情報名 and resets the whole row, then
    ''' saves all three tables.
    ''' </summary>
    Public Sub jouhou_group_check()

        Dim i As Integer
        Dim settei As String

        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        ' Default settings string for a destination with no groups; jouhou_group_clear writes the
        ' same literal.
        settei = "1,1,1,1,1,1,1,0,0,6,71"

        For i = 0 To 5

            ' Each of the ten checks tests count column 3d-2 of destination d and, when it is
            ' zero, blanks 通知先d名, resets 通知先d設定 and empties list columns 3d-1 and 3d.
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(2) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(3) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先２名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先２設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(5) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(6) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先３名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先３設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(8) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(9) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先４名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先４設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(11) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(12) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先５名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先５設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(14) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(15) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先６名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先６設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(17) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(18) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先７名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先７設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(20) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(21) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先８名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先８設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(23) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(24) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先９名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先９設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(26) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(27) = ""
            End If
            If (f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28) = 0) Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１０名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１０設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(29) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(30) = ""
            End If

            ' The ten count columns are added with CInt at each step; when the sum is 0 the row
            ' resets completely. Example: all counts 0 except destination 3 with 2 keeps the row
            ' and only the other nine destinations were reset above.
            If CInt(CInt(CInt(CInt(CInt(CInt(CInt(CInt(CInt(CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28)) = 0 Then
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("情報名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先２名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先３名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先４名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先５名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先６名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先７名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先８名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先９名") = ""
                f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１０名") = ""
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先２設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先３設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先４設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先５設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先６設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先７設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先８設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先９設定") = settei
                f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１０設定") = settei
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(2) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(3) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(5) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(6) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(8) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(9) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(11) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(12) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(14) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(15) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(17) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(18) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(20) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(21) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(23) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(24) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(26) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(27) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28) = 0
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(29) = ""
                f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(30) = ""
            End If

        Next
        ' Three separate Updates, one per table; each writes only that table's changed rows.
        f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
        f9.情報別名Adapter1.Update(f9.情報別名DataSet, "情報別名")

    End Sub

    ''' <summary>
    ''' Resets every timer whose ワンタッチ設定数 is 0 to blank name, no weekdays, empty times and lists and
    ''' zero counts, then saves the timer table.
    ''' </summary>
    Public Sub timer_one_check()

        Dim i As Integer

        'タイマー.mdbにアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        For i = 0 To 9

            If (CInt(f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数")) = 0) Then

                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("タイマー名") = ""
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("曜日指定") = "0,0,0,0,0,0,0"
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("開始時刻") = ""
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("終了時刻") = ""
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数") = 0
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ情報１") = ""
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ情報２") = ""
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("人数制限　RQ") = 0
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("設定人数") = 0

            End If

        Next

        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")

    End Sub

    ''' <summary>
    ''' Returns the sum of ワンタッチ設定数 over the ten timers. Example: timers holding 2 and 3 with the
    ''' rest 0 return 5; 0 means no timer has any one-touch entry.
    ''' </summary>
    Public Function timer_s_check() As Integer

        Dim timer_suu As Integer
        Dim i, one_suu As Integer

        'タイマー.mdbにアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        timer_suu = 0

        For i = 0 To 9

            one_suu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数")
            If (one_suu <> 0) Then

                timer_suu += one_suu

            End If

        Next
        Return (timer_suu)

    End Function


    ''' <summary>
    ''' Returns the group count of one destination: jouhou (1 to 6) picks the row and tsuuchi_saki
    ''' (1 to 10) picks count column 3·tsuuchi_saki − 2. Example: jouhou 2 with tsuuchi_saki 4 reads
    ''' row 1, column 10. A tsuuchi_saki outside 1 to 10 matches no Case and returns 0.
    ''' </summary>
    Public Function jouhou_tsuuchisaki_group_suu_chk(ByVal jouhou As Integer, ByVal tsuuchi_saki As Integer) As Integer

        Dim group_suu As Integer
        Dim j As Integer

        'したもラジオボタンの時は「-1」でデータは「0」「1」と設定する
        j = jouhou - 1

        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        '通知先
        Select Case (tsuuchi_saki - 1)
            ' Case values are tsuuchi_saki minus 1, so Case 0 is destination 1.
            Case 0
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(1)
            Case 1
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(4)
            Case 2
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(7)
            Case 3
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(10)
            Case 4
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(13)
            Case 5
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(16)
            Case 6
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(19)
            Case 7
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(22)
            Case 8
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(25)
            Case 9
                '通知先グループ人数制限
                group_suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(28)
        End Select

        ' Assigning to the function name sets the return value; group_suu is 0 unless a Case ran.
        jouhou_tsuuchisaki_group_suu_chk = group_suu

    End Function

    ''' <summary>
    ''' Returns 1 if the chosen flag field of one destination's settings string is nonzero, else 0.
    ''' tsuuchi_saki is used directly as the settings column, so destination 3 reads column 3. sel
    ''' 0, 1 and 2 test fields 4, 5 and 6; any other sel returns 0.
    ''' </summary>
    Public Function jouhou_tsuuch_taishou_chk(ByVal jouhou As Integer, ByVal tsuuchi_saki As Integer, ByVal sel As Integer) As Integer

        Dim j As Integer
        Dim s() As String

        Dim Status As Integer

        'したもラジオボタンの時は「-1」でデータは「0」「1」と設定する
        j = jouhou - 1

        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")

        '通知先
        s = CStr(f9.情報別設定DataSet.Tables("情報別設定").Rows(j).Item(tsuuchi_saki)).Split(CChar(","))

        ' CDbl on each field means the string must hold numeric text at the field being tested.
        Select Case (sel)
            Case 0
                '本人確認メッセージ
                If (CDbl(s(4)) <> 0) Then
                    Status = 1
                Else
                    Status = 0
                End If
            Case 1
                '情報メッセージ
                If (CDbl(s(5)) <> 0) Then
                    Status = 1
                Else
                    Status = 0
                End If
            Case 2
                'メール
                If (CDbl(s(6)) <> 0) Then
                    Status = 1
                Else
                    Status = 0
                End If
        End Select
        jouhou_tsuuch_taishou_chk = Status


    End Function

    ''' <summary>
    ''' Returns one numeric field of a destination's settings string chosen by sel: sel 0 to 3
    ''' return fields 0 to 3 (0 when they are zero), sel 4 and 5 return fields 9 and 10 unchanged.
    ''' Example: with the default string, sel 4 returns 6 and sel 5 returns 71.
    ''' </summary>
    Public Function jouhou_tsuuch_naiyou_chk(ByVal jouhou As Integer, ByVal tsuuchi_saki As Integer, ByVal sel As Integer) As Integer

        Dim j As Integer
        Dim s() As String

        Dim Status As Integer

        'したもラジオボタンの時は「-1」でデータは「0」「1」と設定する
        j = jouhou - 1

        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")


        '通知先
        s = CStr(f9.情報別設定DataSet.Tables("情報別設定").Rows(j).Item(tsuuchi_saki)).Split(CChar(","))

        Select Case (sel)

            Case 0
                'メッセージ(人名＋定型)
                If (CDbl(s(0)) <> 0) Then
                    Status = CInt(s(0))
                Else
                    Status = 0
                End If
            Case 1
                'メッセージ(人名)
                If (CDbl(s(1)) <> 0) Then
                    Status = CInt(s(1))
                Else
                    Status = 0
                End If
            Case 2
                'メッセージ(定型)
                If (CDbl(s(2)) <> 0) Then
                    Status = CInt(s(2))
                Else
                    Status = 0
                End If
            Case 3
                'メッセージ(人名＋グループ)
                If (CDbl(s(3)) <> 0) Then
                    Status = CInt(s(3))
                Else
                    Status = 0
                End If
            ' Cases 4 and 5 convert fields 9 and 10 with CInt directly, without the zero test the
            ' other cases use.
            Case 4
                'メール内容
                Status = CInt(s(9))
            Case 5
                'ポケベル内容
                Status = CInt(s(10))
        End Select


        jouhou_tsuuch_naiyou_chk = Status


    End Function


    ''' <summary>
    ''' Returns the sum of all 60 destination group counts (6 rows × 10 count columns); 0 means no
    ''' information destination has any group.
    ''' </summary>
    Public Function jouhou_s_chk() As Integer

        Dim i, group_suu As Integer

        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        group_suu = 0
        For i = 0 To 5
            ' Each += adds one count column; columns step by 3, from 1 up to 28.
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25)
            group_suu += f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28)

        Next


        jouhou_s_chk = group_suu

    End Function


    ''' <summary>
    ''' Returns the sum of the ten destination group counts of one information row, jouhou being
    ''' 1-based. Example: jouhou 1 with counts 2 and 3 in two destinations returns 5.
    ''' </summary>
    Public Function jouhou_group_suu_chk(ByVal jouhou As Integer) As Integer

        Dim group_suu As Integer
        Dim j As Integer

        'したもラジオボタンの時は「-1」でデータは「0」「1」と設定する
        j = jouhou - 1

        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        '通知先

        '通知先グループ人数制限
        group_suu = CInt(CInt(CInt(CInt(CInt(CInt(CInt(CInt(CInt(CInt(f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(1)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(4)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(7)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(10)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(13)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(16)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(19)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(22)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(25)) + _
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(j).Item(28))

        jouhou_group_suu_chk = group_suu

    End Function

    ''' <summary>
    ''' Returns ワンタッチ設定数 of 1-based timer number timer, read from row timer - 1 after a fresh fill.
    ''' </summary>
    Public Function timer_one_suu_chk(ByVal timer As Integer) As Integer

        Dim one_suu As Integer

        '"タイマー.mdb"にアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        one_suu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(timer - 1).Item("ワンタッチ設定数")

        Return (one_suu)

    End Function

    ''' <summary>
    ''' Returns 1 if any timer with one-touch entries lists one-touch number one in positional
    ''' column 8 or 9, otherwise 0.
    ''' </summary>
    Public Function timer_one_set_chk(ByVal one As Integer) As Integer

        Dim i, j, k As Integer
        Dim one_str() As String
        Dim Status As Integer

        '"タイマー.mdb"にアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        Status = 0
        For i = 0 To 9
            If (CInt(f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数")) <> 0) Then
                For j = 0 To 1
                    one_str = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item(j + 8).Split(CChar(","))
                    If (one_str(0) = "") Then
                        Exit For
                    End If
                    For k = 0 To UBound(one_str)
                        ' Val compares numerically, so text such as " 3" matches one = 3.
                        If (Val(one_str(k)) = one) Then
                            Status = 1
                            ' GoTo leaves all three loops at once on the first match; timers after
                            ' it are not scanned.
                            GoTo L_Sel_exit
                        End If
                    Next
                Next
            End If
        Next
L_Sel_exit:
        Return Status

    End Function

    ''' <summary>
    ''' Returns 1 if some one-touch entry used by any active timer contains group number group,
    ''' otherwise 0; it checks each listed one-touch in turn with one_group_sitei_set_chk.
    ''' </summary>
    Public Function timer_one_group_set_chk(ByVal group As Integer) As Integer

        Dim i, j, k As Integer
        Dim one_str() As String
        Dim Status As Integer

        '"タイマー.mdb"にアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        Status = 0
        For i = 0 To 9
            If (CInt(f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数")) <> 0) Then
                For j = 0 To 1
                    one_str = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item(j + 8).Split(CChar(","))
                    If (one_str(0) = "") Then
                        Exit For
                    End If
                    For k = 0 To UBound(one_str)

                        ' one_group_sitei_set_chk refills both one-touch tables on each call, so
                        ' the cost grows with the number of timer entries.
                        If (one_group_sitei_set_chk(CInt(Val(one_str(k))), group) <> 0) Then
                            Status = 1
                            GoTo L_Sel_exit

                        End If
                    Next
                Next
            End If
        Next
L_Sel_exit:
        Return Status

    End Function

    ''' <summary>
    ''' Returns 1 if any used one-touch slot lists group number group in its 20 group-list rows,
    ''' otherwise 0.
    ''' </summary>
    Public Function one_group_set_chk(ByVal group As Integer) As Integer

        Dim group_str() As String
        Dim Status As Integer

        Dim i, j, k As Integer


        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        Status = 0
        For i = 0 To 59
            If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数")) <> 0) Then
                For j = 0 To 19

                    ' Rows i*20 + j follow the same 20-rows-per-slot layout as
                    ' one_all_group_kojin_keisan; a blank row ends the slot.
                    group_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + j).Item("グループ情報").Split(CChar(","))

                    If (group_str(0) = "") Then
                        Exit For
                    End If


                    For k = 0 To UBound(group_str)
                        If (Val(group_str(k)) = group) Then
                            Status = 1
                            GoTo L_Sel_exit
                        End If
                    Next
                Next
            End If
        Next
L_Sel_exit:
        Return Status

    End Function

    ''' <summary>
    ''' Returns 1 if 1-based one-touch number one lists group number group, otherwise 0; it reads
    ''' only that slot's rows (one-1)*20 to (one-1)*20+19. Example: one = 3 scans rows 40 to 59.
    ''' </summary>
    Public Function one_group_sitei_set_chk(ByVal one As Integer, ByVal group As Integer) As Integer

        Dim group_str() As String
        Dim Status As Integer

        Dim j, k As Integer

        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        Status = 0

        ' A slot with zero groups returns 0 without reading its list rows.
        If (CInt(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(one - 1).Item("グループ設定数")) <> 0) Then
            For j = 0 To 19

                group_str = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((one - 1) * 20 + j).Item("グループ情報").Split(CChar(","))

                If (group_str(0) = "") Then
                    Exit For
                End If

                For k = 0 To UBound(group_str)
                    If (Val(group_str(k)) = group) Then
                        Status = 1
                        GoTo L_Sel_exit
                    End If
                Next
            Next
        End If
L_Sel_exit:
        Return Status

    End Function

    ''' <summary>
    ''' Removes group number group from every one-touch slot that lists it, repacks the remaining
    ''' entries, lowers the slot's total by ninzu and saves. A slot left with no groups is reset to
    ''' defaults and removed from every timer.
    ''' </summary>
    Public Sub one_group_clear(ByVal group As Integer, ByVal ninzu As Integer)

        Dim i, j, k, l, all As Integer
        Dim suu As Integer
        Dim one_suu As Integer
        ' Scratch list of surviving group numbers for one slot; its 1001 entries exceed the 20
        ' rows × 50 entries the packing below can write back.
        Dim one(1000) As Integer
        Dim one_group_() As String


        '"ワンタッチ.mdb"にアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        For i = 0 To 59

            one_suu = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数")
            ' The Integer count used as a condition is True when nonzero, so unused slots are
            ' skipped.
            If (one_suu) Then

                ' Cleared for each slot so numbers from the previous slot cannot leak into this
                ' one.
                Array.Clear(one, 0, one.Length)

                j = 0
                k = 0
                For l = 0 To 19

                    one_group_ = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + l).Item("グループ情報").Split(CChar(","))

                    If (one_group_(0) = "") Then
                        Exit For
                    End If
                    For suu = 0 To UBound(one_group_)
                        ' Every entry equal to group is dropped and sets k; all others are kept in
                        ' order. Example: "2,5,9" with group 5 leaves one = 2, 9 and j = 2.
                        If (Val(one_group_(suu)) = group) Then
                            k = 1
                        Else
                            one(j) = CInt(Val(one_group_(suu)))
                            j += 1

                        End If
                    Next
                Next
                ' Slots that never listed the group are left untouched and not saved.
                If (k) Then
                    '中身をクリアーする
                    'この操作でグループの人数制限全数が変わる
                    all = 0
                    one_suu = j
                    j = 0
                    For l = 0 To one_suu - 1
                        ' Packs survivors 50 per row into the shared one_group_field buffer.
                        ' Example: 120 survivors fill buffer rows 0 and 1 with 50 each and row 2
                        ' with 20; all becomes 3 after the increment below, so rows 3 to 19 are
                        ' blanked.
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        ' The first entry of each chunk overwrites its buffer row, dropping
                        ' whatever an earlier caller left there; later entries are appended after
                        ' a comma. A zero at a chunk start leaves that row empty.
                        If (j) Then
                            one_group_field(all) = one_group_field(all) + "," + CStr(one(l))
                        Else
                            If (one(l)) Then
                                one_group_field(all) = CStr(one(l))
                            Else
                                one_group_field(all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    ' Blanks the buffer rows past the last chunk so old text is not written back.
                    For l = all To 19
                        one_group_field(l) = ""
                    Next

                    ' All 20 list rows of the slot are rewritten from the buffer.
                    For l = 0 To 19
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + l).Item("グループ情報") = one_group_field(l)
                    Next

                    ' The group count becomes the number of surviving entries, duplicates
                    ' included.
                    f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数") = one_suu
                    If (one_suu) Then
                        'グループの設定人数があれば計算する
                        suu = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数")

                        ' ninzu is subtracted once per slot, even if the group appeared more than
                        ' once. Example: total 12 with ninzu 4 gives 8; an RQ of 10 is lowered to
                        ' 8, an RQ of 6 stays.
                        suu -= ninzu

                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数") = suu

                        If (f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ") > suu) Then
                            f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ") = suu
                        End If

                        ' Each changed slot is saved right away, inside the loop.
                        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
                        f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

                    Else
                        ' No groups are left, so the slot is reset to the same defaults
                        ' one_group_check uses.
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ名") = ""
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数") = 0
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　本人確認メッセージ") = 1
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　情報メッセージ") = 1
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　ポケベル") = 1
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　メール") = 1
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ") = 0
                        ' The old total is kept before zeroing so timer_one_clear can take it off
                        ' every timer that lists this slot.
                        suu = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数")
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数") = 0
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　本人確認メッセージ") = 6
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　情報メッセージ") = 71
                        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("通知対象") = "1,1,1"
                        'グループの設定人数がなければ次のグループを参照しに行く
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 0).Item("グループ情報") = ""
                        ' Rows i*20 to i*20+19 are blanked one by one, the same 20-row span the
                        ' packing branch writes.
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 1).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 2).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 3).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 4).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 5).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 6).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 7).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 8).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 9).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 10).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 11).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 12).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 13).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 14).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 15).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 16).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 17).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 18).Item("グループ情報") = ""
                        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + 19).Item("グループ情報") = ""

                        'タイマー情報をクリアーする
                        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
                        ' Both tables are saved before timer_one_clear runs, so the reset slot is
                        ' already on file.
                        f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

                        ' Passes the 1-based slot number and its old total; every timer drops the
                        ' slot and loses that many people.
                        Call timer_one_clear(i + 1, suu)

                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Removes group number group from every information destination that lists it, repacks the
    ''' rest into the destination's two list columns, lowers field 8 of its settings string by ninzu
    ''' and clamps field 7. A destination left with no groups is reset; jouhou_group_check then
    ''' tidies the names.
    ''' </summary>
    Public Sub jouhou_group_clear(ByVal group As Integer, ByVal ninzu As Integer)

        Dim i, j, k, l, all As Integer
        Dim suu, suu1 As Integer
        ' Scratch list of surviving entries for one destination; it holds up to 101 strings.
        Dim all_group(100) As String
        Dim temp() As String

        Dim jouhou_one_group_ As String


        '"情報別.mdb"にアクセスする
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\情報別.mdb"

        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")

        For i = 0 To 5

            ' Destination 1: count in column 1, lists in columns 2 and 3, settings in column 1,
            ' buffer row 0 of jouhou_2_group_field.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 2).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        ' Every entry equal to group is dropped and sets k; the others are kept as
                        ' text in order.
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    ' Packs survivors 50 per buffer row into two rows; a chunk start overwrites
                    ' the row and later entries append after a comma.
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(0, all) = jouhou_2_group_field(0, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(0, all) = all_group(l)
                            Else
                                jouhou_2_group_field(0, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    ' For l = all To 1 runs only when all is 1, blanking buffer row 1; with two
                    ' chunks all is 2 and nothing is blanked.
                    For l = all To 1
                        jouhou_2_group_field(0, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 2) = jouhou_2_group_field(0, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(1) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        ' Field 8 is lowered by ninzu and field 7 clamped to it. Example:
                        ' "1,1,1,1,1,1,1,9,10,6,71" with ninzu 3 ends with field 8 = 7 and field 7
                        ' = 7.
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(1).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(1) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１名") = ""
                        ' With no groups left, the destination takes the default settings string
                        ' and empty lists.
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(2) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(3) = ""
                    End If
                End If
            End If
            ' Destination 2: count in column 4, lists in columns 5 and 6, settings in column 2,
            ' buffer row 1.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 5).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(1, all) = jouhou_2_group_field(1, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(1, all) = all_group(l)
                            Else
                                jouhou_2_group_field(1, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(1, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 5) = jouhou_2_group_field(1, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(4) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(2).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(2) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先２名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先２設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(5) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(6) = ""
                    End If
                End If
            End If
            ' Destination 3: count in column 7, lists in columns 8 and 9, settings in column 3,
            ' buffer row 2.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 8).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(2, all) = jouhou_2_group_field(2, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(2, all) = all_group(l)
                            Else
                                jouhou_2_group_field(2, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(2, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 8) = jouhou_2_group_field(2, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(7) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(3).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(3) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先３名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先３設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(8) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(9) = ""
                    End If
                End If
            End If
            ' Destination 4: count in column 10, lists in columns 11 and 12, settings in column 4,
            ' buffer row 3.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 11).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(3, all) = jouhou_2_group_field(3, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(3, all) = all_group(l)
                            Else
                                jouhou_2_group_field(3, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(3, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 11) = jouhou_2_group_field(3, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(10) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(4).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(4) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先４名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先４設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(11) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(12) = ""
                    End If
                End If
            End If
            ' Destination 5: count in column 13, lists in columns 14 and 15, settings in column 5,
            ' buffer row 4.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 14).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(4, all) = jouhou_2_group_field(4, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(4, all) = all_group(l)
                            Else
                                jouhou_2_group_field(4, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(4, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 14) = jouhou_2_group_field(4, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(13) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(5).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(5) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先５名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先５設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(14) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(15) = ""
                    End If
                End If
            End If
            ' Destination 6: count in column 16, lists in columns 17 and 18, settings in column 6,
            ' buffer row 5.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 17).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(5, all) = jouhou_2_group_field(5, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(5, all) = all_group(l)
                            Else
                                jouhou_2_group_field(5, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(5, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 17) = jouhou_2_group_field(5, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(16) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(6).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(6) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先６名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先６設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(17) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(18) = ""
                    End If
                End If
            End If
            ' Destination 7: count in column 19, lists in columns 20 and 21, settings in column 7,
            ' buffer row 6.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 20).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(6, all) = jouhou_2_group_field(6, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(6, all) = all_group(l)
                            Else
                                jouhou_2_group_field(6, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(6, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 20) = jouhou_2_group_field(6, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(19) = suu
                    'グループの設定数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(7).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(7) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先７名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先７設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(20) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(21) = ""
                    End If
                End If
            End If
            ' Destination 8: count in column 22, lists in columns 23 and 24, settings in column 8,
            ' buffer row 7.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 23).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If
                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(7, all) = jouhou_2_group_field(7, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(7, all) = all_group(l)
                            Else
                                jouhou_2_group_field(7, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(7, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 23) = jouhou_2_group_field(7, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(22) = suu
                    'グループの設定人数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(8).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(8) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先８名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先８設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(23) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(24) = ""
                    End If
                End If
            End If
            ' Destination 9: count in column 25, lists in columns 26 and 27, settings in column 9,
            ' buffer row 8.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 26).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(8, all) = jouhou_2_group_field(8, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(8, all) = all_group(l)
                            Else
                                jouhou_2_group_field(8, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(8, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 26) = jouhou_2_group_field(8, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(25) = suu
                    'グループの設定数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(9).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(9) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先９名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先９設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(26) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(27) = ""
                    End If
                End If
            End If
            ' Destination 10: count in column 28, lists in columns 29 and 30, settings in column
            ' 10, buffer row 9.
            suu = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28)
            If (suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                j = 0
                k = 0
                For l = 0 To 1
                    temp = f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 29).Split(CChar(","))
                    '空白の場合抜ける
                    If (temp(0) = "") Then
                        Exit For
                    End If

                    '要求のグループ番号を探す
                    For suu1 = 0 To UBound(temp)
                        If (Val(temp(suu1)) = group) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = temp(suu1)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            jouhou_2_group_field(9, all) = jouhou_2_group_field(9, all) + "," + all_group(l)
                        Else
                            If (CDbl(all_group(l)) <> 0) Then
                                jouhou_2_group_field(9, all) = all_group(l)
                            Else
                                jouhou_2_group_field(9, all) = ""
                            End If
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        jouhou_2_group_field(9, l) = ""
                    Next
                    For l = 0 To 1
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(l + 29) = jouhou_2_group_field(9, l)
                    Next
                    'グループの登録数を更新する
                    f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(28) = suu
                    'グループの設定数を計算する
                    If (suu) Then
                        temp = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(10).Split(CChar(","))
                        temp(8) = CStr(CDbl(temp(8)) - ninzu)
                        If (CDbl(temp(7)) > CDbl(temp(8))) Then
                            temp(7) = temp(8)
                        End If
                        jouhou_one_group_ = Join(temp, ",")
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item(10) = jouhou_one_group_
                    Else
                        'グループの登録数がなくなった時は情報別設定をクリアする
                        f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１０名") = ""
                        f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１０設定") = "1,1,1,1,1,1,1,0,0,6,71"
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(29) = ""
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(i).Item(30) = ""
                    End If
                End If
            End If

        Next
        ' Only the settings and group tables are saved; the name edits above are discarded by the
        ' Clear below. jouhou_group_check then reloads all three tables and blanks the names of
        ' destinations whose count is now zero.
        f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")

        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()
        f9.情報別名DataSet.Clear()

        ' Must stay after the Updates, because it reads the saved counts from the file to decide
        ' which destinations to reset.
        Call jouhou_group_check()

    End Sub


    Public Sub timer_one_clear(ByVal one_t As Integer, ByVal ninzu As Integer)

        Dim i, j, k, l, all As Integer
        Dim suu As Integer
        Dim timer_suu As Integer
        ' Scratch list of surviving one-touch numbers for one timer; it holds up to 61 strings.
        Dim all_group(60) As String
        Dim one_str() As String


        '"タイマー.mdb"にアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        For i = 0 To 9

            timer_suu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数")
            If (timer_suu) Then

                Array.Clear(all_group, 0, all_group.Length)

                k = 0
                j = 0
                For l = 0 To 1
                    one_str = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item(l + 8).Split(CChar(","))
                    '空白の場合抜ける
                    If (one_str(0) = "") Then
                        Exit For
                    End If

                    For suu = 0 To UBound(one_str)
                        ' Every entry equal to one_t is dropped and sets k; the others are kept in
                        ' order.
                        If (Val(one_str(suu)) = one_t) Then
                            'データーの値がある時
                            k = 1

                        Else
                            'データーの値がない時
                            all_group(j) = one_str(suu)

                            j += 1
                        End If
                    Next
                Next
                If (k) Then
                    'グループが無かった場合何もしない
                    all = 0
                    suu = j
                    j = 0
                    ' Packs survivors 50 per row into the shared one_group_field buffer, of which
                    ' only rows 0 and 1 are written back.
                    For l = 0 To suu - 1
                        If (j = 50) Then
                            j = 0
                            all += 1
                        End If
                        If (j) Then
                            one_group_field(all) = one_group_field(all) + "," + all_group(l)
                        Else
                            ' A chunk start always copies the entry; unlike one_group_clear there
                            ' is no zero check.
                            one_group_field(all) = all_group(l)
                        End If
                        j += 1
                    Next
                    all += 1
                    For l = all To 1
                        one_group_field(l) = ""
                    Next
                    For l = 0 To 1
                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item(l + 8) = one_group_field(l)
                    Next

                    'グループの登録数を更新する
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("ワンタッチ設定数") = suu
                    ' The stored count is now the number of surviving entries; any left means the
                    ' timer stays active.
                    If (suu) Then
                        '設定人数を計算する
                        suu = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("設定人数")

                        ' Example: 設定人数 20 with ninzu 5 gives 15; an RQ of 18 is lowered to 15.
                        suu -= ninzu
                        'グループの設定人数を更新する
                        f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("設定人数") = suu
                        If (f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("人数制限　RQ") > suu) Then
                            f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i).Item("人数制限　RQ") = suu
                        End If

                    Else

                        ' No entries remain, so the row gets the same blank values timer_one_check
                        ' and timer_all_clear write.
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("タイマー名") = ""
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ設定数") = 0
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("曜日指定") = "0,0,0,0,0,0,0"
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("開始時刻") = ""
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("終了時刻") = ""
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("人数制限　RQ") = 0
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("設定人数") = 0
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ情報１") = ""
                        f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ情報２") = ""

                    End If
                End If
            End If
        Next
        ' Saved once after all ten timers; the dataset is then cleared for the next caller.
        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")

        f41.タイマー内容DataSet.Clear()

    End Sub


    ''' <summary>
    ''' Resets all ten timer rows to blank name, no weekdays, empty times and lists and zero counts,
    ''' then saves and clears the dataset.
    ''' </summary>
    Public Sub timer_all_clear()

        Dim i As Integer

        '"タイマー.mdb"にアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        For i = 0 To 9
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("タイマー名") = ""
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ設定数") = 0
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("曜日指定") = "0,0,0,0,0,0,0"
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("開始時刻") = ""
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("終了時刻") = ""
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("人数制限　RQ") = 0
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("設定人数") = 0
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ情報１") = ""
            f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ情報２") = ""

        Next
        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")

        f41.タイマー内容DataSet.Clear()

    End Sub

    ''' <summary>
    ''' For each timer with one-touch entries, reads the 通知対象 string of each listed one-touch and
    ''' counts the entries whose three flags share no nonzero bit with the flags of the timer's
    ''' first entry; returns that count over all timers.
    ''' </summary>
    Public Function timer_tsu_taishou_chk() As Integer

        Dim i, j_sel, c_sel, k_sel As Integer
        Dim targets As Integer
        Dim one_str As String
        Dim one_str_t As String
        Dim one_s() As String
        Dim one_t() As String
        Dim picked_en As Integer

        Dim matselect As Integer

        Dim taishou_suu As Integer

        'タイマー.mdbにアクセスする
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        'ワンタッチ.mdbにアクセスする
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")

        taishou_suu = 0
        For i = 0 To 9

            picked_en = f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ設定数")
            If (picked_en <> 0) Then

                one_str = f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ情報１")
                one_str_t = f41.タイマー内容DataSet.タイマー内容.Rows(i).Item("ワンタッチ情報２")
                ' Both list columns are joined into one comma list so the index loop below covers
                ' them together.
                If (one_str_t <> "") Then
                    one_str += "," + one_str_t
                End If
                one_s = one_str.Split(CChar(","))

                matselect = 1
                c_sel = 1
                k_sel = 1
                ' Only the first picked_en entries are checked, picked_en being ワンタッチ設定数.
                targets = picked_en - 1
                For j_sel = 0 To targets

                    ' Each entry is a 1-based one-touch number; Val minus 1 gives its row, whose
                    ' 通知対象 is split into three flags.
                    one_t = CStr(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(CInt(Val(one_s(j_sel)) - 1)).Item("通知対象")).Split(CChar(","))
                    ' The first entry's flags become the reference set for the whole timer.
                    If (j_sel = 0) Then
                        matselect = CInt(Val(one_t(0)))
                        c_sel = CInt(Val(one_t(1)))
                        k_sel = CInt(Val(one_t(2)))

                    End If
                    ' And binds tighter than Or, so the test is (m And t0) Or (c And t1) Or (k And
                    ' t2) = 0. Example: reference "1,1,1" with "0,0,0" counts, "1,0,0" does not; a
                    ' reference of "0,0,0" counts every entry, itself included.
                    If ((matselect And CLng(one_t(0)) Or c_sel And CLng(one_t(1)) Or k_sel And CLng(one_t(2))) = 0) Then
                        taishou_suu += 1
                    End If
                Next
            End If
        Next

        ' Neither table was changed in this method; both datasets are cleared before returning.
        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
        f41.タイマー内容DataSet.Clear()
        f42.ワンタッチ内容DataSet.Clear()

        Return (taishou_suu)


    End Function


    ''' <summary>
    ''' Opens Form69 after the message-password step; with LAN on and _rnkts_joutai set it first
    ''' asks whether to continue.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button12.Click

        ' Only the three message buttons are disabled here, not the whole form, so the data
        ' buttons stay usable.
        Button1.Enabled = False
        Button12.Enabled = False
        Button11.Enabled = False

        ' Asked only when pc_message_sel is True and no message button has passed yet; success is
        ' tested through security_message.
        If (pc_message_sel = True) And (pass_word_rogu1 = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_message = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Button1.Enabled = True
                    Button12.Enabled = True
                    Button11.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then
            ' Yes continues to the dialog; No re-enables the three buttons and leaves without
            ' opening Form69 or setting the password memory.
            If (_rnkts_joutai) Then     '連結状態はﾒｯｾｰｼﾞ録音再生使用不可
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("連結時のエラーが発生しています。メッセージ録音・再生の操作を継続しますか？", "注意", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Select Case (result)
                    Case System.Windows.Forms.DialogResult.Yes
                    Case System.Windows.Forms.DialogResult.No
                        Button1.Enabled = True
                        Button12.Enabled = True
                        Button11.Enabled = True
                        Exit Sub
                End Select
            End If
            ' msg_housiki_sel is set True just before it is tested below.
            msg_housiki_sel = True
            ' Remembered before the dialog, so the other message buttons skip the password
            ' afterwards.
            pass_word_rogu1 = True

            If (pc_message_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label12.Visible = True
            End If

            If (msg_housiki_sel) Then
                Me.Cursor = Cursors.WaitCursor
                Dim Form69 As System.Windows.Forms.Form = New Form69()
                Form69.ShowDialog()
                Form69.Dispose()

                Me.Cursor = Cursors.Default
            Else
                Me.Cursor = Cursors.WaitCursor
                Dim Form69 As System.Windows.Forms.Form = New Form69()
                Form69.ShowDialog()
                Form69.Dispose()

                Me.Cursor = Cursors.Default
                If (settei_henkou And &H8) Then
                    settei_henkou -= &H8
                End If
            End If

        Else
            ' Without LAN there is no linked-state check; the password is remembered and Form69
            ' opens directly.
            Me.Cursor = Cursors.WaitCursor
            pass_word_rogu1 = True

            If (pc_message_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label12.Visible = True
            End If

            Dim Form69 As System.Windows.Forms.Form = New Form69()
            Form69.ShowDialog()
            Form69.Dispose()

            Me.Cursor = Cursors.Default
        End If
        '終了時
        Button1.Enabled = True
        Button12.Enabled = True
        Button11.Enabled = True
    End Sub

    ''' <summary>
    ''' Same message-password step as Button12, then Form72; both LAN branches do the same work.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button11.Click

        Button1.Enabled = False
        Button12.Enabled = False
        Button11.Enabled = False

        If (pc_message_sel = True) And (pass_word_rogu1 = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_message = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Button1.Enabled = True
                    Button12.Enabled = True
                    Button11.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            ' Marks the message password as passed before Form72 opens, even if the dialog is then
            ' closed.
            pass_word_rogu1 = True

            If (pc_message_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label12.Visible = True
            End If

            ' Created, shown modally and disposed in one go, as every sub-screen in this form is.
            Dim Form72 As System.Windows.Forms.Form = New Form72()
            Form72.ShowDialog()
            Form72.Dispose()

            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
            pass_word_rogu1 = True

            If (pc_message_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label12.Visible = True
            End If

            Dim Form72 As System.Windows.Forms.Form = New Form72()
            Form72.ShowDialog()
            Form72.Dispose()

            Me.Cursor = Cursors.Default
        End If
        '終了時
        Button1.Enabled = True
        Button12.Enabled = True
        Button11.Enabled = True
    End Sub

    ''' <summary>
    ''' Same message-password step as Button12, then Form73; both LAN branches do the same work.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Button1.Enabled = False
        Button12.Enabled = False
        Button11.Enabled = False

        If (pc_message_sel = True) And (pass_word_rogu1 = False) Then
            Do
                Dim Form29 As System.Windows.Forms.Form = New Form29()
                Form29.ShowDialog()
                Form29.Dispose()

                If (security_message = True) Then
                    Exit Do
                End If
                If (cancel_rq) Then
                    '終了時
                    Button1.Enabled = True
                    Button12.Enabled = True
                    Button11.Enabled = True
                    Exit Sub
                End If
                Dim result As System.Windows.Forms.DialogResult = System.Windows.Forms.MessageBox.Show("もう一度、パスワードを入力してください。", "確認", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
                If result <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            Loop
        End If
        If (lan_mode <> 0) And (lan_log <> 0) Then
            Me.Cursor = Cursors.WaitCursor
            ' Marks the message password as passed before Form73 opens.
            pass_word_rogu1 = True

            If (pc_message_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label12.Visible = True
            End If

            Dim Form73 As System.Windows.Forms.Form = New Form73()
            Form73.ShowDialog()
            Form73.Dispose()

            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.WaitCursor
            pass_word_rogu1 = True

            If (pc_message_sel = True) Then
                '無通信時にパスワード認証表示は点灯しておく
                Label12.Visible = True
            End If

            Dim Form73 As System.Windows.Forms.Form = New Form73()
            Form73.ShowDialog()
            Form73.Dispose()

            Me.Cursor = Cursors.Default
        End If
        '終了時
        Button1.Enabled = True
        ' The three message buttons are re-enabled together, matching the set disabled at the
        ' start of the handler.
        Button12.Enabled = True
        Button11.Enabled = True
    End Sub
End Class
