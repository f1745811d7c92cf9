Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Text
Imports JpnKanaConvHelper

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The clock display. Timer2_Tick writes it on every tick: the offset-corrected time while
    ''' logged in over LAN, and the plain PC clock otherwise. Being Friend WithEvents, its events
    ''' can be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Rises by one on every tick and is not reset in this method.
    ''' </summary>
    Dim dsp_cnt1 As Integer        'タイマー用

    ''' <summary>
    ''' Runs on every tick. It counts dsp_cnt1, refreshes the status bar, counts down lan_time_cnt1
    ''' and keeps the LAN unit in sync. It also shows the time and handles the return from the
    ''' operator menu selected by key_menu_pass.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Incremented first and unconditionally, so ticks that arrive while a dialog opened from
        ' this method is showing are counted too.
        dsp_cnt1 += 1
        ' The status bar is refreshed before any LAN or menu test, so it updates on every tick,
        ' including nested ticks where menu_dousa_stop makes the menu work skip.
        stataus_bar_moni()

        '割り込みタイマー
        If lan_time_cnt1 <> 0 Then
            ' The countdown stops at 0 and never goes negative. For example, lan_time_cnt1 = 3
            ' becomes 2, then 1, then 0 on the third tick, and that same tick already sees 0 in
            ' the routine block below.
            lan_time_cnt1 -= 1
        End If
        ''LAN時更新処理      2019/09/11
        If lan_mode <> 0 Then
            '通知モニタ
            If lan_log <> 0 Then
                '通信更新時通知状態クリア
                If _joutai = 1 Then
                    ' tsuchi_moni_dt_clr is set True when a notification starts below and is
                    ' cleared once _joutai reads 1.
                    tsuchi_moni_dt_clr = False
                End If
                ' ↓　解錠８送信後にタイムアウトしてログアウトした場合　'2020_05_18
                If kekka_menu_chuu = 0 Then
                    ''操作無関係処理
                    Do Until _joutai = 10 OrElse _joutai = 11 OrElse _joutai = 12 OrElse _joutai = 4 OrElse _joutai = 8 OrElse _joutai = 18 OrElse _joutai = 3 OrElse _joutai = 2  '押しっぱなし自動解錠５有りの場合以外は常に更新処理
                        ' The enclosing Do Until is entered only when _joutai is none of 2, 3, 4,
                        ' 8, 10, 11, 12 or 18. A value of 55 in lan_kousin_rq selects the
                        ' read-and-show path, and any other value goes to the expiry test.
                        If lan_kousin_rq = 55 Then    '2020_05_18修正 読込
                            ' While a dialog opened below is showing, ShowDialog runs its own
                            ' message loop and Timer2 keeps ticking, so this method is entered
                            ' again. menu_dousa_stop = 1 makes those nested ticks skip the menu
                            ' work until it is set back to 0.
                            If menu_dousa_stop = 0 Then
                                ' The flag is set before the first wait and before Form107 opens.
                                ' It stays 1 until the closing 10403 request has completed.
                                menu_dousa_stop = 1
                                '
                                Do Until lan_rqcommand = 0
                                    ' Each LAN request first waits for lan_rqcommand to read 0,
                                    ' then writes the new command, then waits again until the LAN
                                    ' thread has taken it and finished. Join(100) serves as a 100
                                    ' ms pause that returns early if the thread ends. The UI
                                    ' thread is blocked for the whole wait.
                                    lan_thread.Join(100)
                                Loop
                                '
                                sousa_key_menu = 8
                                ' sousa_key_menu is set to 8 just before this request is posted,
                                ' and this method does not restore it afterwards.
                                lan_rqcommand = "10401"
                                ' This wait has to finish before lan_result is read, so that the
                                ' test below sees the result of the 10401 request and not an older
                                ' one.
                                Do Until lan_rqcommand = 0
                                    lan_thread.Join(100)
                                Loop
                                ' lan_kousin_rq is cleared only on success. On failure it stays 55
                                ' and the read is tried again on the next tick.
                                If lan_result = 0 Then
                                    '情報画面の表示
                                    Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                                    ' Cleared first so no flag left by an earlier menu reaches
                                    ' Form107.
                                    app_koumoku_sel_rq(0) = 0
                                    ' Slots 1 to 4 are set to 1 and slot 5 to 3. Slots 0, 6 and 7
                                    ' stay 0, as Array.Clear already left them. These are the
                                    ' selections in place when Form107 opens.
                                    app_koumoku_sel_rq(1) = 1
                                    app_koumoku_sel_rq(2) = 1
                                    app_koumoku_sel_rq(3) = 1
                                    app_koumoku_sel_rq(4) = 1
                                    app_koumoku_sel_rq(5) = 3
                                    app_koumoku_sel_rq(6) = 0
                                    app_koumoku_sel_rq(7) = 0
                                    Dim form As New Form107
                                    ' ShowDialog blocks this handler until Form107 closes. A form
                                    ' shown modally is not disposed when it closes, so it is
                                    ' disposed explicitly on the next line.
                                    form.ShowDialog()
                                    form.Dispose()
                                    ' On this path settings are reloaded before the base display
                                    ' is rebuilt. Cases 1 and 4 below call initial_base_init first
                                    ' and ars_settei_ld after it.
                                    ars_settei_ld()
                                    initial_base_init()
                                    lan_kousin_rq = 0
                                End If
                                ' Posted whether or not the read succeeded, and after Form107 has
                                ' closed when it was shown. menu_dousa_stop is still 1 while this
                                ' request runs.
                                lan_rqcommand = "10403"
                                Do Until lan_rqcommand = 0
                                    lan_thread.Join(100)
                                Loop
                                ' Released only after the 10403 wait, so no nested tick can start
                                ' another menu while that request is still in flight.
                                menu_dousa_stop = 0
                            End If
                        Else
                            ' Any other pending request is dropped only once the lan_time_cnt1
                            ' countdown has reached 0.
                            If lan_time_cnt1 = 0 Then
                                ' Example: if lan_kousin_rq holds 7 and lan_time_cnt1 is 2, the
                                ' request survives two more ticks and is cleared on the tick that
                                ' takes the count to 0.
                                lan_kousin_rq = 0
                            End If
                        End If
                        ' Because of Exit Do, the body runs at most once per tick. The Until
                        ' condition therefore acts as a single test on entry, not as a repeat.
                        Exit Do
                    Loop
                    ' One-shot flag: it is cleared before log_out_dsp_set, so the call runs once
                    ' per request.
                    If menu_dsp_clr = 1 Then
                        menu_dsp_clr = 0
                        ' This sits inside the kekka_menu_chuu = 0 branch. A request raised while
                        ' a result menu is open waits and fires on the first tick after
                        ' kekka_menu_chuu returns to 0.
                        Call log_out_dsp_set()
                    End If

                End If
                'ログイン時　時刻表示
                jikoku_tokei = DateAdd(DateInterval.Second, kousei_tokei, Now).ToString("yyyy/MM/dd HH:mm:ss")
                ' Now is shifted by kousei_tokei seconds. For example, kousei_tokei = -30 at
                ' 12:00:30 shows 12:00:00. The "/" in the format is the current culture's date
                ' separator, and HH gives a 24-hour clock.
                TextBox1.Text = jikoku_tokei
            Else
                'ログアウト時　PC時刻
                TextBox1.Text = Now.ToString("yyyy/MM/dd HH:mm:ss")
            End If
        Else
            'ログアウト時　PC時刻
            TextBox1.Text = Now.ToString("yyyy/MM/dd HH:mm:ss")
        End If
        '押しっぱなし自動解錠時　動作停止中にクリアを押した時の復帰処理   2019/05/31
        If key_menu_pass <> 0 Then
            ' Cases 1 to 6 share one pattern. Each waits until key_menu_cnt exceeds 1, leaves if
            ' menu_dousa_stop is already set, holds that flag for the duration, and ends by
            ' rebuilding the display with initial_base_init and pass_dsp.
            Select Case key_menu_pass
                ''サブメニュー4の復帰表示
                Case 1
                    ' key_menu_cnt is 0 when key_menu_pass becomes nonzero and rises by one per
                    ' tick, so counts 0 and 1 are skipped and the work runs from the third tick
                    ' on. key_menu_pass is not cleared in this method, so the branch repeats on
                    ' later ticks while it stays nonzero and menu_dousa_stop is 0.
                    If key_menu_cnt > 1 Then
                        ' Exit Select still reaches the key_menu_cnt increment after the Select.
                        If menu_dousa_stop Then Exit Select
                        ' Set before Form67 opens, so nested ticks reaching this case during the
                        ' dialog leave through Exit Select.
                        menu_dousa_stop = 1
                        ' All slots are zeroed before Form67, so any 1 in slot 2 tested after it
                        ' closes was set while Form67 was open.
                        Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                        Dim form As New Form67
                        form.ShowDialog()
                        form.Dispose()
                        ' The LAN update runs only when settei_henkou is nonzero and the unit is
                        ' logged in over LAN. In every other case control goes straight to
                        ' lan_settei_set.
                        If settei_henkou <> 0 Then
                            If lan_mode <> 0 Then
                                If lan_log <> 0 Then
                                    '　//更新リクエストをＰＣカードに送信する
                                    If app_koumoku_sel_rq(2) = 1 Then
                                        ' Slot 3 takes the value Form67 left in slot 2 before slot
                                        ' 2 is forced to 1 below. It ends up 1 only if slot 2 was
                                        ' 1.
                                        app_koumoku_sel_rq(3) = 1
                                    End If
                                    ' jikoku_tokei is refreshed only on ticks taken while logged
                                    ' in over LAN. This stamp is the corrected time from the
                                    ' latest such tick.
                                    app_filecal_form = jikoku_tokei       '更新用
                                    ' Called with app_filecal_form already holding the time stamp
                                    ' assigned on the previous line.
                                    f18.kousin_file_write()       '更新用(60s)
                                    ' Slots 0, 1 and 2 are 1 when Form106 opens. Slot 3 keeps the
                                    ' copied value, and slots 4 to 7 keep whatever Form67 left.
                                    app_koumoku_sel_rq(2) = 1
                                    app_koumoku_sel_rq(0) = 1
                                    app_koumoku_sel_rq(1) = 1
                                    Dim form2 As New Form106
                                    form2.ShowDialog()
                                    form2.Dispose()
                                    ' On failure settei_henkou stays nonzero, so the update is
                                    ' attempted again the next time this case runs.
                                    If lan_result <> 0 Then
                                        ' The box has only an OK button, and the empty If discards
                                        ' its result, so control continues to lan_settei_set
                                        ' either way.
                                        Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("更新できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        If dr = System.Windows.Forms.DialogResult.OK Then
                                        End If
                                    Else
                                        settei_henkou = 0 '復帰後　設定フラグクリア
                                    End If
                                End If
                            End If
                        End If
                        ' lan_settei_set runs whether or not the update above was attempted or
                        ' succeeded.
                        Call lan_settei_set() ' 2020_06_13ADD
                        ' The closing 10403 request here is posted after lan_settei_set, and only
                        ' while logged in over LAN.
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                lan_rqcommand = "10403" '2020_04_24
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                            End If
                        End If
                        ' Cleared so the routine block does not act on a request left over from
                        ' before the menu.
                        lan_kousin_rq = 0
                        ' Reload order here: base display, ars settings, pc settings, then the
                        ' pass display. The stop flag is released last.
                        initial_base_init()
                        ars_settei_ld()
                        Call pc_settei_ld()
                        Call pass_dsp()
                        menu_dousa_stop = 0
                    End If
                    ''システムビューア中の復帰表示
                Case 2
                    If key_menu_cnt > 1 Then
                        If menu_dousa_stop Then Exit Select
                        ' This extra guard keeps case 2 from starting while case 3, or an earlier
                        ' run of case 2, still holds kekka_menu_chuu.
                        If kekka_menu_chuu Then Exit Select
                        menu_dousa_stop = 1
                        ' While kekka_menu_chuu is nonzero, the routine LAN update block near the
                        ' top of this method is skipped on every tick, including nested ticks
                        ' during Form7.
                        kekka_menu_chuu = 1 '2019　08/26
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                                ' For this result query only slots 1 and 6 are set to 1, unlike
                                ' the slots 1 to 5 set by the routine read at the top of this
                                ' method.
                                app_koumoku_sel_rq(0) = 0
                                app_koumoku_sel_rq(1) = 1
                                app_koumoku_sel_rq(6) = 1
                                Dim form2 As New Form107  '2020_04_08修正
                                form2.ShowDialog()
                                form2.Dispose()
                                ' 9500 differs from other nonzero results only in the message
                                ' shown; both then follow the same path.
                                If lan_result = 9500 Then
                                    ' With OK as the only button, the GoTo is not taken on a
                                    ' normal close. Control falls through to the 10403 wait below
                                    ' and then to kekka_clr, so Form7 opens only when lan_result
                                    ' is 0.
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("通知結果・テスト発信結果がありませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                                    If dr <> System.Windows.Forms.DialogResult.OK Then
                                        GoTo kekka_clr
                                    End If
                                ElseIf lan_result <> 0 Then
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    If dr <> System.Windows.Forms.DialogResult.OK Then
                                        GoTo kekka_clr
                                    End If
                                Else
                                    ' On success, kekka_hyouji sends 10403 before Form7 opens.
                                    GoTo kekka_hyouji
                                End If
                                ' The failure paths post 10403 here and jump to kekka_clr, which
                                ' skips Form7 and the second 10403 at kekka_hyouji.
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                lan_rqcommand = "10403" '2020_04_24
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                GoTo kekka_clr
                            End If
                        End If
' Also reached directly when not logged in over LAN, which is why the LAN test is repeated here.
kekka_hyouji:
                        ' When LAN is off or logged out, the block above is skipped entirely, no
                        ' request is posted, and Form7 opens directly.
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                lan_rqcommand = "10403" '2020_04_24
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                            End If
                        End If
                        ' Form7 runs with kekka_menu_chuu still 1, so the routine LAN block and
                        ' cases 2 and 3 stay blocked until it closes.
                        Dim form As New Form7
                        form.ShowDialog()
                        form.Dispose()
kekka_clr:
                        ' Both the success path after Form7 and every failure path pass through
                        ' here, so kekka_menu_chuu is always returned to 0 before menu_dousa_stop
                        ' is released.
                        kekka_menu_chuu = 0    '  2019/08/20
' Every path that reaches this label rebuilds the display and releases menu_dousa_stop.
kekka_pass:
                        initial_base_init()
                        Call pass_dsp()
                        menu_dousa_stop = 0
                    End If
                    ''アプリケーションの終了復帰表示
                Case 3
                    ' Case 3 takes the same two guards as case 2 and holds both flags while
                    ' app_end_shori runs.
                    If key_menu_cnt > 1 Then
                        If menu_dousa_stop Then Exit Select
                        If kekka_menu_chuu Then Exit Select
                        menu_dousa_stop = 1
                        kekka_menu_chuu = 1 '2019　08/26
                        ' No LAN request is posted in this case. Only the flags are released and
                        ' the display is rebuilt once app_end_shori returns.
                        Call app_end_shori()
                        kekka_menu_chuu = 0    '  2019/08/20
                        initial_base_init()
                        Call pass_dsp()
                        menu_dousa_stop = 0
                    End If

                    ''詳細設定中の復帰表示
                Case 4
                    If key_menu_cnt > 1 Then
                        If menu_dousa_stop Then Exit Select
                        menu_dousa_stop = 1
                        ' Form74 opens first. The 10403 request follows only while logged in over
                        ' LAN.
                        Dim form As New Form74
                        form.ShowDialog()
                        form.Dispose()
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                lan_rqcommand = "10403" '2020_04_24
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                            End If
                        End If
                        ' As in case 1, any pending routine request is dropped. Unlike case 1,
                        ' pc_settei_ld is not called here.
                        lan_kousin_rq = 0
                        initial_base_init()
                        ars_settei_ld()
                        Call pass_dsp()
                        menu_dousa_stop = 0
                    End If
                    ''通知中・モニタ中の復帰表示
                Case 5
                    ' Case 5 has three routes while logged in over LAN. With _joutai 5 or 6 it
                    ' offers monitoring. With timer_kidou set it jumps to the timer launch.
                    ' Otherwise it continues to the notification send. With lan_mode 0 it skips
                    ' straight to that send.
                    If key_menu_cnt > 1 Then
                        If menu_dousa_stop Then Exit Select
                        menu_dousa_stop = 1
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                '監視モニタ
                                If _joutai = 5 Or _joutai = 6 Then
                                    ' Yes leads to the save question when settings were changed,
                                    ' and otherwise straight to tuuti_moni. No falls out of the
                                    ' Select to the GoTo tuuti_end below it.
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("通知モニタしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk)
                                    Select Case dr
                                        Case DialogResult.Yes
                                            '設定変更中の復帰表示
                                            If settei_henkou <> 0 Then
                                                Dim dr1 As System.Windows.Forms.DialogResult = MessageBox.Show("設定内容が変更されています。保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk)
                                                Select Case dr1
                                                    Case DialogResult.Yes
                                                        ' Slot 0 becomes 1 and slot 1 becomes 2 before the
                                                        ' folder choice. Slots 2 to 7 keep their previous
                                                        ' values, because the array is not cleared here.
                                                        app_koumoku_sel_rq(0) = 1
                                                        app_koumoku_sel_rq(1) = 2
                                                        Dim fld As New System.Windows.Forms.FolderBrowserDialog()
                                                        fld.Description = "『保存』フォルダを指定してください。"
                                                        ' The dialog reopens at the last folder that took a
                                                        ' version file. On first use it starts from the
                                                        ' Desktop root.
                                                        If app_filepass_form <> "" Then
                                                            fld.SelectedPath = app_filepass_form
                                                        Else
                                                            fld.RootFolder = System.Environment.SpecialFolder.Desktop
                                                        End If
                                                        ' Cancelling the folder choice abandons both the
                                                        ' save and the monitoring and goes to the closing
                                                        ' request at tuuti_end.
                                                        If fld.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then GoTo tuuti_end
                                                        tensou_folder_name = fld.SelectedPath
                                                        Dim Files() As String
                                                        Dim i As Integer
                                                        Dim int_num As Integer
                                                        Dim fole_num As Integer
                                                        Try
                                                            ' GetFiles acts as a readability probe: a missing or
                                                            ' unreadable folder throws and is reported as not
                                                            ' savable. The loop leaves filename holding the last
                                                            ' path found, or unchanged when the folder is empty.
                                                            Files = System.IO.Directory.GetFiles(tensou_folder_name, "*.*")
                                                            For i = 0 To Files.Length - 1
                                                                filename = Files(i)
                                                            Next i
                                                        Catch
                                                            Dim dr3 As System.Windows.Forms.DialogResult = MessageBox.Show(tensou_folder_name + " へは保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                            If dr3 = System.Windows.Forms.DialogResult.OK Then
                                                                GoTo tuuti_end
                                                            End If
                                                        End Try
                                                        ' A nonzero result from app_sitei_chk refuses the
                                                        ' chosen folder, even though the listing above
                                                        ' succeeded.
                                                        If f18.app_sitei_chk(tensou_folder_name) <> 0 Then
                                                            Dim dr3 As System.Windows.Forms.DialogResult = MessageBox.Show(tensou_folder_name + " へは保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                            If dr3 = System.Windows.Forms.DialogResult.OK Then
                                                                GoTo tuuti_end
                                                            End If
                                                        End If

                                                        '
                                                        If Microsoft.VisualBasic.Left(tensou_folder_name, 1) = "\" Then
                                                            init_kakutei = 1
                                                            int_num = InStrRev(tensou_folder_name, "\", , CompareMethod.Binary)
                                                            fole_num = Len(tensou_folder_name) - int_num
                                                            init_filename = Microsoft.VisualBasic.Mid(tensou_folder_name, int_num + 1, fole_num)
                                                        Else
                                                            Try
                                                                ' Any exception from the drive test is reported as
                                                                ' access denied.
                                                                If f18.IsDriveReady(tensou_folder_name) Then
                                                                    init_kakutei = 1
                                                                Else 'ドライブの準備ができていない時
                                                                    Dim dr3 As System.Windows.Forms.DialogResult = MessageBox.Show(tensou_folder_name + " の準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                    If dr3 = System.Windows.Forms.DialogResult.OK Then
                                                                        GoTo tuuti_end
                                                                    End If
                                                                End If
                                                            Catch ex As Exception
                                                                Dim dr3 As System.Windows.Forms.DialogResult = MessageBox.Show("アクセスが拒否されました。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                If dr3 = System.Windows.Forms.DialogResult.OK Then
                                                                    GoTo tuuti_end
                                                                End If
                                                            End Try
                                                        End If
                                                        ' Directory.Exists returns False here, which
                                                        ' compares equal to 0.
                                                        If System.IO.Directory.Exists(_Application_StartupPath + "\app_file") = 0 Then
                                                            ' The app_file folder under the start-up path is
                                                            ' created if missing, before any copy or
                                                            ' compression.
                                                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\app_file")
                                                        End If
                                                        ' folder_name is the source folder under the
                                                        ' start-up path, and tensousaki_name1 is the chosen
                                                        ' destination. The existence test further down
                                                        ' refers to folder_name.
                                                        folder_name = _Application_StartupPath + "\Ars800V1"
                                                        tensousaki_name1 = tensou_folder_name
                                                        '
                                                        If System.IO.File.Exists(tensou_folder_name + "\ars_apfile.lzh") Then
                                                            Dim dr5 As System.Windows.Forms.DialogResult = MessageBox.Show("同名ファイルが存在します。　上書きしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Asterisk)
                                                            Select Case dr5
                                                                Case System.Windows.Forms.DialogResult.Yes
                                                                    f18.app_delete_dousa(tensousaki_name1)
                                                                    System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
                                                                Case System.Windows.Forms.DialogResult.No
                                                                    GoTo tuuti_moni
                                                            End Select
                                                        End If
                                                        '
                                                        If System.IO.Directory.Exists(folder_name) = 0 Then
                                                            Dim dr4 As System.Windows.Forms.DialogResult = MessageBox.Show(folder_name + "が見つかりませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                            If dr4 = System.Windows.Forms.DialogResult.OK Then
                                                                GoTo tuuti_end
                                                            End If
                                                        Else
                                                            '
                                                            Try
                                                                ' The version file is copied with overwrite set to
                                                                ' True, so an older copy in the destination is
                                                                ' replaced without a prompt.
                                                                System.IO.File.Copy(folder_name + "\app_version_file.txt", tensousaki_name1 + "\app_version_file.txt", True)
                                                            Catch ex As Exception
                                                                Dim dr6 As System.Windows.Forms.DialogResult = MessageBox.Show("保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                If dr6 = System.Windows.Forms.DialogResult.OK Then
                                                                    GoTo tuuti_end
                                                                End If
                                                            End Try
                                                            ' The folder is remembered as soon as the version
                                                            ' file copies, so the next folder dialog opens here
                                                            ' even if a later step fails.
                                                            app_filepass_form = tensousaki_name1

                                                            '2019_05/24
                                                            '保存先のメモリー容量を調査
                                                            Dim size_size1 As Integer
                                                            Dim objFso As Object
                                                            Dim drive_name As String
                                                            Dim Hozon_memory_size As String
                                                            ' FreeSpace is in bytes, so app_size_keisan must
                                                            ' return bytes for this comparison to hold. Format
                                                            ' turns the free space into a string and Val reads
                                                            ' it back as a number.
                                                            size_size1 = f18.app_size_keisan(_Application_StartupPath)
                                                            ' The FileSystemObject is created late-bound through
                                                            ' COM, so GetDriveName and the free-space lookup are
                                                            ' resolved at run time. For a UNC destination,
                                                            ' GetDriveName returns the server and share part.
                                                            objFso = CreateObject("Scripting.FileSystemObject")
                                                            drive_name = objFso.GetDriveName(tensousaki_name1)
                                                            Hozon_memory_size = Format(objFso.Getdrive(drive_name).freespace)
                                                            ' Example: if app_size_keisan returns 5000000 and
                                                            ' the drive has 4000000 bytes free, the save stops
                                                            ' here with the capacity message.
                                                            If size_size1 > Val(Hozon_memory_size) Then
                                                                Dim dr7 As System.Windows.Forms.DialogResult = MessageBox.Show("保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                                                If dr7 = System.Windows.Forms.DialogResult.OK Then
                                                                    GoTo tuuti_end
                                                                End If
                                                            End If
                                                            '-------------
                                                            int_num = InStrRev(tensousaki_name1, "\", , CompareMethod.Binary)
                                                            fole_num = Len(tensousaki_name1) - int_num
                                                            init_filename = Microsoft.VisualBasic.Mid(tensousaki_name1, int_num + 1, fole_num)
                                                            ' Form106 opens before compression starts, with the
                                                            ' slot values set above.
                                                            Dim form2 As New Form106
                                                            form2.ShowDialog()
                                                            form2.Dispose()
                                                            ' settei_henkou is cleared and the name and time are
                                                            ' recorded only when compression succeeds. On
                                                            ' failure, OK leaves via tuuti_end, while Cancel
                                                            ' goes on to clear the work folder and then to
                                                            ' monitoring.
                                                            If f18.file_compress(tensou_folder_name + "\ars_apfile.lzh", tensousaki_name1) Then
                                                                app_filename_form = init_filename
                                                                ' CStr turns the last write time of the "file"
                                                                ' subfolder into text using the current culture's
                                                                ' date format.
                                                                app_filecal_form = CStr(System.IO.Directory.GetLastWriteTime(tensousaki_name1 + "\file"))  '復帰後に必要
                                                                settei_henkou = 0 '保存後　設定フラグクリア
                                                            Else
                                                                Dim dr8 As DialogResult
                                                                dr8 = MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                                                                If dr8 = System.Windows.Forms.DialogResult.OK Then
                                                                    GoTo tuuti_end
                                                                End If
                                                            End If
                                                            ' The work folder is deleted with the retry count
                                                            ' and interval from g_pcsoft_ini before it is
                                                            ' recreated below.
                                                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                                                ' If the work folder cannot be deleted, End stops
                                                                ' the process at once. Form closing events and
                                                                ' Finally blocks do not run.
                                                                If form1_dsp.delete_directory(_Application_StartupPath & "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                                                    '★ファイル削除エラーが発生した場合、強制終了 2018_03_05
                                                                    End
                                                                End If
                                                            End If
                                                            '
                                                            Do
                                                            Loop Until System.IO.Directory.Exists(_Application_StartupPath & "\work") = 0
                                                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
                                                        End If
                                                    ' Declining the save leaves settei_henkou unchanged
                                                    ' and continues to tuuti_moni.
                                                    Case DialogResult.No
                                                End Select
                                            End If
' Reached after a save, after declining it, after declining the overwrite, or when nothing was
' changed. _joutai is read again after the dialogs above.
tuuti_moni:
                                            ' _joutai is tested again here. If it left 5 and 6
                                            ' during the dialogs, the attempt ends with the
                                            ' "cannot monitor" message.
                                            If _joutai = 5 Or _joutai = 6 Then
                                                ' Both tsuchi_kidou and tsuuchi_kidou are set before
                                                ' Form125 opens. Neither is reset in this case.
                                                tsuchi_kidou = 3
                                                tsuuchi_kidou = 1
                                                ' The wait cursor stays for the whole Form125 dialog
                                                ' and is restored before lan_result is checked.
                                                Me.Cursor = Cursors.WaitCursor
                                                Dim form As New Form125
                                                form.ShowDialog()
                                                form.Dispose()
                                                Me.Cursor = Cursors.Default
                                                ' Form127 opens only when Form125 left lan_result at
                                                ' 0. Any other result falls through to the "cannot
                                                ' monitor" message.
                                                If lan_result = 0 Then
                                                    Dim form2 As New Form127
                                                    form2.ShowDialog()
                                                    form2.Dispose()
                                                    GoTo tuuti_end
                                                End If
                                            End If

                                            ' Reached when _joutai no longer reads 5 or 6, or when
                                            ' Form125 ended with a nonzero lan_result.
                                            Dim dr2 As System.Windows.Forms.DialogResult = MessageBox.Show("通知モニタできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            If dr2 = System.Windows.Forms.DialogResult.OK Then
                                                GoTo tuuti_end
                                            End If
                                        ' Choosing No at the monitoring question goes to
                                        ' tuuti_end.
                                        Case DialogResult.No
                                    End Select
                                    GoTo tuuti_end
                                End If
                                '通信タイマーモニター
                                If timer_kidou Then
                                    Do Until lan_rqcommand = 0        'LANリクエスト要求
                                        lan_thread.Join(100)
                                    Loop
                                    ' The timer route posts 40505 and then polls for completion
                                    ' every 10 ms, not 100 ms.
                                    lan_rqcommand = "40505" '2020_05_23
                                    Do Until lan_rqcommand = 0        'LANリクエスト要求
                                        lan_thread.Join(10)
                                    Loop

                                    ' A timer_no of 0 is mapped to 11, and any other value is
                                    ' copied. For example, 3 gives 3 and 0 gives 11.
                                    If timer_no = 0 Then
                                        timer_kakutei_no = 11
                                    Else
                                        timer_kakutei_no = timer_no
                                    End If
                                    ' This jump skips the 10202 request and the menu Select.
                                    ' Because timer_kidou is set, tuutikidou also skips the Form88
                                    ' check and opens Form128 directly.
                                    GoTo tuutikidou
                                End If
                            Else
                                ' tuuti_end sends no request on this path because lan_log is 0.
                                Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("ログアウト中です。 通知できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                GoTo tuuti_end
                            End If
                        End If
                        '情報発信操作！！
                        tsuchi_kidou = 2 '通知中に遷移はしてはいけない　lanの時　2019/05/13
                        tsuchi_moni_dt_clr = True
                        'ボイスマルチシステム制御情報リクエスト
                        Do Until lan_rqcommand = 0        'LANリクエスト要求
                            lan_thread.Join(100)
                        Loop
                        ' No notification screen opens unless this request ends with lan_result 0.
                        lan_rqcommand = "10202" '2020_04_24
                        Do Until lan_rqcommand = 0        'LANリクエスト要求
                            lan_thread.Join(10)
                        Loop
                        ' A failed 10202 request ends at tuuti_end, so no notification screen
                        ' opens but the 10403 request is still sent while logged in.
                        If lan_result <> 0 Then
                            Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("通知の画面が開けません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If dr = System.Windows.Forms.DialogResult.OK Then
                                GoTo tuuti_end
                            End If
                        End If
                        ' tsuchi_dsp_menu picks the notification screen. Cases 1 to 3 first check
                        ' that the needed registrations exist, then run the Form88 check, then
                        ' open their own form.
                        Select Case tsuchi_dsp_menu
                            Case 0  '一斉通知
                                ' The broadcast screen opens with no registration check and no
                                ' Form88 step, unlike the other kinds.
                                Dim form As New Form66
                                form.ShowDialog()
                                form.Dispose()
                                ' cancel_rq = 0 jumps to tuutipass, past tuuti_end. The 10403
                                ' request is therefore sent only on the cancel and error paths,
                                ' not after a notification screen closes normally.
                                If cancel_rq = 0 Then
                                    GoTo tuutipass
                                End If
                                GoTo tuuti_end
                            Case 1  'グループ通知
                                ' Without group registrations, the OK-only message leads to
                                ' tuuti_end.
                                If f51.group_kojin_suu_keisan() Then
                                    ' Form88 runs first with fugouri_mode. A nonzero chekc_result
                                    ' abandons the notification before tsuuchi_mode is set to the
                                    ' same value.
                                    fugouri_mode = 14
                                    Dim form As New Form88
                                    form.ShowDialog()
                                    form.Dispose()
                                    If chekc_result Then
                                        GoTo tuuti_end
                                    End If
                                    tsuuchi_mode = 14
                                    Dim form2 As New Form24
                                    form2.ShowDialog()
                                    form2.Dispose()
                                    If cancel_rq = 0 Then
                                        GoTo tuutipass
                                    End If
                                Else
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("グループの登録がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    If dr = System.Windows.Forms.DialogResult.OK Then
                                        GoTo tuuti_end
                                    End If
                                End If
                                GoTo tuuti_end
                            Case 2  'ワンタッチ通知
                                ' The one-touch route follows the group route with mode 13 and
                                ' Form17 in place of mode 14 and Form24.
                                If f51.one_touroku_chk() Then
                                    fugouri_mode = 13
                                    Dim form As New Form88
                                    form.ShowDialog()
                                    form.Dispose()
                                    If chekc_result Then
                                        GoTo tuuti_end
                                    End If

                                    tsuuchi_mode = 13
                                    Dim form2 As New Form17
                                    form2.ShowDialog()
                                    form2.Dispose()
                                    If cancel_rq = 0 Then
                                        GoTo tuutipass
                                    End If
                                Else
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("ワンタッチの設定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    If dr = System.Windows.Forms.DialogResult.OK Then
                                        GoTo tuuti_end
                                    End If
                                End If
                                GoTo tuuti_end
                            Case 3  '情報別通知
                                ' Each check returns a number; the notification proceeds when the
                                ' sum over groups 1 to 6 is nonzero.
                                If f51.jouhou_group_suu_chk(1) + f51.jouhou_group_suu_chk(2) + f51.jouhou_group_suu_chk(3) + f51.jouhou_group_suu_chk(4) + f51.jouhou_group_suu_chk(5) + f51.jouhou_group_suu_chk(6) Then
                                    fugouri_mode = 2 '情報別
                                    Dim form As New Form88
                                    form.ShowDialog()
                                    form.Dispose()
                                    If chekc_result Then      '選択中の削除確認
                                        GoTo tuuti_end
                                    End If
                                    tsuuchi_mode = 2 '情報別
                                    Dim form2 As New Form56
                                    form2.ShowDialog()
                                    form2.Dispose()
                                    If cancel_rq = 0 Then
                                        GoTo tuutipass
                                    End If
                                Else
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("情報別通知の設定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                    If dr = System.Windows.Forms.DialogResult.OK Then
                                        GoTo tuuti_end
                                    End If
                                End If
                                GoTo tuuti_end
                            ' Falls out of the Select to tuutikidou.
                            Case 4  'タイマー通知
                            Case Else
                                ' Any value outside 0 to 4 shows nothing and goes to the closing
                                ' request.
                                GoTo tuuti_end
                        End Select
tuutikidou:
                        If Not timer_kidou Then             '通知起動処理
                            ' With no timer running, a timer notification needs saved timer
                            ' settings and the Form88 check, like the other kinds.
                            If f51.timer_s_check() = 0 Then
                                Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("タイマー通知の設定がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                GoTo tuuti_end
                            End If
                            fugouri_mode = 3 'タイマー通知
                            Dim form2 As New Form88
                            form2.ShowDialog()
                            form2.Dispose()
                            If chekc_result Then
                                GoTo tuuti_end
                            End If
                        End If
                        ' Form128 opens for the timer route, either from case 4 of the menu Select
                        ' or from the timer_kidou jump. Afterwards control falls into tuuti_end,
                        ' so 10403 follows.
                        Dim form3 As New Form128
                        form3.ShowDialog()
                        form3.Dispose()
tuuti_end:
                        ' tuuti_end is reached after Form128 closes and on every cancel and error
                        ' path of case 5. The request is sent only while logged in over LAN.
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                lan_rqcommand = "10403"
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                            End If
                        End If
tuutipass:
                        ' Both tuuti_end and the tuutipass jumps end here, so every route through
                        ' case 5 rebuilds the display and releases menu_dousa_stop.
                        initial_base_init()
                        Call pass_dsp()
                        menu_dousa_stop = 0
                    End If

                    ''システムビューアの表示
                Case 6
                    If key_menu_cnt > 1 Then

                        ' Case 6 lacks the kekka_menu_chuu guard, so it can start while that flag
                        ' is set.
                        If menu_dousa_stop Then Exit Select
                        menu_dousa_stop = 1
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                '監視モニタ
                                If _joutai = 5 Or _joutai = 6 Then
                                    ' While notifying, only the message is shown. Control then
                                    ' continues to the 10403 request below.
                                    Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("通知中です。 操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    If dr = System.Windows.Forms.DialogResult.OK Then
                                    End If
                                Else
                                    ' tsuchi_kidou is set to 2 before Form94 and is not reset in
                                    ' this case.
                                    tsuchi_kidou = 2                        '2020_01_07
                                    Dim form As New Form94
                                    form.ShowDialog()
                                    form.Dispose()
                                    ' Unlike the notification menus, cancel_rq = 0 here leaves
                                    ' without sending anything, including 10403. The
                                    ' broadcast-stop request is sent only when cancel_rq is
                                    ' nonzero.
                                    If cancel_rq = 0 Then
                                        GoTo page_esc
                                    End If
                                    ' The wait cursor covers the 20404 request and the file write,
                                    ' and is reset before the closing request.
                                    Me.Cursor = Cursors.WaitCursor
                                    '一斉送信（状態照会停止）
                                    Do Until lan_rqcommand = 0        'LANリクエスト要求
                                        lan_thread.Join(100)
                                    Loop
                                    ' lan_ch_no is assigned after lan_rqcommand has been written
                                    ' and before the completion wait starts.
                                    lan_rqcommand = "20404" '2020_05_20
                                    ' CStr(CByte(76)) yields the text "76".
                                    lan_ch_no = CStr(CByte(76))
                                    Do Until lan_rqcommand = 0        'LANリクエスト要求
                                        lan_thread.Join(100)
                                    Loop
                                    ' Overwrites one_time.txt (append False) with a single "0"
                                    ' line in the system ANSI code page.
                                    Dim sw As New IO.StreamWriter((_Application_StartupPath + "\Ars800V1\message\onerec\one_time.txt"), False, System.Text.Encoding.Default)
                                    sw.WriteLine("0")
                                    sw.Close()
                                    Me.Cursor = Cursors.Default
                                End If
                            Else
                                ' When logged out, only the message is shown. The 10403 block
                                ' below is skipped because lan_log is 0, and control reaches
                                ' page_esc.
                                Dim dr As System.Windows.Forms.DialogResult = MessageBox.Show("ログアウト中です。 通知できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            End If
                        End If
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                                lan_rqcommand = "10403" '2020_04_24
                                Do Until lan_rqcommand = 0        'LANリクエスト要求
                                    lan_thread.Join(100)
                                Loop
                            End If
                        End If
page_esc:
                        ' page_esc is reached directly when cancel_rq is 0, and by falling through
                        ' on every other path of case 6.
                        initial_base_init()
                        Call pass_dsp()
                        menu_dousa_stop = 0
                    End If
                ' An unknown key_menu_pass value resets the count and leaves the method before the
                ' increment.
                Case Else
                    key_menu_cnt = 0
                    Exit Sub
            End Select
            ' Reached after every case 1 to 6, including nested ticks that leave through Exit
            ' Select. The count therefore keeps rising while a dialog from this method is open.
            key_menu_cnt += 1
        Else
            ' Reset so that the next nonzero key_menu_pass again waits two ticks.
            key_menu_cnt = 0
        End If
    End Sub
End Class
