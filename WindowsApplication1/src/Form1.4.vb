' Lets the main window react to its notify button and load settings from the application's Access
' files into shared values, restores missing data files from templates, and sets up controls for
' LAN mode and login state. The notify button's MouseUp handler may first loop on a password
' dialog. In a logged-in LAN session it then checks the shared state _joutai and either refuses,
' offers to stop a test send, or posts a request to the LAN worker thread and waits for it.
' Requests pass through the shared lan_rqcommand, which the handler waits to see back at zero
' before reading lan_result. The loaders borrow the connection, adapter and dataset of other form
' instances (f3, f5, f6, f28, f48), read only the first row, then clear the dataset and close the
' connection; they open files that fukugen_initial can restore.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents OleDbConnection1 As OleDb.OleDbConnection
    ''' <summary>
    ''' The one-touch button: MouseDown swaps in the pressed image, and initial_base_init enables or
    ''' disables it with the LAN login state.
    ''' </summary>
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Connection status image, shown only in LAN mode: connected when logged in, offline
    ''' otherwise.
    ''' </summary>
    Friend WithEvents PictureBox13 As PictureBox


    ''' <summary>
    ''' The released image is restored first, so the button looks released even when a later check
    ''' leaves early.
    ''' </summary>
    Private Sub PictureBox6_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox6.MouseUp
        set_pic_image(PictureBox6, _Application_StartupPath & "\bmp\通知OFF.bmp")
        ' The password loop ends only when security_tsuuchi is True after the dialog closes, when
        ' cancel_rq is nonzero, or when the retry prompt returns something other than OK.
        If pc_tsuuchi_sel = True Then                           ' PC通知選択有
                Do
                    ' A new dialog is made and disposed on each pass, so every retry starts from a
                    ' fresh form.
                    Dim f As New Form29()
                    f.ShowDialog()
                    f.Dispose()
                    If security_tsuuchi = True Then                 ' 通知PW一致
                        Exit Do
                    End If
                    If cancel_rq <> 0 Then
                        Exit Sub
                    End If
                    Dim result = MessageBox.Show("もう一度、パスワードを入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If result <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                Loop
        End If

        ' State checks and the LAN request apply only to a logged-in LAN session; otherwise
        ' control goes straight to resetting the menu counters and starting Timer2.
        If lan_mode <> 0 Then                                   '' ＬＡＮ接続通常モード（ログインするモード）
            If lan_log <> 0 Then                                '' ＬＡＮ接続通常モード（ログインしている）
                ' key_menu_pass is set to 5 at the end of this handler and set back to 0 by
                ' initial_base_init, so further presses are ignored until that reset.
                If key_menu_pass <> 0 Then Exit Sub
                ' Each busy state shows an OK-only warning and leaves. States that match no branch
                ' here (for example 1, 4, 5, 6 or 7) fall through to the request logic below.
                If _joutai = 10 Then                            '' 状態（10：他ＰＣログイン中）
                    Dim result = MessageBox.Show("ログインされた他のＰＣがアクセスしています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 11 Then                        '' 状態（11：接続ＰＣ設定モード中）
                    Dim result = MessageBox.Show("ログインされたＰＣで設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 12 Then                        '' 状態（12：ARS設定モード中）
                    Dim result = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 13 Then                        '' 状態（13：USB接続モード）
                    Dim result = MessageBox.Show("ＯＳＢ装置よりアクセスされています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 14 Then                        '' 状態（14：アイドル中(LAN)）
                    Dim result = MessageBox.Show("ログインしている他のＰＣがあります。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 15 Then                        '' 状態（15:設定変更中）
                    Dim result = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 0 Then                         '' 状態（0：イニシャライズ中（アイドル時に復元））
                    Dim result = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 2 Or _joutai = 8 Then                         '' 状態（2：動作中（アイドル時に復元））（8：緊急モード） 
                    Dim result = MessageBox.Show("ＡＲＳ－８００操作中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 3 Then                         '' 状態（3：テスト発信中）
                    ' Only the test-send state offers a choice: Yes sends a stop request and
                    ' reports the result, and No leaves without change.
                    Dim result = MessageBox.Show("テスト発信中です。　終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    Select Case result
                        Case Windows.Forms.DialogResult.Yes
                            ' lan_rqcommand is a single shared slot, so the code waits for any
                            ' earlier request to clear before writing a new one. Join(100) waits
                            ' up to 100 ms on the worker thread, or less if it ends, and this
                            ' blocks the UI thread while waiting.
                            Do While lan_rqcommand <> 0
                                lan_thread.Join(100)
                            Loop
                            ' CInt on the literal gives the integer 30702 as the request code.
                            lan_rqcommand = CInt("30702")
                            ' The worker is taken to be done when lan_rqcommand is back at zero;
                            ' only then is lan_result read.
                            Do While lan_rqcommand <> 0
                                lan_thread.Join(100)
                            Loop
                            ' A result of 0 counts as success; any other value is reported as a
                            ' failure to stop.
                            If lan_result = 0 Then
                                Dim result1 = MessageBox.Show("終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Exit Sub
                            Else
                                Dim result1 = MessageBox.Show("終了できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Exit Sub
                            End If
                        Case Windows.Forms.DialogResult.No
                            Exit Sub
                    End Select
                ElseIf _joutai = 16 Or _joutai = 17 Then        '' 状態（16：通知準備中）（17：通知中）
                    Dim result = MessageBox.Show("通知終了しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                ElseIf _joutai = 18 Then                        '' 状態（18：ダイレクト通知中）
                    Dim result = MessageBox.Show("ダイレクト通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = Windows.Forms.DialogResult.OK Then      '' OKボタンが押された時
                        Exit Sub
                    End If
                End If

                ' In states 5 and 6 no request is sent and control goes straight to the counter
                ' reset and Timer2.
                If _joutai <> 5 And _joutai <> 6 Then           '' 状態（5：連結終了時）（6：連結発信）
                    ' A nonzero _rnkts_joutai asks whether to carry on. Yes continues to the
                    ' request; No leaves with nothing sent.
                    If _rnkts_joutai <> 0 Then
                        Dim result = MessageBox.Show("連結時のエラーが発生しています。通知を継続しますか？", "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                        Select Case result
                            Case Windows.Forms.DialogResult.Yes
                                '何もしない
                            Case Windows.Forms.DialogResult.No
                                Exit Sub
                        End Select
                    End If
                    ' Same rule as initial_base_init: timer_kidou is True only in state 7.
                    If _joutai = 7 Then                         '' 状態（7：通知開始時（全て瞬時に処理を行う））
                        timer_kidou = True      '状態定数(0：タイマー起動可, 1;タイマー起動不可）
                    Else
                        timer_kidou = False
                    End If
                    Do While lan_rqcommand <> 0
                        lan_thread.Join(100)
                    Loop
                    ' sousa_key_menu is set before the request code is posted, so the value is
                    ' already in place when the worker sees the request.
                    sousa_key_menu = 1
                    ' Posts request 10401 after the slot is free, then waits for the worker to
                    ' clear it.
                    lan_rqcommand = CInt("10401")
                    Do While lan_rqcommand <> 0
                        lan_thread.Join(100)
                    Loop

                    ' Result 1401 gets its own message. Any other nonzero result gets a generic
                    ' refusal, and 255 also closes the LAN link through f21 and switches the
                    ' display to logged out.
                    If lan_result = 1401 Then
                        Dim result1 = MessageBox.Show("初期設定を確認してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If lan_result <> 0 Then
                        Dim result1 = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If lan_result = 255 Then
                            f21.lan_close_shori()
                            log_out_dsp_set()
                            Exit Sub
                        Else
                            Exit Sub
                        End If
                    End If
                End If
            End If
        End If
        ' Reached with no LAN session, in states 5 or 6, or after a request that returned 0.
        ' Setting key_menu_pass to 5 blocks further presses until initial_base_init resets it.
        key_menu_cnt = 0
        key_menu_pass = 5
        Timer2.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the first row of the ＰＣ用設定 table into shared display flags, colours and print options.
    ''' An empty table makes Rows(0) throw.
    ''' </summary>
    Public Sub pc_settei_ld()   'ＰＣ用設定 DB読込

        ' The database path is rebuilt on every call from _Application_StartupPath. Fill opens the
        ' connection itself when it is closed.
        f3.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath & "\ＰＣ用設定.mdb"
        f3.ＰＣ用設定Adapter1.Fill(f3.ＰＣ用設定DataSet, "ＰＣ用設定")

        ' Each display flag becomes 1 for any nonzero stored value and 0 otherwise. For example,
        ' an Access Yes stored as -1 gives CInt(-1) <> 0, so the flag is 1.
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報名前表示")) <> 0 Then
            kojin_pc_name = 1
        Else
            kojin_pc_name = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報所属名表示")) <> 0 Then
            kojin_pc_shozoku = 1
        Else
            kojin_pc_shozoku = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ランク表示")) <> 0 Then
            kojin_pc_rank = 1
        Else
            kojin_pc_rank = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ＩＤ番号表示")) <> 0 Then
            kojin_pc_IDno = 1
        Else
            kojin_pc_IDno = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報電話表示")) <> 0 Then
            kojin_pc_tel = 1
        Else
            kojin_pc_tel = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報メール表示")) <> 0 Then
            kojin_pc_mail = 1
        Else
            kojin_pc_mail = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ポケベル表示")) <> 0 Then
            kojin_pc_pokebell = 1
        Else
            kojin_pc_pokebell = 0
        End If
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報住所表示")) <> 0 Then
            kojin_pc_adress = 1
        Else
            kojin_pc_adress = 0
        End If

        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報メモ表示")) <> 0 Then
            kojin_pc_memo = 1
        Else
            kojin_pc_memo = 0
        End If

        ' Copied as stored, with no normalising.
        tsuchi_dsp_menu = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("通知指定")

        Dim text1 As String
        ' A non-empty text is parsed with Val as a Win32 colour in 0x00BBGGRR layout: "255" gives
        ' 255, which is pure red, and non-numeric text gives 0, which is black. Empty text falls
        ' back to ColorTranslator.ToWin32 of a named colour.
        text1 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("ワンタッチボタンＯＦＦ")
        If text1 <> "" Then
            one_touch_off_color = Val(text1)
        Else
            one_touch_off_color = ColorTranslator.ToWin32(System.Drawing.Color.LightBlue)
        End If

        text1 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("ワンタッチボタンＯＮ")
        If text1 <> "" Then
            one_touch_on_color = Val(text1)
        Else
            one_touch_on_color = ColorTranslator.ToWin32(System.Drawing.Color.LightCoral)
        End If
        text1 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別ボタンＯＦＦ")
        If text1 <> "" Then
            jouhou_off_color = Val(text1)
        Else
            jouhou_off_color = ColorTranslator.ToWin32(System.Drawing.Color.LightBlue)
        End If

        text1 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別ボタンＯＮ")
        If text1 <> "" Then
            jouhou_on_color = Val(text1)
        Else
            jouhou_on_color = ColorTranslator.ToWin32(System.Drawing.Color.LightCoral)
        End If
        ' The temporary-change colour falls back to LightPink, unlike the ON and OFF pairs, which
        ' use LightBlue and LightCoral.
        text1 = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別ボタン臨時変更")
        If text1 <> "" Then
            jouhou_rinji_color = Val(text1)
        Else
            jouhou_rinji_color = ColorTranslator.ToWin32(System.Drawing.Color.LightPink)
        End If

        ' Both print settings are copied as stored, without checks.
        heikou_pc_print = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字")
        heikou_inji_gyou = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字行数")
        ' Unlike the integer flags above, this one becomes a Boolean: True for any nonzero stored
        ' value.
        If CInt(f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("メッセージ録再方式")) <> 0 Then
            msg_housiki_sel = True
        Else
            msg_housiki_sel = False
        End If

        ' The dataset is cleared so the next call's Fill starts from an empty table instead of
        ' merging into rows left in the shared f3 dataset.
        f3.ＰＣ用設定DataSet.Clear()
        f3.OleDbConnection1.Close()
    End Sub


    ''' <summary>
    ''' Sets lan_mode to 1 when the first row's ＬＡＮ設定 value is nonzero, else 0. The comparison is
    ''' late-bound on the stored object.
    ''' </summary>
    Public Sub pc_lan_settei_ld()   'ＰＣ用設定 DB読込（ＬＡＮ設定）

        f48.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath & "\ＰＣ用設定.mdb"
        f48.ＬＡＮ設定Adapter1.Fill(f48.LAN_DataSet, "ＬＡＮ設定")

        ' An empty ＬＡＮ設定 table makes Rows(0) throw before lan_mode is set.
        If f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定") <> 0 Then
            lan_mode = 1
        Else
            lan_mode = 0
        End If

        f48.LAN_DataSet.Clear()
        f48.OleDbConnection1.Close()
    End Sub


    ''' <summary>
    ''' Reads three tables from 設定.mdb, each through a different form's connection, adapter and
    ''' dataset. Each block fills, copies its first-row values as stored, clears the dataset and
    ''' closes its connection before the next starts.
    ''' </summary>
    Public Sub ars_settei_ld()   'ａｒｓ－８００  設定 DB読込

        f5.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath & "\設定.mdb"
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

        t_primsg_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
        ninzuu_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限")
        ninzuu_naiyou_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容") '1:応答人数が、2:受電確認 人以上になったら終了
        teisi_set_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止")
        teisi_naiyou_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式") '2:設定時刻になっても、未応答者があったら通知停止
        one_settei_menu = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ")   'true:１対１優先　false:1対多優先
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

        f6.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath & "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

        chakusin_set_menu = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
        c_primsg_set_menu = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用")
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()

        f28.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath & "\設定.mdb"
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")

        t_yesno_set_menu = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定")
        ' The incoming-call YES/NO setting has no column of its own; it always mirrors the notify
        ' setting from the common table.
        c_yesno_set_menu = t_yesno_set_menu
        f28.Kyoutsu_DataSet.Clear()
        f28.OleDbConnection1.Close()
    End Sub

    ''' <summary>
    ''' Loads the device and PC settings, then fills f41's timer dataset. That dataset is left
    ''' filled and its connection is not closed here, unlike the loaders. Security mode is then
    ''' reset to off.
    ''' </summary>
    Public Sub form1_init()
        ars_settei_ld()
        pc_settei_ld()
        f41.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath & "\タイマー.mdb"
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        security_mode = 0
        security_ON = False


    End Sub

    ''' <summary>
    ''' Copies each of 17 data files from the app_file subfolder into the startup folder only when
    ''' it is missing, so existing data is never overwritten. File.Copy throws if a template is
    ''' itself absent, and files after that one are then not restored.
    ''' </summary>
    Public Sub fukugen_initial() 'アプリの必須ファイルが、存在しない場合はコピーする

        'システムプログラム

        If Not System.IO.File.Exists(_Application_StartupPath & "\設定.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\設定.mdb", _
                                        _Application_StartupPath & "\設定.mdb")
        End If

        If Not System.IO.File.Exists(_Application_StartupPath & "\個人情報.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\個人情報.mdb", _
                                        _Application_StartupPath & "\個人情報.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ワンタッチ.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\ワンタッチ.mdb", _
                                        _Application_StartupPath & "\ワンタッチ.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ワンタッチワーク.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\ワンタッチワーク.mdb", _
                                        _Application_StartupPath & "\ワンタッチワーク.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ワンタッチ通知.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\ワンタッチ通知.mdb", _
                                        _Application_StartupPath & "\ワンタッチ通知.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\メール.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\メール.mdb", _
                                        _Application_StartupPath & "\メール.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\マニュアル.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\マニュアル.mdb", _
                                        _Application_StartupPath & "\マニュアル.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ポケベル.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\ポケベル.mdb", _
                                        _Application_StartupPath & "\ポケベル.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\タイマー.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\タイマー.mdb", _
                                        _Application_StartupPath & "\タイマー.mdb")

        End If
        ' The only non-.mdb file restored; it is handled the same way as the databases.
        If Not System.IO.File.Exists(_Application_StartupPath & "\PC2004_00.ars") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\PC2004_00.ars", _
                                        _Application_StartupPath & "\PC2004_00.ars")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ＰＣ用設定.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\ＰＣ用設定.mdb", _
                                        _Application_StartupPath & "\ＰＣ用設定.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\情報別.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\情報別.mdb", _
                                        _Application_StartupPath & "\情報別.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\情報別通知.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\情報別通知.mdb", _
                                        _Application_StartupPath & "\情報別通知.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\通知結果.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\通知結果.mdb", _
                                        _Application_StartupPath & "\通知結果.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\履歴結果.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\履歴結果.mdb", _
                                        _Application_StartupPath & "\履歴結果.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\グループ設定.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\グループ設定.mdb", _
                                        _Application_StartupPath & "\グループ設定.mdb")

        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\個人グループ.mdb") Then
            System.IO.File.Copy(_Application_StartupPath & "\app_file\個人グループ.mdb", _
                                        _Application_StartupPath & "\個人グループ.mdb")

        End If

    End Sub
    ''' <summary>
    ''' Returns 0 when all 17 files exist, otherwise a code from 1 to 17. Each later missing file
    ''' overwrites the code, so the result names the last missing file in check order. For example,
    ''' with 設定.mdb (1) and メール.mdb (6) both absent, the result is 6.
    ''' </summary>
    Public Function data_base_file_chk() As Integer 'アプリの必須ファイルが、存在しない場合はエラーにする

        'システムプログラム
        data_base_file_chk = 0
        If Not System.IO.File.Exists(_Application_StartupPath & "\設定.mdb") Then
            data_base_file_chk = 1
        End If

        If Not System.IO.File.Exists(_Application_StartupPath & "\個人情報.mdb") Then
            data_base_file_chk = 2
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ワンタッチ.mdb") Then
            data_base_file_chk = 3
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ワンタッチワーク.mdb") Then
            data_base_file_chk = 4
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ワンタッチ通知.mdb") Then
            data_base_file_chk = 5
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\メール.mdb") Then
            data_base_file_chk = 6
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\マニュアル.mdb") Then
            data_base_file_chk = 7
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ポケベル.mdb") Then
            data_base_file_chk = 8
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\タイマー.mdb") Then
            data_base_file_chk = 9
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\PC2004_00.ars") Then
            data_base_file_chk = 10
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\ＰＣ用設定.mdb") Then
            data_base_file_chk = 11
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\情報別.mdb") Then
            data_base_file_chk = 12
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\通知結果.mdb") Then
            data_base_file_chk = 13
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\履歴結果.mdb") Then
            data_base_file_chk = 14
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\グループ設定.mdb") Then
            data_base_file_chk = 15
        End If
        If Not System.IO.File.Exists(_Application_StartupPath & "\個人グループ.mdb") Then
            data_base_file_chk = 16
        End If
        ' This file is checked last and gets code 17, although fukugen_initial copies it earlier
        ' in its list.
        If Not System.IO.File.Exists(_Application_StartupPath & "\情報別通知.mdb") Then
            data_base_file_chk = 17
        End If


    End Function
    ''' <summary>
    ''' Sets the status image, the login label and the two action buttons from lan_mode and lan_log,
    ''' fills the two text boxes, and resets the notify button's menu counters.
    ''' </summary>
    Public Sub initial_base_init()
        If lan_mode <> 0 Then
            PictureBox13.Visible = True
            If lan_log <> 0 Then

                Label1.Visible = True
                TextBox4.Visible = True 'lanログインログアウト
                PictureBox6.Enabled = True
                PictureBox4.Enabled = True
                set_pic_image(PictureBox6, _Application_StartupPath & "\bmp\通知OFF.bmp")
                set_pic_image(PictureBox4, _Application_StartupPath & "\bmp\ワンタッチ録音メール有効.jpg")
                set_pic_image(PictureBox13, _Application_StartupPath & "\bmp\接続.jpg")
            Else

                set_pic_image(PictureBox13, _Application_StartupPath & "\bmp\オフライン.jpg")
                ' Update forces an immediate repaint of the offline image rather than waiting for
                ' the next paint message.
                PictureBox13.Update()
            End If
        Else
            PictureBox13.Visible = False
        End If

        ' Covers both no LAN mode and LAN mode without login: the notify and one-touch buttons are
        ' disabled and show their disabled images.
        If Not (lan_mode <> 0 And lan_log <> 0) Then
            Label1.Visible = False
            TextBox4.Visible = False 'lanログインログアウト
            set_pic_image(PictureBox6, _Application_StartupPath & "\bmp\通知無効.bmp")
            set_pic_image(PictureBox4, _Application_StartupPath & "\bmp\ワンタッチ録音メール無効.jpg")
            ' Repaints right away so the disabled look shows before any later work on this thread.
            PictureBox6.Update()
            PictureBox4.Update()
            PictureBox6.Enabled = False
            PictureBox4.Enabled = False
        End If

        TextBox3.Text = app_filename_form
        TextBox2.Text = app_filecal_form
        pass_set_int()
        ' Reopening key_menu_pass at 0 lets the notify button's MouseUp handler pass its
        ' early-exit check again.
        key_menu_pass = 0
        key_menu_cnt = 0
        ' timer_kidou is True only while _joutai is 7, matching the rule in the notify handler.
        If _joutai = 7 Then                         '' 状態（7：通知開始時（全て瞬時に処理を行う））
            timer_kidou = True      '状態定数(0：タイマー起動可, 1;タイマー起動不可）
        Else
            timer_kidou = False
        End If
    End Sub

    ''' <summary>
    ''' Shows the pressed image; set_pic_image releases the image it replaces.
    ''' </summary>
    Private Sub PictureBox4_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox4.MouseDown
        set_pic_image(PictureBox4, _Application_StartupPath & "\bmp\ワンタッチ録音メール押下.jpg")

    End Sub

    ' Shows a new image and releases the one it replaces, so repeated presses keep no handles.
    Private Sub set_pic_image(ByVal pb As PictureBox, ByVal path As String)
        Dim oldImage As Image = pb.Image
        ' Image.FromFile keeps the file open until that image is disposed. If the file is missing
        ' it throws before assignment, so the box keeps its old image.
        pb.Image = Image.FromFile(path)
        ' The old image is disposed only after the new one is assigned, so the box never paints a
        ' disposed image.
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub

End Class
