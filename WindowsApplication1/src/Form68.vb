Imports System.Net.Sockets

Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    Dim settei_no As String             ' 設定ＮＯ（ＩＰＮＯ and ポート番号）
    Dim str() As String                 ' LAN受信バッファ
    Dim num_str As String               ' LAN送信用文字列作成バッファ
    Dim num_str2 As String
    Dim jusin_data As String
    Dim s_buf_suu As Integer            ' 送信文字列配列の数
    Dim bytSend() As Byte               ' 送信バッファ
    Dim tbytSend() As Byte
    Dim bytread() As Byte               ' 受信バッファ
    Dim tbytread() As Byte
    Dim bytBuff2() As Byte              ' 作業用バッファ

    ' 当ＰＣソフト用変数定義
    Dim dt_kansi_rq As Byte             ' データ監視要求（0=要求なし⇒監視中止，1=要求あり⇒データ監視中）
    Dim shori_chuu_flg As Byte          ' 処理中フラグ（0=受付可，1=受付不可
    Dim timer_shori_chuu As Byte        ' タイマー内処理中

    ' 波形データ取り込み用変数定義
    Dim TimerFlag As Byte               ' ファイル受信中

    ' リニアULaw変換
    Private Declare Function linear2ulaw Lib "WaveConvert.dll" (ByVal pcm_val As Integer) As Byte
    ' ULawリニア変換
    Private Declare Function ulaw2linear Lib "WaveConvert.dll" (ByVal u_val As Byte) As Integer
    ' 音声波形データ取得処理
    Private Declare Auto Function wifGetData Lib "WaveIF.ocx" Alias "wifGetDataAny" (ByVal pDest() As Byte, ByVal pSrc As Integer, ByVal nLen As Integer) As Integer
    ' 音声波形データ出力処理
    Private Declare Sub SetData Lib "LineMoni.dll" Alias "SetWaveData" (ByVal VoiceData() As Byte)

    '=============================================================================
    '-----------------------------------------------------------------------------
    ' Soket
    '-----------------------------------------------------------------------------
    Private Shared NStream1 As Socket
    Private Shared NStream2 As Socket
    Private Shared NStream3 As Socket
    Private Shared NStream4 As Socket
    Private Shared CSocket As Socket

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Timers.Timer
    Friend WithEvents Process1 As System.Diagnostics.Process
    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form68))
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Timer2 = New System.Timers.Timer
        Me.Process1 = New System.Diagnostics.Process
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(32, 24)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(48, 16)
        Me.ListBox1.TabIndex = 1
        Me.ListBox1.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.Location = New System.Drawing.Point(32, 48)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox1.TabIndex = 2
        Me.ComboBox1.Text = "ComboBox1"
        Me.ComboBox1.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.SynchronizingObject = Me
        '
        'Process1
        '
        Me.Process1.SynchronizingObject = Me
        '
        'Form68
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1020, 740)
        Me.ControlBox = False
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "Form68"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ＡＲＳ－８００　ＰＣソフト"
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private Sub Form68_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If Me.PrevInstance = True Then
            MsgBox("このアプリケーションは起動中です", MsgBoxStyle.Exclamation)
            ' Application.Exit does not stop this method, so the Exit Sub that follows is what
            ' keeps the flag resets and the monitor form from running.
            Application.Exit()
            Exit Sub
        End If

        app_end_rq = 0                  ' アプリケーション終了要求
        lan_kousin_rq = 0               ' LAN更新要求
        dt_kansi_rq = 0                 ' データ監視要求
        shori_chuu_flg = 0              ' 処理中フラグ
        timer_shori_chuu = 0            ' タイマー内処理中フラグ
        menu_dousa_stop = 0             ' メニュー動作停止
        _rnkts_joutai = 0               ' 連結相手状態
        ' &H4B0S is 1200 stored as a Short.
        lan_jikoku_kousei_tm = &H4B0S   ' LAN時刻校正時間

        '----- タイマーの設定 ----------------------------------------------------
        Timer2.Enabled = True           ' タイマー有効

        ' Setting MdiParent only works because InitializeComponent sets IsMdiContainer to True. It
        ' must be set before Show so the form opens inside this window.
        form1_dsp.MdiParent = Me
        form1_dsp.Show()                'モニタポーリングフォームを表示させる

    End Sub

    '----------------------------------------------------------------------------
    '    機能:二重起動の確認
    '    返値:True(二重起動している),False(二重起動していない)
    '    機能説明詳細
    '       ・プロセス一覧、VisualBasicの実行で起動中だけだと
    '       "VBHost.exe"、コンパイル後の実行ファイル名で起動中の時は
    '       実行ファイル名.exeが対象となる。
    '       ・configuration Manager 起動して  Visual Basic Host を追加して
    '       実行した場合は"VBHost.exe"で実行した時と同じ。
    '   備考:
    '----------------------------------------------------------------------------
    Function PrevInstance() As Boolean
        '同じプロセス名のプロセスが２つ以上あれば二重起動
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            ' UBound of the returned array is its length minus one, and the array includes this
            ' process. A value above 0 means at least two processes share this name, e.g. two
            ' running copies give UBound 1.
            PrevInstance = True
        Else
            PrevInstance = False
            ' Under Mono only this process is named after the exe; the other copies bear the runtime's
            ' name (mono-sgen, this process's main module), and one of them is a copy of this program
            ' when it has this exe mapped (/proc/<id>/maps), i.e. runs it from the same folder.
            For Each p As Process In Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(Process.GetCurrentProcess.MainModule.FileName))
                Try
                    If IO.File.ReadAllText("/proc/" & p.Id & "/maps").Contains(Me.GetType.Assembly.Location) Then PrevInstance = True
                Catch ex As Exception   ' ended meanwhile, or not readable (no /proc, another user's)
                End Try
            Next
        End If
    End Function

    ''×ボタンの無効化
    Protected Overrides Sub WndProc(ByRef m As Message)
        Const WM_SYSCOMMAND As Integer = &H112
        Const SC_CLOSE As Integer = &HF060

        ' Swallowing SC_CLOSE ignores every close request that arrives as a system command,
        ' including Alt+F4 and the system menu, not just the X button.
        If m.Msg = WM_SYSCOMMAND AndAlso _
            m.WParam.ToInt32() = SC_CLOSE Then
            'Xボタンが押されたときは何もしない
        Else
            MyBase.WndProc(m)
        End If
    End Sub

End Class
