' Drives a notification result monitor form. On Load it resets the shared counters and flags,
' fills labels from global settings, and derives the mode text and launch-source text from
' tsuuchi_mode. It also fills data adapters on this form and on other forms from Access files
' beside the executable, and fits both list views with one shared sorter. Load also creates
' tsuchi_shuukei_thread running shuukei_dsp, but the thread is only started in Shown. While it
' runs, the form's controls are read and written through dataset_form, which uses the thread_*
' fields as a shared in/out mailbox that is keyed by an id.
Imports System.Drawing.Printing
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reset to 0 on every Load.
    ''' </summary>
    Dim hassinn_dsp As Integer
    ''' <summary>
    ''' Reset to 0 on every Load together with item_mail_no.
    ''' </summary>
    Dim item_tel_no As Integer
    Dim item_mail_no As Integer
    Dim col_select_md1 As Integer           '（通信圏別）２度押し考慮
    Dim col_select_md2 As Integer           '（通信圏別）２度押し考慮

    ''' <summary>
    ''' Gets the print header text at the end of Load when heikou_pc_print is nonzero; otherwise it
    ''' stays empty.
    ''' </summary>
    Dim kojin_n As String                   'ｱｽｷｰ文字列
    ''' <summary>
    ''' One comparer instance is shared by ListView1 and ListView3, so a sort column or order set on
    ''' it affects both lists.
    ''' </summary>
    Dim listViewItemSorter As ListViewItemComparer

    ''' <summary>
    ''' Shadowed inside dataset_form by its parameter of the same name; the parameter, not this
    ''' field, selects the action there.
    ''' </summary>
    Dim thread_id As Integer
    ''' <summary>
    ''' Input to dataset_form for ids 0 and 32.
    ''' </summary>
    Dim thread_bool As Boolean
    ''' <summary>
    ''' Input text for ids 1-4, 6, 28 and 29 of dataset_form, and output for id 5, which copies
    ''' Label10's text back here.
    ''' </summary>
    Dim thread_str As String
    ''' <summary>
    ''' In/out value for dataset_form: a width or row index going in (7, 13, 14, 16, 17, 23, 24,
    ''' 26), or a width, top index or tab index coming back (8, 9, 15, 18, 19, 25, 33).
    ''' </summary>
    Dim thread_int1 As Integer
    ''' <summary>
    ''' Column index read by dataset_form ids 9 and 19.
    ''' </summary>
    Dim thread_int2 As Integer
    ''' <summary>
    ''' Single row appended by dataset_form ids 10 (ListView1) and 20 (ListView3).
    ''' </summary>
    Dim thread_listview As ListViewItem

    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents OleDbConnection1 As System.Data.OleDb.OleDbConnection
    Friend WithEvents 通知中結果Adapter1 As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents 通知中結果DataSet As WindowsApplication1.DataSet10
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strS86(10000) As tsuuchi_buffer

        ListView3.Items.Clear()
        ListView1.Items.Clear()

        item_tel_no = 0
        item_mail_no = 0

        '通知稼働数/解線処理通知数を初期化
        tsuuchi_dousa_onoff = 0
        ' Both counters start at zero for each opening of the monitor.
        tsuuchi_kaisen_onoff = 0

        '機能排他制御初期化
        Label75.Visible = False
        ' All of these labels start hidden; nothing in Load shows them again.
        Label74.Visible = False
        Label64.Visible = False
        Label60.Visible = False
        Label58.Visible = False
        Label59.Visible = False
        Label57.Visible = False

        '結果モニター/通知結果報告（チャイム）
        If chakusin_set_menu <> 0 Then
            ' Each of the three menu settings becomes a Boolean: any nonzero value means True.
            kekka_chakusin = True
        Else
            kekka_chakusin = False
        End If
        '結果モニター/通知結果報告（通知中有無）
        If t_yesno_set_menu <> 0 Then
            kekka_tsuuch_yn_mode = True
        Else
            kekka_tsuuch_yn_mode = False
        End If
        '結果モニター/通知結果報告（着信有無）
        If c_yesno_set_menu <> 0 Then
            kekka_chakusin_yn_mode = True
        Else
            kekka_chakusin_yn_mode = False
        End If

        ' Each answer name appears in two labels, one in each of two label groups, trimmed of
        ' surrounding spaces.
        Label44.Text = Trim(kekka_ans1_name)
        Label51.Text = Trim(kekka_ans1_name)

        Label43.Text = Trim(kekka_ans2_name)
        Label50.Text = Trim(kekka_ans2_name)

        Label42.Text = Trim(kekka_ans3_name)
        Label49.Text = Trim(kekka_ans3_name)

        Label41.Text = Trim(kekka_ans4_name)
        Label48.Text = Trim(kekka_ans4_name)

        '通知時刻表示
        Dim wk_jikoku As String
        ' The start time is a count of seconds after 1970/1/1, added without any time zone shift;
        ' for example 86400 gives "1970/01/02 00:00:00".
        wk_jikoku = DateAdd(DateInterval.Second, kekka_tsuuch_start_jikoku, CDate("1970/1/1")).ToString("yyyy/MM/dd HH:mm:ss")
        Label16.Text = wk_jikoku
        ' An end time of 0 means the notification has not ended, so the end label is left blank
        ' instead of showing the 1970 base date.
        If kekka_tsuuch_end_jikoku <> 0 Then
            wk_jikoku = DateAdd(DateInterval.Second, kekka_tsuuch_end_jikoku, CDate("1970/1/1")).ToString("yyyy/MM/dd HH:mm:ss")
        Else
            wk_jikoku = ""
        End If
        Label55.Text = wk_jikoku              '通知終了日時

        ' Keeps a copy of the mode for the values recorded in the data set.
        kekka_mode = tsuuchi_mode           'データセット内記録用

        ' Picks the mode label text and sets tsuuchi_kidou to 1, 2 or 3. Modes 2, 5, 8, 10, 14, 16
        ' and 17 also hide column 12 of ListView3 and column 11 of ListView1 by setting their
        ' width to 0. Any other mode leaves tsuuchi_kidou at its earlier value.
        Select Case tsuuchi_mode
            Case Is = 1             '通知（ワンタッチ通知）ワンタッチ通知
                wk_jikoku = "ワンタッチ通知"
                tsuuchi_kidou = 1
            Case Is = 2             '通知（情報別通知）
                wk_jikoku = "情報別通知"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 2
            Case Is = 3             '通知（タイマー通知）
                wk_jikoku = "タイマー通知"
                tsuuchi_kidou = 1
            Case Is = 4             '通知（ワンタッチ順々通知）
                wk_jikoku = ""
                tsuuchi_kidou = 1
            Case Is = 5             '通知（マニュアル通知）
                wk_jikoku = "マニュアル通知"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 1
            Case Is = 6             '通知（リモコン）
                wk_jikoku = "リモコン通知"
                tsuuchi_kidou = 3
            Case Is = 7             '通知（ワンタッチ録音）　ワンタッチ通知
                wk_jikoku = "ワンタッチ通知（ﾜﾝﾀｯﾁ録音）"
                tsuuchi_kidou = 1
            Case Is = 8             '通知（マニュアル録音）　マニュアル通知
                wk_jikoku = "マニュアル通知（ﾜﾝﾀｯﾁ録音）"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 1
            Case Is = 9             '通知（テスト発信）
                wk_jikoku = "テスト発信"
                tsuuchi_kidou = 1
            Case Is = 10            '通知（ダイレクト通知）
                wk_jikoku = "ダイレクト通知"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 1
            Case Is = 11            '通知（リモコン）　リモコン通知
                wk_jikoku = "リモコン通知（ﾜﾝﾀｯﾁ録音）"
                tsuuchi_kidou = 3
            Case Is = 12            '通知（テレガイド起動）　テレガイド通知
                wk_jikoku = "テレガイド通知"
                tsuuchi_kidou = 1
            Case Is = 13            '通知（ワンタッチ通知）ワンタッチ通知
                wk_jikoku = "ワンタッチ通知"
                tsuuchi_kidou = 2                  'リモコン通知の時は１
            Case Is = 14            '通知（マニュアル通知）　マニュアル通知
                wk_jikoku = "マニュアル通知"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 2
            Case Is = 15            '通知（ワンタッチ録音）ワンタッチ通知
                wk_jikoku = "ワンタッチ通知（ﾜﾝﾀｯﾁ録音）"
                tsuuchi_kidou = 2                  'リモコン通知の時は１
            Case Is = 16            '通知（マニュアル録音）　マニュアル通知
                wk_jikoku = "マニュアル通知（ﾜﾝﾀｯﾁ録音）"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 2
            Case Is = 17            '通知（情報別通知）（ワンタッチ録音）    情報別通知
                wk_jikoku = "情報別通知（ﾜﾝﾀｯﾁ録音）"
                ListView3.Columns(12).Width = 0
                ListView1.Columns(11).Width = 0
                tsuuchi_kidou = 2
            Case Else
                wk_jikoku = ""
        End Select
        Label11.Text = wk_jikoku        '通知種別

        ' Turns tsuuchi_kidou into the source label; for example mode 13 sets it to 2, giving
        ' "ＰＣ". Because unknown modes do not reset tsuuchi_kidou, Label14 then shows the text for
        ' the previous value.
        Select Case tsuuchi_kidou
            Case Is = 1
                wk_jikoku = "ＡＲＳ"
            Case Is = 2
                wk_jikoku = "ＰＣ"
            Case Is = 3
                wk_jikoku = "リモコン"
            Case Else
                wk_jikoku = ""
        End Select
        Label14.Text = wk_jikoku

        Label5.Text = tsuuchi_soukensuu
        ' Labels 7 to 9 are hidden unless ninzu_kensuu and ninzuu_set_menu are both nonzero and
        ' ninzuu_naiyou_menu is zero. In that case their visibility is left as it was, and only
        ' Label8's text is set.
        If ninzu_kensuu = 0 Then
            Label7.Visible = False
            Label8.Visible = False
            Label9.Visible = False
        Else
            Label8.Text = ninzu_kensuu
            If ninzuu_set_menu = 0 Then
                Label7.Visible = False
                Label8.Visible = False
                Label9.Visible = False
            Else
                If ninzuu_naiyou_menu <> 0 Then
                    Label7.Visible = False
                    Label8.Visible = False
                    Label9.Visible = False
                End If
            End If
        End If

        ' Groups the modes differently from the Select above: mode 4 joins the information modes
        ' here. Modes 9, 10 and 12 fall into Case Else, which blanks the Label11 text set earlier.
        Select Case tsuuchi_mode
            Case Is = 1, 6, 7, 11, 13, 15              'ワンタッチ通知
                Button10.Visible = True                '通知型（個人）
                Label17.Visible = False                '通知型（情報）
                Label18.Visible = False                '情報名
                Label19.Visible = False                '通知型（確認テーブル）
                Label20.Visible = False                '通知型（確認テーブル）
            Case Is = 2, 4, 17                         '情報別通知
                Button10.Visible = False                '通知型（個人）
                Label17.Text = "情報   " & jouhou_step & ":"
                Label18.Text = jouhou_1_name_field       '情報名
                ' Pads single-digit steps with a space so the colon lines up; for example 7 gives
                ' "通知先 7:" and 12 gives "通知先12:".
                If jouhou2_step(0) < 10 Then
                    Label19.Text = "通知先 " & jouhou2_step(0) & ":"
                Else
                    Label19.Text = "通知先" & jouhou2_step(0) & ":"
                End If
                Label20.Text = jouhou_2_name_field(0)   '通知型（確認テーブル）
                Label17.Visible = True                '通知型（情報）
                Label18.Visible = True                '情報名
                Label19.Visible = True                '通知型（確認テーブル）
                Label20.Visible = True                '通知型（確認テーブル）
            Case Is = 3                                'タイマー通知
                Button10.Visible = False                '通知型（個人）
                Label17.Visible = False                '通知型（情報）
                Label18.Visible = False                '情報名
                Label19.Visible = False                '通知型（確認テーブル）
                Label20.Visible = False                '通知型（確認テーブル）
            Case Is = 5, 8, 14, 16                     'マニュアル通知
                Button10.Visible = False                '通知型（個人）
                Label17.Visible = False                '通知型（情報）
                Label18.Visible = False                '情報名
                Label19.Visible = False                '通知型（確認テーブル）
                Label20.Visible = False                '通知型（確認テーブル）
            Case Else
                Label11.Text = ""
                Button10.Visible = False
        End Select

        '個人リストへ設定されている単語を描画
        Call kojin_list_henkou()

        ' The display counters start at zero before Timer1 is enabled, so its ticks begin from a
        ' clean count.
        tsuuchi_dsp_count = 0
        Label2.Text = "0"
        tsuuchi_kensuu = 0
        Timer1.Enabled = True

        ' Sets the default look of the status label; dataset_form ids 4 and 34 later change only
        ' its text.
        Label10.BackColor = Color.BlanchedAlmond          '通知中モニターの背景色設定
        Label10.BorderStyle = BorderStyle.None

        hassinn_dsp = 0

        ' Shows the current time shifted by kousei_tokei seconds; for example a value of -30 shows
        ' the clock 30 seconds behind Now.
        jikoku_tokei = DateAdd(DateInterval.Second, kousei_tokei, Now).ToString("yyyy/MM/dd HH:mm:ss")
        '現在時刻表示
        Label21.Text = jikoku_tokei

        ' Each database is a Jet .mdb file in the startup folder. DataAdapter.Fill opens a closed
        ' connection itself and closes it again afterwards.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\通知結果.mdb"
        通知中結果Adapter1.Fill(通知中結果DataSet, "通知中個人結果")
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")

        '並行処理印字を行数を取得
        f3.OleDbConnection1.ConnectionString = _
                "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _
                _Application_StartupPath & "\ＰＣ用設定.mdb"
        f3.ＰＣ用設定Adapter1.Fill(f3.ＰＣ用設定DataSet, "ＰＣ用設定")
        ' Reads the setting from the first row only, so the table must hold at least one row. The
        ' connection and the data set are then released, because only this one value is kept.
        heikou_inji_gyou = f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字行数")
        f3.OleDbConnection1.Close()
        f3.ＰＣ用設定DataSet.Clear()


        '監視処理を行う回線の選択
        kaisen_moni = 0
        kaisen_select = 0

        f_moni_chuu = 0
        f_kensaku_chuu = 0

        ' Button1 is disabled when all nine entries of the 3×3 souchi_select_menu are zero; Load
        ' never turns it back on.
        If souchi_select_menu(0, 0) = 0 And souchi_select_menu(0, 1) = 0 And _
            souchi_select_menu(0, 2) = 0 And souchi_select_menu(1, 0) = 0 And _
            souchi_select_menu(1, 1) = 0 And souchi_select_menu(1, 2) = 0 And _
            souchi_select_menu(2, 0) = 0 And souchi_select_menu(2, 1) = 0 And _
            souchi_select_menu(2, 2) = 0 Then
            Button1.Enabled = False
        End If

        ' Empties the print buffer and its counters so nothing from an earlier run is printed.
        printingText = ""                       '印刷データクリア
        print_dt_cnt = 0
        print_end_rq = 0

        kojin_n = ""

        'ListViewItemComparerオブジェクトを作成する
        'クリックされた列番号と昇順・降順の状態は、Clickイベントで設定するので、
        'ここでは、ソートの方法だけ指定する
        ListView3.Sorting = SortOrder.None
        ListView1.Sorting = SortOrder.None
        ' Both columns of the comparer are compared as integers. The click handlers, not Load,
        ' choose the column and the direction.
        listViewItemSorter = New ListViewItemComparer()
        listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() _
            {ListViewItemComparer.ComparerMode.Integer, ListViewItemComparer.ComparerMode.Integer}
        ' A value of 1 is the starting state for each list's repeated-click tracking.
        col_select_md1 = 1                      '列選択時のグローバル変数
        col_select_md2 = 1                      '列選択時のグローバル変数

        'ListViewItemSorterを設定する
        '_ListViewItemComparerのインスタンスをListViewItemSorterに設定する
        'System.Collections.IComparerにキャストが必要
        ListView1.ListViewItemSorter = listViewItemSorter
        ListView3.ListViewItemSorter = listViewItemSorter

        Select Case tsuuchi_mode
            Case Is = 1, 6, 7, 11, 13, 15              'ワンタッチ通知 (個人)
                ' Here the test uses tsuchi_kidou, not the tsuuchi_kidou set above. The first loop
                ' waits until any pending LAN request has been cleared to 0. The request is then
                ' posted, and the second loop waits until it is cleared again. Each Join(100)
                ' blocks this thread for up to 100 ms per pass.
                If tsuchi_kidou = 3 Then        'リモコン通知の時は１
                    '通知No.設定
                    '最小
                    Do Until lan_rqcommand = 0
                        lan_thread.Join(100)
                    Loop
                    lan_rqcommand = "40503" '登録メニュ設定要求         '(フレームA)
                    Do Until lan_rqcommand = 0
                        lan_thread.Join(100)
                    Loop
                Else
                    f7.OleDbConnection1.ConnectionString = _
                         "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _
                         _Application_StartupPath & "\ワンタッチ通知.mdb"
                    f7.ワンタッチ通知Adapter1.Fill(f7.ワンタッチ通知DataSet, "ワンタッチ通知")

                    ' Takes the first row's second and third columns and its setting count; the
                    ' table must not be empty.
                    one_tuika_data(0) = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item(1)
                    one_tuika_data(1) = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item(2)
                    one_set_suu = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item("ワンタッチ設定数")
                End If
            Case Is = 2, 4, 17                           '情報別通知（ワンタッチ録音）
                f60.OleDbConnection1.ConnectionString = _
                    "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _
                    _Application_StartupPath & "\情報別通知.mdb"
                f60.情報別通知Adapter1.Fill(f60.情報別通知DataSet, "情報別通知")

            Case Is = 5, 8, 14, 16                            'マニュアル
                '通知場所(個人番号)のセットをポップアップから取得（num）
                '番号選択されていない場合は前のまま
                f8.OleDbConnection1.ConnectionString = _
                    "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _
                    _Application_StartupPath & "\マニュアル.mdb"
                f8.マニュアルAdapter1.Fill(f8.マニュアルDataSet, "マニュアル通知内容")

        End Select

        ' Runs once all the data sets above have been filled.
        Call tsuuch_jouhou_dsp()                        '通知情報表示 

        ' When parallel printing is on, the printer is prepared, and the header for the personal
        ' result printout is built. The header includes the start time already shown in Label16
        ' and ends with a blank line.
        If heikou_pc_print <> 0 Then
            '印字処理起動
            f57.prt_inji_ready()
            kojin_n = "******************************　通知中結果（個人）******************************" + vbCrLf
            kojin_n = kojin_n + "　　　　　　　　　　　　　　　　　　　　　　　　通知開始日時 " & Label16.Text & vbCrLf
            kojin_n = kojin_n + vbCrLf

        End If

        ' Clears any pending refresh request left over from an earlier run.
        one_tuika_rq = 0                                ''ワンタッチ通知中リフレッシュ要求

        f_moni_dsp_kinsi = False
        f_moni_onoff = False
        ' A new Form51 is created on each Load; dataset_form id 0 toggles its GroupBox1.
        fform51 = New Form51
        ' Only created here; Shown starts it, so Load must run first or the thread object does not
        ' exist.
        tsuchi_shuukei_thread = New System.Threading.Thread(AddressOf shuukei_dsp)

        onoff = 0
    End Sub

    ''' <summary>
    ''' The thread starts once the monitor is shown: its summary boxes written before (through Invoke) made
    ''' Mono's TextBox fail when shown (NullReferenceException), which ended the program.
    ''' </summary>
    Private Sub Form6_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        tsuchi_shuukei_thread.Start()
    End Sub

    ''' <summary>
    ''' Runs one control action chosen by thread_id, reading its inputs from and writing its results
    ''' to the thread_* fields. A caller sets those fields, calls this method with an id, and reads
    ''' the fields back afterwards. An id with no matching case, such as 30, does nothing.
    ''' </summary>
    Private Sub dataset_form(ByVal thread_id As Integer)
        Select Case thread_id
            ' Ids 7 to 16 act on ListView1, and ids 17 to 26 repeat the same actions on ListView3
            ' with their own row colours.
            Case Is = 0
                fform51.GroupBox1.Enabled = thread_bool
            Case Is = 1
                Label2.Text = thread_str
            Case Is = 2
                Label5.Text = thread_str
            Case Is = 3
                Label8.Text = thread_str
            Case Is = 4
                Label10.Text = thread_str
            Case Is = 5
                thread_str = Label10.Text
            Case Is = 6
                Label55.Text = thread_str
            Case Is = 7
                ListView1.Width = thread_int1
            Case Is = 8
                ' A read id: after the call, the caller takes the value from thread_int1.
                thread_int1 = ListView1.Width
            Case Is = 9
                thread_int1 = ListView1.Columns(thread_int2).Width
            Case Is = 10
                ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {thread_listview})
            Case Is = 11
                ' BeginUpdate and EndUpdate (ids 11 and 12, and 21 and 22) should come in pairs,
                ' so the list redraws once after a batch of added rows.
                ListView1.BeginUpdate()
            Case Is = 12
                ListView1.EndUpdate()
            Case Is = 13
                ' thread_int1 must be a valid row index; ids 13 and 14 give the two ListView1 row
                ' colours.
                ListView1.Items(thread_int1).BackColor = Color.LavenderBlush
            Case Is = 14
                ListView1.Items(thread_int1).BackColor = Color.MistyRose
            Case Is = 15
                ' TopItem is the first visible row, so the list must contain at least one row.
                thread_int1 = ListView1.TopItem.Index
            Case Is = 16
                ListView1.EnsureVisible(thread_int1)
                ' Scrolls to the row in every case, but takes focus only when f_moni_chuu is 0.
                If f_moni_chuu <> 0 Then
                Else
                    ListView1.Focus()
                End If
            Case Is = 17
                ListView3.Width = thread_int1
            Case Is = 18
                thread_int1 = ListView3.Width
            Case Is = 19
                thread_int1 = ListView3.Columns(thread_int2).Width
            Case Is = 20
                ListView3.Items.AddRange(New System.Windows.Forms.ListViewItem() {thread_listview})
            Case Is = 21
                ListView3.BeginUpdate()
            Case Is = 22
                ListView3.EndUpdate()
            Case Is = 23
                ListView3.Items(thread_int1).BackColor = Color.LightCyan
            Case Is = 24
                ListView3.Items(thread_int1).BackColor = Color.Azure
            Case Is = 25
                thread_int1 = ListView3.TopItem.Index
            Case Is = 26
                ListView3.EnsureVisible(thread_int1)
                If f_moni_chuu <> 0 Then
                Else
                    ListView3.Focus()
                End If
            Case Is = 27
                ' Id 27 starts the list box with one blank line. Id 28 adds a line followed by a
                ' blank spacer, and id 29 adds a line without one.
                ListBox1.Items.Clear()
                ListBox1.Items.Add("")
            Case Is = 28
                ListBox1.Items.Add(thread_str)
                ListBox1.Items.Add("")
            Case Is = 29
                ListBox1.Items.Add(thread_str)
            Case Is = 31
                ' Id 31 only ever enables Button10; id 32 sets its state either way from
                ' thread_bool.
                If Button10.Enabled Then
                Else
                    Button10.Enabled = True
                End If
            Case Is = 32
                Button10.Enabled = thread_bool
            Case Is = 33
                thread_int1 = TabControl3.SelectedIndex
            Case Is = 34
                ' Puts the status label back to the in-progress text and clears the end time.
                Label10.Text = "通知中"
                Label55.Text = ""
            Case Is = 35
                Call kekka_shuukei_dsp()
            Case Is = 36
                ' Ids 36 to 41 hide columns by giving them zero width. The same data sits at
                ' different indices in the two lists, and id 39 hides a column in ListView3 only.
                ListView3.Columns(4).Width = 0
                ListView1.Columns(2).Width = 0
            Case Is = 37
                ListView3.Columns(13).Width = 0
                ListView1.Columns(12).Width = 0
            Case Is = 38
                ListView3.Columns(10).Width = 0
                ListView1.Columns(9).Width = 0
            Case Is = 39
                ListView3.Columns(3).Width = 0
            Case Is = 40
                ListView3.Columns(14).Width = 0
                ListView1.Columns(13).Width = 0
            Case Is = 41
                ListView3.Columns(15).Width = 0
                ListView1.Columns(14).Width = 0
            Case Else

        End Select
    End Sub

End Class
