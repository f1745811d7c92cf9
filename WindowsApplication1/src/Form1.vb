' Sets up and runs the main form. The load handler builds the folder tree under the program's own
' folder, restores the database when needed, seeds default message files, loads the ini settings,
' initialises the database and starts a background LAN loop. That loop never ends. Every 50 ms it
' runs the LAN processing, counts down two shared timers and queues an automatic request when the
' shared state allows. The status routine turns the shared codes _joutai and _rnkts_joutai into
' the status text, its background colour and the alert labels. The form code and the LAN thread
' exchange data through shared module-level variables such as lan_log, _joutai and the timers.
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clause on PictureBox8_MouseDown can bind to it.
    ''' </summary>
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Shows the status text that stataus_bar_moni picks from _joutai, and its background marks the
    ''' busy states.
    ''' </summary>
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Label2 and Label6 form the first alert pair, and Label5 and Label7 the second;
    ''' stataus_bar_moni shows or hides each pair as a unit.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Order matters here. Folders come first, then the database check, message files, ini,
    ''' database setup and finally the LAN thread and UI state. Each step relies on paths or
    ''' settings prepared by the steps before it.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.Refresh()

        ' Caches the startup folder. Every path in this handler and in the MouseDown handler is
        ' built from this value, so it must be set before any of them.
        _Application_StartupPath = Application.StartupPath

        ' Resting images of the buttons whose MouseUp alone sets them (the same files).
        PictureBox8.Image = Image.FromFile(_Application_StartupPath & "\bmp\設定・登録 淵なし.bmp")
        ' Image.FromFile throws if a bitmap is missing, which would stop the handler before any
        ' folder is created. It also keeps each file open for as long as the image lives.
        PictureBox7.Image = Image.FromFile(_Application_StartupPath & "\bmp\結果・集計 淵なしver2.bmp")
        PictureBox9.Image = Image.FromFile(_Application_StartupPath & "\bmp\ファイル管理 淵なし.bmp")
        PictureBox10.Image = Image.FromFile(_Application_StartupPath & "\bmp\終了 淵なし.bmp")

        ' Each folder is created only when missing, so existing user data is never touched.
        ' Running the handler again on a complete tree changes nothing.
        If System.IO.Directory.Exists(_Application_StartupPath & "\app_file") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\app_file")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\print") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\print")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\rireki") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\rireki")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\lan") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\lan")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\file") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\file\csv") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\csv")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\file\xls") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\xls")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\file\ars") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\kekka") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\kekka")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\work") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\work")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\honnin") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\honnin")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\kaitou") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\kaitou")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\jouhou") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\jouhou")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\gaidance") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\gaidance")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\test") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\test")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\uLow\onerec") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\uLow\onerec")
        End If

        ' On a fresh tree this check already finds the folder, because the uLow creation above
        ' made it. It only matters for ordering if the lines are rearranged.
        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\honnin") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\honnin")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\kaitou")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\jouhou")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\gaidance")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\test") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\test")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\message\onerec") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\message\onerec")
        End If

        ' This is the work folder inside Ars800V1, separate from the work folder at the program
        ' root.
        If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\work") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\work")
        End If

        If System.IO.Directory.Exists(_Application_StartupPath & "\work") = False Then
            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\work")
        End If

        ' A nonzero result triggers the restore, and zero skips it. It runs after the folders
        ' exist and before app_database_initial, so any restored database is in place when that
        ' setup runs.
        If (data_base_file_chk() <> 0) Then
            Call fukugen_initial()     'データベースファイル復元処理
        End If

        ' Each default file is copied from app_file only when the target is absent, so edited
        ' message files survive restarts. FileCopy raises an error if the source is missing.
        ' Creating an empty app_file folder above does not supply these sources.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\honnin\hon_time.txt", _Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\honnin\hon_name.txt", _Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\jouhou\jou_time.txt", _Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\jouhou\jou_name.txt", _Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\kaitou\kai_time.txt", _Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\kaitou\kai_name.txt", _Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\gaidance\gad_time.txt", _Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\gaidance\gad_name.txt", _Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\test\tst_time.txt", _Application_StartupPath & "\Ars800V1\message\test\tst_time.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\test\tst_name.txt", _Application_StartupPath & "\Ars800V1\message\test\tst_name.txt")
        End If

        ' onerec receives only its time file here, and rectime.txt sits directly under message.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\onerec\one_time.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\onerec\one_time.txt", _Application_StartupPath & "\Ars800V1\message\onerec\one_time.txt")
        End If

        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\message\rectime.txt") = False Then
            FileCopy(_Application_StartupPath & "\app_file\message\rectime.txt", _Application_StartupPath & "\Ars800V1\message\rectime.txt")
        End If

        'iniファイル初期化
        init_pcsoft_ini(g_pcsoft_ini)

        'iniファイル読込み
        If (System.IO.File.Exists(_Application_StartupPath & "\Ini\Ars_800PC.ini") = True) Then
            ' Reading and validating happen only when the ini file exists. Otherwise the values
            ' set by init_pcsoft_ini just above remain in g_pcsoft_ini.
            read_pcsoft_ini(g_pcsoft_ini)
            'iniファイル有効性検証
            Call check_pcsoft_ini(g_pcsoft_ini)
        End If

        'DB初期化処理関数
        app_database_initial()

        ' This counter and the flag below are reset before the LAN thread starts, so the thread
        ' never sees them unset.
        kousei_tokei = 0

        tsuchi_moni_dt_clr = False

        ' The thread starts before lan_settei_set and the lan_log reset below. Its first passes
        ' may therefore run with whatever values those shared variables held until then.
        lan_thread = New System.Threading.Thread(AddressOf lan_tsuusin)
        lan_thread.Start()

        'lan初期設定セット

        lan_settei_set()

        ' The automatic request in lan_tsuusin needs lan_log to be nonzero. With it at zero, the
        ' loop makes no automatic request until other code sets it.
        lan_log = 0

        'ログアウト状態で初期起動する。
        login_out()

        form1_init()

        kekka_menu_chuu = 0

        initial_base_init()

        ' The export selection starts closed, with all eleven items, indexes 0 to 10, selected.
        exp_sel_menu = False
        exp_sel_item(0) = True
        exp_sel_item(1) = True
        exp_sel_item(2) = True
        exp_sel_item(3) = True
        exp_sel_item(4) = True
        exp_sel_item(5) = True
        exp_sel_item(6) = True
        exp_sel_item(7) = True
        exp_sel_item(8) = True
        exp_sel_item(9) = True
        exp_sel_item(10) = True

    End Sub

    ''' <summary>
    ''' Makes ten setup calls in a fixed sequence. The load handler calls this after the ini
    ''' settings are read and after any database restore, so those calls see the final settings and
    ''' the restored file.
    ''' </summary>
    Public Sub app_database_initial() 'App_Data.mdbの初期化処理

        f18.shoki_initial_set()             '設定情報テーブル初期化
        f18.tsuuchisaki_data_initial()      '連絡先DB相関処理
        f18.message_initial_set()           'message用レコードセット
        f18.mails_initial_set()             'mail用レコードセット

        f18.pokebell_initial_set()          'pokebell用レコードセット
        f18.kekka_pc_initial_set()          '結果PC用レコードセット

        f18.rireki_initial_set()            '送信履歴の初期設定
        f18.all_initial_set()               '全データの初期設定
        f18.kousin_file_clear()             '更新ファイルを消しておく
        f18.access_haitekika_set()

    End Sub

    ''' <summary>
    ''' Body of the background LAN thread. The integer 1 converts to True, so the loop has no exit.
    ''' Each pass runs one round of LAN processing, updates the shared countdowns and may queue an
    ''' automatic request.
    ''' </summary>
    Sub lan_tsuusin()

        Do While (1)

            '通信処理
            f21.lan_shori_()

            ' Both timers drop by one per pass and stop at zero. A pass takes at least 50 ms plus
            ' the time spent in lan_shori_, so a value of 20 lasts at least one second.
            If lan_timer1 <> 0 Then
                lan_timer1 = lan_timer1 - 1
            End If

            If lan_timer2 <> 0 Then
                lan_timer2 = lan_timer2 - 1
            End If

            '通信停止中自動送信を行わない

            '通信接続している(0:通信切断 1:通信接続)
            If lan_jikoku_kousei_tm = 0 And lan_mode <> 0 And lan_log <> 0 And _joutai = 1 And lan_rqcommand = 0 Then

                ' Queues request code 10204 with its own timer and counter reset.
                ' lan_jikoku_kousei_tm is set to 1200 so the condition above stays false. This
                ' loop never lowers that value, so another request waits until other code returns
                ' it to zero.
                lan_timers1 = 60
                lan_counts1 = 0
                lan_rqcommand1 = 10204    '通信自動要求
                lan_jikoku_kousei_tm = 1200

            End If

            ' Sets the pass rate and the tick length of the two timers. Without it the loop would
            ' spin continuously and the timers would expire almost at once.
            Threading.Thread.Sleep(50)

        Loop

    End Sub

    ''' <summary>
    ''' Updates the status area from two shared codes. _joutai selects the status text and
    ''' background, and _rnkts_joutai selects which alert labels show and what they say. It writes
    ''' to controls directly, so it must be called on the UI thread.
    ''' </summary>
    Sub stataus_bar_moni()

        ' Codes 0 to 18 each have their own text. Any other value blanks the box instead of
        ' keeping the previous text.
        Select Case _joutai
            Case 0
                TextBox4.Text = "処理中"
            Case 1
                TextBox4.Text = "待機中"
            Case 2
                TextBox4.Text = "リモコン操作中"
            Case 3
                TextBox4.Text = "テスト発信中"
            Case 4
                TextBox4.Text = "本体操作・確認中"
            Case 5
                TextBox4.Text = "通知動作中"
            Case 6
                TextBox4.Text = "着信動作中"
            Case 7
                TextBox4.Text = "タイマー通知待機中"
            Case 8
                TextBox4.Text = "テレガイド録音中"
            Case 9
                TextBox4.Text = "システム終了"
            Case 10
                TextBox4.Text = "ＰＣ操作中"
            Case 11
                TextBox4.Text = "ＰＣ登録中"
            Case 12
                TextBox4.Text = "ＡＲＳ登録中"
            Case 13
                TextBox4.Text = "ＯＳＢ操作中"
            Case 14
                TextBox4.Text = "ＰＣログイン中"
            Case 15
                TextBox4.Text = "ＡＲＳ登録内容更新中"
            Case 16
                TextBox4.Text = "通話終了待ち"
            Case 17
                TextBox4.Text = "通知終了待ち"
            Case 18
                TextBox4.Text = "ダイレクト通知中"
            Case Else
                TextBox4.Text = ""
        End Select


        ' The code packs two alerts as 5 × second + first, where each part is 0 for none, 1 or 2
        ' for 通信エラー, 3 for 音源不一致 and 4 for 装置エラー. The first part drives Label2/Label6 and the
        ' second drives Label5/Label7. For example, 23 = 5 × 4 + 3 shows 音源不一致 on Label6 and 装置エラー
        ' on Label7. Values outside 0 to 24 hide everything.
        Select Case _rnkts_joutai
            Case 0
                Label2.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False

            ' Codes 1 to 4 set only the first pair. The second pair stays hidden, and its text and
            ' colour keep whatever an earlier call left.
            Case 1
                Label2.Visible = True
                Label5.Visible = False
                Label6.Visible = True
                Label7.Visible = False
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"

            Case 2
                Label2.Visible = True
                Label5.Visible = False
                Label6.Visible = True
                Label7.Visible = False
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"

            Case 3
                Label2.Visible = True
                Label5.Visible = False
                Label6.Visible = True
                Label7.Visible = False
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "音源不一致"

            Case 4
                Label2.Visible = True
                Label5.Visible = False
                Label6.Visible = True
                Label7.Visible = False
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "装置エラー"

            ' Multiples of 5 (5, 10, 15, 20) set only the second pair, with 0 as the first part,
            ' so Label2 and Label6 are hidden.
            Case 5
                Label2.Visible = False
                Label5.Visible = True
                Label6.Visible = False
                Label7.Visible = True
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            ' Codes 6 to 9 have 1 as the second part, so Label7 always reads 通信エラー. Label6 follows
            ' the first part, 6 − 5 = 1 through 9 − 5 = 4.
            Case 6
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 7
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 8
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "音源不一致"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 9
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "装置エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 10
                Label2.Visible = False
                Label5.Visible = True
                Label6.Visible = False
                Label7.Visible = True
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 11
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 12
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 13
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "音源不一致"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 14
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "装置エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "通信エラー"

            Case 15
                Label2.Visible = False
                Label5.Visible = True
                Label6.Visible = False
                Label7.Visible = True
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "音源不一致"

            Case 16
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "音源不一致"

            Case 17
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "音源不一致"

            Case 18
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "音源不一致"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "音源不一致"

            Case 19
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "装置エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "音源不一致"

            Case 20
                Label2.Visible = False
                Label5.Visible = True
                Label6.Visible = False
                Label7.Visible = True
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "装置エラー"

            Case 21
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "装置エラー"

            Case 22
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "通信エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "装置エラー"

            Case 23
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "音源不一致"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "装置エラー"

            Case 24
                Label2.Visible = True
                Label5.Visible = True
                Label6.Visible = True
                Label7.Visible = True
                Label2.ForeColor = Color.Red
                Label6.ForeColor = Color.Red
                Label6.Text = "装置エラー"
                Label5.ForeColor = Color.Red
                Label7.ForeColor = Color.Red
                Label7.Text = "装置エラー"

            Case Else
                Label2.Visible = False
                Label5.Visible = False
                Label6.Visible = False
                Label7.Visible = False

        End Select

        ' Salmon marks the active call and notification states 2, 3, 5, 6, 7, 16, 17 and 18. Every
        ' other code, including unknown ones, gets the pale default.
        If _joutai = 7 Or _joutai = 5 Or _joutai = 6 Or _joutai = 2 Or _joutai = 3 Or _joutai = 16 Or _joutai = 17 Or _joutai = 18 Then

            TextBox4.BackColor = Color.Salmon
        Else
            ' RGB packs red into the low byte as a Win32 COLORREF, 237 + 239 × 256 + 246 × 65536 =
            ' 16183277, and ColorTranslator.FromWin32 unpacks it back into a Color.
            TextBox4.BackColor = System.Drawing.ColorTranslator.FromWin32(RGB(237, 239, 246))

        End If

    End Sub

    ''' <summary>
    ''' Swaps in the pressed image while the button is held. The MouseUp handler restores the
    ''' resting image that the load handler first set from the same folder.
    ''' </summary>
    Private Sub PictureBox8_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox8.MouseDown

        set_pic_image(PictureBox8, _Application_StartupPath & "\bmp\設定・登録 押下 淵なし.bmp")

    End Sub

End Class
