''' <summary>
''' Drives a line-monitor screen that shows per-line status for up to three devices of twelve lines
''' each, and switches a speaker monitor for one chosen line on and off. Form load builds three
''' 12-row ListViews and the device and line combos from souchi_select_menu, then starts a
''' background thread running speaker_moni, which loops with a 100 ms sleep. That loop runs a small
''' state machine held in kaisen_moni (2 off, 1 on) and kaisen_cnt (0 idle, 1 to 3 steps). It
''' exchanges requests through lan_rqcommand, calls LineMoni.dll for playback, and repaints rows
''' whose kaisen_result flag is set. Control changes from that thread go through Me.Invoke to
''' dataset_form, with arguments passed in the thread_* fields. Button1 only arms the sequence by
''' setting kaisen_cnt to 1, and closing the form stops monitoring and aborts the thread.
''' </summary>
Public Class Form131
    'rev3.30 バッファリング中非表示中（ON）でダイアログが表示されるバグを訂正 2013/07/31
    'rev3.50 WindowsXP以降 2014/02/01
    '「スレッド間操作が無効。」訂正 2015/05/26
    'rev3.60 クライアント接続時のCPU負荷対策
    'declare関数定義
    Private Declare Function ulaw2linear Lib "WaveConvert.dll" (ByVal u_val As Byte) As Integer
    Private Declare Auto Function wifGetData Lib "WaveIF.ocx" Alias "wifGetDataAny" (ByVal pDest As Byte(), ByVal pSrc As Integer, ByVal nLen As Integer) As Integer
    'RK010710 回線モニタスピーカーボリューム取得
    Private Declare Auto Function waveOutGetVolume Lib "winmm.dll" Alias "waveOutGetVolume" (ByVal uDeviceID As Integer, ByRef lpdwVolume As Integer) As Integer
    ''' <summary>
    ''' Returns the number of waveOut devices. speaker_moni uses the count directly as an If
    ''' condition, so any nonzero count counts as True, and zero leads to the same device-open error
    ''' path as a failed PlayStart.
    ''' </summary>
    Private Declare Function waveOutGetNumDevs Lib "winmm.dll" () As Integer
    ''' <summary>
    ''' dwVolume packs two 16-bit levels: the low word is the left channel and the high word the
    ''' right. vol_set builds that packed value, and the off sequence writes master_dwVolume back
    ''' through this call.
    ''' </summary>
    Private Declare Auto Function waveOutSetVolume Lib "winmm.dll" (ByVal uDeviceID As Integer, ByVal dwVolume As Integer) As Integer
    'LineMoniaフォルダ_追加below_20130219
    Private Declare Function PlayStart Lib "LineMoni.dll" Alias "Play" () As Boolean
    ''' <summary>
    ''' Called both in step 2 of the worker's off sequence and from moni_end_shori when the form
    ''' closes while monitoring is on.
    ''' </summary>
    Private Declare Sub PlayStop Lib "LineMoni.dll" Alias "Stop" ()
    ''' <summary>
    ''' Its return value is the device identifier given to waveOutGetVolume and waveOutSetVolume.
    ''' Every volume read or write in this form therefore targets the playback opened by PlayStart.
    ''' </summary>
    Private Declare Function WavOutHandle Lib "LineMoni.dll" Alias "WaveOutHandle" () As Integer
    ''' <summary>
    ''' Gates volume writes: TrackBar1_Scroll and step 1 of the off sequence only change the level
    ''' while this reports True.
    ''' </summary>
    Private Declare Function IsOpen Lib "LineMoni.dll" () As Boolean
    'LineMoniaフォルダ_追加above_20130219


    Dim kaisen_dsp_kinsi As Integer

    'RK010710 回線モニタスピーカーボリューム保持
    Dim moni_Volume As Integer
    '変数定義
    Dim fform85 As Form85
    ''' <summary>
    ''' Bound to dataset_form. speaker_moni and the souchiN_moni helpers pass it to Me.Invoke so
    ''' that control changes run on the UI thread. Invoke blocks the worker until dataset_form has
    ''' returned.
    ''' </summary>
    Private thread_form_dlg As thread_form_delegate = AddressOf dataset_form
    ''' <summary>
    ''' Each member selects one Case in dataset_form. The SOUCHIn_MONI codes repaint one ListView
    ''' row, the TSUUWA_SHUURYOU codes show or hide the stop-in-progress labels, and the rest set
    ''' button text or Enabled states.
    ''' </summary>
    Private Enum THREAD_OPERATE_ID
        BUTTON1_TEXT
        TRACKBAR1_ENABLED
        TRACKBAR1_VALUE_SET
        WAVE_RESTART
        WAVE_RQ_SENDT
        CONTROLS_INIT
        CONTROLS_ENABLE_TRUE
        CONTROLS_ENABLE_FALSE
        BUTTON_ENABLE_TRUE
        BUTTON_ENABLE_FALSE
        COMBOBOX_ENABLE_TRUE
        COMBOBOX_ENABLE_FALSE
        SOUCHI1_MONI
        SOUCHI2_MONI
        SOUCHI3_MONI
        TSUUWA_SHUURYOU_WAIT
        TSUUWA_SHUURYOU_NOW
        TSUUWA_SHUURYOU_CANCEL
        [MAX]
    End Enum
    ''' <summary>
    ''' These fields act as mailboxes for dataset_form: the worker writes thread_id and, for some
    ''' codes, thread_bool, thread_str or thread_int1, then calls Invoke. Because Invoke is
    ''' synchronous, the UI thread reads each value before the worker can overwrite it for the next
    ''' call.
    ''' </summary>
    Dim thread_id As Integer
    Dim thread_bool As Boolean
    Dim thread_str As String
    Dim thread_int1 As Integer
    ''' <summary>
    ''' The parameter is an Integer, so the THREAD_OPERATE_ID members convert implicitly when passed
    ''' as thread_id.
    ''' </summary>
    Public Delegate Sub thread_form_delegate(thread_id As Integer)

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before Form131_Load
    ''' touches the ListViews, combos or TrackBar1.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　画面Load処理
    '　引数　：　なし 
    '　戻値　：　なし 
    '
    '　機能説明　：　「回線モニタ画面」を起動時の各種初期設定を行う
    '　備考　：
    '-----------------------------------------------------------------------------
    Private Sub Form131_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '初期設定
        Me.ListView6.Items.Clear()
        ' The lists are emptied before the souchiN_int_moni calls below append their twelve rows,
        ' so a reload does not double the rows.
        Me.ListView2.Items.Clear()
        Me.ListView3.Items.Clear()

        'スピーカーボリューム初期位置設定
        Me.TrackBar1.Maximum = 10 'max=標準 
        Me.TrackBar1.Minimum = 0
        ' Positions 0 to 10 map in vol_set to 0 to 65530 per channel, in steps of 6553. The
        ' starting value 3 gives 19659, or 0x4CCB.
        Me.TrackBar1.Value = 3 '初期位置は標準位置
        ' Each call appends twelve empty rows. The row index equals the line offset within its
        ' device, so thread_souchiN_moni can address rows 0 to 11 directly.
        Call souchi1_int_moni()
        Call souchi2_int_moni()
        Call souchi3_int_moni()

        kaisen_dsp_kinsi = 0
        ' kaisen_cnt 0 with kaisen_moni 2 puts the state machine in its idle, monitor-off state.
        ' The button caption set next matches that state.
        kaisen_cnt = 0
        Me.Button1.Text = "モニタＯＦＦ"
        kaisen_moni = 2

        ' The three stop-in-progress labels stay hidden until speaker_moni sees _joutai 16 or 17.
        Me.Label75.Visible = False
        Me.Label74.Visible = False
        Me.Label64.Visible = False

        Me.ComboBox2.Items.Clear()

        Me.ComboBox1.Items.Clear()
        kaisen_select = 0

        '回線モニタする装置番号、回線番号の選択肢を準備する
        If (souchi_select_menu(0, 0) <> 0) Or (souchi_select_menu(0, 1) <> 0) Or (souchi_select_menu(0, 2) <> 0) Then
            Me.ComboBox2.Items.Add("　装置１")
            '抜けのない回線で初期値を設定する
            If souchi_select_menu(0, 0) <> 0 Then
                kaisen_select = 1
            Else
                If (souchi_select_menu(0, 1) <> 0) Then
                    kaisen_select = 5
                Else
                    If (souchi_select_menu(0, 2) <> 0) Then
                        kaisen_select = 9
                    End If
                End If
            End If
            '１セグメント毎でリストをセットする
            If (souchi_select_menu(0, 0) <> 0) Then
                kaisen_result(0) = 1
                kaisen_result(1) = 1
                kaisen_result(2) = 1
                kaisen_result(3) = 1

                Me.ComboBox1.Items.Add("　回線　１")
                Me.ComboBox1.Items.Add("　回線　２")
                Me.ComboBox1.Items.Add("　回線　３")
                Me.ComboBox1.Items.Add("　回線　４")
            End If
            If (souchi_select_menu(0, 1) <> 0) Then
                kaisen_result(4) = 1
                kaisen_result(5) = 1
                kaisen_result(6) = 1
                kaisen_result(7) = 1

                Me.ComboBox1.Items.Add("　回線　５")
                Me.ComboBox1.Items.Add("　回線　６")
                Me.ComboBox1.Items.Add("　回線　７")
                Me.ComboBox1.Items.Add("　回線　８")
            End If
            If (souchi_select_menu(0, 2) <> 0) Then
                kaisen_result(8) = 1
                kaisen_result(9) = 1
                kaisen_result(10) = 1
                kaisen_result(11) = 1

                Me.ComboBox1.Items.Add("　回線　９")
                Me.ComboBox1.Items.Add("　回線１０")
                Me.ComboBox1.Items.Add("　回線１１")
                Me.ComboBox1.Items.Add("　回線１２")
            End If
        End If

        ' Device 2 lines go into ComboBox1 only when device 1 added none, that is, when
        ' kaisen_select is still 0. This keeps the line list matched to the first device in
        ' ComboBox2. In that case the inner checks leave kaisen_select at the start of the last
        ' enabled group; for example, groups 0 and 2 give 13 and then 21.
        If (souchi_select_menu(1, 0) <> 0) Or (souchi_select_menu(1, 1) <> 0) Or (souchi_select_menu(1, 2) <> 0) Then
            Me.ComboBox2.Items.Add("　装置２")
            '抜けのない回線で初期値を設定する
            If kaisen_select = 0 Then
                '１セグメント毎でリストをセットする
                If (souchi_select_menu(1, 0) <> 0) Then
                    kaisen_select = 13

                    Me.ComboBox1.Items.Add("　回線　１")
                    Me.ComboBox1.Items.Add("　回線　２")
                    Me.ComboBox1.Items.Add("　回線　３")
                    Me.ComboBox1.Items.Add("　回線　４")
                End If
                If (souchi_select_menu(1, 1) <> 0) Then
                    kaisen_select = 17

                    Me.ComboBox1.Items.Add("　回線　５")
                    Me.ComboBox1.Items.Add("　回線　６")
                    Me.ComboBox1.Items.Add("　回線　７")
                    Me.ComboBox1.Items.Add("　回線　８")
                End If
                If (souchi_select_menu(1, 2) <> 0) Then
                    kaisen_select = 21

                    Me.ComboBox1.Items.Add("　回線　９")
                    Me.ComboBox1.Items.Add("　回線１０")
                    Me.ComboBox1.Items.Add("　回線１１")
                    Me.ComboBox1.Items.Add("　回線１２")
                End If
            End If
            '１セグメント毎でリストをセットする
            If (souchi_select_menu(1, 0) <> 0) Then
                '抜けのない回線で初期値を設定する
                If kaisen_select = 0 Then
                    kaisen_select = 13
                End If
            Else
                If (souchi_select_menu(1, 1) <> 0) Then
                    '抜けのない回線で初期値を設定する
                    If kaisen_select = 0 Then
                        kaisen_select = 17
                    End If
                Else
                    If (souchi_select_menu(1, 2) <> 0) Then
                        '抜けのない回線で初期値を設定する
                        If kaisen_select = 0 Then
                            kaisen_select = 21
                        End If
                    End If
                End If
            End If

            ' The repaint flags for device 2 use kaisen_result indexes 12 to 23, the same offset
            ' of 12 that thread_souchi2_moni adds.
            If (souchi_select_menu(1, 0) <> 0) Then
                kaisen_result(12) = 1
                kaisen_result(13) = 1
                kaisen_result(14) = 1
                kaisen_result(15) = 1

            End If
            If (souchi_select_menu(1, 1) <> 0) Then
                kaisen_result(16) = 1
                kaisen_result(17) = 1
                kaisen_result(18) = 1
                kaisen_result(19) = 1

            End If
            If (souchi_select_menu(1, 2) <> 0) Then
                kaisen_result(20) = 1
                kaisen_result(21) = 1
                kaisen_result(22) = 1
                kaisen_result(23) = 1

            End If
        End If

        ' Device 3 mirrors device 2, with kaisen_select starts 25, 29 and 33 and kaisen_result
        ' indexes 24 to 35.
        If (souchi_select_menu(2, 0) <> 0) Or (souchi_select_menu(2, 1) <> 0) Or (souchi_select_menu(2, 2) <> 0) Then
            Me.ComboBox2.Items.Add("　装置３")
            '抜けのない回線で初期値を設定する
            If kaisen_select = 0 Then
                '１セグメント毎でリストをセットする
                If (souchi_select_menu(2, 0) <> 0) Then
                    kaisen_select = 25

                    Me.ComboBox1.Items.Add("　回線　１")
                    Me.ComboBox1.Items.Add("　回線　２")
                    Me.ComboBox1.Items.Add("　回線　３")
                    Me.ComboBox1.Items.Add("　回線　４")
                End If
                If (souchi_select_menu(2, 1) <> 0) Then
                    kaisen_select = 29

                    Me.ComboBox1.Items.Add("　回線　５")
                    Me.ComboBox1.Items.Add("　回線　６")
                    Me.ComboBox1.Items.Add("　回線　７")
                    Me.ComboBox1.Items.Add("　回線　８")
                End If
                If (souchi_select_menu(2, 2) <> 0) Then
                    kaisen_select = 33

                    Me.ComboBox1.Items.Add("　回線　９")
                    Me.ComboBox1.Items.Add("　回線１０")
                    Me.ComboBox1.Items.Add("　回線１１")
                    Me.ComboBox1.Items.Add("　回線１２")
                End If
            End If
            '１セグメント毎でリストをセットする
            If (souchi_select_menu(2, 0) <> 0) Then
                '抜けのない回線で初期値を設定する
                If kaisen_select = 0 Then
                    kaisen_select = 25
                End If
            Else
                If (souchi_select_menu(2, 1) <> 0) Then
                    '抜けのない回線で初期値を設定する
                    If kaisen_select = 0 Then
                        kaisen_select = 29
                    End If
                Else
                    If (souchi_select_menu(2, 2) <> 0) Then
                        '抜けのない回線で初期値を設定する
                        If kaisen_select = 0 Then
                            kaisen_select = 33
                        End If
                    End If
                End If
            End If

            If (souchi_select_menu(2, 0) <> 0) Then
                kaisen_result(24) = 1
                kaisen_result(25) = 1

                kaisen_result(26) = 1
                kaisen_result(27) = 1
            End If
            If (souchi_select_menu(2, 1) <> 0) Then
                kaisen_result(28) = 1
                kaisen_result(29) = 1

                kaisen_result(30) = 1
                kaisen_result(31) = 1
            End If
            If (souchi_select_menu(2, 2) <> 0) Then
                kaisen_result(32) = 1
                kaisen_result(33) = 1
                kaisen_result(34) = 1
                kaisen_result(35) = 1

            End If
        End If

        ' Both combos need at least one entry here, since setting SelectedIndex to 0 on an empty
        ' list throws ArgumentOutOfRangeException. Setting ComboBox1 first raises
        ' SelectedIndexChanged while ComboBox2 has no selection yet, so kaisen_no_set briefly
        ' leaves kaisen_select at 0.
        Me.ComboBox1.SelectedIndex = 0
        ' Changing the index from code does not raise SelectionChangeCommitted, so
        ' kaisen_sentaku_dsp does not run here. The explicit kaisen_no_set below is what settles
        ' kaisen_select.
        Me.ComboBox2.SelectedIndex = 0

        '選択された回線番号をセットする
        Call kaisen_no_set()

        ' These flags and the read and write counters are cleared before the thread starts, so its
        ' first pass begins from zero.
        f_moni_dsp_kinsi = False
        msg_lan_kinsi_rq = 0
        msg_lan_kinsi_rq1 = 0
        tsuuchi_kaisen_Pk_rd = 0
        tsuuchi_kaisen_Pk_wr = 0

        ' Hides the optional columns and sizes the three ListViews from the kojin_pc_* settings
        ' and tsuuchi_mode.
        Call kojin_list_henkou()

        '回線モニタスピーカー音声用スレッド
        tsuchi_sp_thread = New System.Threading.Thread(AddressOf speaker_moni)
        tsuchi_sp_thread.Start()

    End Sub
    ''' <summary>
    ''' Runs on the UI thread through Me.Invoke and applies the one operation chosen by thread_id,
    ''' taking its argument from thread_str, thread_bool or thread_int1. WAVE_RQ_SENDT also calls
    ''' kaisen_no_set, so the line chosen in the combos is latched on the UI thread right before the
    ''' start request goes out.
    ''' </summary>
    Private Sub dataset_form(ByVal thread_id As Integer) 'invoke call back
        Select Case thread_id
            Case THREAD_OPERATE_ID.BUTTON1_TEXT
                Button1.Text = thread_str
            Case THREAD_OPERATE_ID.TRACKBAR1_ENABLED
                TrackBar1.Enabled = thread_bool
            ' TRACKBAR1_VALUE_SET has no action, so an Invoke with it returns without changing
            ' anything.
            Case THREAD_OPERATE_ID.TRACKBAR1_VALUE_SET
            ' WAVE_RESTART re-enables both buttons and reapplies the slider position. This
            ' replaces the level set by vol_set(1) just before with TrackBar1.Value.
            Case THREAD_OPERATE_ID.WAVE_RESTART
                Button1.Enabled = True
                Button23.Enabled = True
                vol_set(TrackBar1.Value)
            Case THREAD_OPERATE_ID.WAVE_RQ_SENDT
                Button1.Enabled = False
                Button23.Enabled = False
                ComboBox1.Enabled = False
                ComboBox2.Enabled = False
                kaisen_no_set()
            ' CONTROLS_INIT returns the screen to monitor-off: the caption is reset and all four
            ' controls are enabled.
            Case THREAD_OPERATE_ID.CONTROLS_INIT
                Button1.Text = "モニタＯＦＦ"
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
                Button1.Enabled = True
                Button23.Enabled = True
            Case THREAD_OPERATE_ID.CONTROLS_ENABLE_TRUE
                Button1.Enabled = True
                Button23.Enabled = True
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
            Case THREAD_OPERATE_ID.CONTROLS_ENABLE_FALSE
                Button1.Enabled = False
                Button23.Enabled = False
                ComboBox1.Enabled = False
                ComboBox2.Enabled = False

            Case THREAD_OPERATE_ID.BUTTON_ENABLE_TRUE
                Button1.Enabled = True
                Button23.Enabled = True
            Case THREAD_OPERATE_ID.BUTTON_ENABLE_FALSE
                Button1.Enabled = False
                Button23.Enabled = False
            Case THREAD_OPERATE_ID.COMBOBOX_ENABLE_TRUE
                ComboBox1.Enabled = True
                ComboBox2.Enabled = True
            Case THREAD_OPERATE_ID.COMBOBOX_ENABLE_FALSE
                ComboBox1.Enabled = False
                ComboBox2.Enabled = False

            ' Row repaints run here so that the ListViews are only touched on the UI thread. The
            ' line offset within the device arrives in thread_int1.
            Case THREAD_OPERATE_ID.SOUCHI1_MONI
                Call thread_souchi1_moni(thread_int1)
            Case THREAD_OPERATE_ID.SOUCHI2_MONI
                Call thread_souchi2_moni(thread_int1)
            Case THREAD_OPERATE_ID.SOUCHI3_MONI
                Call thread_souchi3_moni(thread_int1)
            ' WAIT and NOW differ in the message text and in whether Label64 is shown. CANCEL
            ' hides all three labels.
            Case THREAD_OPERATE_ID.TSUUWA_SHUURYOU_WAIT
                Me.Label75.Visible = True
                Me.Label74.Text = "通話終了後の停止処理をしています　　　　しばらくお待ちください。"
                Me.Label74.Visible = True
                Me.Label64.Visible = True
            Case THREAD_OPERATE_ID.TSUUWA_SHUURYOU_NOW
                Me.Label75.Visible = True
                Me.Label74.Text = "即時停止の処理をしています　　　　　しばらくお待ちください。"
                Me.Label74.Visible = True
                Me.Label64.Visible = False
            Case THREAD_OPERATE_ID.TSUUWA_SHUURYOU_CANCEL
                Me.Label75.Visible = False
                Me.Label74.Visible = False
                Me.Label64.Visible = False
            Case Else
        End Select
    End Sub
    '個人表示項目で変更する項目を表示するかしないかを決定する
    Public Sub kojin_list_henkou()
        ' Adds up the pixel widths of the visible columns and hides optional ones by setting their
        ' width to 0. The fixed columns contribute 40+90+70+200+60+60 = 480. Name, 所属名, rank and
        ' address add 180, 110, 40 and 300 when their kojin_pc_* value is nonzero.
        Dim width_amount As Integer

        width_amount = 40 '回線
        width_amount = width_amount + 90 '通知状態
        width_amount = width_amount + 70 '管理番号

        ' Each check hides the same column index in all three ListViews, so the device tables keep
        ' identical layouts.
        If kojin_pc_name <> 0 Then
            width_amount = width_amount + 180 '名前
        Else
            Me.ListView6.Columns(3).Width = 0
            Me.ListView2.Columns(3).Width = 0
            Me.ListView3.Columns(3).Width = 0
        End If

        width_amount = width_amount + 200 '通知先(種別)

        If kojin_pc_shozoku <> 0 Then
            width_amount = width_amount + 110 '所属名
        Else
            Me.ListView6.Columns(5).Width = 0
            Me.ListView2.Columns(5).Width = 0
            Me.ListView3.Columns(5).Width = 0
        End If

        If kojin_pc_rank <> 0 Then
            width_amount = width_amount + 40 'ランク
        Else
            Me.ListView6.Columns(6).Width = 0
            Me.ListView2.Columns(6).Width = 0
            Me.ListView3.Columns(6).Width = 0
        End If

        width_amount = width_amount + 60 'ワンタッチ

        If kojin_pc_adress <> 0 Then
            width_amount = width_amount + 300 '住所
        Else
            Me.ListView6.Columns(10).Width = 0
            Me.ListView2.Columns(10).Width = 0
            Me.ListView3.Columns(10).Width = 0
        End If

        width_amount = width_amount + 60 'グループ指定

        ' Column 7 is shown, adding 60 pixels, only for tsuuchi_mode 1, 3, 6, 7, 11, 13 or 15.
        Select Case tsuuchi_mode
            Case 1, 6, 7, 11, 13, 15 '招集系 回数
                width_amount = width_amount + 60
            Case 3 '遠隔同報二段階 指定内部
                width_amount = width_amount + 60
            Case Else
                Me.ListView6.Columns(7).Width = 0
                Me.ListView2.Columns(7).Width = 0
                Me.ListView3.Columns(7).Width = 0
        End Select

        ' Up to 854 pixels, the lists are set to exactly the summed width and scrolling is turned
        ' off. Above that, they keep their width, get height 208 and scroll. Example: with all
        ' optional columns off and mode 2 the sum is 480, so there is no scrolling; with name and
        ' address on it is 480+180+300 = 960, so the scroll branch runs.
        If width_amount <= 854 Then
            Me.ListView6.Width = width_amount
            Me.ListView2.Width = width_amount
            Me.ListView3.Width = width_amount

            Me.ListView6.Scrollable = False
            Me.ListView2.Scrollable = False
            Me.ListView3.Scrollable = False

        Else
            Me.ListView6.Height = 208
            Me.ListView2.Height = 208
            Me.ListView3.Height = 208

            Me.ListView6.Scrollable = True
            Me.ListView2.Scrollable = True
            Me.ListView3.Scrollable = True
        End If

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　回線選択コンポーネント選択変更処理
    '　引数　：　sender　EventSender
    '　　　　：　e　EventArgs
    '　戻値　：　なし 
    '
    '　機能説明　：　回線選択の選択状態が変わった時の処理
    '　　　　　　　：　　回線選択インデックスを保持する
    '　備考　：　なし
    '-----------------------------------------------------------------------------
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        '選択された回線番号をセットする

        Call kaisen_no_set()

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　選択された回線番号をセットする
    '　引数　：　なし 
    '　戻値　：　なし
    '
    '　機能説明　：　選択された回線番号をセットする
    '　備考　：
    '-----------------------------------------------------------------------------
    Public Sub kaisen_no_set()

        ' Maps the two combo texts to kaisen_select 1 to 36 by plain string comparison. The
        ' strings here must therefore match the items added in Load and kaisen_sentaku_dsp
        ' character for character, full-width spaces included. Any unmatched text, or no
        ' selection, gives 0.
        If Me.ComboBox2.SelectedItem = "　装置１" Then
            If Me.ComboBox1.SelectedItem = "　回線　１" Then
                kaisen_select = 1

            ElseIf Me.ComboBox1.SelectedItem = "　回線　２" Then
                kaisen_select = 2

            ElseIf Me.ComboBox1.SelectedItem = "　回線　３" Then
                kaisen_select = 3

            ElseIf Me.ComboBox1.SelectedItem = "　回線　４" Then
                kaisen_select = 4

            ElseIf Me.ComboBox1.SelectedItem = "　回線　５" Then
                kaisen_select = 5

            ElseIf Me.ComboBox1.SelectedItem = "　回線　６" Then
                kaisen_select = 6

            ElseIf Me.ComboBox1.SelectedItem = "　回線　７" Then
                kaisen_select = 7

            ElseIf Me.ComboBox1.SelectedItem = "　回線　８" Then
                kaisen_select = 8

            ElseIf Me.ComboBox1.SelectedItem = "　回線　９" Then
                kaisen_select = 9

            ElseIf Me.ComboBox1.SelectedItem = "　回線１０" Then
                kaisen_select = 10

            ElseIf Me.ComboBox1.SelectedItem = "　回線１１" Then
                kaisen_select = 11

            ElseIf Me.ComboBox1.SelectedItem = "　回線１２" Then
                kaisen_select = 12

            Else
                kaisen_select = 0

            End If
        ElseIf Me.ComboBox2.SelectedItem = "　装置２" Then
            ' Device 2 adds 12, so line n becomes 12+n.
            If Me.ComboBox1.SelectedItem = "　回線　１" Then
                kaisen_select = 13

            ElseIf Me.ComboBox1.SelectedItem = "　回線　２" Then
                kaisen_select = 14

            ElseIf Me.ComboBox1.SelectedItem = "　回線　３" Then
                kaisen_select = 15

            ElseIf Me.ComboBox1.SelectedItem = "　回線　４" Then
                kaisen_select = 16

            ElseIf Me.ComboBox1.SelectedItem = "　回線　５" Then
                kaisen_select = 17

            ElseIf Me.ComboBox1.SelectedItem = "　回線　６" Then
                kaisen_select = 18

            ElseIf Me.ComboBox1.SelectedItem = "　回線　７" Then
                kaisen_select = 19

            ElseIf Me.ComboBox1.SelectedItem = "　回線　８" Then
                kaisen_select = 20

            ElseIf Me.ComboBox1.SelectedItem = "　回線　９" Then
                kaisen_select = 21

            ElseIf Me.ComboBox1.SelectedItem = "　回線１０" Then
                kaisen_select = 22

            ElseIf Me.ComboBox1.SelectedItem = "　回線１１" Then
                kaisen_select = 23

            ElseIf Me.ComboBox1.SelectedItem = "　回線１２" Then
                kaisen_select = 24

            Else
                kaisen_select = 0

            End If
        ElseIf Me.ComboBox2.SelectedItem = "　装置３" Then
            ' Device 3 adds 24, so line n becomes 24+n, up to 36.
            If Me.ComboBox1.SelectedItem = "　回線　１" Then
                kaisen_select = 25

            ElseIf Me.ComboBox1.SelectedItem = "　回線　２" Then
                kaisen_select = 26

            ElseIf Me.ComboBox1.SelectedItem = "　回線　３" Then
                kaisen_select = 27

            ElseIf Me.ComboBox1.SelectedItem = "　回線　４" Then
                kaisen_select = 28

            ElseIf Me.ComboBox1.SelectedItem = "　回線　５" Then
                kaisen_select = 29

            ElseIf Me.ComboBox1.SelectedItem = "　回線　６" Then
                kaisen_select = 30

            ElseIf Me.ComboBox1.SelectedItem = "　回線　７" Then
                kaisen_select = 31

            ElseIf Me.ComboBox1.SelectedItem = "　回線　８" Then
                kaisen_select = 32

            ElseIf Me.ComboBox1.SelectedItem = "　回線　９" Then
                kaisen_select = 33

            ElseIf Me.ComboBox1.SelectedItem = "　回線１０" Then
                kaisen_select = 34

            ElseIf Me.ComboBox1.SelectedItem = "　回線１１" Then
                kaisen_select = 35

            ElseIf Me.ComboBox1.SelectedItem = "　回線１２" Then
                kaisen_select = 36

            Else
                kaisen_select = 0

            End If
        Else
            kaisen_select = 0

        End If

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　回線モニタ スピーカー音声用スレッド
    '　引数　：　なし 
    '　戻値　：　なし 
    '
    '　機能説明　：　回線モニタ スピーカー音声スレッド
    '　備考　：
    '-----------------------------------------------------------------------------
    Private Sub speaker_moni()

        ' Each pass does one step of the on/off sequence chosen by kaisen_moni and kaisen_cnt,
        ' repaints flagged rows, updates the stop-in-progress labels from _joutai and refreshes
        ' which controls are enabled.
        Do While (True)
            ' kaisen_moni 2 means monitoring is off, so a nonzero kaisen_cnt runs the start
            ' sequence. Step 1 locks the controls, step 2 sends the request, and step 3 waits for
            ' the answer and opens playback.
            If (kaisen_moni = 2) Then
                Select Case (kaisen_cnt)
                    Case (1)
                        'thread化に依るform変更 
                        thread_id = THREAD_OPERATE_ID.WAVE_RQ_SENDT
                        ' The combos are locked and the selected line latched into kaisen_select
                        ' before the request below is issued, so the line cannot change partway
                        ' through the sequence.
                        Me.Invoke(thread_form_dlg, thread_id)
                        'モニタ終了状態情報を初期化
                        message_end_rq = 0
                        kaisen_cnt = kaisen_cnt + 1

                    Case (2)
                        ' Step 2 retries on every pass until one_tuika_rq, tsuuchi_dousa_onoff and
                        ' lan_rqcommand are all 0, so the request is never written over one still
                        ' pending. tsuuchi_kaisen_onoff stays raised until step 3 sees the answer.
                        If (one_tuika_rq = 0) And (tsuuchi_dousa_onoff = 0) And (lan_rqcommand = 0) Then

                            tsuuchi_kaisen_onoff = 1
                            ' CInt converts the string to the integer 40401. A nonzero
                            ' lan_rqcommand is what step 3 waits to see cleared.
                            lan_rqcommand = CInt("40401")

                            kaisen_cnt = kaisen_cnt + 1
                        End If


                    Case 3
                        ' Step 3 does nothing until lan_rqcommand reads 0 again, then treats a
                        ' nonzero lan_result as a communication error.
                        If (lan_rqcommand = 0) Then
                            tsuuchi_kaisen_onoff = 0
                            '応答結果の処理
                            If lan_result <> &H0 Then
                                '通信エラー
                                'フォーム表示
                                fform85 = New Form85()
                                ' ShowDialog runs on this worker thread, so the loop, including
                                ' row repaints, stays paused until Form85 is closed. Setting
                                ' kaisen_cnt to 0 afterwards ends the sequence with monitoring
                                ' still off.
                                fform85.ShowDialog()
                                fform85.Dispose()
                                kaisen_cnt = 0 '20131003

                                'ボタン使用可能
                                thread_id = THREAD_OPERATE_ID.CONTROLS_ENABLE_TRUE
                                Me.Invoke(thread_form_dlg, thread_id)

                            Else

                                ' If playback fails to open, the start is rolled back. The code
                                ' waits out any pending request, sends 40402, waits for that too,
                                ' then returns to idle and re-enables the controls. Exit Select
                                ' skips the volume setup below.
                                If Not (PlayStart()) Then

                                    Dim result As DialogResult
                                    result = MessageBox.Show("デバイス・オープン　エラー", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result = DialogResult.OK Then
                                        Do While (lan_rqcommand <> 0)
                                            ' Join(100) blocks this thread for up to 100 ms or
                                            ' until lan_thread ends, so each pass of this loop is
                                            ' a short wait between checks of lan_rqcommand.
                                            lan_thread.Join(100)
                                        Loop
                                        lan_rqcommand = CInt("40402") 'rev3.40
                                        Do While (lan_rqcommand <> 0)
                                            lan_thread.Join(100)
                                        Loop
                                        kaisen_moni = 2
                                        kaisen_cnt = 0

                                        'ボタン使用可能
                                        thread_id = THREAD_OPERATE_ID.CONTROLS_ENABLE_TRUE
                                        Me.Invoke(thread_form_dlg, thread_id)
                                        Exit Select
                                    End If
                                End If
                                ' A zero device count takes the Else branch, which does the same
                                ' rollback as a failed open. Otherwise the device's current level
                                ' is saved in master_dwVolume so that step 1 of the off sequence
                                ' can restore it.
                                If waveOutGetNumDevs() Then
                                    ' waveOutGetVolume returns 0 on success. Only then is the user
                                    ' asked whether the master volume may change, and the answer
                                    ' sets whether TrackBar1 is enabled. If the read fails, the
                                    ' slider is simply enabled.
                                    If waveOutGetVolume(WavOutHandle(), master_dwVolume) = 0 Then
                                        Dim result As DialogResult
                                        result = MessageBox.Show("マスターボリュームが変更されます。よろしいですか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                                        Select Case result
                                            Case (DialogResult.Yes)
                                                thread_bool = True
                                                thread_id = THREAD_OPERATE_ID.TRACKBAR1_ENABLED
                                                Me.Invoke(thread_form_dlg, thread_id)
                                            Case (DialogResult.No)
                                                thread_bool = False
                                                thread_id = THREAD_OPERATE_ID.TRACKBAR1_ENABLED
                                                Me.Invoke(thread_form_dlg, thread_id)
                                            Case Else
                                        End Select
                                    Else
                                        thread_bool = True
                                        thread_id = THREAD_OPERATE_ID.TRACKBAR1_ENABLED
                                        Me.Invoke(thread_form_dlg, thread_id)
                                    End If
                                Else
                                    Dim result As DialogResult
                                    result = MessageBox.Show("デバイス・オープン　エラー", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result = DialogResult.OK Then
                                        Do While (lan_rqcommand <> 0)
                                            lan_thread.Join(100)
                                        Loop
                                        lan_rqcommand = CInt("40402") 'rev3.40
                                        Do While (lan_rqcommand <> 0)
                                            lan_thread.Join(100)
                                        Loop
                                        kaisen_moni = 2
                                        kaisen_cnt = 0

                                        'ボタン使用可能
                                        thread_id = THREAD_OPERATE_ID.CONTROLS_ENABLE_TRUE
                                        Me.Invoke(thread_form_dlg, thread_id)
                                        Exit Select
                                    End If
                                End If
                                ' vol_set(1) gives 6553 per channel, packed as 0x19991999.
                                ' WAVE_RESTART below then replaces it with the slider level.
                                Call vol_set(1)

                                ' The state flips to on and kaisen_cnt returns to 0, so the next
                                ' Button1 click runs the stop sequence instead.
                                kaisen_moni = 1

                                kaisen_cnt = 0 '20131003

                                thread_str = "モニタＯＮ"
                                thread_id = THREAD_OPERATE_ID.BUTTON1_TEXT
                                Me.Invoke(thread_form_dlg, thread_id)
                                thread_id = THREAD_OPERATE_ID.WAVE_RESTART
                                Me.Invoke(thread_form_dlg, thread_id)

                                'アナウンス部分PK初期化
                                tsuuchi_kaisen_Pk_rd = 0
                                tsuuchi_kaisen_Pk_wr = 0
                            End If
                        End If
                    ' A kaisen_cnt outside 1 to 3 sends the machine straight back to idle.
                    Case Else
                        kaisen_cnt = 0 '20131003

                End Select
            Else
                ' kaisen_moni 1 means monitoring is on. Step 1 locks the buttons and restores the
                ' saved master level, step 2 sends the stop request and stops playback, and step 3
                ' returns to off.
                Select Case (kaisen_cnt)
                    Case (1)
                        'thread化に依るform変更 
                        thread_id = THREAD_OPERATE_ID.BUTTON_ENABLE_FALSE
                        Me.Invoke(thread_form_dlg, thread_id)
                        If IsOpen() Then
                            ' The saved level is written only while LineMoni reports a device
                            ' open, because WavOutHandle names the device being written.
                            waveOutSetVolume(WavOutHandle(), master_dwVolume)
                        End If
                        kaisen_cnt = kaisen_cnt + 1
                    Case (2)

                        ' Uses the start sequence's conditions plus msg_lan_kinsi_rq1 = 0.
                        ' tsuuchi_kaisen_onoff is raised and lowered within this one pass, and
                        ' step 3 follows without waiting for lan_rqcommand to clear.
                        If (one_tuika_rq = 0) And (tsuuchi_dousa_onoff = 0) And (lan_rqcommand = 0) And (msg_lan_kinsi_rq1 = 0) Then

                            tsuuchi_kaisen_onoff = 1
                            lan_rqcommand = CInt("40402")
                            PlayStop()
                            kaisen_cnt = kaisen_cnt + 1
                            tsuuchi_kaisen_onoff = 0
                            'RK010811  Add  回線情報送信停止を即時とする
                        End If

                    Case (3)
                        ' Step 3 runs on the next pass without reading lan_result. CONTROLS_INIT
                        ' re-enables everything and restores the off caption.
                        kaisen_moni = 2
                        kaisen_cnt = 0 '20131003

                        thread_id = THREAD_OPERATE_ID.CONTROLS_INIT
                        Me.Invoke(thread_form_dlg, thread_id)
                    Case Else
                        kaisen_cnt = 0 '20131003


                End Select
            End If

            ' _joutai 1 or 7 sets tsuchi_end to 2. The same check runs again after the label
            ' update further down.
            If (_joutai = 1) Or (_joutai = 7) Then
                tsuchi_end = 2
            End If

            ' When kaisen_dsp_kinsi is 0, each line whose kaisen_result flag is set is repainted.
            ' Flags 0–11, 12–23 and 24–35 go to devices 1, 2 and 3 with the offset removed; for
            ' example, flag 14 calls souchi2_moni(2), row 3 of ListView2. Each repaint clears its
            ' flag and adds 1 to tsuuchi_kaisen_Pk_rd.
            If kaisen_dsp_kinsi = 0 Then
                If kaisen_result(0) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(0) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(1) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(1) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(2) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(2) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(3) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(3) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(4) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(4) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(5) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(5) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(6) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(6) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(7) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(7) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(8) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(8) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(9) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(9) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(10) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(10) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(11) <> 0 Then '回線状態 受信有り
                    Call souchi1_moni(11) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If

                ' Device 2 block: the kaisen_result index minus 12 is the ListView2 row.
                If kaisen_result(12) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(0) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(13) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(1) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(14) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(2) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(15) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(3) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(16) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(4) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(17) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(5) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(18) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(6) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(19) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(7) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(20) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(8) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(21) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(9) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(22) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(10) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(23) <> 0 Then '回線状態 受信有り
                    Call souchi2_moni(11) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If

                ' Device 3 block: the kaisen_result index minus 24 is the ListView3 row.
                If kaisen_result(24) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(0) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(25) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(1) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(26) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(2) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(27) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(3) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(28) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(4) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(29) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(5) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(30) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(6) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(31) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(7) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(32) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(8) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(33) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(9) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(34) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(10) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
                If kaisen_result(35) <> 0 Then '回線状態 受信有り
                    Call souchi3_moni(11) '受信情報からモニタ情報に
                    tsuuchi_kaisen_Pk_rd += 1
                End If
            End If


            ' The stop-in-progress labels follow _joutai only while it is neither 1 nor 7. A value
            ' of 16 shows the wait text, 17 the immediate-stop text, and any other value hides
            ' them. With 1 or 7 the labels keep their last state.
            If (_joutai <> 1) And (_joutai <> 7) Then
                If _joutai = 16 Then
                    thread_id = THREAD_OPERATE_ID.TSUUWA_SHUURYOU_WAIT
                    Me.Invoke(thread_form_dlg, thread_id)
                ElseIf _joutai = 17 Then
                    thread_id = THREAD_OPERATE_ID.TSUUWA_SHUURYOU_NOW
                    Me.Invoke(thread_form_dlg, thread_id)
                Else
                    thread_id = THREAD_OPERATE_ID.TSUUWA_SHUURYOU_CANCEL
                    Me.Invoke(thread_form_dlg, thread_id)
                End If
            End If

            If (_joutai = 1) Or (_joutai = 7) Then
                tsuchi_end = 2
            End If


            ' While f_moni_dsp_kinsi is False and no sequence is running, the buttons are enabled,
            ' but the combos only while monitoring is off, so the line cannot change during
            ' monitoring. While it is True, all four controls are disabled on every pass.
            If (f_moni_dsp_kinsi = False) Then
                If kaisen_cnt = 0 Then
                    thread_id = THREAD_OPERATE_ID.BUTTON_ENABLE_TRUE
                    Me.Invoke(thread_form_dlg, thread_id)
                    If (kaisen_moni = 2) Then
                        thread_id = THREAD_OPERATE_ID.COMBOBOX_ENABLE_TRUE
                        Me.Invoke(thread_form_dlg, thread_id)
                    Else
                        thread_id = THREAD_OPERATE_ID.COMBOBOX_ENABLE_FALSE
                        Me.Invoke(thread_form_dlg, thread_id)

                    End If
                End If
            Else
                thread_id = THREAD_OPERATE_ID.CONTROLS_ENABLE_FALSE
                Me.Invoke(thread_form_dlg, thread_id)
            End If

            ' The 100 ms sleep sets the polling rate. Step transitions, repaints and control
            ' updates each happen at most once per pass, so a full start takes at least three
            ' passes.
            System.Threading.Thread.Sleep(100)

        Loop

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　回線モニタ画面　スピーカーボリューム　スクロール処理
    '　引数　：　sender　EventSender
    '　　　　：　e　EventArgs
    '　戻値　：　なし 
    '
    '　機能説明　：　スピーカーボリュームに応じた処理をする
    '　備考　：
    '-----------------------------------------------------------------------------
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        ' The slider changes the volume only while LineMoni reports an open device. Otherwise its
        ' position is applied later, when WAVE_RESTART calls vol_set.
        If (IsOpen()) Then
            vol_set(TrackBar1.Value)
        End If

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　ボリューム調整　設定処理
    '　引数　：　vol スピーカー設定位置
    '　戻値　：　なし 
    '
    '　機能説明　：　スピーカーボリュームコントロールの値から実際の値を計算してセット
    '　備考　：
    '-----------------------------------------------------------------------------
    Public Sub vol_set(ByVal vol As Integer)
        Dim dwVolume As Integer
        ' Example: vol 3 gives 3×6553 = 19659 = 0x4CCB, packed as 0x4CCB4CCB. The mask keeps small
        ' within 16 bits. At vol 10, 65530 = 0xFFFA shifted left by 16 sets the Integer's sign
        ' bit, but the bit pattern passed is still 0xFFFAFFFA, the same level on both channels.
        Dim small As Integer

        ' 6553という数字は１６進数で0xFFFF/10
        small = ((vol * 6553) And &HFFFF)

        ' 0xFFFFFFFF =  0xMMMMLLLL
        '                (M)= change right Volume
        '                (L)= change left Volume
        dwVolume = small Or (small << 16)
        ' Set waveOut Volume
        waveOutSetVolume(WavOutHandle(), dwVolume)
        ' moni_Volume keeps the packed value last requested, whether or not the device accepted
        ' it.
        moni_Volume = dwVolume
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　OnDoneイベント処理
    '　引数　：　　　　　   
    '　戻値　：　
    '　機能説明　：　コントロールからのイベントキャッチ
    '　備考　：　
    '-----------------------------------------------------------------------------
    Friend Sub WaveOut1_OnDone(ByVal sender As Object, ByVal e As AxWaveInterfaceLib._DWaveOutEvents_OnDoneEvent) Handles WaveOut1.OnDone

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　OnBusyFlagChangeイベント処理
    '　引数　：　　
    '             
    '　戻値　：　
    '　機能説明　：　コントロールからのイベントキャッチ
    '　備考　：　
    '-----------------------------------------------------------------------------
    Friend Sub WaveOut1_OnBusyFlagChange1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WaveOut1.OnBusyFlagChange
        Dim busy As Boolean
        busy = WaveOut1.IsBusy
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　各種情報表示用のListView６の装置１の項目を作る
    '　引数　：　　
    '　戻値　：　
    '　機能説明　：　各種情報表示用のListView６の装置１の項目を作る
    '　備考　：　
    '-----------------------------------------------------------------------------
    Public Sub souchi1_int_moni()
        Dim i As Integer
        Dim objItem As ListViewItem

        '-----------------------------------------------------
        'ListViewの表示内容に変更があった
        '-----------------------------------------------------
        Me.ListView6.BeginUpdate()

        ' Builds rows 0 to 11 labelled 1 to 12, each with ten empty subitems, giving cells 0 to 10
        ' that thread_souchi1_moni fills by index. BeginUpdate and EndUpdate suppress redraws
        ' while the rows are added.
        For i = 0 To 11
            objItem = New ListViewItem(CStr(i + 1))

            If i < 4 Then
                objItem.SubItems.Add(CStr(""))
            ElseIf i < 8 Then
                objItem.SubItems.Add(CStr(""))
            Else
                objItem.SubItems.Add(CStr(""))
            End If

            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")

            Me.ListView6.Items.AddRange(New ListViewItem() {objItem})

        Next

        Me.ListView6.EndUpdate()
        '-----------------------------------------------------

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　各種情報表示用のListView６の装置１の項目を変更する
    '　引数　：　kaisen　・・・　登録する項目指定
    '　戻値　：　
    '　機能説明　：　各種情報表示用のListView６の装置１の項目を変更する
    '　備考　：　
    '-----------------------------------------------------------------------------
    '装置１の指定回線用のモニタ関数(通知端末回線用)
    Public Sub souchi1_moni(ByVal kaisen_no As Integer)
        ' Called from the speaker_moni thread. The line offset goes through thread_int1, and the
        ' repaint runs on the UI thread in thread_souchi1_moni, which also clears the
        ' kaisen_result flag.
        thread_int1 = kaisen_no
        thread_id = THREAD_OPERATE_ID.SOUCHI1_MONI
        Me.Invoke(thread_form_dlg, thread_id)
    End Sub

    ''' <summary>
    ''' Repaints ListView6 row kaisen_no (0 to 11) from the per-line arrays at the same index. When
    ''' the line carries a record number, it also reads row kojin_no−1 of the 個人情報 table reached
    ''' through f2. kaisen_no must address a row created by souchi1_int_moni.
    ''' </summary>
    Public Sub thread_souchi1_moni(ByVal kaisen_no As Integer) '20151006 msg add
        Dim joutai_buff As String
        Dim joutai_no As String
        Dim kojin_no As Integer
        Dim shubetsu As Integer

        ' kaisen_joutai codes 0 to 7 map to the state text. Code 0 (未) leaves column 1 as it was
        ' and blanks columns 2 to 10.
        Select Case (kaisen_joutai(kaisen_no))
            Case 0                              ' イニシャルデータ
                joutai_buff = "未"
            Case (1)                            ' 待機
                joutai_buff = "待機"
            Case (2)                            ' ダイヤル
                joutai_buff = "ダイヤル"
            Case (3)                            ' 呼出
                joutai_buff = "呼出"
            Case (4)                            ' 通知
                joutai_buff = "通知"
            Case (5)                            ' 着信
                joutai_buff = "着信"
            Case (6)                            ' リモコン
                joutai_buff = "リモコン"
            Case (7)                            ' 回線異常
                joutai_buff = "回線異常"
            Case Else
        End Select

        '-----------------------------------------------------
        'ListViewの表示内容に変更があった
        '-----------------------------------------------------
        Me.ListView6.BeginUpdate()

        With Me.ListView6.Items.Item(kaisen_no)
            If joutai_buff <> "未" Then
                .SubItems(1).Text = joutai_buff
                ' Val turns the stored serial text into a number, so non-numeric text gives 0.
                ' Only values from 1 to 10000 are looked up. Any other value jumps to KAISEN_IRST,
                ' so the state text just written stays while the detail columns are blanked.
                kojin_no = Val(kaisen_sirialno(kaisen_no))
                If kojin_no <> 0 And kojin_no <= 10000 Then
                    ' Appending "" turns a DBNull cell into an empty string before CStr, so
                    ' missing fields show as blank.
                    .SubItems(2).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("管理番号") & "")
                    .SubItems(3).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("名前") & "")

                    ' kaisen_shubetsu selects which number is shown: 1 to 3 pick phone numbers 1
                    ' to 3 with suffix (1) to (3), 4 picks the pager number with (P), and any
                    ' other value leaves column 4 blank. When the matching 内外指定 column is 1, the
                    ' number is first passed through f2.bar_set.
                    shubetsu = kaisen_shubetsu(kaisen_no)
                    If (shubetsu = 1) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号１") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号１　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(1)"
                    ElseIf (shubetsu = 2) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号２") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号２　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(2)"
                    ElseIf (shubetsu = 3) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号３") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号３　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(3)"
                    ElseIf (shubetsu = 4) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("ポケベル番号１") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("ポケベル番号１　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(P)"
                    Else
                        joutai_no = ""
                    End If
                    .SubItems(4).Text = joutai_no

                    .SubItems(5).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("所属名") & "")

                    ' Rank 0 or 6 shows as blank; any other value is shown as its number, so 3
                    ' appears as "3".
                    shubetsu = Val(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("呼出ランク"))
                    If shubetsu = 6 Or shubetsu = 0 Then
                        .SubItems(6).Text = ""
                    Else
                        .SubItems(6).Text = CStr(shubetsu)
                    End If

                    ' Columns 7 and 9 show blank for 0, while column 8 shows the group number even
                    ' when it is 0.
                    If kaisen_oneno(kaisen_no) <> 0 Then
                        .SubItems(7).Text = kaisen_oneno(kaisen_no).ToString
                    Else
                        .SubItems(7).Text = ""
                    End If
                    .SubItems(8).Text = kaisen_grpno(kaisen_no).ToString

                    If kaisen_tsuuchsuu(kaisen_no) <> 0 Then
                        .SubItems(9).Text = kaisen_tsuuchsuu(kaisen_no).ToString
                    Else
                        .SubItems(9).Text = ""
                    End If


                    .SubItems(10).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("住所") & "")
                Else
                    GoTo KAISEN_IRST
                End If
            Else
' Reached for state 0, or through GoTo when kojin_no is out of range. Column 1 is not touched here
' in either case.
KAISEN_IRST:    .SubItems(2).Text = ""
                .SubItems(3).Text = ""
                .SubItems(4).Text = ""
                .SubItems(5).Text = ""
                .SubItems(6).Text = ""
                .SubItems(7).Text = ""

                .SubItems(8).Text = ""

                .SubItems(9).Text = "" '"20130118 add"

                .SubItems(10).Text = ""

            End If
        End With
        ' After the redraw, the line's kaisen_result flag is cleared, so speaker_moni repaints
        ' this row only when the flag is set again.
        Me.ListView6.EndUpdate()
        '-----------------------------------------------------
        kaisen_result(kaisen_no) = 0
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　各種情報表示用のListView2の装置１の項目を作る
    '　引数　：　　
    '　戻値　：　
    '　機能説明　：　各種情報表示用のListView2の装置１の項目を作る
    '　備考　：　
    '-----------------------------------------------------------------------------
    Public Sub souchi2_int_moni()
        Dim i As Integer

        Dim objItem As ListViewItem

        '-----------------------------------------------------
        'ListViewの表示内容に変更があった
        '-----------------------------------------------------
        Me.ListView2.BeginUpdate()

        ' Same layout as souchi1_int_moni: twelve rows with cells 0 to 10, for device 2 in
        ' ListView2.
        For i = 0 To 11
            objItem = New ListViewItem(CStr(i + 1))

            If i < 4 Then
                objItem.SubItems.Add(CStr(""))
            ElseIf i < 8 Then
                objItem.SubItems.Add(CStr(""))
            Else
                objItem.SubItems.Add(CStr(""))
            End If

            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")

            Me.ListView2.Items.AddRange(New ListViewItem() {objItem})

        Next
        Me.ListView2.EndUpdate()
        '-----------------------------------------------------

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　各種情報表示用のListView2の装置２の項目を変更する
    '　引数　：　kaisen　・・・　登録する項目指定
    '　戻値　：　
    '　機能説明　：　各種情報表示用のListView2の装置２の項目を変更する
    '　備考　：　
    '-----------------------------------------------------------------------------
    Public Sub souchi2_moni(ByVal kaisen_no As Integer)
        ' Worker-side entry for device 2. The offset passes through thread_int1, and the repaint
        ' runs on the UI thread.
        thread_int1 = kaisen_no
        thread_id = THREAD_OPERATE_ID.SOUCHI2_MONI
        Me.Invoke(thread_form_dlg, thread_id)
    End Sub

    ''' <summary>
    ''' Same as thread_souchi1_moni but for ListView2, reading every per-line array at kaisen_no +
    ''' 12; for example, row 0 uses index 12 and row 11 uses index 23.
    ''' </summary>
    Public Sub thread_souchi2_moni(ByVal kaisen_no As Integer) '20151006 msg add
        Dim joutai_buff As String
        Dim joutai_no As String
        Dim kojin_no As Integer
        Dim shubetsu As Integer

        Select Case (kaisen_joutai(kaisen_no + 12))
            Case (0)                            ' イニシャルデータ
                joutai_buff = "未"
            Case (1)                            ' 待機
                joutai_buff = "待機"
            Case (2)                            ' ダイヤル
                joutai_buff = "ダイヤル"
            Case (3)                            ' 呼出
                joutai_buff = "呼出"
            Case 4                              ' 通知
                joutai_buff = "通知"
            Case (5)                            ' 着信
                joutai_buff = "着信"
            Case (6)                            ' リモコン
                joutai_buff = "リモコン"
            Case (7)                            ' 回線異常
                joutai_buff = "回線異常"
            Case Else

        End Select

        '-----------------------------------------------------
        'ListViewの表示内容に変更があった
        '-----------------------------------------------------
        Me.ListView2.BeginUpdate()

        With Me.ListView2.Items.Item(kaisen_no)
            If joutai_buff <> "未" Then
                .SubItems(1).Text = joutai_buff

                kojin_no = Val(kaisen_sirialno(kaisen_no + 12))
                If kojin_no <> 0 And kojin_no <= 10000 Then
                    .SubItems(2).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("管理番号") & "")
                    .SubItems(3).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("名前") & "")

                    shubetsu = kaisen_shubetsu(kaisen_no + 12)
                    If (shubetsu = 1) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号１") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号１　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(1)"
                    ElseIf (shubetsu = 2) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号２") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号２　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(2)"
                    ElseIf (shubetsu = 3) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号３") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号３　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(3)"
                    ElseIf (shubetsu = 4) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("ポケベル番号１") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("ポケベル番号１　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(P)"
                    Else
                        joutai_no = ""
                    End If
                    .SubItems(4).Text = joutai_no

                    .SubItems(5).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("所属名") & "")

                    shubetsu = Val(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("呼出ランク"))
                    If shubetsu = 6 Or shubetsu = 0 Then
                        .SubItems(6).Text = ""
                    Else
                        .SubItems(6).Text = CStr(shubetsu)
                    End If

                    If kaisen_oneno(kaisen_no + 12) <> 0 Then
                        .SubItems(7).Text = kaisen_oneno(kaisen_no + 12).ToString
                    Else
                        .SubItems(7).Text = ""
                    End If
                    .SubItems(8).Text = kaisen_grpno(kaisen_no + 12).ToString

                    If kaisen_tsuuchsuu(kaisen_no + 12) <> 0 Then
                        .SubItems(9).Text = kaisen_tsuuchsuu(kaisen_no + 12).ToString
                    Else
                        .SubItems(9).Text = ""
                    End If

                    .SubItems(10).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("住所") & "")
                Else
                    GoTo KAISEN_IRST
                End If
            Else
KAISEN_IRST:    .SubItems(2).Text = ""
                .SubItems(3).Text = ""
                .SubItems(4).Text = ""
                .SubItems(5).Text = ""
                .SubItems(6).Text = ""
                .SubItems(7).Text = ""

                .SubItems(8).Text = ""

                .SubItems(9).Text = "" '"20130118 add"

                .SubItems(10).Text = ""


            End If
        End With
        ' The flag cleared after this redraw is kaisen_result(kaisen_no + 12), matching the index
        ' that speaker_moni tested.
        Me.ListView2.EndUpdate()
        '-----------------------------------------------------
        kaisen_result(kaisen_no + 12) = 0
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　各種情報表示用のListView3の装置１の項目を作る
    '　引数　：　　
    '　戻値　：　
    '　機能説明　：　各種情報表示用のListView3の装置１の項目を作る
    '　備考　：　
    '-----------------------------------------------------------------------------
    Public Sub souchi3_int_moni()
        Dim i As Integer
        Dim objItem As ListViewItem

        '-----------------------------------------------------
        'ListViewの表示内容に変更があった
        '-----------------------------------------------------
        Me.ListView3.BeginUpdate()

        ' Same layout as the other two builders, for device 3 in ListView3.
        For i = 0 To 11
            objItem = New ListViewItem(CStr(i + 1))
            If i < 4 Then
                objItem.SubItems.Add(CStr(""))
            ElseIf i < 8 Then
                objItem.SubItems.Add(CStr(""))
            Else
                objItem.SubItems.Add(CStr(""))
            End If
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")
            objItem.SubItems.Add("")

            Me.ListView3.Items.AddRange(New ListViewItem() {objItem})

        Next
        Me.ListView3.EndUpdate()
        '-----------------------------------------------------
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　各種情報表示用のListView3の装置３の項目を変更する
    '　引数　：　kaisen　・・・　登録する項目指定
    '　戻値　：　
    '　機能説明　：　各種情報表示用のListView3の装置３の項目を変更する
    '　備考　：　
    '-----------------------------------------------------------------------------
    Public Sub souchi3_moni(ByVal kaisen_no As Integer)
        ' Worker-side entry for device 3. The offset passes through thread_int1, and the repaint
        ' runs on the UI thread.
        thread_int1 = kaisen_no
        thread_id = THREAD_OPERATE_ID.SOUCHI3_MONI
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub

    ''' <summary>
    ''' Same as thread_souchi1_moni but for ListView3, reading every per-line array at kaisen_no +
    ''' 24; for example, row 0 uses index 24 and row 11 uses index 35.
    ''' </summary>
    Public Sub thread_souchi3_moni(ByVal kaisen_no As Integer) '20151006 msg add
        Dim joutai_buff As String
        Dim joutai_no As String
        Dim kojin_no As Integer
        Dim shubetsu As Integer

        Select Case (kaisen_joutai(kaisen_no + 12 + 12))
            Case (0)                            ' イニシャルデータ
                joutai_buff = "未"
            Case (1)                            ' 待機
                joutai_buff = "待機"
            Case (2)                            ' ダイヤル
                joutai_buff = "ダイヤル"
            Case (3)                            ' 呼出
                joutai_buff = "呼出"
            Case 4                              ' 通知
                joutai_buff = "通知"
            Case (5)                            ' 着信
                joutai_buff = "着信"
            Case (6)                            ' リモコン
                joutai_buff = "リモコン"
            Case (7)                            ' 回線異常
                joutai_buff = "回線異常"
            Case Else

        End Select

        '-----------------------------------------------------
        'ListViewの表示内容に変更があった
        '-----------------------------------------------------
        Me.ListView3.BeginUpdate()

        With Me.ListView3.Items.Item(kaisen_no)
            If joutai_buff <> "未" Then
                .SubItems(1).Text = joutai_buff
                kojin_no = Val(kaisen_sirialno(kaisen_no + 12 + 12))
                If kojin_no <> 0 And kojin_no <= 10000 Then
                    .SubItems(2).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("管理番号") & "")
                    .SubItems(3).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("名前") & "")

                    shubetsu = kaisen_shubetsu(kaisen_no + 12 + 12)
                    If (shubetsu = 1) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号１") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号１　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(1)"
                    ElseIf (shubetsu = 2) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号２") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号２　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(2)"
                    ElseIf (shubetsu = 3) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号３") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("電話番号３　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(3)"
                    ElseIf (shubetsu = 4) Then
                        joutai_no = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("ポケベル番号１") & "")
                        If CInt(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("ポケベル番号１　内外指定")) = 1 Then
                            joutai_no = f2.bar_set(joutai_no)
                        End If
                        joutai_no = joutai_no + "(P)"
                    Else
                        joutai_no = ""
                    End If
                    .SubItems(4).Text = joutai_no

                    .SubItems(5).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("所属名") & "")

                    shubetsu = Val(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("呼出ランク"))
                    If shubetsu = 6 Or shubetsu = 0 Then
                        .SubItems(6).Text = ""
                    Else
                        .SubItems(6).Text = CStr(shubetsu)
                    End If

                    If kaisen_oneno(kaisen_no + 12 + 12) <> 0 Then
                        .SubItems(7).Text = kaisen_oneno(kaisen_no + 12 + 12).ToString
                    Else
                        .SubItems(7).Text = ""
                    End If
                    .SubItems(8).Text = kaisen_grpno(kaisen_no + 12 + 12).ToString

                    If kaisen_tsuuchsuu(kaisen_no + 12 + 12) <> 0 Then
                        .SubItems(9).Text = kaisen_tsuuchsuu(kaisen_no + 12 + 12).ToString
                    Else
                        .SubItems(9).Text = ""
                    End If

                    .SubItems(10).Text = CStr(f2.個人情報DataSet.個人情報.Rows(kojin_no - 1).Item("住所") & "")
                Else
                    GoTo KAISEN_IRST
                End If
            Else
KAISEN_IRST:    .SubItems(2).Text = ""
                .SubItems(3).Text = ""
                .SubItems(4).Text = ""
                .SubItems(5).Text = ""
                .SubItems(6).Text = ""
                .SubItems(7).Text = ""

                .SubItems(8).Text = ""

                .SubItems(9).Text = "" '"20130118 add"

                .SubItems(10).Text = ""


            End If
        End With
        ' The flag cleared after this redraw is kaisen_result(kaisen_no + 24).
        Me.ListView3.EndUpdate()
        '-----------------------------------------------------
        kaisen_result(kaisen_no + 12 + 12) = 0
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　戻るボタンクリック処理
    '　引数　：　sender　EventSender
    '　　　　：　e　EventArgs
    '　戻値　：　なし 
    '
    '　機能説明　：　「回線モニタ画面」から「メニュー画面」へ遷移する
    '　備考　：
    '-----------------------------------------------------------------------------
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click

        '画面を閉じる
        Me.Close()

    End Sub

    Private Sub kaisen_moni_end()

        ' The wait cursor stays up while moni_end_shori polls lan_rqcommand on the UI thread.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        moni_end_shori()

        ' moni_end_shori has already run, so the stop request is written and playback stopped
        ' before the polling thread is ended. After this, no worker is left to run sequences or
        ' repaint rows.
        tsuchi_sp_thread.Abort()
        f_moni_chuu = 0
        Me.Cursor = System.Windows.Forms.Cursors.Default

        onoff = 0

    End Sub

    ''' <summary>
    ''' Runs the off sequence in a single call on the UI thread, but only when kaisen_moni is 1. It
    ''' waits out any pending request, sends 40402, stops playback and resets the state and
    ''' controls, then returns without waiting for lan_rqcommand to clear. When monitoring is off,
    ''' it does nothing.
    ''' </summary>
    Public Sub moni_end_shori()
        'スピーカー　end
        If (kaisen_moni = 1) Then
            ' Each Join(100) pauses the UI thread for up to 100 ms between checks, so the form
            ' does not respond until the earlier request clears.
            Do While (lan_rqcommand <> 0)
                lan_thread.Join(100)
            Loop
            lan_rqcommand = CInt("40402") 'rev3.40
            PlayStop()
            kaisen_moni = 2
            kaisen_cnt = 0
            Me.Button1.Text = "モニタＯＦＦ"
            Me.ComboBox1.Enabled = True
            Me.ComboBox2.Enabled = True
            Me.Button1.Enabled = True
            Me.Button23.Enabled = True
        End If
    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　モニタボタンクリック処理
    '　引数　：　sender　EventSender
    '　　　　：　e　EventArgs
    '　戻値　：　なし 
    '
    '　機能説明　：　回線スピーカー音声の制御を行う
    '　備考　：
    '-----------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Only arms the sequence. With both combos filled and no sequence running, it sets
        ' kaisen_cnt to 1; speaker_moni then starts or stops monitoring on its next pass,
        ' depending on kaisen_moni. Clicks while kaisen_cnt is nonzero are ignored without a
        ' message.
        Dim result As DialogResult
        If Me.ComboBox1.Text <> "" And Me.ComboBox2.Text <> "" Then

            If kaisen_cnt = 0 Then
                ' _joutai 16, 17 or 2 blocks the request with a warning, and kaisen_cnt stays 0.
                If (_joutai = 16) Or (_joutai = 17) Or (_joutai = 2) Then
                    result = MessageBox.Show("回線モニタの操作はできません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    kaisen_cnt = 1
                End If
            End If

        Else
            ' Either combo text being empty leads to the selection warning instead.
            result = MessageBox.Show("回線モニタする装置番号、回線番号を選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

    ''' <summary>
    ''' Each step has its own Try, so a failure in the first still lets the second run. fform85 is
    ''' Nothing if no communication-error dialog was ever created, and the exception from Close is
    ''' then swallowed.
    ''' </summary>
    Private Sub Form131_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            Call kaisen_moni_end()
        Catch exp As Exception
        End Try
        Try
            fform85.Close()
        Catch exp As Exception
        End Try
    End Sub

    '回線モニタメニューの選択肢を再表示する
    Public Sub kaisen_sentaku_dsp()
        Dim sentaku_check As Integer

        Me.ComboBox1.Items.Clear()

        ' sentaku_check makes sure only the first enabled group sets the text. If no group is
        ' enabled for the chosen device, the list stays empty and Text is not set.
        sentaku_check = 0
        If Me.ComboBox2.SelectedItem = "　装置１" Then
            If (souchi_select_menu(0, 0) <> 0) Or (souchi_select_menu(0, 1) <> 0) Or (souchi_select_menu(0, 2) <> 0) Then
                If (souchi_select_menu(0, 0) <> 0) Then
                    Me.ComboBox1.Items.Add("　回線　１")
                    Me.ComboBox1.Items.Add("　回線　２")
                    Me.ComboBox1.Items.Add("　回線　３")
                    Me.ComboBox1.Items.Add("　回線　４")
                    If sentaku_check = 0 Then
                        Me.ComboBox1.Text = "　回線　１"
                        sentaku_check = 1
                    End If
                End If
                If (souchi_select_menu(0, 1) <> 0) Then
                    Me.ComboBox1.Items.Add("　回線　５")
                    Me.ComboBox1.Items.Add("　回線　６")
                    Me.ComboBox1.Items.Add("　回線　７")
                    Me.ComboBox1.Items.Add("　回線　８")
                    If sentaku_check = 0 Then
                        Me.ComboBox1.Text = "　回線　５"
                        sentaku_check = 1
                    End If
                End If
                If (souchi_select_menu(0, 2) <> 0) Then
                    Me.ComboBox1.Items.Add("　回線　９")
                    Me.ComboBox1.Items.Add("　回線１０")
                    Me.ComboBox1.Items.Add("　回線１１")
                    Me.ComboBox1.Items.Add("　回線１２")
                    If sentaku_check = 0 Then
                        Me.ComboBox1.Text = "　回線　９"
                        sentaku_check = 1
                    End If
                End If
            End If

        ElseIf Me.ComboBox2.SelectedItem = "　装置２" Then
            If (souchi_select_menu(1, 0) <> 0) Then
                Me.ComboBox1.Items.Add("　回線　１")
                Me.ComboBox1.Items.Add("　回線　２")
                Me.ComboBox1.Items.Add("　回線　３")
                Me.ComboBox1.Items.Add("　回線　４")
                If sentaku_check = 0 Then
                    Me.ComboBox1.Text = "　回線　１"
                    sentaku_check = 1
                End If
            End If
            If (souchi_select_menu(1, 1) <> 0) Then
                Me.ComboBox1.Items.Add("　回線　５")
                Me.ComboBox1.Items.Add("　回線　６")
                Me.ComboBox1.Items.Add("　回線　７")
                Me.ComboBox1.Items.Add("　回線　８")
                If sentaku_check = 0 Then
                    Me.ComboBox1.Text = "　回線　５"
                    sentaku_check = 1
                End If
            End If
            If (souchi_select_menu(1, 2) <> 0) Then
                Me.ComboBox1.Items.Add("　回線　９")
                Me.ComboBox1.Items.Add("　回線１０")
                Me.ComboBox1.Items.Add("　回線１１")
                Me.ComboBox1.Items.Add("　回線１２")
                If sentaku_check = 0 Then
                    Me.ComboBox1.Text = "　回線　９"
                    sentaku_check = 1
                End If
            End If

        ElseIf Me.ComboBox2.SelectedItem = "　装置３" Then
            If (souchi_select_menu(2, 0) <> 0) Then
                Me.ComboBox1.Items.Add("　回線　１")
                Me.ComboBox1.Items.Add("　回線　２")
                Me.ComboBox1.Items.Add("　回線　３")
                Me.ComboBox1.Items.Add("　回線　４")
                If sentaku_check = 0 Then
                    Me.ComboBox1.Text = "　回線　１"
                    sentaku_check = 1
                End If
            End If
            If (souchi_select_menu(2, 1) <> 0) Then
                Me.ComboBox1.Items.Add("　回線　５")
                Me.ComboBox1.Items.Add("　回線　６")
                Me.ComboBox1.Items.Add("　回線　７")
                Me.ComboBox1.Items.Add("　回線　８")
                If sentaku_check = 0 Then
                    Me.ComboBox1.Text = "　回線　５"
                    sentaku_check = 1
                End If
            End If
            If (souchi_select_menu(2, 2) <> 0) Then
                Me.ComboBox1.Items.Add("　回線　９")
                Me.ComboBox1.Items.Add("　回線１０")
                Me.ComboBox1.Items.Add("　回線１１")
                Me.ComboBox1.Items.Add("　回線１２")
                If sentaku_check = 0 Then
                    Me.ComboBox1.Text = "　回線　９"
                    sentaku_check = 1
                End If
            End If

        End If

    End Sub

    '-----------------------------------------------------------------------------
    '　機能　：　装置選択コンポーネント選択変更処理
    '　引数　：　sender　EventSender
    '　　　　：　e　EventArgs
    '　戻値　：　なし 
    '
    '　機能説明　：　装置選択の選択状態が変わった時の処理
    '　　　　　　　：　　装置選択インデックスを保持する
    '　備考　：
    '-----------------------------------------------------------------------------
    Private Sub ComboBox2_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only for user changes, so the line list is rebuilt when
        ' the user picks a device and not when Load sets the index.
        Call kaisen_sentaku_dsp()
    End Sub

End Class
