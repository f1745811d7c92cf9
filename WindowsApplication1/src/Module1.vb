' Holds the program's shared state as module-level Friend fields and constants: one long-lived
' instance of most forms, file, folder and database names, network packet IDs and ports, status
' and error codes, fixed-size tables for lines, groups and notification records, and the
' wave-header structures. A Module's members are shared and visible across the project without
' qualification, so forms and the worker threads declared here read and write these fields
' directly, and nothing in the module restricts who writes a field. All field initializers,
' including the form constructors, run together the first time any member of the module is
' touched. The only behaviour is ListViewItemComparer, which orders ListView rows by one column as
' text, number or date, ascending, descending or not at all.
Imports System.Runtime.InteropServices
Imports System.Threading

''' <summary>
''' Every member of a Module is Shared and is in scope throughout the project, so other code writes
''' f2 or kaisen_joutai with no prefix; a local variable or form member with the same name silently
''' hides the field here instead of failing to compile.
''' </summary>
Module Module1

    ''' <summary>
    ''' Like every field below that has an initializer, form1_dsp is built when the module's type
    ''' initializer runs, on first access to any member of Module1. An exception from any one of
    ''' these form constructors surfaces as a TypeInitializationException and leaves every member of
    ''' Module1 unusable for the rest of the run.
    ''' </summary>
    Friend form1_dsp As New Form1
    ''' <summary>
    ''' Each of these fields keeps a single form object for the whole run. A form shown with Show is
    ''' disposed when it closes, so showing it again through the same field raises
    ''' ObjectDisposedException unless a new instance is assigned first; a form shown with
    ''' ShowDialog is only hidden on close and can be shown again.
    ''' </summary>
    Friend f2 As Form3 = New Form3                      '初期設定　システム設定
    Friend f3 As Form44 = New Form44                    '初期設定　情報別
    Friend f4 As Form37 = New Form37                    '履歴通話
    Friend f5 As Form38 = New Form38                    '履歴メール
    Friend f6 As Form46 = New Form46                    '通知結果照会
    ''' <summary>
    ''' fmoni through fform12 have no initializer, so each stays Nothing until some caller assigns a
    ''' form; any use has to test for Nothing first. fmoni is typed Form131 like f53 below, but the
    ''' two refer to the same object only if code assigns one to the other.
    ''' </summary>
    Friend fmoni As Form131                             'ARS運用状態照会
    Friend fkensaku As Form134
    Friend fform28 As Form28
    Friend fform51 As Form51
    Friend fform78 As Form78
    Friend fform12 As Form12
    Friend f7 As Form31 = New Form31                    'プリンタ設定　選択
    Friend f8 As Form27 = New Form27                    '白紙設定
    Friend f9 As Form34 = New Form34                    '子機設定
    Friend f10 As Form19 = New Form19                   'PCソフト終了
    Friend f11 As Form49 = New Form49                   'パスワード変更
    Friend f12 As Form39 = New Form39                   '印刷メニュー
    Friend f13 As Form40 = New Form40                   '印刷プレビュー　登録内容確認メニュー
    Friend f14 As Form42 = New Form42                   '印刷プレビュー　通話内容確認メニュー
    Friend f15 As Form41 = New Form41                   '印刷プレビュー　履歴内容確認メニュー
    Friend f16 As Form47 = New Form47                   '一覧登録　通話内容
    Friend f17 As Form48 = New Form48                   '一覧登録　履歴内容
    Friend f18 As Form26 = New Form26                   '設定ファイル入力
    Friend f21 As Form68 = New Form68                   '手動通知メニュー
    Friend f25 As Form8 = New Form8                     '項目選択　印刷/Excel出力
    Friend f26 As Form4 = New Form4                     '設定ファイルエクスポート
    Friend f27 As Form90 = New Form90                   'データ種類選択メニュー
    Friend f28 As Form108 = New Form108                 'メッセージ録音
    Friend f41 As Form92 = New Form92
    Friend f42 As Form91 = New Form91
    Friend f43 As Form5 = New Form5                     '診断スタート
    Friend f45 As Form112 = New Form112
    Friend f47 As Form54 = New Form54                   'アプリケーション更新
    Friend f48 As Form45 = New Form45                   'ヘルプオンライン
    Friend f50 As Form13 = New Form13                   '初期設定メニュー
    Friend f51 As Form30 = New Form30                   'Excel出力　印刷
    Friend f52 As Form29 = New Form29                   '印刷実行Excel
    ''' <summary>
    ''' f53 is created at module start-up, whereas fmoni, also a Form131, starts as Nothing;
    ''' settings made on one instance are not seen on the other.
    ''' </summary>
    Friend f53 As Form131 = New Form131                 'PC状態
    Friend f54 As Form14 = New Form14                   'メッセージ設定選択
    Friend f55 As Form9 = New Form9                     '印刷実行
    Friend f56 As Form104 = New Form104                 'メッセージファイル　設定
    Friend f57 As Form52 = New Form52                   'LANメニュー
    ''' <summary>
    ''' f60 is a second, separate Form49 created alongside f11, so the two hold independent control
    ''' state.
    ''' </summary>
    Friend f60 As Form49 = New Form49
    Friend f61 As Form35 = New Form35                   '履歴検索　通話結果照会
    Friend f62 As Form21 = New Form21                   '履歴検索　履歴内容照会
    Friend f30 As Form59 = New Form59                   '通知メニュー
    Friend f80 As Form123 = New Form123                 '自動通知
    ''' <summary>
    ''' These .xlsx names share their stems with the .txt constants further down, such as hon_name
    ''' with m_honnin_name_file and shoki_ with shoki_file_text. They are fields rather than
    ''' constants, so any code may reassign them at run time and every later reader sees the new
    ''' name.
    ''' </summary>
    Friend m_honnin_name_xls As String = "hon_name.xlsx"
    Friend m_kaitou_name_xls As String = "kai_name.xlsx"
    Friend m_jouhou_name_xls As String = "jou_name.xlsx"
    Friend m_gaid_name_xls As String = "gad_name.xlsx"
    Friend m_test_name_xls As String = "tst_name.xlsx"
    Friend shoki_file_xls As String = "shoki_.xlsx"
    Friend kojin_file_xls As String = "kojin_.xlsx"
    Friend group_file_xls As String = "group_.xlsx"
    Friend ko_grp_file_xls As String = "kogrp_.xlsx"
    Friend onetouch_file_xls As String = "touch_.xlsx"
    Friend timer_file_xls As String = "timer_.xlsx"
    Friend jouhou_file_xls As String = "jouho_.xlsx"
    Friend message_file_xls As String = "messg_.xlsx"
    Friend pokebell_file_xls As String = "pbell_.xlsx"
    Friend mails_file_xls As String = "mails_.xlsx"
    Friend kekka_list_xls As String = "kekka_list.xlsx"
    ''' <summary>
    ''' kekka_shuukei_xls and kekka_kojin_xls carry no extension, matching kekka_shuukei_text and
    ''' kekka_kojin_text, which their own comment marks as leading characters; the value alone is a
    ''' prefix, not a complete file name.
    ''' </summary>
    Friend kekka_shuukei_xls As String = "kekka_shuk"
    Friend kekka_kojin_xls As String = "kekka_kojin"
    Friend sousa_rireki_xls As String = "s_rrk_.xlsx"
    Friend tsuuchi_rireki_xls As String = "t_rrk_.xlsx"
    Friend test_kekka_xls As String = "tst_k_.xlsx"
    Friend header As String = ""
    Friend header_end As String = ""
    ''' <summary>
    ''' Both DataSet objects live for the whole run and are shared by every caller. DataAdapter.Fill
    ''' into a table that already exists adds to its rows (or merges by primary key), so code that
    ''' wants fresh data in a reused table has to clear it first.
    ''' </summary>
    Friend dataset_base1 As DataSet = New DataSet()                 '取り出し データセット1
    Friend dataset_base2 As DataSet = New DataSet()                 '取り出し データセット2
    Friend app_filename_form As String = ""              '印刷実行excel用ファイル名 InputBox 用
    Friend app_filecal_form As String = ""              'FILE用カレントディレクトリFOLDER
    Friend app_filepass_form As String = ""             'FILE用ファイル名
    Friend app_version_form As String = ""              'PCソフト用bバージョン
    Friend _Application_StartupPath As String = ""
    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the count, so (7) allocates eight entries,
    ''' indices 0 to 7. The same rule sizes every array in this module.
    ''' </summary>
    Friend app_koumoku_sel_rq(7) As Byte
    ''' <summary>
    ''' A Thread object can be started only once; calling Start on one that has already run throws
    ''' ThreadStateException. Restarting work needs a new Thread assigned to the field. Each thread
    ''' field here is Nothing until assigned.
    ''' </summary>
    Friend lan_thread As Thread

    '2016/09/15(Thrd)
    Friend tsuchi_shuukei_thread As Thread
    ''' <summary>
    ''' Like lan_thread, this field and the file and list thread fields below start as Nothing, so
    ''' IsAlive or Join on them needs a Nothing check first.
    ''' </summary>
    Friend tsuchi_sp_thread As Thread
    '2016/09/15(Thrd)

    'th04用     2014/07/22
    Friend file_output1_thread As Thread
    ''' <summary>
    ''' Each of these threads is only a reference slot; a finished thread stays in its field until
    ''' replaced, so IsAlive, not Nothing, tells whether it is still running.
    ''' </summary>
    Friend file_output2_thread As Thread
    Friend file_output3_thread As Thread
    Friend file_input1_thread As Thread
    Friend file_input2_thread As Thread
    Friend file_input3_thread As Thread
    Friend kekka_list1_thread As Thread
    Friend kekka_list2_thread As Thread
    Friend kekka_list3_thread As Thread
    Friend mail_honbun_thread As Thread
    Friend tsuuchisaki_touroku_thread As Thread


    Friend onoff As Byte
    Friend onoff1 As Byte
    Friend onoff2 As Byte
    Friend onoff3 As Byte
    Friend onoff_poke As Byte
    Friend onoff_mail As Byte

    Friend app_end_rq As Byte
    Friend menu_skip_rq As Byte
    Friend kousin_naiyou As Byte
    Friend kousin_mode As Byte
    Friend menu_dsp_clr As Byte
    Friend kekka_menu_chuu As Byte
    Friend menu_dousa_stop As Byte
    Friend fugouri_mode As Byte
    Friend fugouri_result As Byte
    ''' <summary>
    ''' The sizes of these arrays equal constants declared further down: 5 entries as
    ''' HONNIN_MESSAGE_MAX, 70 as JOUHOU_MESSAGE_MAX, 100 each for mail and poke as Mail_Max and
    ''' Poketbell_Max, 60 as OneTouch_Max, 6 as Jouhou_Max and 10 as Jouhou_tsuchsaki_Max. If one of
    ''' those constants changes, the matching bound here does not follow it.
    ''' </summary>
    Friend fugouri_hon_msg(4) As Byte
    Friend fugouri_jou_msg(69) As Byte
    Friend fugouri_mail(99) As Byte
    Friend fugouri_poke(99) As Byte
    Friend fugouri_one(59) As Byte
    Friend fugouri_jouhou(5) As Byte
    Friend fugouri_tsuuch(9) As Byte
    Friend chekc_result As Integer
    Friend sum_result As Integer
    ''' <summary>
    ''' Two upper bounds of 2 give a 3 by 3 table of nine bytes, with both indices running 0 to 2.
    ''' </summary>
    Friend souchi_select_menu(2, 2) As Byte

    'タスクトレイ　ShellNotifyIconに関する宣言
    Friend Const SC_CLOSE As Integer = &HF060I
    ''' <summary>
    ''' &amp;H112 is the Windows WM_SYSCOMMAND message; its wParam equals SC_CLOSE (&amp;HF060) when
    ''' the close box or the system-menu Close is chosen. Windows uses the low four bits of that
    ''' wParam internally, so a handler compares wParam And &amp;HFFF0 with SC_CLOSE.
    ''' </summary>
    Friend Const WM_SYSCOMMAND As Short = &H112S

    '*********************************************************************
    '**
    '**      @(f) テーブル用　構造体定義
    '**
    '*********************************************************************

    '**----------------------**
    '**  PCSOFT 初期設定用   **
    '**----------------------**
    Friend g_pcsoft_ini As PCSOFTINI

    '******************************************************************************
    '  wav daita chk
    '******************************************************************************
    <Runtime.InteropServices.StructLayoutAttribute(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
    Public Structure WAVEFILEHEADER
        ''' <summary>
        ''' The chunk IDs are stored as four separate Byte fields rather than a String, so
        ''' sequential layout gives each character its own byte and no string marshalling is
        ''' involved; checking the ID means comparing the four bytes one by one.
        ''' </summary>
        Public ckidRIFF As Byte                '= "R"  'FOURCC characters "RIFF"
        Public ckidRIFF1 As Byte               '= "I"  'FOURCC characters "RIFF"
        Public ckidRIFF2 As Byte               '= "F"  'FOURCC characters "RIFF"
        Public ckidRIFF3 As Byte               '= "F"  'FOURCC characters "RIFF"
        ''' <summary>
        ''' The size counts everything after these first eight bytes; for example, a 1,058-byte file
        ''' stores 1,050 here. The Integer is read in little-endian order, as RIFF files store it.
        ''' </summary>
        Public ckSizeRIFF As Integer                'File size - 8 bytes, which are "RIFF" and ckSizeRIFF self.
        Public fccType As Byte                 '= "W"  'FOURCC characters "WAVE"
        Public fccType1 As Byte                '= "A"  'FOURCC characters "WAVE"
        Public fccType2 As Byte                '= "V"  'FOURCC characters "WAVE"
        Public fccType3 As Byte                '= "E"  'FOURCC characters "WAVE"
        Public ckidFmt As Byte                 '= "f"  'FOURCC characters "ftm "
        Public ckidFmt1 As Byte                '= "m"  'FOURCC characters "ftm "
        Public ckidFmt2 As Byte                '= "t"  'FOURCC characters "ftm "
        Public ckidFmt3 As Byte                '=  " " 'FOURCC characters "ftm "
        Public ckSizeFmt As Integer                     'Size of WaveFormatEx. 16 bytes when it's wf.wFormatTag == WAVE_FORMAT_PCM.
        ''' <summary>
        ''' WaveFmt is a nested structure, so its fields sit inline between ckSizeFmt and ckidData
        ''' in the sequential layout, and any field added to PCMWAVEFORMAT moves every member that
        ''' follows.
        ''' </summary>
        Public WaveFmt As PCMWAVEFORMAT          'Format of the wave. See struct WAVEFORMAT and PCMWAVEFORMAT.

        ''' <summary>
        ''' These four bytes open the data chunk, and ckSizeData after them gives the length of the
        ''' sample bytes that follow the header.
        ''' </summary>
        Public ckidData As Byte                    '= "d"  'FOURCC charcters "data"
        Public ckidData1 As Byte                    '= "a"  'FOURCC charcters "data"
        Public ckidData2 As Byte                    '= "t"  'FOURCC charcters "data"
        Public ckidData3 As Byte                    '= "a"  'FOURCC charcters "data"
        Public ckSizeData As Integer                    'Actual data length.
    End Structure

    ''' <summary>
    ''' Mirrors the base Win32 wave-format fields. wFormatTag is what gets compared with
    ''' WAVE_FORMAT_PCM (1) or uLOW_FORMAT_PCM (7). For the standard formats nBlockAlign is
    ''' nChannels times bytes per sample and nAvgBytesPerSec is nSamplesPerSec times nBlockAlign:
    ''' 8-bit mono at 8,000 samples per second gives a block of 1 and 8,000 bytes per second.
    ''' </summary>
    <Runtime.InteropServices.StructLayoutAttribute(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
    Friend Structure WAVEFORMAT
        Public wFormatTag As Short                 ' format type
        Public nChannels As Short                  ' number of channels (i.e. mono, stereo, etc.)
        Public nSamplesPerSec As Integer        ' sample rate
        Public nAvgBytesPerSec As Integer       ' for buffer estimation
        Public nBlockAlign As Short                ' block size of data
    End Structure

    ''' <summary>
    ''' Besides wf and wBitsPerSample this structure carries xx1_Type, a second four-byte chunk ID
    ''' and two Integers, so the header laid out by WAVEFILEHEADER is longer than a plain PCM fmt
    ''' chunk.
    ''' </summary>
    <Runtime.InteropServices.StructLayoutAttribute(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
    Friend Structure PCMWAVEFORMAT
        Public wf As WAVEFORMAT
        Public wBitsPerSample As Short
        Public xx1_Type As Short
        Public factType As Byte                  '= "f"  'FOURCC characters "ftm "
        Public factType1 As Byte                  '= "f"  'FOURCC characters "ftm "
        Public factType2 As Byte                  '= "f"  'FOURCC characters "ftm "
        Public factType3 As Byte                  '= "f"  'FOURCC characters "ftm "
        Public xx2_Type As Integer
        Public xx3_SizeData As Integer
    End Structure


    ''' <summary>
    ''' In VB.NET Long is 64 bits and Integer 32 bits, so none of these fields has the width of the
    ''' like-named Short and Integer fields of WAVEFORMAT, and the two structures are not
    ''' interchangeable in a byte layout.
    ''' </summary>
    <Runtime.InteropServices.StructLayoutAttribute(Runtime.InteropServices.LayoutKind.Sequential, CharSet:=Runtime.InteropServices.CharSet.Ansi)> _
    Friend Structure WAVEFORMATEX
        Public lAvgBytesPerSec As Long
        Public lExtra As Long
        Public lSamplesPerSec As Long
        Public nBitsPerSample As Integer
        Public nBlockAlign As Integer
        Public nChannels As Integer
        Public nFormatTag As Integer
        Public nSize As Integer
    End Structure

    '******************************************************************************
    '  @(s)  OSVERSIONINFO構造体
    '******************************************************************************
    Public Structure OSVERSIONINFO
        ''' <summary>
        ''' Win32 calls that fill this structure read dwOSVersionInfoSize first, so it has to hold
        ''' Marshal.SizeOf of the structure before such a call. With the default Ansi character set
        ''' that is 148: five 4-byte Integers plus the 128-byte string buffer.
        ''' </summary>
        Public dwOSVersionInfoSize As Integer
        Public dwMajorVersion As Integer
        Public dwMinorVersion As Integer
        Public dwBuildNumber As Integer
        Public dwPlatformId As Integer
        ''' <summary>
        ''' VBFixedString sets the length used by VB file I/O, while MarshalAs ByValTStr makes
        ''' interop use an inline 128-character buffer. That buffer keeps its last character for the
        ''' terminator, so at most 127 characters survive a round trip.
        ''' </summary>
        <VBFixedString(128), System.Runtime.InteropServices.MarshalAs(UnmanagedType.ByValTStr, SizeConst:=128)> Public szCSDVersion As String
    End Structure

    '******************************************************************************
    '  *********pop3_smtp_touroku
    '******************************************************************************
    Friend Structure pop3_smtp_touroku
        ''' <summary>
        ''' The key-name constants from POP3_port_no to LOGv further down line up by name with these
        ''' fields, for example SMTP_port_no with smtp_port_no_ and LOGv with logv_.
        ''' SMTP_useer_name_string and SMTP_useer_pass_string have no field here.
        ''' </summary>
        Friend pop3_port_no_ As Integer                                       'pop3サーバーport_no
        Friend apop_ninshou_ari_ As Integer                                   'apop認証有り
        Friend smtp_port_no_ As Integer                                       'smtpサーバーポート
        Friend smtp_ninshou_ari_ As Integer                                   'smtp接続時認証有り
        Friend smtp_ninshou_type_ As Integer
        Friend smtp_ninshou_sel_ As Integer                                   'smtp-authtype 0-3
        Friend smtp_ninshou_uname_ As String                                  'smtp_auth_username
        Friend smtp_ninshou_password_ As String                               'smtp_auth_password
        Friend ini_popbefore_tim_ As Integer                                  'INIpop-beforesmtp時間
        Friend ini_dns_retry_ As Integer                                      'INIdns再試行回数
        Friend ini_retry_magnification_ As Integer                            'INI再試行間隔　倍率
        Friend ini_disp_callcount_ As Integer                                 'INI呼出し試行表示
        Friend ini_f232c_rscs_ As Integer                                     'INIf232c_rscs制御
        Friend smtp_interval_time_ As Integer                                 'SMTP間隔時間　(t_smtp_inter_smtp_inter_time)
        Friend logv_ As Integer                                               'logV:0
    End Structure
    ''' <summary>
    ''' pop3_smtp_touroku is a Structure, so assigning pop3_smtp_trk to a local gives a copy; a
    ''' change made to that copy is lost unless it is assigned back to this field.
    ''' </summary>
    Friend pop3_smtp_trk As pop3_smtp_touroku

    '******************************************************************************
    '  *********メニュー選択
    '******************************************************************************
    Friend jouhou_rec_menu As Byte
    Friend chakusin_set_menu As Byte
    Friend ninzuu_set_menu As Byte
    Friend ninzuu_naiyou_menu As Byte
    Friend t_yesno_set_menu As Byte
    Friend c_yesno_set_menu As Byte
    Friend t_primsg_set_menu As Byte
    Friend c_primsg_set_menu As Byte
    Friend teisi_set_menu As Byte
    Friend teisi_naiyou_menu As Byte
    Friend one_settei_menu As Byte
    Friend teisi_afterset_menu As Byte
    Friend sousa_key_menu As Byte

    '******************************************************************************
    '  *********他ストラクチャー
    '******************************************************************************
    Friend init_cnt, init_kakutei As Byte                            '初期設定コード
    ''' <summary>
    ''' Nine entries, indices 0 to 8.
    ''' </summary>
    Friend init_menu(8) As Byte                    '初期設定メニュー　選択
    Friend init_filename As String = ""            '初期設定ファイル名 InputBox 用

    '******************************************************************************
    '  *********************************************************************
    '**        LAN用 送信データテーブル
    '*********************************************************************
    Friend Lan_Sousin_Packet(10) As String                    '送信データ用パケットデータ　文字列配列
    ''' <summary>
    ''' 1,001 entries, indices 0 to Jusin_Buf (1000); likewise Lan_Sousin_Packet above has eleven,
    ''' indices 0 to Sousin_Buf (10). String entries start as Nothing until written.
    ''' </summary>
    Friend ReceivedData(1000) As String                       ' 受信データ
    ''' <summary>
    ''' A Sample value is a structure holding two array references; copying it copies the
    ''' references, so both copies share the same array storage.
    ''' </summary>
    Friend Structure Sample
        ''' <summary>
        ''' VBFixedArray only tells the VB file I/O functions how many elements to read or write:
        ''' 8,251 here, since 8250 is the upper bound. The arrays are not allocated by the attribute
        ''' and start as Nothing until code assigns or ReDims them.
        ''' </summary>
        <VBFixedArray(8250)> Public rx_buf() As Short
        ''' <summary>
        ''' 16,500 bytes is the byte size of 8,250 Shorts (two bytes each), while the declared upper
        ''' bound gives 16,501 elements.
        ''' </summary>
        <VBFixedArray(16500)> Public dd() As Byte
    End Structure
    Friend n As Sample                                          'サンプリングデータ


    Friend one_rec_honnin As Byte                              '#録音 1=初期値ナシ　2=初期値あり
    Friend one_rec_mail As Byte
    Friend one_rec_honnin_sel As Byte                          '#初期設定選択 1=ナシ　2=有り
    Friend one_rec_mail_sel As Byte
    Friend one_rec_poke_sel As Byte
    Friend one_rec_mail_subject As String                      'メール件名
    Friend one_rec_mail_naiyou As String                       'メール内容
    ''' <summary>
    ''' In VB, CInt(True) is -1, not 1, and False is 0, so numeric comparisons of this flag against
    ''' 1 never match True.
    ''' </summary>
    Friend one_rec_mail_jikoku As Boolean                      '通知時刻 0:(入力)  1(空白)

    '表示色
    Friend one_touch_off_color As Integer
    Friend one_touch_on_color As Integer
    Friend jouhou_off_color As Integer
    Friend jouhou_on_color As Integer
    Friend jouhou_rinji_color As Integer

    'PC用設定
    Friend kojin_pc_name As Byte
    Friend kojin_pc_shozoku As Byte
    Friend kojin_pc_rank As Byte
    Friend kojin_pc_IDno As Byte
    Friend kojin_pc_tel As Byte
    Friend kojin_pc_mail As Byte
    Friend kojin_pc_pokebell As Byte
    Friend kojin_pc_adress As Byte
    Friend kojin_pc_memo As Byte
    Friend heikou_pc_print As Byte
    Friend heikou_inji_gyou As Integer
    Friend msg_housiki_sel As Boolean

    'セキュリティ
    Friend security_ As Boolean
    Friend security_ON As Boolean
    Friend security_mode As Integer
    ''' <summary>
    ''' String fields declared without an initializer, such as security_level here or lan_ip_address
    ''' and message_folder below, start as Nothing rather than an empty string. VB's Len and = ""
    ''' treat Nothing as empty, but calling .Length or .Trim on it throws NullReferenceException.
    ''' </summary>
    Friend security_level As String
    Friend security_tsuuchi As Boolean
    Friend security_kekka As Boolean
    Friend security_settei As Boolean
    Friend security_message As Boolean
    Friend security_tdata As Boolean
    Friend security_file As Boolean
    Friend security_pc_end As Boolean
    Friend security_pc_lan As Boolean
    Friend pc_tsuuchi_sel As Boolean
    Friend pc_kekka_sel As Boolean
    Friend pc_settei_sel As Boolean
    Friend pc_message_sel As Boolean
    Friend pc_tdata_sel As Boolean
    Friend pc_file_sel As Boolean
    Friend pc_pc_end_sel As Boolean
    Friend pc_pc_lan_sel As Boolean

    'LAN
    Friend lan_mode As Byte
    ''' <summary>
    ''' These port fields start at 0; the fixed port numbers Lan_Ars_Port_No through
    ''' Lan_Seigyo_Port_No are declared as constants further down.
    ''' </summary>
    Friend lan_ars_port As Integer
    Friend lan_pc_port As Integer
    Friend lan_oto_port As Integer
    Friend lan_timer_port As Integer
    Friend lan_ip_address As String
    Friend lan_result As Integer
    Friend lan_result2 As Integer
    Friend lan_result3 As Integer
    Friend lan_log As Byte
    Friend lan_ars_log As Byte
    Friend lan_rqcommand As Integer
    Friend lan_rqcommand1 As Integer
    Friend lan_rqjusin As Integer
    Friend lan_onsei_sel As Byte
    Friend lan_count1 As Byte
    Friend lan_counts1 As Byte
    Friend lan_count2 As Byte
    Friend lan_count3 As Byte
    Friend lan_timer1 As Integer
    Friend lan_timers1 As Integer
    Friend lan_timer2 As Integer
    Friend lan_timer3 As Integer
    Friend lan_limit_timer As Integer
    Friend lan_jikoku_kousei_tm As Integer
    Friend lan_ch_no As String
    Friend lan_msg_sel As Byte
    Friend lan_password As String
    Friend Rev_cmd_Data As String
    Friend Rev_Ars_Data As String
    Friend lan_c_wr_p As Integer
    Friend lan_c_rd_p As Integer
    Friend Rev_timer_Data As String
    Friend Rev_Onsei_Data As String
    Friend Rev_Onsei_Buf As String
    ''' <summary>
    ''' lan_wr_p and lan_rd_p are 64-bit Long, while lan_c_wr_p and lan_c_rd_p above are Integer;
    ''' assigning a Long result into an Integer field needs CInt, which throws OverflowException
    ''' when the value is out of range.
    ''' </summary>
    Friend lan_wr_p As Long
    Friend lan_rd_p As Long
    Friend lan_jusin_kakunin As Byte
    Friend lan_kinsi_rq As Byte
    Friend lan_tsu_count As Byte
    Friend lan_kousin_rq As Byte
    Friend lan_time_cnt1 As Byte

    '******************************************************************************
    '  *********************************************************************
    '**        ワンタッチ登録　条件設定　テーブル
    '*********************************************************************

    Friend one_touch_no As Byte                                 'ワンタッチNO.
    Friend kensaku_rq As Byte                                   '検索リクエスト

    '******************************************************************************
    '  *********************個人処理　用
    '******************************************************************************

    Friend kojin_ofset As Integer
    Friend kojin As Integer
    Friend kojin_suu As Integer
    Friend kojin_kensaku_sel As Integer                  '個人検索　自動表示用
    Friend kojin_kensaku_suu As Integer                  '個人検索総数用
    Friend kojin_kensaku_ichi As Integer                 '個人検索表示位置用
    Friend kensaku_koumoku As String = ""                '各種データ検索用

    Friend one_touch_name As String = ""

    '******************************************************************************
    '  *********************************************************************
    '**       ワンタッチ登録入力エリヤ定義
    '*********************************************************************
    Friend one_group_suu As Integer                                   'グループ数
    ''' <summary>
    ''' Twenty-one entries, indices 0 to M_Field_Max (20), so slots 1 to 20 are all usable.
    ''' </summary>
    Friend one_group_field(20) As String                     'フィールドアカウント用
    Friend one_h_hon_msg As Byte                               '本人確認内容用
    Friend one_h_jou_msg As Byte                               '情報内容用
    Friend one_h_poke_no As Byte
    Friend one_h_mail_no As Byte
    Friend one_ninzuu_suu As Integer
    Friend one_c_hon_msg As Byte                               '本人確認内容用
    Friend one_c_jou_msg As Byte                               '情報内容用
    Friend one_tsuuchi_set As String

    Friend group_no_t As Integer
    Friend group_name_t As String = ""
    Friend ninzu_t As Integer
    ''' <summary>
    ''' 10,000 Long entries, indices 0 to 9999, the same count as Group_Kojin_Max; at eight bytes
    ''' each, the array takes 80,000 bytes as soon as the module starts.
    ''' </summary>
    Friend grp_kojin_area(9999) As Long
    Friend teisi_suu As Integer
    Friend group_set_suu As Integer
    Friend copy_group_no_t As Integer
    Friend copy_group_name_t As String
    Friend group_cancel As Integer
    Friend settei_kojin_suu As Integer

    Friend timer_name As String = ""
    Friend timer_youbi As String = ""
    Friend timer_start_time As String = ""
    Friend timer_end_time As String = ""
    ''' <summary>
    ''' Three entries each for timer_field, timer_wk_start, timer_wk_end and the
    ''' timer_kakutei_*_jikoku arrays (indices 0 to 2); timer_wk_youb below has eight (0 to 7).
    ''' </summary>
    Friend timer_field(2) As String                         'フィールドアカウント用
    Friend timer_step As Byte
    Friend timer_suu As Byte
    Friend timer_set As Byte
    Friend timer_ninzu_rq As Integer
    Friend timer_zen_ninzu As Integer
    Friend timer_wk_youb(7) As Byte                            'タイマー選択時　設定曜日
    Friend timer_wk_start(2) As String                             '   〃　　　　　設定時刻
    Friend timer_wk_end(2) As String
    Friend timer_kakutei_no As Byte                            '設定確定した行番号
    Friend timer_kakutei_start_youb As Byte                    '設定確定した曜日
    ''' <summary>
    ''' The end-day field is Integer while the start-day field above is Byte, so code comparing the
    ''' two widens the Byte first.
    ''' </summary>
    Friend timer_kakutei_end_youb As Integer
    Friend timer_kakutei_code As Byte                          '"1"=同一　　"2"=前日終了　　"3"=翌日終了
    Friend timer_kakutei_start_jikoku(2) As String                 '設定確定した時刻
    Friend timer_kakutei_end_jikoku(2) As String

    Friend jouhou_step As Byte
    Friend jouhou_group_suu As Integer
    Friend jouhou_set_group_suu As Integer
    Friend jouhou_ninzuu_rq As Integer
    Friend jouhou_ninzuu_suu As Integer

    ''' <summary>
    ''' Each jouhou2 array has eleven entries, indices 0 to 10, so positions 1 to
    ''' Jouhou_tsuchsaki_Max (10) all fit.
    ''' </summary>
    Friend jouhou2_step(10) As Byte                                '情報別２　入力順序
    Friend jouhou_1_name_field As String = ""                   '情報別、グループのレコードエリア
    Friend jouhou_2_name_field(10) As String                    '　〃
    ''' <summary>
    ''' Eleven by three, 33 strings in all, each Nothing until written.
    ''' </summary>
    Friend jouhou_2_group_field(10, 2) As String
    Friend jouhou_2_group_suu(10) As Integer
    Friend jouhou_2_settei_field(10) As String
    Friend jouhou2_(10) As Byte


    '******************************************************************************
    '  *********************************************************************
    '**       メッセージ設定　用
    '*********************************************************************
    '#定数定義
    Friend Const WAVE_FORMAT_PCM As Short = 1                  '#RAW PCM
    ''' <summary>
    ''' 7 is the registered wave format tag for mu-law, as 1 above is for PCM; both are values of
    ''' wFormatTag in WAVEFORMAT.
    ''' </summary>
    Friend Const uLOW_FORMAT_PCM As Short = 7                  '#MU-LOW PCM
    Friend Const HONNIN_MESSAGE_MAX As Byte = 5
    Friend Const KAITOU_MESSAGE_MAX As Byte = 6
    Friend Const JOUHOU_MESSAGE_MAX As Byte = 70
    Friend Const GAIDAN_MESSAGE_MAX As Byte = 10
    Friend Const TEST_MESSAGE_MAX As Byte = 1
    Friend Const ONEREC_MESSAGE_MAX As Byte = 1

    Friend Const REC_TIME_MAX As Integer = 1500
    Friend Const REC_SAMPLING_TIME As Integer = 8000
    Friend Const WAVE_FORMAT_HEADER As Integer = 58
    Public Const WAVE_HENKAN_SIZE As Integer = 512
    Public Const WAVE_HENKAN_SIZE4 As Integer = 4096
    Public Const WAVE_HENKAN_SIZE1 As Integer = 1024
    ''' <summary>
    ''' The sizes here are multiples of 512: WAVE_HENKAN_SIZE1 is 2 × 512, WAVE_HENKAN_SIZE4 is 8 ×
    ''' 512, and WAVE_LIMIT_SIZE is 1000 × 1024.
    ''' </summary>
    Public Const WAVE_LIMIT_SIZE As Integer = 1024000
    Friend Const HONNIN_NAME_MOJI As Byte = 6
    Friend Const KAITOU_NAME_MOJI As Byte = 6
    Friend Const JOUHOU_NAME_MOJI As Byte = 6
    Friend Const GAIDNT_NAME_MOJI As Byte = 6
    Friend Const GAIDNC_NAME_MOJI As Byte = 6
    Friend Const TSTHSN_NAME_MOJI As Byte = 6
    Friend Const ONEREC_NAME_MOJI As Byte = 6

    ''' <summary>
    ''' REC_KAKUCOUSI has the same text as WAVE_KAKUCOUSI2 further down.
    ''' </summary>
    Friend Const REC_NAME_ As String = "ongen"
    Friend Const REC_KAKUCOUSI As String = ".wav"
    Friend Const REC_CH_SUU_MAX As Integer = 110
    Friend Const REC_ALL_CH_CLR As String = "205"
    Friend Const REC_NAME_MOJI As Integer = 6

    '録音用バッファ
    Friend Buffer() As Byte
    ''' <summary>
    ''' Declared without bounds, Buffer, bytBuff and bytBuff1 are Nothing until a ReDim or
    ''' assignment. ReDim without Preserve throws away the old contents, and indexing before either
    ''' step throws NullReferenceException.
    ''' </summary>
    Friend bytBuff() As Byte
    Friend bytBuff1() As Byte
    Friend buff_page As Byte
    Friend buff_pagehenkou_rq As Byte
    Friend fileRec As Integer
    ''' <summary>
    ''' WaveSize, DataOffset and PCM_filesize are 64-bit Long, while ckSizeRIFF and ckSizeData in
    ''' WAVEFILEHEADER are Integer, so copying a size into the header needs a narrowing conversion
    ''' that fails above Integer.MaxValue.
    ''' </summary>
    Friend WaveSize As Long
    Friend DataOffset As Long
    Friend WaveFile As Integer
    Friend PCM_filesize As Long
    Friend zanryou As Integer

    Friend message_mode As Byte
    Friend message_folder As String                           '# メッセージ用フォルダ名
    Friend message_sel As Byte                             '## メッセージ録音選択
    Friend message_end_rq As Byte                             'message終了RQ
    Friend msg_lan_kinsi_rq As Byte
    Friend msg_lan_kinsi_rq1 As Byte


    Friend message_name As String                             '#メッセージ録音用変数　Windows記録用名称
    Friend msg_count_dt As Long
    Friend mail_honbun_keta As Integer
    Friend mail_max_honbun_keta As Integer
    Friend mail_shomei_keta As Integer

    '******************************************************************************
    '  *********************************************************************
    '**       通知制御用　
    '*********************************************************************

    Friend tsuchi_mode As Byte                                  '# 制御モード((選択))
    Friend tsuchi_kidou As Byte                                 'ARS側実行モード
    Friend tsuchi_end As Byte                                    'W/ARS動作完了シグナル
    Friend tsuchi_moni_dt_clr As Boolean

    Friend f_moni_onoff As Boolean                  '状態モニタ用

    '個人用　選択変数
    Friend manual_grp_data(19) As String                      'マニュアル　選択データ格納　テーブル
    'ワンタッチ通知用専用
    Friend one_set_suu As Byte
    Friend one_tuika_suu As Byte
    Friend one_tuika_1 As String                            'ワンタッチ追加通信設定 　有りデータ
    ''' <summary>
    ''' Two entries each, indices 0 and 1; jouhou_grp_data below has the same size.
    ''' </summary>
    Friend one_tuika_data(1) As String                        'ワンタッチ追加通信設定 　有りデータ
    Friend one_tuika_rq As Byte
    Friend settei_koumoku(2) As Byte
    ''' <summary>
    ''' Sixty entries, indices 0 to 59, the same count as OneTouch_Max.
    ''' </summary>
    Friend one_fuka(59) As Byte
    'マニュアル追加専用
    Friend manual_grp_suu As Byte

    'タイマー　追加通知専用
    Friend timer_kidou As Boolean
    Friend timer_no As Byte

    '情報別　追加通知専用
    Friend jouhou_tuika_suu As Byte
    Friend jouhou1_ As Byte
    Friend jouhou_grp_suu As Byte
    Friend jouhou_grp_data(1) As String

    'ｸﾞﾙｰﾌﾟ設定
    Friend grp_name(1000) As String
    ''' <summary>
    ''' Unlike message_folder or lan_ip_address, these file-name fields start as empty strings, so
    ''' string methods can be called on them at once.
    ''' </summary>
    Friend strRecFileName As String = ""                       '録音用ファイル名
    Friend strRecDirName As String = ""                        '録音用ファイル
    'app ファイル選択用
    Friend file_select(8), file_form(8), file_error(8), file_count(8) As Byte
    ''' <summary>
    ''' Seven entries; file_msg_koumoku below is 7 by 101, 707 bytes, indices 0 to 6 and 0 to 100.
    ''' The four arrays on the line above (file_select through file_count) are all Byte, with nine
    ''' entries each.
    ''' </summary>
    Friend file_msg_menu(6) As Byte
    Friend file_msg_koumoku(6, 100) As Byte
    Friend message_file As String = ""
    Friend ongen_wave_header As String = ""
    Friend ongen_wave_file_name As String = ""
    Friend message_suu As Integer

    Friend print_mode As Integer
    Friend print_count As Integer
    Friend print_file_name As String
    Friend print_select_mode As Integer
    Friend print_string_data As String
    ''' <summary>
    ''' printFont starts as Nothing, so it has to be assigned before any drawing call uses it.
    ''' </summary>
    Friend printFont As Font
    Friend printingText As String
    Friend print_end_rq As Byte

    Friend dsp_kekka_set As Byte
    Friend dsp_test_set As Byte

    Friend tsuchi_dsp_menu As Byte

    'メイン動作処理　変数
    Friend tsuuchi_mode, tsuuchi_kidou As Byte                       'ARS側実行モード
    Friend tsuuchi_dousa As Byte                                     '一連の動作指示シグナル
    Friend tsuuchi_dousa_onoff As Byte                         '動作フラグON/OFF
    Friend _joutai As Integer                                '動作状態内容コード用
    Friend _rnkts_joutai As Integer                          '動作状態　連結状態内容コード用


    Friend tsuuchi_kaisen_onoff As Byte                        '回線状態
    ''' <summary>
    ''' Thirty-seven entries, indices 0 to 36, so line numbers 1 to Kaisen_Suu_Max (36) all fit with
    ''' index 0 left over; the six kaisen_* arrays below have the same bounds.
    ''' </summary>
    Friend kaisen_joutai(36) As Byte                     '   状態  1=未接続   2=使用中 3=使用未確認　4=動作中5=呼出中6=通信中 7=折り返し
    Friend kaisen_sirialno(36) As Integer                 '  履歴用シリアルNO
    Friend kaisen_shubetsu(36) As Byte                   '　呼出し種別　
    ''' <summary>
    ''' The range given in the comment, up to 60, fits a Byte and matches OneTouch_Max; kaisen_grpno
    ''' is Integer because group numbers reach 1000, beyond a Byte's 255.
    ''' </summary>
    Friend kaisen_oneno(36) As Byte                      　　'個人NO（0 or 1～60)
    Friend kaisen_grpno(36) As Integer                    '　グループNO（2～1000)
    Friend kaisen_tsuuchsuu(36) As Byte
    Friend kaisen_result(36) As Byte
    Friend kousei_tokei As Long
    Friend jikoku_tokei As String
    Friend kaisen_select As Byte                             '接続する回線NO
    Friend kaisen_moni As Byte
    Friend kaisen_cnt As Byte
    Friend master_dwVolume As Integer


    Friend f_moni_chuu As Byte                               '状態モニタ起動中
    Friend f_kensaku_chuu As Byte                            '個人情報検索中
    Friend f_moni_dsp_kinsi As Boolean                       'モニタ表示禁止

    '通知ワーク用
    '2016/10/10(Thrd)
    Friend Const Kojin_Buf_Max As Integer = 3000
    Friend ninzu_kensuu As Integer
    '2016/10/10(Thrd)
    Friend tsuuchi_kensuu As Integer
    ''' <summary>
    ''' ninzu_kensuu, tsuuchi_kensuu and tsuuchi_soukensuu are plain Integers shared across the
    ''' module; nothing here ties them to the size of tsuuchi_buf.
    ''' </summary>
    Friend tsuuchi_soukensuu As Integer
    Friend Const tsuchi_shuukei_result_suu As Byte = 20
    Friend Const chakusin_shuukei_result_suu As Byte = 8
    ''' <summary>
    ''' The last dimension has upper bound 20, so with tsuchi_shuukei_result_suu equal to 20 there
    ''' are 21 slots, 0 to 20. The table below has upper bound 7 with chakusin_shuukei_result_suu
    ''' equal to 8, so its slots 0 to 7 number exactly eight.
    ''' </summary>
    Friend tsuuchi_shuukei_dsp(1, 1, 20) As String
    Friend tsuuchi_mikakunin_shuukei_dsp(1, 1, 7) As String

    '2016/09/15(Thrd)
    Friend tsuuchi_buffer_write As Integer                   '状態モニタ用　書き込みポインター
    ''' <summary>
    ''' Integer reads and writes are atomic in .NET, but a read-modify-write such as += 1 is not, so
    ''' any agreement between the thread moving the write pointer and the one moving the read
    ''' pointer has to come from the code that updates them.
    ''' </summary>
    Friend tsuuchi_buffer_read As Integer                    '  〃                読出しポインター
    Friend tsuuchi_dsp_count As Integer                     '状態モニタ表示用　カウンター
    '2016/09/15(Thrd)


    Friend tsuuchi_one_shuukei_suu As Integer             '個人通知　集計結果人数
    Friend tsuuchi_group_shuukei_suu As Integer           'グループ通知　集計結果人数

    '2016/09/15(Thrd)
    Friend tsuuchi_kaisen_Pk_wr As Integer                    '回線状態モニタ用　書込パケットデータNO
    ''' <summary>
    ''' Same pairing as the buffer pointers above: one Integer advanced by the writer, one by the
    ''' reader.
    ''' </summary>
    Friend tsuuchi_kaisen_Pk_rd As Integer                    ' 〃 　読出しパケットデータNO
    '2016/09/15(Thrd)

    '-------------------------------------
    'マスターボリュームコントロール　用
    '-------------------------------------
    Friend Const file_name_sndvol32 As String = "sndvol32.exe"
    ''' <summary>
    ''' Windows file names are case-insensitive, so file_name_sndvol_Vista and file_name_SndVol name
    ''' the same file on disk; they differ only when compared as strings with a case-sensitive
    ''' comparison.
    ''' </summary>
    Friend Const file_name_sndvol_Vista As String = "sndvol.exe"
    Friend Const file_name_SndVol As String = "SndVol.exe"
    Friend Const Track_Volume_lvl As Short = 10
    Friend Const Track_Volume_min As Integer = 6553
    ''' <summary>
    ''' -1 is the device ID that the Windows waveform audio API uses for WAVE_MAPPER, which sends a
    ''' call to the default device.
    ''' </summary>
    Friend Const Sound_Mapper_DEV As Integer = -1
    '*********************************************************************
    '**
    '** files folder define  args
    '**      Getpath.f_file_path
    '**      f_file_folder_path
    '**      Getpath.app_file_w
    '*********************************************************************
    '---------------------------
    'PCｿﾌﾄファイル ﾌｫﾙﾀﾞ
    '---------------------------
    Friend Const app_foder As String = "Ars_800PC"
    '---------------------------
    ' PCｿﾌﾄファイル   共通ﾃﾞｨﾚｸﾄﾘｰ名
    '---------------------------
    Friend Const app_f As String = "app_file"               'PCアプリ　ﾃﾞｨﾚｸﾄﾘｰルート 
    '--- 一般
    Friend Const app_f1 As String = "file"                '＊　一般
    Friend Const app_f2 As String = "kekka"             'kekka
    Friend Const app_f3 As String = "work"                 '＊　一般　作業領域

    Friend Const app_f4 As String = "message"                 '＊　一般 メッセージー
    Friend Const app_f5 As String = "print"                 'プリント一時ファイル用
    Friend Const app_f6 As String = "rireki"                 '  履歴 一時ワーク用
    Friend Const app_f7 As String = "bmp"                  ' bmp files
    '*********************************************************************
    '**
    '** 初期設定  (LZH)
    '**
    '**              Ars_800PC
    '**                      app_file
    '**                              lzh
    '**                              work
    '** files folder define  args
    '**      AllLib.LZH.f_lzh_file_path
    '**      AllLib.LZH.LZH_file_path
    '**      AllLib.LZH.app_lzh_file_path
    '** 
    '*********************************************************************
    '------------------------------
    'PCｿﾌﾄファイル   Lzh ﾃﾞｨﾚｸﾄﾘｰ
    '------------------------------
    'lzhファイル共通ﾃﾞｨﾚｸﾄﾘｰ
    Friend Const app_lzh As String = "ars_apfile.lzh"           '#最初の初期設定圧縮されたファイル名
    '*********************************************************************
    '**
    '**　履歴関連ファイル名称定義
    '** HOME PCファイル名　設定
    '*********************************************************************
    'p-soft ini file
    Friend Const PCsoft_ini_dir As String = "Ini"                   'PCsoft　初期設定ファイルサブ・フォルダ
    ''' <summary>
    ''' The section and key names below are plain text and must match the INI file exactly, since
    ''' they are passed as strings.
    ''' </summary>
    Friend Const PCsoft_ini_fname As String = "Ars_800PC.ini"       'PCsoft　初期設定ファイル名
    Friend Const PCsoft_ini_section_file_upload As String = "FILE_UPLOAD"
    Friend Const PCsoft_ini_section_file_delete As String = "FILE_DELETE"
    Friend Const PCsoft_ini_keyname_delay_time_bye As String = "DELAY_TIME_BYE"
    Friend Const PCsoft_ini_keyname_retry_count As String = "RETRY_COUNT"
    Friend Const PCsoft_ini_keyname_retry_interval As String = "RETRY_INTERVAL"
    ''' <summary>
    ''' Each INI key has _init, _lower and _upper constants. The defaults of 3 lie inside each
    ''' range: 1 to 30 for the delay, 1 to 9 for the retry count and interval. By name they belong
    ''' with the three fields of PCSOFTINI.
    ''' </summary>
    Friend Const PCsoft_ini_data_delay_time_bye_init As Integer = 3
    Friend Const PCsoft_ini_data_delay_time_bye_lower As Integer = 1
    Friend Const PCsoft_ini_data_delay_time_bye_upper As Integer = 30
    Friend Const PCsoft_ini_data_retry_count_init As Integer = 3
    Friend Const PCsoft_ini_data_retry_count_lower As Integer = 1
    Friend Const PCsoft_ini_data_retry_count_upper As Integer = 9
    Friend Const PCsoft_ini_data_retry_interval_init As Integer = 3
    Friend Const PCsoft_ini_data_retry_interval_lower As Integer = 1
    Friend Const PCsoft_ini_data_retry_interval_upper As Integer = 9
    'ファイルフォルダー　親フォルダ名
    Friend Const app_file_f As String = "Ars800V1"
    ' file
    Friend Const app_file_w As String = "Ars800V1\file"                 'ファイルー
    ''' <summary>
    ''' app_file_w1 to app_file_w3 each add one folder to app_file_w. All of these paths are
    ''' relative, with no drive or leading separator, so they resolve against whatever base path
    ''' they are combined with, or against the current directory if used alone.
    ''' </summary>
    Friend Const app_file_w1 As String = "Ars800V1\file\csv"                'ファイルーcsv
    Friend Const app_file_w2 As String = "Ars800V1\file\xls"                'ファイルーxls
    Friend Const app_file_w3 As String = "Ars800V1\file\ars"                'ファイルーars
    ' print
    Friend Const app_print_w As String = "Ars800V1\print"               'プリントー     
    Friend Const line_feed_keta As Integer = 60
    ' kekka
    Friend Const app_kekka_w As String = "Ars800V1\kekka"               '結果英数通知ー
    ' lzh
    Friend Const app_lzh_work_w As String = "Ars800V1\work"                'lzh作業用　領域
    '*********************************************************************
    '**
    '** ダウンロード先　CF_CARD フォルダー
    '**         形式
    '**
    '** CF-CARD (一般-CFカードフォルダ)
    '**		ARSDAT　（一般-CF-CARD cfcard－rootフォルダー）
    '**			ENV
    '** 		KEKKA (一般-CF-CARD 結果　通知－結果フォルダー)
    '**			RIREKI
    '**			ONGEN (一般-CF-CARD 発話用　メッセージーフォルダー)
    '**			TEMP (一般-CF-CARD テンプ フォルダー)
    ' files folder define  args
    '**     AllLib.HDS.cf_folder_path
    '**      AllLib.HDS.cf_setting_path
    '**     AllLib.HDS.cf_kekka_path
    '**     AllLib.HDS.cf_rireki_path
    '**     AllLib.HDS.cf_message_path
    '**     AllLib.HDS.cf_temp_path
    '*********************************************************************
    'ダウンロード先　CF_CARD フォルダー
    '---------------------------------------------------
    '　ダウンロード先 CF-CARD
    '     上段根　区分
    '---------------------------------------------------
    Friend Const Cf_card_folder As String = "ARSDAT"    'cfcard ルートフォルダー
    '------------
    '　一般　ENV
    '------------
    Friend Const Cf_card_setting As String = "ARSDAT\ENV"         '  　  〃     初期設定
    '------------
    '　結果
    '------------
    Friend Const Cf_card_kekka As String = "ARSDAT\KEKKA"       'Cfカード　結果　　
    '------------
    '　履歴
    '------------
    Friend Const Cf_card_rireki As String = "ARSDAT\RIREKI"       'Cfカード　履歴　　
    '------------
    '　発話用　メッセージー
    '------------
    Friend Const Cf_card_message As String = "ARSDAT\ONGEN"        '#メッセージ
    '*********************************************************************
    '**
    '** files folder define  args
    '**                              folder_m （メッセージー）　
    Friend Const app_message_w As String = "Ars800V1\message"         'メッセージー
    ''' <summary>
    ''' app_message_w0 and the app_file_t_w* constants below mirror app_message_w and app_message_w1
    ''' to w8, but under app_file rather than the Ars800V1 folder.
    ''' </summary>
    Friend Const app_message_w0 As String = "app_file\message"           'メッセージー
    Friend Const app_message_w1 As String = "Ars800V1\message\honnin"   '   〃　本人確認メッセージ音声
    Friend Const app_message_w2 As String = "Ars800V1\message\kaitou"   '   〃　メッセージ音声　回答
    Friend Const app_message_w3 As String = "Ars800V1\message\jouhou"   '   〃　情報
    Friend Const app_message_w4 As String = "Ars800V1\message\gaidance" '   〃　ガイダンス
    Friend Const app_message_w7 As String = "Ars800V1\message\test"     '   〃　テストハッシンメッセージ
    Friend Const app_message_w8 As String = "Ars800V1\message\onerec" '  〃　単独
    Friend Const app_file_t_w1 As String = "app_file\message\honnin"   '   〃　本人確認メッセージ音声
    Friend Const app_file_t_w2 As String = "app_file\message\kaitou"   '   〃　メッセージ音声　回答
    Friend Const app_file_t_w3 As String = "app_file\message\jouhou"   '   〃　情報
    Friend Const app_file_t_w4 As String = "app_file\message\gaidance" '   〃　ガイダンス
    Friend Const app_file_t_w7 As String = "app_file\message\test"     '   〃　テストハッシンメッセージ
    Friend Const app_file_t_w8 As String = "app_file\message\onerec" '  〃　単独

    Friend Const app_message_uLow_w As String = "Ars800V1\message\uLow"         'メッセージーuLow
    Friend Const app_message_uLow_w1 As String = "Ars800V1\message\uLow\honnin"   '   〃　本人確認メッセージ音声
    Friend Const app_message_uLow_w2 As String = "Ars800V1\message\uLow\kaitou"   '   〃　メッセージ音声　回答
    Friend Const app_message_uLow_w3 As String = "Ars800V1\message\uLow\jouhou"   '   〃　情報
    Friend Const app_message_uLow_w4 As String = "Ars800V1\message\uLow\gaidance" '   〃　ガイダンス
    Friend Const app_message_uLow_w7 As String = "Ars800V1\message\uLow\test"     '   〃　テストハッシンメッセージ
    Friend Const app_message_uLow_w8 As String = "Ars800V1\message\uLow\onerec" '  〃　単独

    Friend Const message_rec_file As String = "message_.tmp"           '# メッセージー録音用ファイル名
    ''' <summary>
    ''' These .txt names share their stems with the m_*_name_xls fields at the top of the module,
    ''' for example hon_name.
    ''' </summary>
    Friend Const m_honnin_name_file As String = "hon_name.txt"         '# メッセージー録音用　本人確認POPUP
    Friend Const m_kaitou_name_file As String = "kai_name.txt"         '# メッセージー録音用　定型メッセージ回答
    Friend Const m_jouhou_name_file As String = "jou_name.txt"         '# メッセージー録音用　情報　　　　
    Friend Const m_gaid_name_file As String = "gad_name.txt"           '# メッセージー録音用　ガイダンス
    Friend Const m_test_name_file As String = "tst_name.txt"           '   〃　テストハッシン　単独録音
    'rec time file
    Friend Const m_honnin_rectime_file As String = "hon_time.txt"
    Friend Const m_kaitou_rectime_file As String = "kai_time.txt"
    Friend Const m_jouhou_rectime_file As String = "jou_time.txt"
    Friend Const m_gaid_rectime_file As String = "gad_time.txt"
    Friend Const m_test_time_file As String = "tst_time.txt"
    Friend Const m_one_time_file As String = "one_time.txt"

    Friend Const m_rectime_file As String = "rectime.txt"
    '# メッセージー用　録音専用(WAV)
    Friend Const w_honnin_name_file As String = "honnin"               '　 〃　拡張子なし
    ''' <summary>
    ''' Each of these base names is six characters long, the same length given by the *_NAME_MOJI
    ''' constants above.
    ''' </summary>
    Friend Const w_kaitou_name_file As String = "kaitou"               '　　〃　
    Friend Const w_jouhou_name_file As String = "jouhou"               '　　〃　
    Friend Const w_gaid_t_name_file As String = "gaidns"               '　　〃　
    Friend Const w_test_name_file As String = "tsthsn"               '　　〃　テストハッシン　単独録音
    Friend Const w_one_name_file As String = "onerec"               '　　〃　ワンタッチ　単独録音
    Friend Const WAVE_KAKUCOUSI1 As String = ".WAV"                'wavファイル
    Friend Const WAVE_KAKUCOUSI2 As String = ".wav"                'wavファイル
    '-------------------------------------------------
    'ars録音ファイル
    '-------------------------------------------------
    Friend Const ars_message_max As Byte = 93                      ': ars800 通話メッセージー数　ARS録音時　定義数
    '-------------------------------------------------
    'ule 録音ファイル
    '-------------------------------------------------
    Friend Const u_low_h1_tfile As Byte = 1        '本人認証メッセージ先頭  ファイル番号
    ''' <summary>
    ''' The starting numbers leave room for one block per message kind, sized by the *_MESSAGE_MAX
    ''' constants: 1 to 5 (5 honnin), 6 to 75 (70 jouhou), 76 (1 onerec), 77 (1 test), 78 to 83 (6
    ''' kaitou) and 84 to 93 (10 gaidan). The last number, 93, equals ars_message_max.
    ''' </summary>
    Friend Const u_low_j1_tfile As Byte = 6        '情報メッセージ先頭  ファイル番号
    Friend Const u_low_o1_tfile As Byte = 76        '単独録音メッセージ先頭  ファイル番号
    Friend Const u_low_t1_tfile As Byte = 77        'テストハッシンメッセージ先頭  ファイル番号
    Friend Const u_low_k1_tfile As Byte = 78        ' 定型録音定型メッセージ先頭  ファイル番号
    Friend Const u_low_g1_tfile As Byte = 84        ' 定型録音定型メッセージ先頭  ファイル番号
    '*********************************************************************
    '**
    '**　履歴関連ファイル名称定義
    '** HOME PCファイル名　設定
    '*********************************************************************
    'フォルダー　親フォルダ名
    Friend Const app_rireki_w As String = "Ars800V1\rireki"         'メッセージー
    ''' <summary>
    ''' Each log name comes in three forms, the base name and copies with 1 and 2 added.
    ''' </summary>
    Friend Const ars_rireki_file_text As String = "arslog.txt"      '#通知・結果履歴　データファイル
    Friend Const ars_rireki_file1_text As String = "arslog1.txt"     '   〃　               　〃　
    Friend Const ars_rireki_file2_text As String = "arslog2.txt"     '   〃　               　〃　
    Friend Const tsuuchi_rireki_file_text As String = "heiko.txt"      '#通知・結果平行　履歴　　　　　　　　
    Friend Const tsuuchi_rireki_file1_text As String = "heiko1.txt"     '   〃　                  　〃　　　　　　　　      
    Friend Const tsuuchi_rireki_file2_text As String = "heiko2.txt"     '   〃　                  　〃　　　　　　　　      
    Friend Const mail_rireki_file_text As String = "maillog.txt"     '#メール受信履歴　履歴　　　　　　　　
    Friend Const mail_rireki_file1_text As String = "maillog1.txt"     '   〃　                  　〃　　　　　　　　      
    Friend Const mail_rireki_file2_text As String = "maillog2.txt"     '   〃　                  　〃　　　　　　　　 
    'kekka kakutyousi
    Friend Const KEKKA_TXT_KAKUCOUSI As String = ".txt"                 ' テキスト 結果　個人・集計 ファイル拡張子
    ''' <summary>
    ''' Extensions come in lower- and upper-case pairs, so code comparing names case-sensitively
    ''' needs both spellings to match either.
    ''' </summary>
    Friend Const KEKKA_XLS_KAKUCOUSI As String = ".xlsx"                 ' テキスト 結果　個人・集計 ファイル拡張子
    Friend Const KEKKA_CSV_KAKUCOUSI As String = ".csv"                 ' テキスト 結果　個人・集計 ファイル拡張子
    Friend Const KEKKA_TXT2_KAKUCOUSI As String = ".TXT"                 ' テキスト 結果　個人・集計 ファイル拡張子
    Friend Const KEKKA_XLS2_KAKUCOUSI As String = ".XLSX"                 ' テキスト 結果　個人・集計 ファイル拡張子
    Friend Const KEKKA_CSV2_KAKUCOUSI As String = ".CSV"                 ' テキスト 結果　個人・集計 ファイル拡張子
    'フォルダー　親フォルダ名
    Friend Const app_tsuuchi_w As String = "tsuuchi"         '通知
    '------------------------
    'ファイル　通知 データファイル
    '------------------------
    Friend Const tsuuchi_jouhou_text As String = "tsu_j_.txt"
    Friend Const tsuuchi_kojin_text As String = "tsu_k_.txt"
    Friend Const tsuuchi_shuk_text As String = "tsu_s_.txt"

    'lan
    Friend Const app_lan_w As String = "lan"
    'help
    Friend Const app_help_w As String = "help"
    Friend Const app_help_file As String = "ARS-800ﾊﾟｿｺﾝHELP.pdf"

    Friend Const ars800_ini_file As String = "ars800.ini"



    '----pop3smtp touroku
    Friend Const POP3_port_no As String = "POP3_PORT"
    Friend Const POP3_aport_use As String = "POP3_APOP"
    Friend Const SMTP_port_no As String = "SMTP_PORT"
    Friend Const SMTP_ninshou_use As String = "SMTP_AUTH_USE"

    Friend Const SMTP_ninshou_type As String = "SMTP_AUTH_TYPE"
    Friend Const SMTP_ninshou_sel As String = "SMTP_DIFF_USER_POP3"
    Friend Const SMTP_ninshou_username As String = "SMTP_AUTH_UNAME"
    Friend Const SMTP_ninshou_password As String = "SMTP_AUTH_UPASS"
    ''' <summary>
    ''' These two key names have no matching field in pop3_smtp_touroku.
    ''' </summary>
    Friend Const SMTP_useer_name_string As String = "user_name_string"
    Friend Const SMTP_useer_pass_string As String = "user_password_string"
    Friend Const INI_ini_popbefore_tim As String = "INI_POPBEFORE_TIME"
    Friend Const INI_dns_retry As String = "INI_DNS_RETRY"
    Friend Const INI_retry_magnification As String = "INI_RETRY_MAGNIFICATION"
    Friend Const INI_disp_callcount As String = "INI_DISP_CALLCOUNT"       '# = "0"
    Friend Const INI_f232c_rscs As String = "INI_F232C_RSCS"       '  = "0"
    Friend Const SMTP_interval_time As String = "SMTP_INTERVAL_TIME"   ' = "0"
    Friend Const LOGv As String = "LOGV"

    '*********************************************************************
    '**
    ''''''pc sofuto
    ' files folder define  args
    '*********************************************************************
    Friend Const shoki_file_text As String = "shoki_.txt"                    'テキスト
    ''' <summary>
    ''' The .txt names use the same stems as the .xlsx fields at the top of the module (shoki_,
    ''' kojin_, group_ and so on).
    ''' </summary>
    Friend Const kojin_file_text As String = "kojin_.txt"                     'テキスト
    Friend Const group_file_text As String = "group_.txt"                     'テキスト
    Friend Const ko_grp_file_text As String = "kogrp_.txt"                     'テキスト
    Friend Const onetouch_file_text As String = "touch_.txt"                     'テキスト
    Friend Const timer_file_text As String = "timer_.txt"                     'テキスト
    Friend Const jouhou_file_text As String = "jouho_.txt"                     'テキスト
    Friend Const message_file_text As String = "messg_.txt"                     'テキスト
    Friend Const pokebell_file_text As String = "pbell_.txt"                     'テキスト
    Friend Const mails_file_text As String = "mails_.txt"                     'テキスト
    Friend Const kekka_list_text As String = "kekka_list.txt"            ' テキスト 結果用　一覧表  ファイル
    ''' <summary>
    ''' As the existing comments say, these two hold only leading characters, so a full name is
    ''' built by adding more text and an extension.
    ''' </summary>
    Friend Const kekka_shuukei_text As String = "kekka_shuk"                'テキスト 結果用ファイル　先頭文字
    Friend Const kekka_kojin_text As String = "kekka_kojin"                'テキスト 結果用ファイル　先頭文字


    '   パソコンソフト　履歴関連用
    Friend Const sousa_rireki_text As String = "s_rrk_.txt"                   '履歴結果　操作リストファイル
    Friend Const tsuuchi_rireki_text As String = "t_rrk_.txt"                   '履歴結果　通知リストファイル
    Friend Const mail_rireki_text As String = "m_rrk_.txt"                   '履歴結果　メールリストファイル
    Friend Const test_kekka_text As String = "tst_k_.txt"                   'テストハッシン　結果　テキスト

    '   パソコンソフト　通知一覧表作成用
    Friend Const mail_ichiran_text As String = "mail_hyou_.txt"                   '電子メール　一覧表　テキスト

    'pcsoft用テキスト
    '   パソコンソフト　個人登録・集計用
    Friend Const shukei_kojin_file_text As String = "shk_kojin_.txt"          'テキスト　集計　個人　登録ファイル
    Friend Const shukei_list_file_text As String = "shk_list_.txt"          'テキスト  集計　一覧表　　登録
    Friend Const shukei_shukei_file_text As String = "shk_shuukei_.txt"       'テキスト   集計　集計　　登録登録
    Friend Const pc_shoki_file_text As String = "pc_shoki_.txt"           'テキストPC 用　初期設定　

    '   テキストファイル　アルス用
    Friend Const shoki_file_ars As String = "shoki_a.txt"                    'テキスト
    ''' <summary>
    ''' The *_ars names use the same stems with an a added, except message_file_ars, which is
    ''' ongen_a.txt rather than a messg_ name.
    ''' </summary>
    Friend Const kojin_file_ars As String = "kojin_a.txt"                     'テキスト
    Friend Const group_file_ars As String = "group_a.txt"                     'テキスト
    Friend Const ko_grp_file_ars As String = "kogrp_a.txt"                     'テキスト
    Friend Const onetouch_file_ars As String = "touch_a.txt"                     'テキスト
    Friend Const timer_file_ars As String = "timer_a.txt"                     'テキスト
    Friend Const jouhou_file_ars As String = "jouho_a.txt"                     'テキスト
    Friend Const message_file_ars As String = "ongen_a.txt"                     'テキスト
    Friend Const pokebell_file_ars As String = "pbell_a.txt"                     'テキスト
    Friend Const mails_file_ars As String = "mails_a.txt"                     'テキスト
    '   acsess      初期設定　データベース　ファイル名　定義
    Friend Const shoki_file_mdb As String = "設定.mdb"                 'メイン
    ''' <summary>
    ''' Most of these database names end in .mdb; pc_safety_file_mdb ends in .ars.
    ''' </summary>
    Friend Const kojin_file_mdb As String = "個人情報.mdb"                   '１対N
    Friend Const group_file_mdb As String = "グループ設定.mdb"               '1対1
    Friend Const ko_grp1_file_mdb As String = "個人グループ.mdb"             '1対N
    Friend Const one_shoki_file_mdb As String = "ワンタッチ.mdb"              '1対1
    Friend Const one_work_file_mdb As String = "ワンタッチワーク.mdb"         '1対N
    Friend Const one_tsuch_file_mdb As String = "ワンタッチ通知.mdb"          '1対N
    Friend Const mails_file_mdb As String = "メール.mdb"                      '1対N
    Friend Const manual_file_mdb As String = "マニュアル.mdb"             '1対N
    Friend Const pokebell_file_mdb As String = "ポケベル.mdb"             '1対N
    Friend Const timer_file_mdb As String = "タイマー.mdb"              '1対N
    Friend Const pc_safety_file_mdb As String = "PC2004_00.ars"    '1対1
    Friend Const pc_shoki_file_mdb As String = "ＰＣ用設定.mdb"            '1対N
    Friend Const jouhou_file_mdb As String = "情報別.mdb"
    Friend Const jouhou_tsuch_file_mdb As String = "情報別通知.mdb"
    Friend Const tsuch_kekka_file_mdb As String = "通知結果.mdb"
    Friend Const tsuch_rireki_file_mdb As String = "履歴結果.mdb"


    '   acsess      初期設定　データベース　ファイル名　定義
    Friend Const _shoki_file_mdb As String = "new_設定.mdb"                 'メイン
    ''' <summary>
    ''' Each underscore-prefixed name is new_ followed by the matching name above, the .ars file
    ''' included.
    ''' </summary>
    Friend Const _kojin_file_mdb As String = "new_個人情報.mdb"                   '１対N
    Friend Const _group_file_mdb As String = "new_グループ設定.mdb"               '1対1
    Friend Const _ko_grp1_file_mdb As String = "new_個人グループ.mdb"             '1対N
    Friend Const _one_shoki_file_mdb As String = "new_ワンタッチ.mdb"              '1対1
    Friend Const _one_work_file_mdb As String = "new_ワンタッチワーク.mdb"         '1対N
    Friend Const _one_tsuch_file_mdb As String = "new_ワンタッチ通知.mdb"          '1対N
    Friend Const _mails_file_mdb As String = "new_メール.mdb"                      '1対N
    Friend Const _manual_file_mdb As String = "new_マニュアル.mdb"             '1対N
    Friend Const _pokebell_file_mdb As String = "new_ポケベル.mdb"             '1対N
    Friend Const _timer_file_mdb As String = "new_タイマー.mdb"              '1対N
    Friend Const _pc_safety_file_mdb As String = "new_PC2004_00.ars"    '1対1
    Friend Const _pc_shoki_file_mdb As String = "new_ＰＣ用設定.mdb"            '1対N
    Friend Const _jouhou_file_mdb As String = "new_情報別.mdb"
    Friend Const _jouhou_tsuch_file_mdb As String = "new_情報別通知.mdb"
    Friend Const _tsuch_kekka_file_mdb As String = "new_通知結果.mdb"
    Friend Const _tsuch_rireki_file_mdb As String = "new_履歴結果.mdb"


    Friend Const Heikou_Inji_GyouSuu As Byte = 36

    '***********************************************
    '   kekkaファイル日付Index名
    Friend Const kekka_INDEX_text As String = "index.txt"
    ''' <summary>
    ''' Each index and header name comes in lower- and upper-case forms, plus four-character
    ''' prefixes such as inde and INDE, so a case-sensitive comparison can match either the whole
    ''' name or its first four letters.
    ''' </summary>
    Friend Const kekka_INDEX_text2 As String = "INDEX.TXT"
    Friend Const kekka_INDEX_text1 As String = "inde"
    Friend Const kekka_INDEX_text3 As String = "INDE"
    Friend Const Calendar_Kijun As String = "1970/1/1"

    Friend Const kojin_file As String = "kojin"              'kekka kojinファイル　ヘッダー
    ''' <summary>
    ''' The same pattern as the index names: full name and four-letter prefix in both cases.
    ''' </summary>
    Friend Const kojin_file1 As String = "koji"              'kekka kojinファイル　ヘッダー
    Friend Const kojin_file3 As String = "KOJI"              'kekka kojinファイル　ヘッダー
    Friend Const kojin_file2 As String = "KOJIN"              'kekka kojinファイル　ヘッダー
    Friend Const kojin_kekka_file As String = "koke"              'kekka kojinファイル  ヘッダー
    Friend Const kojin_kekka_file2 As String = "KOKE"              'kekka kojinファイル  ヘッダー
    Friend Const shuukei_kekka_file As String = "syukei"           'kekka shuukei ファイル　ヘッダー
    Friend Const shuukei_kekka_file1 As String = "syuk"           'kekka shuukei ファイル　ヘッダー
    Friend Const shuukei_kekka_file3 As String = "SYUK"           'kekka shuukei ファイル　ヘッダー
    Friend Const shuukei_kekka_file2 As String = "SYUKEI"           'kekka shuukei ファイル　ヘッダー
    Friend Const kekka_test_hassin_text As String = "test_a.txt"   'kekka shuukei ファイル　ヘッダー
    ''' <summary>
    ''' test_a.txt appears in both cases, with test and TEST as four-letter prefixes.
    ''' </summary>
    Friend Const kekka_test_hassin_text2 As String = "TEST_A.TXT"   'kekka shuukei ファイル　ヘッダー
    Friend Const kekka_test_hassin_text1 As String = "test"   'kekka shuukei ファイル　ヘッダー
    Friend Const kekka_test_hassin_text3 As String = "TEST"   'kekka shuukei ファイル　ヘッダー
    '   'テト構造名　定義
    Friend Const seihin_name As String = "ARS-800 "
    Friend Const seihin_code As String = "A"
    Friend Const seihin_version As String = "01"

    Friend Const code_touroku As Byte = 1
    ''' <summary>
    ''' code_touroku (1) through code_kekka_t (17) pair by number with the text tags code_t1 through
    ''' code_t17.
    ''' </summary>
    Friend Const code_kojin As Byte = 2
    Friend Const code_group As Byte = 3
    Friend Const code_ko_grp As Byte = 4
    Friend Const code_onetouch As Byte = 5
    Friend Const code_timer As Byte = 6
    Friend Const code_jouhou As Byte = 7
    Friend Const code_message As Byte = 8
    Friend Const code_pokebell As Byte = 9
    Friend Const code_mails As Byte = 10
    Friend Const code_rireki1 As Byte = 11
    Friend Const code_rireki2 As Byte = 12
    Friend Const code_kekka1 As Byte = 13
    Friend Const code_k_kojin As Byte = 14
    Friend Const code_kekka_k As Byte = 15
    Friend Const code_kekka_s As Byte = 16
    Friend Const code_kekka_t As Byte = 17
    ''''
    Friend Const code_t1 As String = "DATA_TOUROKU"
    ''' <summary>
    ''' Every code_t tag is padded with trailing spaces to twelve characters, so an exact comparison
    ''' has to keep the padding. code_t2 and code_t14 have the same text, so the tag alone cannot
    ''' tell those two kinds apart.
    ''' </summary>
    Friend Const code_t2 As String = "DATA_KOJIN  "
    Friend Const code_t3 As String = "DATA_GROUP  "
    Friend Const code_t4 As String = "DATA_KO_GRP "
    Friend Const code_t5 As String = "DATA_WANTACH"
    Friend Const code_t6 As String = "DATA_TIMER  "
    Friend Const code_t7 As String = "DATA_JOUHOU "
    Friend Const code_t8 As String = "DATA_MESSAGE"
    Friend Const code_t9 As String = "DATA_POKBELL"
    Friend Const code_t10 As String = "DATA_MAILS  "
    Friend Const code_t11 As String = "DATA_RIREK_S"
    Friend Const code_t12 As String = "DATA_RIREK_T"
    Friend Const code_t13 As String = "DATA_INDEX  "
    Friend Const code_t14 As String = "DATA_KOJIN  "
    Friend Const code_t15 As String = "DATA_KOKEKKA"
    Friend Const code_t16 As String = "DATA_SYUKEI "
    Friend Const code_t17 As String = "TEST_KEKKA  "

    Friend Const version_0 As String = "001"
    Friend Const version_1 As String = "1.0.01"
    Friend Const version_2 As String = "2.0.01"
    Friend Const version_3 As String = "3.0.00"
    Friend Const version_3_1 As String = "3.1.00"

    Friend version_sel As Byte
    '   結果　一覧表用　メニュー

    Friend exp_sel_item(10) As Boolean                              '項目Excel出力用　選択メニュー
    ''' <summary>
    ''' exp_sel_item above holds eleven flags, indices 0 to 10.
    ''' </summary>
    Friend exp_sel_menu As Boolean
    Friend folder_name As String                                    ' Export用　folder名
    Friend file_j_name As String
    Friend file_s_name As String
    Friend file_k_name As String
    Friend settei_henkou As Byte                             '設定制御メニュー　有りデータ
    Friend mk_folder_name As String
    Friend tensou_folder_name As String
    Friend dir_make_rq As Byte                               'トレイ　
    Friend cancel_rq As Byte                               'トレイ　
    Friend key_code As Byte                               'キーコード　
    Friend file_size_data As Long                         'マスター管理  FILE長さ
    Friend filename As String                             'InputBox はずし　DATA
    Friend filename1 As String                             'InputBox はずし　DATA
    Friend folder_name1 As String
    Friend tensousaki_name1 As String
    Friend tensousaki_name2 As String

    ''' <summary>
    ''' Seven comma-separated zeros, one per item of Kojin_Set_Max (7).
    ''' </summary>
    Friend Const kojin_Set_Naiyou As String = "0,0,0,0,0,0,0"      'DB格納データ起動時内容
    Friend Const Timer_Max As Byte = 10
    Friend Const Timer_sitei As String = "指定なし"
    Friend Const Timer_Limt_TM As Short = 120       'ｵﾌﾟｼｮﾝtimer用 t_timershimoutjikann

    Friend Const Jouhou_Max As Byte = 6
    Friend Const Jouhou_tsuchsaki_Max As Byte = 10
    ''' <summary>
    ''' Like Jouhou_Max and Jouhou_tsuchsaki_Max, this is a Byte constant, so the 50 would have to
    ''' stay within 255 if changed.
    ''' </summary>
    Friend Const Jouhou_Group_Max As Byte = 50                      '情報別通知追加ｸﾞﾙｰﾌﾟ数50は重複利用予測

    '通知モード
    Friend Const One_Touch_Mode As Byte = 1
    ''' <summary>
    ''' The mode values cover 1 to 17, but Jouhou_Mode and PC_Jouhou_Mode share the value 2, so a
    ''' mode byte holding 2 cannot tell them apart and a Select Case listing both only ever reaches
    ''' the first.
    ''' </summary>
    Friend Const Manual_Mode As Byte = 5
    Friend Const Timer_Mode As Byte = 3
    Friend Const Jouhou_Mode As Byte = 2
    Friend Const Rec_One_Touch_Mode As Byte = 7
    Friend Const Rec_Manual_Mode As Byte = 8
    Friend Const Rec_Jouhou_Mode As Byte = 4
    Friend Const Testhassin_Mode As Byte = 9
    Friend Const Remot_One_Touch_Mode As Byte = 6
    Friend Const Remot_Rec_One_Mode As Byte = 11
    Friend Const Direct_Mode As Byte = 10
    Friend Const Rec_TelGaid_Mode As Byte = 12
    Friend Const PC_One_Touch_Mode As Byte = 13
    Friend Const PC_Manual_Mode As Byte = 14
    Friend Const PC_Jouhou_Mode As Byte = 2
    Friend Const PC_Rec_One_Touch_Mode As Byte = 15
    Friend Const PC_Rec_Manual_Mode As Byte = 16
    Friend Const PC_Rec_Jouhou_Mode As Byte = 17
    Friend Const Ninzu_Limit_Time As Byte = 10

    'タイマー通知Max20
    Friend timer_dsp_on As Byte
    '通知結果
    Friend Const Kekka_mi As String = "0"              ' 未実装
    ''' <summary>
    ''' Like the other flag fields here, these start at False and 0 until written.
    ''' </summary>
    Friend kekka_dsp_set1 As Boolean
    Friend kekka_dsp_set2 As Integer
    Friend kekka_dsp_set3 As Integer
    Friend kekka_no As Integer
    Friend kekka_mode As Byte
    '-------------------------------------
    ' 結果　一覧表　項目金額定義
    '  Fridellアクセス　　データデータ1レコード毎
    '-------------------------------------
    Friend Const Kanri_ofs As Short = 30
    ''' <summary>
    ''' The gap to the next offset gives the room for each item: Kanri 9 characters (30 to 39),
    ''' Tuuch 1, Tel 20 (40 to 60), Mail 128 (60 to 188), Kekka 2, T_suu 2, T_jikoku 10, J_jikoku
    ''' 10, Y_jikoku 4, Group 4 and OneT 2. The 9, 20 and 128 equal Kojin_Kanri_Keta, Kojin_Tel_Keta
    ''' and Kojin_Mail_Keta.
    ''' </summary>
    Friend Const Tuuch_ofs As Short = 39
    Friend Const Tel_ofs As Short = 40
    Friend Const Mail_ofs As Short = 60
    Friend Const Kekka_ofs As Short = 188
    Friend Const T_suu_ofs As Short = 190                         '総通知数
    Friend Const T_jikoku_ofs As Short = 192                     '総通知時刻　６ｹﾀ
    Friend Const J_jikoku_ofs As Short = 202                     'ｼｮｳｷｮ時刻
    Friend Const Y_jikoku_ofs As Short = 212                     '予定時刻　終了時刻
    Friend Const Group_ofs As Short = 216                     'グループ
    Friend Const OneT_ofs As Short = 220                        'ワンタッチ
    Friend Const M_honbun_ofs As Short = 222                    'メール本文

    ' 結果　集計用項目金額　定義
    '   Fridellアクセス　　データデータ集計1行をR毎　
    Friend Const KaisenNO_ofs As Byte = 30                      '回線NO
    ''' <summary>
    ''' Gaps in this table: KaisenNO 2 (30 to 32), Dial 1, TuuchJ 1, Kojin 5 (34 to 39), Grp 4, One
    ''' 2 and T_Kaisuu 2 before Srott at 47.
    ''' </summary>
    Friend Const Dial_ofs As Byte = 32
    Friend Const TuuchJ_ofs As Byte = 33
    Friend Const Kojin_ofs As Byte = 34
    Friend Const Grp_ofs As Byte = 39
    Friend Const One_ofs As Byte = 43
    Friend Const T_Kaisuu_ofs As Byte = 45
    Friend Const Srott_ofs As Byte = 47

    ' 結果　ヘッダー・集計コード
    Friend Const kekka_head_koumoku_suu As Integer = 7
    ''' <summary>
    ''' Tsuuch_Kekka_Max has the same value, 20, as tsuchi_shuukei_result_suu.
    ''' </summary>
    Friend Const Tsuuch_Kekka_Max As Byte = 20
    Friend Const Shuukei_header_step_suu As Byte = 7
    Friend Const Shuukei_one_head_suu As Byte = 21
    Friend Const Shuukei_grp_head_suu As Byte = 21
    Friend Const Shuukei_one_step_suu As Byte = 23
    Friend Const Shuukei_grp_step_suu As Byte = 23
    Friend Const kekka_head_code As Byte = 1
    ''' <summary>
    ''' The result codes fall into groups: 1 to 3, 10 and 11, 20 to 24, and 30 to 33.
    ''' </summary>
    Friend Const kekka_tsuuchnaiyou_code As Byte = 2
    Friend Const kekka_kaitouname_code As Byte = 3
    Friend Const kekka_k_one_head_code As Byte = 10
    Friend Const kekka_k_grp_head_code As Byte = 11
    Friend Const kekka_one_head_code As Byte = 20
    Friend Const kekka_one_grp_code As Byte = 21
    Friend Const kekka_1_sum_code As Byte = 22
    Friend Const kekka_1_mikakunin_code As Byte = 23
    Friend Const kekka_2_mikakunin_code As Byte = 24
    Friend Const kekka_one_shukei_code As Byte = 30
    Friend Const kekka_one_sum_code As Byte = 31
    Friend Const kekka_one_mikakunin_code As Byte = 32
    Friend Const kekka_one2_mikakunin_code As Byte = 33

    ' ARS動作状態
    Friend Const shori_chuu_ As Byte = 0
    ''' <summary>
    ''' The state codes run from 0 to 18 with no gaps and no value used twice, so each fits a Byte.
    ''' </summary>
    Friend Const taiki_chuu_ As Byte = 1
    Friend Const remote_sousa_chuu_ As Byte = 2
    Friend Const test_hassin_chuu_ As Byte = 3
    Friend Const ars_sousa_chuu_ As Byte = 4
    Friend Const tsuuch_dousa_chuu_ As Byte = 5
    Friend Const chakusin_dousa_chuu_ As Byte = 6
    Friend Const timer_set_chuu_ As Byte = 7
    Friend Const telegaide_chuu_ As Byte = 8
    Friend Const system_end_ As Byte = 9
    Friend Const pc_sousa_chuu_ As Byte = 10
    Friend Const pc_touroku_chuu_ As Byte = 11
    Friend Const ars_touroku_chuu_ As Byte = 12
    Friend Const osb_sousa_chuu_ As Byte = 13
    Friend Const log_in_chuu_ As Byte = 14
    Friend Const ars_touroku_kousin_chuu_ As Byte = 15
    Friend Const tsuuwa_shuuryou_chuu_ As Byte = 16
    Friend Const tsuuchi_shuuryou_chuu_ As Byte = 17
    Friend Const direct_tsuuchi_chuu_ As Byte = 18

    ' 状態エラーコード
    Friend Const file_no_joutai_err As Integer = 2101
    ''' <summary>
    ''' The error codes are Integer, the same type as _joutai, and too large for a Byte. The 2101 to
    ''' 2401 codes step by 100, 9001 to 9019 and 9101 to 9113 run without gaps, and the rest stand
    ''' alone.
    ''' </summary>
    Friend Const file_no_joutai_err1 As Integer = 2201
    Friend Const file_no_joutai_err2 As Integer = 2301
    Friend Const file_no_joutai_err3 As Integer = 2401
    Friend Const renketsu_joutai_err1 As Integer = 7000
    Friend Const one_nosettei_joutai_err As Integer = 3103
    Friend Const one_nosettei_joutai_err1 As Integer = 3691
    Friend Const one_nosettei1_joutai_err As Integer = 9001
    Friend Const one_hon_norec_joutai_err As Integer = 9002
    Friend Const one_hon_settei_joutai_err As Integer = 9003
    Friend Const one_jou_norec_joutai_err As Integer = 9004
    Friend Const one_jou_settei_joutai_err As Integer = 9005
    Friend Const one_c_hon_norec_joutai_err As Integer = 9006
    Friend Const one_c_hon_6ch_joutai_err As Integer = 9007
    Friend Const one_c_jou_norec_joutai_err As Integer = 9008
    Friend Const one_c_jou_71ch_joutai_err As Integer = 9009
    Friend Const one_mail_nosettei_joutai_err As Integer = 9010
    Friend Const one_poke_nosettei_joutai_err As Integer = 9011
    Friend Const one_tsuika_err1_joutai_err As Integer = 9012
    Friend Const one_tsuika_err2_joutai_err As Integer = 9013
    Friend Const one_tsuika_err3_joutai_err As Integer = 9014
    Friend Const one_tsuika_err4_joutai_err As Integer = 9015
    Friend Const one_tsuika_err5_joutai_err As Integer = 9016
    Friend Const one_tsuika_err6_joutai_err As Integer = 9017
    Friend Const one_tsuika_err7_joutai_err As Integer = 9018
    Friend Const one_esle_case_joutai_err As Integer = 9019
    Friend Const grp_nosettei_joutai_err As Integer = 3203
    Friend Const _hon_norec_joutai_err As Integer = 9101
    Friend Const _hon_settei_joutai_err As Integer = 9102
    Friend Const _jou_norec_joutai_err As Integer = 9103
    Friend Const _jou_settei_joutai_err As Integer = 9104
    Friend Const _c_hon_norec_joutai_err As Integer = 9105
    Friend Const _c_hon_6ch_joutai_err As Integer = 9106
    Friend Const _c_jou_norec_joutai_err As Integer = 9107
    Friend Const _c_jou_71ch_joutai_err As Integer = 9108
    Friend Const _mail_nosettei_joutai_err As Integer = 9109
    Friend Const _onemail_nouse_joutai_err As Integer = 9110
    Friend Const _poke_nosettei_joutai_err As Integer = 9111
    Friend Const _ninzu_nosettei_joutai_err As Integer = 9112
    Friend Const _esle_case_joutai_err As Integer = 9113
    Friend Const jouhou_grp_nosettei_joutai_err As Integer = 3607
    Friend Const timer_tourokunasi_joutai_err As Integer = 3401
    Friend Const timer_errsettei_joutai_err As Integer = 3402

    Friend Const Pc_PassWord_ As String = "<pc-password>"                   'PCﾊﾟｽﾜｰﾄﾞ　固定設定ﾃﾞｰﾀ
    '*********************************************************************
    '**
    '** Main menu 選択キー　定義
    '**
    '*********************************************************************
    '* MFC ｷｰ Code 関連　内容定義
    '  どの画面にも共通する機能
    '                  キーコード定義
    Friend Const Key_Input6 As Short = 6     '6
    Friend Const Key_Input8 As Short = 8           '8
    Friend Const Key_Input9 As Short = 9           '9
    Friend Const Key_Input10 As Short = 10     '10
    Friend Const Key_Input12 As Short = 12         'c
    Friend Const Key_Input18 As Short = 18
    Friend Const Key_Input20 As Short = 20
    Friend Const Key_Input36 As Short = 36
    ''' <summary>
    ''' 63 is the character code of a question mark.
    ''' </summary>
    Friend Const Key_Input63 As Short = 63        '？
    Friend Const Key_Input128 As Short = 128
    Friend Const Key_Input255 As Short = 255
    Friend Const Key_Input256 As Short = 256
    Friend Const Key_Input510 As Short = 510
    Friend Const Key_Input511 As Short = 511

    Friend Const STR_KEYCHAR_0 As String = "0"           '0
    Friend Const STR_KEYCHAR_9 As String = "9"           '9
    Friend Const STR_KEYCHAR_SHAP As String = "#"           '#
    Friend Const STR_KEYCHAR_ASTA As String = "*"           '＊
    ''' <summary>
    ''' The doubled quote inside a VB string literal stands for a single quote character, so
    ''' STR_KEYCHAR_DQUT is one character long.
    ''' </summary>
    Friend Const STR_KEYCHAR_DQUT As String = """"           '"
    Friend Const STR_KEYCHAR_PAUSE As String = "/"           'Pause
    Friend Const STR_KEYCHAR_Hanchouon As String = "ｰ"           'PFar     
    ' keyinput  コード12　文字コード定義（c）
    Friend Const vbKeyBack As String = "8"                    'BackSPASE
    ''' <summary>
    ''' These are decimal text forms of Windows virtual-key codes (8 Back, 9 Tab, 13 Enter, 27
    ''' Escape, 32 Space and so on). Being Strings, they match only text, such as CStr of a numeric
    ''' key code, not the Keys value itself.
    ''' </summary>
    Friend Const vbKeyTab As String = "9"                    'TAB
    Friend Const vbKeyShift As String = "16"                    'SHIFT
    Friend Const vbKeyControl As String = "17"                    'Ctrl
    Friend Const vbKeyReturn As String = "13"                   'ENTER
    Friend Const vbKeyClear As String = "12"                    'CLEAR
    Friend Const vbKeyEscape As String = "27"                    'ESCAPE
    Friend Const vbKeySpace As String = "32"                    'シフト
    Friend Const vbKeyEnd As String = "35"                    'END
    Friend Const vbKeyPgUP As String = "33"                   'PgUP
    Friend Const vbKeyPgDN As String = "34"                   'PgDN
    Friend Const vbKeyDel As String = "46"                   'Del
    Friend Const vbKeyIns As String = "45"                   'Ins

    '携帯電話操作　代理キーコード
    Friend Const vbKey1 As Byte = &HD1  't1=209
    ''' <summary>
    ''' Each value is &amp;HD0 plus its digit, so vbKey7 is &amp;HD7 (215), and value And &amp;HF
    ''' recovers the digit.
    ''' </summary>
    Friend Const vbKey2 As Byte = &HD2  't2=210
    Friend Const vbKey3 As Byte = &HD3  't3=211
    Friend Const vbKey4 As Byte = &HD4  't4=212
    Friend Const vbKey5 As Byte = &HD5  't5=213
    Friend Const vbKey6 As Byte = &HD6  't6=214
    Friend Const vbKey7 As Byte = &HD7  't7=215
    Friend Const vbKey8 As Byte = &HD8  't8=216
    Friend Const vbKey9 As Byte = &HD9  't9=217
    Friend Const vbKey0 As Byte = &HD0  't0=208

    Friend Const Message_Max As Byte = 100
    Friend Const Mail_Max As Byte = 100
    ''' <summary>
    ''' Mail_Honbun_Max_Keta is Integer because 510 exceeds a Byte's maximum of 255; the other
    ''' limits here fit a Byte.
    ''' </summary>
    Friend Const Mail_Honbun_Max_Keta As Integer = 510    '本文
    Friend Const Mail_Subject_Max_Keta As Byte = 18     'メール件名

    Friend Const Poketbell_Max As Byte = 100
    Friend Const M_Field_Data As Byte = 50
    Friend Const M_Field_Data1 As Byte = 60
    Friend Const M_Field__Suu_One As Byte = 2
    Friend Const M_Field_Max As Byte = 20

    '署名
    Friend Const Shomei_naiyou_file As String = "shomei_.txt"  '通知結果　署名 履歴ファイル　Index
    Friend Const BufferSize As Integer = 16000                                 ' 音声録音用 Bufferｻｲｽﾞ

    '個人・グループ　桁数定義
    Friend Const Group_Max As Integer = 1000
    Friend Const KOjin_Tel_Kugiri As Short = 4
    Friend Const OneTouch_Max As Short = 60
    ''' <summary>
    ''' Kojin_Max and Group_Kojin_Max are both 10,000, matching the 10,000 entries of
    ''' grp_kojin_area.
    ''' </summary>
    Friend Const Kojin_Max As Integer = 10000
    Friend Const Group_Kojin_Max As Integer = 10000
    Friend Const Shozoku_list_file As String = "shozoku_.txt"
    Friend Const Shozoku_Max_lst As Integer = 2000
    Friend Const Kojin_Set_Max As Short = 7
    Friend Const Honnin_Msg_TCh As Short = 6
    Friend Const Jouhou_Msg_TCh As Short = 71
    Friend Const Onetouch_rec_file As String = "onetouch_rec_.txt"
    ''' <summary>
    ''' Kojin_Tel_Keta, Kojin_Kanri_Keta and Kojin_Mail_Keta equal the gaps between Tel_ofs,
    ''' Kanri_ofs and Mail_ofs and their next offsets in the result-list table.
    ''' </summary>
    Friend Const Kojin_Tel_Keta As Short = 20
    Friend Const Kojin_Kaitou_Keta As Short = 16
    Friend Const Kojin_Kanri_Keta As Short = 9
    Friend Const Kojin_Name_Keta As Short = 36
    Friend Const Kojin_Shozoku_Keta As Short = 18
    Friend Const Kojin_IDno_Keta As Short = 9
    Friend Const Kojin_Mail_Keta As Short = 128
    Friend Const Calender_Data_Keta As Short = 19
    Friend Const app_kousin_file As String = "app_version_file.txt"

    '印刷メニューコード
    Friend Const print_menu_code1 As Byte = 1
    Friend Const print_menu_code2 As Byte = 2
    Friend Const print_menu_code3 As Byte = 3
    Friend Const print_menu_code4 As Byte = 4
    Friend Const print_menu_code5 As Byte = 5
    Friend Const print_menu_code6 As Byte = 6
    Friend Const print_menu_code7 As Byte = 7
    Friend Const print_menu_code8 As Byte = 8
    Friend Const print_menu_code9 As Byte = 9
    Friend Const print_menu_code10 As Byte = 10
    Friend Const print_menu_code11 As Byte = 11
    Friend Const print_menu_code12 As Byte = 12
    Friend Const print_menu_code13 As Byte = 13
    Friend Const print_menu_code14 As Byte = 14
    Friend Const print_menu_code15 As Byte = 15
    Friend Const print_menu_code16 As Byte = 16
    Friend Const print_menu_code17 As Byte = 17
    Friend Const print_menu_code18 As Byte = 18

    'LAN パケットID
    Friend Const _p_ars_setsuzoku_rq As String = "10101"
    ''' <summary>
    ''' Every packet ID here is a five-character string, the length given by Pacet_ID_Keta, and the
    ''' IDs are compared as text.
    ''' </summary>
    Friend Const _p_setsuzoku As String = "10102"
    Friend Const _p_setsudan As String = "10103"
    Friend Const _p_ars_joutai As String = "10201"
    Friend Const _p_ars_msg_use As String = "10202"
    Friend Const _p_ars_kaisen_j As String = "10203"
    Friend Const _p_ars_jikoku As String = "10204"
    Friend Const _p_jikoku_kousei As String = "10205"
    Friend Const _ars_joutai As String = "10301"
    Friend Const _p_kousin_ari As String = "10302"
    Friend Const _pc_sousa_key_start As String = "10401"
    Friend Const _pc_tsuika_key_start As String = "10402"
    Friend Const _pc_sousa_key_end As String = "10403"
    Friend Const _p_shoki_inp As String = "20101"
    Friend Const _p_shoki_exp As String = "20102"
    Friend Const _p_tsuuchsaki_inp As String = "20201"
    Friend Const _p_tsuuchsaki_exp As String = "20202"
    Friend Const _p_pokemail_inp As String = "20301"
    Friend Const _p_pokemail_exp As String = "20302"
    Friend Const _p_message_inp As String = "20411"
    Friend Const _p_message_exp As String = "20412"
    Friend Const _p_msg_rec As String = "20431"
    Friend Const _p_msg_ply As String = "20432"
    Friend Const _p_msg_stp As String = "20433"
    Friend Const _p_shoukyo As String = "20404"
    Friend Const _p_strm_rec As String = "20421"
    Friend Const _p_strm_ply As String = "20422"
    Friend Const _p_strm_stp As String = "20423"
    Friend Const _p_msg_data As String = "20405"
    Friend Const _p_msg_name As String = "20406"
    Friend Const _p_ftp_data_end As String = "20500"
    Friend Const _p_one_tsuuch_set As String = "30101"
    Friend Const _p_one_tsuuch_no As String = "30102"
    Friend Const _p_manual_tsuuch_set As String = "30201"
    Friend Const _p_mamual_tsuuch_no As String = "30202"
    Friend Const _p_jouhou_tsuuch_set As String = "30301"
    Friend Const _p_jouhou_tsuuch_no As String = "30302"
    Friend Const _p_timer_set As String = "30401"
    Friend Const _p_timer_end As String = "30402"
    Friend Const _p_recmail_one_tsuuch_set As String = "30511"
    Friend Const _p_recmail_one_tsuuch_no As String = "30521"
    Friend Const _p_recmail_manual_tsuuch_set As String = "30512"
    Friend Const _p_recmail_manual_tsuuch_no As String = "30522"
    Friend Const _p_recmail_jouhou_tsuuch_set As String = "30513"
    Friend Const _p_recmail_jouhou_tsuuch_no As String = "30523"
    Friend Const _p_recmail_mail_naiyou As String = "30503"
    Friend Const _p_one_add_tsuuch_set As String = "30601"
    Friend Const _p_one_add_tsuuch_no As String = "30602"
    Friend Const _p_jouhou_add_tsuuch_set As String = "30603"
    Friend Const _p_jouhou_add_tsuuch_no As String = "30604"
    Friend Const _p_direct_tel_tsuuch_set As String = "30801"
    Friend Const _p_direct_poke_tsuuch_set As String = "30802"
    Friend Const _p_direct_mail_tsuuch_set As String = "30803"
    Friend Const _p_direct_kekka_houkoku As String = "30804"
    Friend Const _p_tele_guide_set As String = "30901"
    Friend Const _p_tele_guide_kekka As String = "30902"
    Friend Const _p_tsuuch_wait_end As String = "30701"
    Friend Const _p_tsuuch_kyousei_end As String = "30702"
    Friend Const _p_tsuuch_end_houkoku As String = "30703"
    Friend Const _p_tsuuch_moni_end As String = "30704"
    Friend Const _p_tsuuch_naiyou As String = "40100"
    Friend Const _p_t_kojin_kekka As String = "40201"
    Friend Const _p_t_shuukei_kekka As String = "40202"
    Friend Const _p_kaisen_tsuchsaki_kekka As String = "40300"
    Friend Const _p_kaisen_moni_rq As String = "40401"
    Friend Const _p_kaisen_moni_end As String = "40402"
    Friend Const _p_one_tsuika_naiyou As String = "40501"
    Friend Const _p_grp_tsuika_naiyou As String = "40502"
    Friend Const _p_one_tsuika_naiyou_P As String = "40503"
    Friend Const _p_grp_tsuika_naiyou_P As String = "40504"
    Friend Const _p_timer_jouhou_naiyou_P As String = "40505"
    Friend Const _p_jouh_jouhou_naiyou_P As String = "40506"
    Friend Const _p_kekka_rq As String = "50100"
    Friend Const _p_rireki_rq As String = "50200"
    Friend Const _p_exceptmsg_full As String = "90201"
    Friend Const _p_ftp_saisousin As String = "90202"
    Friend Const _p_lan_end As String = "90000"
    Friend Const _p_lan_retry As String = "99999"
    Friend Const _p_tsuusin_rq As String = "88888"

    'FTP転送ファイル
    Friend Const _ftp_message As String = "ongen_a.lzh"
    ''' <summary>
    ''' Each transfer file name is the matching _ftp_*_flder name plus .lzh, for example ongen_a and
    ''' ongen_a.lzh.
    ''' </summary>
    Friend Const _ftp_tsuuchisaki As String = "tuuch_a.lzh"
    Friend Const _ftp_shoki As String = "shoki_a.lzh"
    Friend Const _ftp_pokemail As String = "mailpb_a.lzh"
    Friend Const _ftp_kekka As String = "kekka_a.lzh"
    Friend Const _ftp_rireki As String = "rireki_a.lzh"
    ''' <summary>
    ''' 21 is the standard FTP control port; Port below has the same value.
    ''' </summary>
    Friend Const Ftp_Port As Integer = 21
    Friend Const _ftp_msg_flder As String = "ongen_a"
    Friend Const _ftp_tsch_flder As String = "tuuch_a"
    Friend Const _ftp_shki_flder As String = "shoki_a"
    Friend Const _ftp_pkml_flder As String = "mailpb_a"
    Friend Const _ftp_kek_flder As String = "kekka_a"
    Friend Const _ftp_rrk_flder As String = "rireki_a"
    Friend Const Port As Integer = 21
    Friend Const UserName As String = "ftpuser01"
    Friend Const UserPass As String = "<ftp-password>"

    'LAN 送受信
    Friend Const Sousin_Buf As Integer = 10
    ''' <summary>
    ''' Sousin_Buf and Jusin_Buf equal the upper bounds of Lan_Sousin_Packet and ReceivedData, so
    ''' indices up to and including each constant are valid.
    ''' </summary>
    Friend Const Jusin_Buf As Integer = 1000
    ''' <summary>
    ''' Both names are eight characters, padded with a trailing space or spaces.
    ''' </summary>
    Friend Const Sousin_Moto As String = "ars-pc  "
    Friend Const Sousin_Saki As String = "ars-800 "
    Friend Const RECEIVE_TIMEOUT As Integer = 3000
    Friend Const RECEIVE1_TIMEOUT As Integer = 60
    Friend Const RECEIVE2_TIMEOUT As Integer = 800
    Friend Const RECEIVE3_TIMEOUT As Integer = 1200
    Friend Const SEND_TIMEOUT As Integer = 3000
    Friend Const SEND_TIMEOUT2 As Integer = 1000
    Friend Const Pacet_ID_Data As Byte = 25
    Friend Const Pacet_ID_Keta As Byte = 5
    Friend Const Ans_Result_Data As Byte = 30
    Friend Const Ans_Data_Keta As Byte = 4
    ''' <summary>
    ''' Both codes are four characters, the width given by Ans_Data_Keta.
    ''' </summary>
    Friend Const PassWord_Err As String = "9999"
    Friend Const LogIn_Err As String = "0001"
    Friend Const Kousei_JIkan As Integer = 1728000
    Friend Const Kousei_JIkan1 As Integer = 1200
    Friend Const Lan_Pass_On As String = "ARS-800"
    ''' <summary>
    ''' The four LAN ports are distinct consecutive numbers, 55000 to 55003.
    ''' </summary>
    Friend Const Lan_Ars_Port_No As Integer = 55001
    Friend Const Lan_Pc_Port_No As Integer = 55000
    Friend Const Lan_Onsei_Port_No As Integer = 55002
    Friend Const Lan_Seigyo_Port_No As Integer = 55003

    '一覧表示幅
    Friend Const scroll_width As Byte = 18
    ''' <summary>
    ''' Most form numbers have both a _kojin count and a _list_width; form131 has only a width.
    ''' </summary>
    Friend Const form18_kojin As Byte = 17
    Friend Const form3_kojin As Byte = 13
    Friend Const form55_kojin As Byte = 35
    Friend Const form90_kojin As Byte = 26
    Friend Const form19_kojin As Byte = 28
    Friend Const form22_kojin As Byte = 12
    Friend Const form33_kojin As Byte = 28
    Friend Const form14_kojin As Byte = 21
    Friend Const form6_kojin As Byte = 24
    Friend Const form134_kojin As Byte = 32
    Friend Const form18_list_width As Short = 960
    Friend Const form3_list_width As Short = 928
    Friend Const form55_list_width As Short = 896
    Friend Const form90_list_width As Short = 720
    Friend Const form19_list_width As Short = 624
    Friend Const form22_list_width As Short = 352
    Friend Const form33_list_width As Short = 584
    Friend Const form14_list_width As Short = 976
    Friend Const form6_list_width As Short = 936
    Friend Const form134_list_width As Short = 858
    Friend Const form131_list_width As Short = 854

    '  ver3.0  data定義
    Friend Const Kaisen_Suu As Byte = 12
    ''' <summary>
    ''' Kaisen_Suu_Max (36) is the upper bound used for the kaisen_* arrays; Kaisen_Suu (12) is
    ''' smaller.
    ''' </summary>
    Friend Const Kaisen_Suu_Max As Byte = 36                '　回線数基本4本　１２回線　最大本数36回線
    Friend Const Pass__Item_Suu As Byte = 6
    Friend Const Pc_Pass__Item_Suu As Byte = 7
    Friend Const Tuch_Kaitou_keta_Suu As Byte = 8
    '       回線状態 定数定義
    Friend Const Kaisen_Mi As Byte = 0                     '回線状態　定数定義　未接続
    Friend Const Kaisen_C As Byte = 4                       '回線状態　定数定義　仮接続
    Friend Const Kaisen_CN As Byte = 5
    Friend Const Kaisen_R As Byte = 6                     '回線状態　定数定義　折り返し結果処理中
    Friend Const Kaisen_Naisen As Byte = 3
    Friend Const Kaisen_Naisen_DP As Byte = 7
    'ファイル アトリビュート  属性定数定義
    Friend Const File_Atrb_Normal As Byte = 0                     '　ファイル　属性　定数
    ''' <summary>
    ''' The values are single bits, except Normal (0), and equal the VB FileAttribute values, so
    ''' they combine with Or: Hidden Or System is 6.
    ''' </summary>
    Friend Const File_Atrb_ReadOnly As Byte = 1                     '　ファイル　属性　定数
    Friend Const File_Atrb_Hidden As Byte = 2                     '　ファイル　属性　定数
    Friend Const File_Atrb_System As Byte = 4                     '　ファイル　属性　定数
    Friend Const File_Atrb_Directory As Byte = 16                     '　ファイル　属性　定数
    Friend Const File_Atrb_Archive As Byte = 32                     '　ファイル　属性　定数
    '*********************************************************************
    '**
    '**　タイマー通知
    ''*********************************************************************
    '         ﾀｲﾏｰ　編集時項目数定義
    Friend Const Key_Menu_WaitTm As Short = 1           'ｷｰ入力受付監視周期（1/10秒単位）
    Friend print_dt_cnt As Byte
    Friend kekka_tsuuch_start_jikoku As Integer
    Friend kekka_tsuuch_end_jikoku As Integer
    Friend kekka_chakusin_end_jikoku As Integer
    Friend kekka_tsuuch_soukensuu As Integer
    Friend kekka_soukensuu As Integer
    Friend kekka_kensuu As Integer
    Friend kekka_kekka1 As Integer                           '結果　一覧表用カウンター
    Friend kekka_kekka2 As Integer                           '結果　一覧表用カウンター

    '完了設定
    Friend kekka_string As String                              '一時的GET文字列
    Friend kekka_ans1_name As String
    Friend kekka_ans2_name As String
    Friend kekka_ans3_name As String
    Friend kekka_ans4_name As String
    Friend kekka_ans1_flag As Boolean
    Friend kekka_ans2_flag As Boolean
    Friend kekka_ans3_flag As Boolean
    Friend kekka_ans4_flag As Boolean

    Friend kekka_ninzuu_mode As Byte                            '結果中止モード
    Friend kekka_ninzuu As Integer                             '設定最大人数:
    Friend kekka_teisi_mode As Integer                             '結果中止モード
    Friend kekka_chakusin As Boolean

    Friend kekka_tsuuch_yn_mode As Boolean                           '通知確認
    Friend kekka_chakusin_yn_mode As Boolean                           '着信确认

    Friend kekka_mail_jusin_mode As Byte                        'メール受信方式
    Friend kekka_mail_kaitou_mode As Byte                        'メール返信


    '-------------------------------------------------------------------
    ' ** ダイアログコントロール用   変数定義
    ' -------------------------------------------------------------------
    Friend port_rq As Byte                          'トレイ　

    Friend file_cancel As Byte                  'キャンセルリクエスト
    ''' <summary>
    ''' Starts at False and stays True once set, until some code resets it.
    ''' </summary>
    Friend excel_error As Boolean                  'log  output　フォルダー存在せず error等発生時状況監視用

    ''' <summary>
    ''' Holds the three INI values whose keys and _init, _lower and _upper limits are declared
    ''' above; the single shared instance is g_pcsoft_ini, and being a structure it is copied on
    ''' assignment.
    ''' </summary>
    Friend Structure PCSOFTINI
        Public file_upload_delay_time_bye As Integer
        Public file_delete_retry_count As Integer
        Public file_delete_retry_interval As Integer
    End Structure

    ''' <summary>
    ''' One notification record per person, with separate result, time and retry fields for the
    ''' telephone and mail channels. Within tsuuchi_buf, code like tsuuchi_buf(i).tel_result_ = x
    ''' updates the element in place, while Dim b = tsuuchi_buf(i) gives a copy whose changes are
    ''' lost unless it is assigned back.
    ''' </summary>
    Friend Structure tsuuchi_buffer
        Friend kojin_no_ As Integer
        Friend kanri_no_ As String
        Friend name_ As String
        Friend id_ As String
        Friend rank_ As Byte
        Friend shozoku_ As String
        Friend tel_ As String
        Friend tel1_numb_ As Byte
        Friend tel_result_ As Integer
        Friend tel_t_jikoku_ As String
        Friend tel_y_jikoku_ As String
        Friend tel_retrysuu_ As Byte
        Friend mail_ As String
        Friend mail1_s_jikoku_ As String
        Friend mail_j_jikoku_ As String
        Friend mail_result_ As Integer
        Friend mail_y_jikoku_ As String
        Friend mail_retrysuu_ As Byte
        Friend mail_naiyou_ As String
        Friend teisi_ As Byte
        Friend address_ As String
        Friend memo_ As String
        Friend group_ As Integer
        Friend one_tch_ As Byte
    End Structure

    ''' <summary>
    ''' 3,001 records, indices 0 to Kojin_Buf_Max (3000); every String member starts as Nothing and
    ''' every number at 0.
    ''' </summary>
    Friend tsuuchi_buf(3000) As tsuuchi_buffer

    ''' <summary>
    ''' Implements IComparer for ListView rows. Each call casts both arguments to ListViewItem,
    ''' reads the text of subitem _column from each, compares it as text, number or date, and then
    ''' applies the sort order. The mode comes from the per-column table if one is set and covers
    ''' the column, otherwise from Mode.
    ''' </summary>
    Public Class ListViewItemComparer
        Implements IComparer

        ''' <summary>
        ''' Index into SubItems; subitem 0 is the item's own text, so column 0 compares the first
        ''' column.
        ''' </summary>
        Private _column As Integer
        Private _order As SortOrder
        ''' <summary>
        ''' The fallback mode, used for any column that ColumnModes does not cover.
        ''' </summary>
        Private _mode As ComparerMode
        ''' <summary>
        ''' Nothing until ColumnModes is set; the index in this array is the column number.
        ''' </summary>
        Private _columnModes() As ComparerMode

        ''' <summary>
        ''' VB numbers enum members from 0 in order, so String is 0, Integer 1 and DateTime 2, and
        ''' an uninitialized ComparerMode is String.
        ''' </summary>
        Public Enum ComparerMode
            [String]
            [Integer]
            DateTime
        End Enum

        ''' <summary>
        ''' Setting the column the comparer already has reverses the order instead of leaving it.
        ''' Starting at column 2, Ascending: setting 2 gives Descending, setting 2 again gives
        ''' Ascending, and setting 4 moves to column 4 with the order unchanged.
        ''' </summary>
        Public Property Column() As Integer
            Get
                Return _column
            End Get
            Set(ByVal Value As Integer)
                ' Only Ascending and Descending swap; None stays None when the same column is set
                ' again, and a new column never resets the order.
                If _column = Value Then
                    If _order = SortOrder.Ascending Then
                        _order = SortOrder.Descending
                    ElseIf _order = SortOrder.Descending Then
                        _order = SortOrder.Ascending
                    End If
                End If
                _column = Value
            End Set
        End Property

        ''' <summary>
        ''' Unlike Column, setting Order stores the value as given with no toggling.
        ''' </summary>
        Public Property Order() As SortOrder
            Get
                Return _order
            End Get
            Set(ByVal Value As SortOrder)
                _order = Value
            End Set
        End Property

        Public Property Mode() As ComparerMode
            Get
                Return _mode
            End Get
            Set(ByVal Value As ComparerMode)
                _mode = Value
            End Set
        End Property

        ''' <summary>
        ''' Write-only: the comparer keeps a reference to the caller's array rather than a copy, so
        ''' later changes to that array's elements affect the next comparisons.
        ''' </summary>
        Public WriteOnly Property ColumnModes() As ComparerMode()
            Set(ByVal value As ComparerMode())
                _columnModes = value
            End Set
        End Property

        ''' <summary>
        ''' No check is made on col; a column beyond an item's subitems shows up only when Compare
        ''' indexes SubItems.
        ''' </summary>
        Public Sub New(ByVal col As Integer, ByVal ord As SortOrder, ByVal cmod As ComparerMode)
            _column = col
            _order = ord
            _mode = cmod
        End Sub

        ''' <summary>
        ''' Defaults: first column, ascending, compared as text.
        ''' </summary>
        Public Sub New()
            _column = 0
            _order = SortOrder.Ascending
            _mode = ComparerMode.String
        End Sub

        '比較を行う関数
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
            Implements IComparer.Compare

            Dim result As Integer = 0
            ' DirectCast throws InvalidCastException if either argument is not a ListViewItem, for
            ' example when this comparer is given other objects to sort.
            Dim itemX As ListViewItem = DirectCast(x, ListViewItem)
            Dim itemY As ListViewItem = DirectCast(y, ListViewItem)

            ' The table entry is used for this call only and does not change _mode. A column past
            ' the end of the table compares with _mode.
            Dim colMode As ComparerMode = _mode
            If _columnModes IsNot Nothing AndAlso _columnModes.Length > _column Then
                colMode = _columnModes(_column)
            End If

            Select Case colMode
                Case ComparerMode.String
                    ' String.Compare without options is case-sensitive and uses the current
                    ' culture, so the text order can change with the machine's culture settings.
                    ' SubItems throws ArgumentOutOfRangeException when an item has fewer subitems
                    ' than _column + 1.
                    result = [String].Compare(itemX.SubItems(_column).Text, _
                        itemY.SubItems(_column).Text)
                Case ComparerMode.Integer
                    ' Val reads leading digits and stops at the first character it cannot use, and
                    ' gives 0 for text with no digits. "1,234" against "999" gives 1 - 999 = -998,
                    ' so "1,234" sorts first. CInt rounds to even, so Val("2.5") - Val("2") = 0.5
                    ' becomes 0 and the two compare equal; a difference outside the Integer range
                    ' throws OverflowException.
                    result = CInt(Val(itemX.SubItems(_column).Text) - _
                        Val(itemY.SubItems(_column).Text))
                Case ComparerMode.DateTime
                    ' Date.Parse follows the current culture and throws FormatException on text it
                    ' cannot read, including an empty cell, so one bad cell aborts the whole sort.
                    result = Date.Compare(Date.Parse(itemX.SubItems(_column).Text), _
                        Date.Parse(itemY.SubItems(_column).Text))
            End Select

            ' Negating gives the reverse order for Descending.
            If _order = SortOrder.Descending Then
                result = -result
            ElseIf _order = SortOrder.None Then
                ' With SortOrder.None every pair compares equal, so the comparer sets no order;
                ' whether rows keep their positions then depends on the sort that calls it.
                result = 0
            End If
            Return result
        End Function
    End Class

End Module
