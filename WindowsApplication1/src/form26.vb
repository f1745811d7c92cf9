Imports System.IO
Imports JRO


''' <summary>
''' File menu screen. Long operations disable the form on entry and re-enable it at their exit
''' labels. The methods share variables such as folder_name, tensousaki_name1, init_kakutei and
''' settei_henkou, and both read and overwrite them, so calling order matters.
''' </summary>
Public Class Form26
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' These fields hold only the last command built; file_compress and file_Decompress overwrite
    ''' every one of them on each call.
    ''' </summary>
    Private UnlhaLzhFile As String  'lzhファイル
    Private UnlhaDir As String      '格納先ＤＩＲ
    Private UnlhaFiles As String    '追加するファイル
    Private UnlhaSwitch As String   '実行オプション(x,aなど）
    Private UnlhaOptions As String  '追加オプション(-jc2など）
    Private UnlhaCommandString As String    'DLLに渡す文字列
    Private UnlhaRetunValue As Integer 'DLLの返り値（保存）

    ' 変数定義
    Protected _FileName As String     'LZHファイルファイル名
    Protected _BaseDir As String      '格納先ベースディレクトリ
    Protected _WildCard As String     '解凍対象ファイル
    Protected _SubDirCompress As Boolean    '再帰圧縮（未サポート）
    Protected _ReturnValue As Integer   'DLL関数の戻り値
    Protected _ErrorMessage As String   'エラーメッセージ

    Private Switch As String        'オプション開始文字Lhaオプション
    Private Options As String       'DLLオプション
    Private LhaCommand As String    'Lha命令

    'UNLHA.dll 関数定義
    Declare Function Unlha Lib "Unlha32" (ByVal hWnd As Integer, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal szCmdLine As String, <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal szOutPut As String, ByVal dwSize As Integer) As Integer
    ''' <summary>
    ''' The two version calls return Short values that DllVersion formats. UnlhaGetVersion is
    ''' divided by 100, and UnlhaGetSubVersion is split into its hundreds and its remainder.
    ''' </summary>
    Declare Function UnlhaGetVersion Lib "Unlha32" () As Short
    Declare Function UnlhaGetSubVersion Lib "Unlha32" () As Short
    ''' <summary>
    ''' IsArchiveDllRunning reads this result through CBool, so any nonzero value counts as busy.
    ''' Both file_compress and file_Decompress then refuse to build or send a command.
    ''' </summary>
    Declare Function UnlhaGetRunning Lib "Unlha32" () As Integer
    ''' <summary>
    ''' The name is passed as an ANSI string, because of the LPStr marshalling. IsRightArchiveFile
    ''' always calls this with mode 1, after wrapping the name in double quotes.
    ''' </summary>
    Declare Function UnlhaCheckArchive Lib "Unlha32" (<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal szFileName As String, ByVal iMode As Integer) As Integer


#Region " コード はコンポーネント デザイナーで生成されたものです "
    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#End Region

    ''-----------------------------------------------------------------------
    '' プロパティー定義
    ''-----------------------------------------------------------------------

    'LHA.DLLのバージョン
    Public ReadOnly Property DllVersion() As String
        Get
            ' The placeholder text is returned unchanged whenever Unlha32.dll is not found in the
            ' system folder. In that case the version functions are never called, so the DLL is
            ' not loaded just to read its version.
            Dim Version As String = "Not Found..."
            Dim Minor As Double
            Dim SubMinor1 As Double
            Dim SubMinor2 As Double

            If Me.IsArchiveDllExist Then

                Minor = CDbl(UnlhaGetVersion)
                ' The backslash operator is integer division, so 1234 \ 100 gives 12 with no
                ' rounding. UnlhaGetSubVersion is called once here and again on the next line.
                SubMinor1 = CDbl(UnlhaGetSubVersion \ 100)
                SubMinor2 = CDbl(UnlhaGetSubVersion Mod 100)
                Version = Minor / 100 & "." & SubMinor1 & "." & SubMinor2

            End If

            Return Version
        End Get
    End Property

    ''-----------------------------------------------------------------------
    '' Sub/Function定義
    ''-----------------------------------------------------------------------

    'LZHファイルへの圧縮
    Public Function file_compress(ByVal lzh_file As String, ByVal dir_name As String) As Integer

        ' result keeps its Integer default of 0 until a branch sets it. The function therefore
        ' returns 0 for every outcome except a zero return code from the DLL.
        Dim result As Integer

        ' When the DLL reports itself busy, no command is built, no member field is touched and
        ' nothing is written to disk. The caller only sees 0, the same value as a failed
        ' compression.
        If Not Me.IsArchiveDllRunning Then

            Me.UnlhaLzhFile = lzh_file
            ' A trailing backslash is appended to the base folder. A folder passed as C:\app\work
            ' therefore becomes C:\app\work\ before it is quoted.
            Me.UnlhaDir = dir_name + "\"
            ' The wildcard selects every file under the base folder. file_Decompress uses an empty
            ' file list in this position instead.
            Me.UnlhaFiles = ("*.*")
            Me.UnlhaSwitch = "a"
            Me.UnlhaOptions = "-d1 -n"

            ' All three path pieces are quoted on every call, so a folder name containing spaces
            ' still reaches the DLL as one argument.
            Me.UnlhaLzhFile = """" + Me.UnlhaLzhFile + """"
            Me.UnlhaFiles = """" + Me.UnlhaFiles + """"
            Me.UnlhaDir = """" + Me.UnlhaDir + """"
            ' The pieces join as switch, options, archive, base folder and file list, each
            ' followed by a space. For example, lzh_file D:\save\ars_apfile.lzh and dir_name
            ' C:\app\work give: a -d1 -n "D:\save\ars_apfile.lzh" "C:\app\work\" "*.*" with a
            ' trailing space.
            Me.UnlhaCommandString = Me.UnlhaSwitch + " " + Me.UnlhaOptions + " " + Me.UnlhaLzhFile + " " + Me.UnlhaDir + " " + Me.UnlhaFiles + " "

            ' hWnd 0 and an output buffer of size 0 mean no message text comes back; only the
            ' return code is checked.
            Me.UnlhaRetunValue = Unlha(0, Me.UnlhaCommandString, vbNullString, 0)

            '///UNLHA32.DLLの返り値を確認
            If Me.UnlhaRetunValue = 0 Then
                ' The sense is inverted. A DLL return of 0 becomes 1, so callers such as new_file
                ' and save_file can test the result directly with If file_compress(...) Then.
                result = 1
            Else
                result = 0
            End If

        Else
            ' A busy DLL yields the same 0 as a failed command, so callers cannot tell the two
            ' apart and show the same "could not save" message.
            result = 0
        End If

        Return result

    End Function
    'LZHファイルの解凍
    Public Function file_Decompress(ByVal lzh_file As String, ByVal dir_name As String) As Integer

        ' Same contract as file_compress: 1 only when the DLL returns 0, and 0 for any DLL error
        ' or a busy DLL.
        Dim result As Integer

        If Not Me.IsArchiveDllRunning Then

            Me.UnlhaLzhFile = lzh_file
            Me.UnlhaDir = dir_name + "\"
            ' The empty file list becomes "" after quoting, an empty quoted argument that follows
            ' the base folder in the command line.
            Me.UnlhaFiles = ("")
            Me.UnlhaSwitch = "x"    '解凍
            ' The extraction option text is fixed and sent unchanged on every call. dir_name is
            ' the folder the archive is unpacked into; open_file passes the startup \work folder.
            Me.UnlhaOptions = "-d1 -f0 -ga1 -jf0 -n"

            Me.UnlhaLzhFile = """" + Me.UnlhaLzhFile + """"
            Me.UnlhaFiles = """" + Me.UnlhaFiles + """"
            Me.UnlhaDir = """" + Me.UnlhaDir + """"
            ' For open_file the string looks like: x -d1 -f0 -ga1 -jf0 -n "D:\save\ars_apfile.lzh"
            ' "C:\app\work\" "" with a trailing space. The switch x comes first, as in
            ' file_compress.
            Me.UnlhaCommandString = Me.UnlhaSwitch + " " + Me.UnlhaOptions + " " + Me.UnlhaLzhFile + " " + Me.UnlhaDir + " " + Me.UnlhaFiles + " "

            Me.UnlhaRetunValue = Unlha(0, Me.UnlhaCommandString, vbNullString, 0)

            '///UNLHA32.DLLの返り値を確認
            If Me.UnlhaRetunValue = 0 Then
                ' open_file jumps to its cancel4 message when this function returns 0. It goes on
                ' to read the extracted version record only when this branch sets 1.
                result = 1
            Else
                result = 0
            End If

        Else
            result = 0
        End If

        Return result

    End Function
    '圧縮解凍　Unlha32.dllのチェック

    'LHA.DLLの存在確認（存在すればTrue）
    Public Function IsArchiveDllExist() As Boolean
        ' Only the system folder is looked at, for example C:\Windows\System32\Unlha32.dll. A copy
        ' of the DLL placed anywhere else, such as next to the program, makes this return False.
        If System.IO.File.Exists(Environment.GetFolderPath(System.Environment.SpecialFolder.System) + "\" + "Unlha32.dll") = True Then
            Return True
        Else
            Return False
        End If
    End Function

    'LHA.DLL 実行中確認（実行中であればTrue）
    Public Function IsArchiveDllRunning() As Boolean
        If Me.IsArchiveDllExist Then
            ' The DLL is called only after the file check passes. When the file is missing, this
            ' returns False without touching the DLL.
            Return CBool(UnlhaGetRunning)
        Else
            Return False
        End If

    End Function

    '圧縮解凍　Unlha32.dllのチェック

    'アーカイブファイルの正当性を確認（正しければ真）
    Public Function IsRightArchiveFile(ByVal CheckFileName As String) As Boolean

        ' A missing DLL gives False, the same answer as an archive the DLL rejects, so a False
        ' result does not tell the caller which case occurred.
        If Me.IsArchiveDllExist Then
            Dim tmpCheckFile As String
            ' The name is wrapped in double quotes only where quotes are not already present, so
            ' an already quoted name is passed through as it is.
            tmpCheckFile = Me.AddDoubleQuotation(CheckFileName)
            ' The Integer result is used as a Boolean, so any nonzero value from the DLL counts as
            ' a valid archive and 0 as invalid.
            If UnlhaCheckArchive(tmpCheckFile, 1) Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function
    Public Function IsRightArchiveFile() As Boolean
        ' This overload checks whatever path _FileName holds at the moment of the call.
        Return Me.IsRightArchiveFile(Me._FileName)
    End Function

    'ダブルクォーテーションの追加
    Private Function AddDoubleQuotation(ByVal Filename As String) As String

        ' A Nothing argument makes StartsWith throw NullReferenceException, so callers must pass a
        ' string.
        Dim retunString As String = Filename

        ' Examples: C:\a b.lzh becomes "C:\a b.lzh"; "C:\a.lzh" stays as it is; and "C:\a.lzh
        ' gains only the closing quote. The two ends are checked independently.
        If retunString.StartsWith("""") = False Then
            retunString = """" + retunString
        End If

        ' For an empty string, the first step produces a single quote character, which already
        ' ends with a quote, so the result is one character long rather than two.
        If retunString.EndsWith("""") = False Then
            retunString = retunString + """"
        End If

        Return retunString

    End Function
    '圧縮解凍　Unlha32.dllのチェック

    'パラメータ検査
    Private Sub ParameterCheck()

        ' The existence test comes first because IsArchiveDllRunning also returns False for a
        ' missing DLL. Reversing the checks would hide the missing-file case behind the
        ' running-state check.
        If Not Me.IsArchiveDllExist Then
            Throw New Exception("Unlha32.dllがありません")
        End If

        If Me.IsArchiveDllRunning Then
            ' Both failures are raised as plain Exception objects with their own messages, so a
            ' caller can tell them apart only by the message text.
            Throw New Exception("Unlha32.dllが実行中です")
        End If

    End Sub

    ''' <summary>
    ''' Label8 is shown only in LAN mode with lan_log set. In that case the device is asked before
    ''' the screen is used, and a nonzero lan_result closes the parent window.
    ''' </summary>
    Private Sub Form26_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' In standalone mode the load does nothing else: no device request is made and the screen
        ' opens at once.
        If lan_mode = 0 Then 'スタンドアロンの場合
            Label8.Visible = False
        Else 'LANモードの場合
            ' In LAN mode with lan_log at 0, Label8 is hidden and no request is sent to the
            ' device, just as in standalone mode.
            If lan_log = 0 Then
                Label8.Visible = False
            Else
                Label8.Visible = True
                ' Join(100) works as a timed wait on the UI thread: it returns after 100 ms, or at
                ' once if lan_thread has ended. The first loop lets an earlier request finish, so
                ' a pending lan_rqcommand is never overwritten. The second loop waits for this
                ' request's answer.
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                ' The request code is written only after the first wait loop has seen
                ' lan_rqcommand return to 0.
                lan_rqcommand = "10202"
                While lan_rqcommand <> 0
                    lan_thread.Join(10)
                End While
                ' Any nonzero lan_result is treated as a refusal. A zero result lets the form
                ' finish loading with Label8 visible.
                If lan_result Then
                    Dim KResult As DialogResult = MessageBox.Show("ファイルメニューの画面が開けません。", "注意", _
                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ' A message box with only OK returns OK even when closed with Esc or the title
                    ' bar, so this branch always runs, and the same holds for every OK-only check
                    ' in this class.
                    If KResult = DialogResult.OK Then
                        '戻るボタン算出
                        Me.MdiParent.Close()
                        ' Closing the MDI parent also closes its child forms, and Exit Sub leaves
                        ' the Load handler without running any later statement.
                        Exit Sub
                    End If
                End If
            End If

        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Closing the MDI parent closes this child form as well.
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Returns 1 when "Ars_800PC" occurs anywhere in fold, otherwise 0. Mid is 1-based, hence i +
    ''' 1. A 20-character path is tested at 12 positions (20 - 9 + 1), and a path shorter than 9
    ''' characters returns 0 without a scan.
    ''' </summary>
    Public Function app_sitei_chk(ByVal fold As String) As Integer
        Dim l_size As Integer, k_size As Integer, kyori As String
        ' ans starts at the Integer default of 0, so a path without the marker returns 0 even
        ' after a full scan.
        Dim ans As Integer

        l_size = fold.Length
        k_size = "Ars_800PC".Length
        If l_size >= k_size Then
            ' For a path exactly 9 characters long, the loop runs once, for i = 0, and compares
            ' the whole path with the marker.
            For i As Integer = 0 To l_size - k_size
                ' Mid copies k_size characters starting at position i + 1. On the last pass, i +
                ' k_size equals l_size, so the slice never runs past the end of the string.
                kyori = Mid(fold, i + 1, k_size)
                If kyori = "Ars_800PC" Then
                    ans = 1
                    Exit For
                End If
            Next i
        End If
        ' A Nothing argument throws NullReferenceException at fold.Length before any comparison is
        ' made.
        app_sitei_chk = ans

    End Function
    ''' <summary>
    ''' Starts a fresh data set. If settei_henkou is set, the user may first save into a chosen
    ''' folder, as an archive built from \work. The user is then asked
    ''' whether to initialize everything. Initializing clears the file record and, in LAN mode,
    ''' sends the chosen items to the device. The databases are then compacted and the parent window
    ''' closes.
    ''' </summary>
    Sub new_file()
        ' The same dialog object is reused on each pass of the save loop, so its Description and
        ' starting folder are set again every time.
        Dim frBrowserDialog1 As New FolderBrowserDialog()
        Dim shori_kakunin As DialogResult
        Dim l_size As Integer
        Dim u_size As Integer
        ' fs, drive and space are late-bound Object and String values used only for the free-space
        ' check after the folder has been accepted.
        Dim fs As Object
        Dim drive As String
        Dim space As String

        ' The form stays disabled until cancel1 or cancel3 is reached, so every exit path has to
        ' pass one of those labels.
        Me.Enabled = False
        ' The save step is offered only while settei_henkou is set. With it cleared, control goes
        ' straight to the initialization question.
        If settei_henkou Then
            shori_kakunin = MessageBox.Show("登録内容を保存しますか？", "確認", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Select Case shori_kakunin
                Case DialogResult.Yes
                    ' The loop repeats only when the user declines to overwrite an existing
                    ' ars_apfile.lzh; every other outcome leaves it or jumps to cancel1.
                    Do
                        ' Both request flags are reset on every pass, so they hold these values
                        ' when the save screen runs later in this method.
                        app_koumoku_sel_rq(0) = 1      '項目選択要求
                        app_koumoku_sel_rq(1) = 0      '項目選択結果
                        frBrowserDialog1.Description = "『保存』フォルダを指定してください。"
                        ' Once a save has succeeded, app_filepass_form holds that folder, so the
                        ' dialog starts where the last save went. Otherwise it opens at the
                        ' desktop.
                        If app_filepass_form <> "" Then
                            frBrowserDialog1.SelectedPath = app_filepass_form
                        Else
                            frBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop
                        End If

                        If frBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then
                            ' tensou_folder_name is shared with open_file and save_file, and keeps
                            ' the chosen folder for the archive name and the record written after
                            ' a successful save.
                            tensou_folder_name = frBrowserDialog1.SelectedPath
                            Try
                                ' GetFiles is called only to probe the folder: an unreadable
                                ' folder throws and is rejected. filename keeps only the last name
                                ' found.
                                Dim fss As String() = System.IO.Directory.GetFiles(tensou_folder_name, "*.*")
                                For i = 0 To fss.Length - 1
                                    ' filename is a shared variable, so after this loop it holds
                                    ' the last file path found, and later code that reads filename
                                    ' may see that value.
                                    filename = fss(i)
                                Next

                            Catch
                                Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                If KResult = DialogResult.OK Then
                                    ' Every cancel1 jump ends new_file entirely, so a rejected
                                    ' folder also skips the initialization question asked further
                                    ' down.
                                    GoTo cancel1
                                End If
                            End Try
                            ' A folder whose path contains "Ars_800PC" is refused as a save
                            ' target.
                            If app_sitei_chk(tensou_folder_name) Then
                                Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                If KResult = DialogResult.OK Then
                                    GoTo cancel1
                                End If
                            End If

                            '空白="" , ドライブ名="c:\" , UNC=共有サーバー名
                            If Microsoft.VisualBasic.Left(tensou_folder_name, 1) = "\" Then
                                ' UNC paths skip IsDriveReady, which looks only at the first
                                ' character and would see "\" instead of a drive letter.
                                init_kakutei = 1
                                l_size = InStrRev(tensou_folder_name, "\")
                                u_size = Len(tensou_folder_name) - l_size
                                ' init_filename is the last path segment. For "C:\data\backup",
                                ' InStrRev gives 8 and the length is 14, so Mid takes 6 characters
                                ' from position 9: "backup". A drive root such as "C:\" gives a
                                ' zero-length name.
                                init_filename = Mid(tensou_folder_name, l_size + 1, u_size)
                            Else
                                Try
                                    Dim DriveReady As Boolean
                                    ' IsDriveReady returns False on any error, so an unreadable
                                    ' drive letter gets the same "not ready" message as an empty
                                    ' removable drive.
                                    DriveReady = IsDriveReady(tensou_folder_name)
                                    If DriveReady Then
                                        init_kakutei = 1
                                        ' DirectorySeparatorChar is the backslash on Windows, so
                                        ' this finds the same position as the literal used in the
                                        ' UNC branch.
                                        l_size = InStrRev(tensou_folder_name, IO.Path.DirectorySeparatorChar)
                                        u_size = Len(tensou_folder_name) - l_size
                                        init_filename = Mid(tensou_folder_name, l_size + 1, u_size)
                                    Else
                                        Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " の準備ができていません。", "注意", _
                             MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        If KResult = DialogResult.OK Then
                                            GoTo cancel1
                                        End If
                                    End If
                                Catch ex As Exception
                                    ' Only exceptions that escape IsDriveReady or the string
                                    ' handling reach this Catch.
                                    Dim KResult As DialogResult = MessageBox.Show("アクセスが拒否されました。", "注意", _
                                                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    If KResult = DialogResult.OK Then
                                        GoTo cancel1
                                    End If
                                End Try
                            End If

                            ' The \app_file folder is created when missing, so later code that
                            ' builds paths under it has a folder to work with.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\app_file") = False Then
                                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\app_file")
                            End If
                            ' folder_name is repointed at Ars800V1, the source of the save, and
                            ' overwrites any value a caller left in it.
                            folder_name = _Application_StartupPath + "\Ars800V1"
                            ' tensousaki_name1 holds the chosen folder only until the save screen
                            ' runs; app_filepass_form is set from it below before that happens.
                            tensousaki_name1 = tensou_folder_name
                            If System.IO.File.Exists(tensou_folder_name + "\ars_apfile.lzh") Then
                                Dim KResult As DialogResult = MessageBox.Show("同名ファイルが存在します。　上書きしますか？", "確認", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                                Select Case KResult
                                    Case DialogResult.Yes
                                        ' app_delete_dousa removes the earlier data set from the
                                        ' chosen folder before the new archive is written there.
                                        app_delete_dousa(tensousaki_name1)
                                    Case DialogResult.No
                                        ' No opens the folder dialog again. Yes first deletes the
                                        ' earlier saved set in that folder, while the archive file
                                        ' itself stays.
                                        Continue Do
                                End Select
                            End If
                            ' Exit Do is reached for a folder with no existing archive, or after
                            ' Yes to overwriting.
                            Exit Do
                        Else
                            GoTo cancel1
                        End If
                    Loop
                    ' Without Ars800V1 there is nothing to save, so the whole method ends at
                    ' cancel1 and the initialization question is never asked.
                    If System.IO.Directory.Exists(folder_name) = False Then
                        Dim KResult As DialogResult = MessageBox.Show(folder_name & "が見つかりませんでした。", "注意", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If KResult = DialogResult.OK Then
                            GoTo cancel1
                        End If
                    Else
                        Try
                            ' The version record is copied into \work first, so it lands
                            ' inside the archive built from that folder.
                            System.IO.File.Copy(folder_name & "\app_version_file.txt", _Application_StartupPath & "\work\app_version_file.txt", True)
                        Catch ex As Exception
                            Dim KResult As DialogResult = MessageBox.Show("保存できません。", "注意", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            If KResult = DialogResult.OK Then
                                GoTo cancel1
                            End If
                        End Try
                        ' app_filepass_form is updated here, before compression succeeds, so the
                        ' next folder dialog starts at this folder even if the save later fails.
                        app_filepass_form = tensousaki_name1
                        Dim size As Integer
                        ' The size is measured from the startup folder: the Ars800V1 tree plus the
                        ' databases beside it.
                        size = app_size_keisan(_Application_StartupPath)

                        Dim drivespace As Object
                        fs = CreateObject("Scripting.FileSystemObject")
                        ' GetDriveName gives "C:" for a drive path and "\\server\share" for a UNC
                        ' path, so both kinds of target are measured. FreeSpace is formatted to
                        ' text and read back with Val to compare it with the byte count.
                        drive = fs.GetDriveName(tensousaki_name1)
                        drivespace = fs.Getdrive(drive)
                        space = Format(drivespace.freespace, "")

                        ' Example: a 15,000,000-byte data set against a drive reporting 8,000,000
                        ' free bytes gives 15,000,000 > 8,000,000, so the warning appears and the
                        ' method ends at cancel1.
                        If size > Val(space) Then
                            Dim KResult As DialogResult = MessageBox.Show("保存するメモリー容量がありません。", "注意", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            If KResult = DialogResult.OK Then
                                GoTo cancel1
                            End If
                        End If

                        If lan_mode Then
                            ' f18's message_initial_set runs only in LAN mode with lan_log set,
                            ' and always before the save screen.
                            If lan_log Then f18.message_initial_set()
                        End If

                        Dim fss3 As New Form106 'ファイル出力中の警告画面
                        fss3.ShowDialog()
                        fss3.Dispose()
                        ' Form106's file_save has set tensousaki_name1 to \work, so the archive is
                        ' built from there and ars_apfile.lzh is written into the chosen folder.
                        If file_compress(tensou_folder_name + "\ars_apfile.lzh", tensousaki_name1) Then
                            ' After a successful compress, settei_henkou is cleared, and the
                            ' folder, name and time are written through kousin_file_write into
                            ' Ars800V1\app_version_file.txt.
                            settei_henkou = False
                            app_filepass_form = tensou_folder_name
                            ' init_filename is the last segment of the chosen folder, computed in
                            ' the UNC or drive branch above.
                            app_filename_form = init_filename
                            ' The folder's last write time, not the archive's, is recorded.
                            app_filecal_form = Directory.GetLastWriteTime(app_filepass_form)
                            kousin_file_write()
                        Else
                            ' With OK and Cancel offered, OK abandons the whole method at cancel1.
                            ' Cancel continues: \work is still emptied and the initialization
                            ' question follows, with settei_henkou left set.
                            Dim KResult As DialogResult = MessageBox.Show("保存できませんでした。", "注意", _
                                MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                            If KResult = DialogResult.OK Then
                                GoTo cancel1
                            End If
                        End If
                        ' \work is deleted and recreated empty, so the files gathered for this
                        ' save do not leak into the next save or into an open.
                        If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                            ' End terminates the program immediately if \work cannot be deleted,
                            ' and the same applies to every delete_directory check in this class.
                            If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                End
                            End If
                        End If
                        Do While (System.IO.Directory.Exists(_Application_StartupPath + "\work"))
                        Loop
                        ' CreateDirectory runs only after the spin loop has seen \work disappear,
                        ' so it always creates a fresh, empty folder.
                        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
                    End If
                ' Declining to save skips everything above and goes straight to the initialization
                ' question, leaving settei_henkou set.
                Case DialogResult.No
            End Select
        End If
        ' Both branches offer Yes, No and Cancel and set the same values; only the wording of the
        ' question differs between LAN mode with lan_log and all other cases.
        If lan_mode <> 0 AndAlso lan_log <> 0 Then

            Dim kekka8 As DialogResult = MessageBox.Show("ＡＲＳ－８００を全て初期化してよろしいですか？", "確認", _
                                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)
            Select Case kekka8
                ' Yes selects the first four init_menu items and clears the last three; No leaves
                ' the selection to Form101.
                Case DialogResult.Yes
                    ' Yes sets init_kakutei to 1 itself, so the reset block below runs whatever
                    ' the save step left behind.
                    init_kakutei = 1
                    init_menu(0) = 1
                    init_menu(1) = 1
                    init_menu(2) = 1
                    init_menu(3) = 1
                    init_menu(4) = 0
                    init_menu(5) = 0
                    init_menu(6) = 0
                Case DialogResult.No
                    Dim f29 As New Form101
                    ' Form101 is shown modally, and whatever it leaves in init_kakutei and
                    ' init_menu decides what the block below does.
                    f29.ShowDialog()
                    f29.Dispose()
                Case DialogResult.Cancel
                    ' Cancel leaves every setting and file as it is. Only a save already done
                    ' above has taken effect.
                    GoTo cancel1
            End Select
        Else

            Dim kekka8 As DialogResult = MessageBox.Show("全て初期化してよろしいですか？", "確認", _
                                    MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

            Select Case kekka8
                Case DialogResult.Yes
                    ' Same selection as the LAN branch: items 0 to 3 are set to 1, and items 4 to
                    ' 6 to 0.
                    init_kakutei = 1
                    init_menu(0) = 1
                    init_menu(1) = 1
                    init_menu(2) = 1
                    init_menu(3) = 1
                    init_menu(4) = 0
                    init_menu(5) = 0
                    init_menu(6) = 0
                Case DialogResult.No
                    Dim f29 As New Form101
                    f29.ShowDialog()
                    f29.Dispose()
                Case DialogResult.Cancel
                    GoTo cancel1
            End Select
        End If

        ' The folder checks above also set init_kakutei to 1. After a save, this block therefore
        ' runs even when No was chosen, unless Form101 changes the value.
        If init_kakutei Then

            ' Form102 runs modally before the record is replaced, so it still sees the old record
            ' and the old form values.
            Dim f21 As New Form102()
            f21.ShowDialog()
            f21.Dispose()
            ' kousin_file_clear empties the three form values and replaces the record with the
            ' template copy.
            kousin_file_clear()
            ' Standalone mode skips lan_settei_set, initial_base_init and app_end_rq, and goes
            ' straight to compaction and closing.
            If lan_mode = 0 Then GoTo cancel3
            If lan_log Then
                ' The request array is cleared first, so every index not set below goes out as 0.
                ' Index 7 copies init_menu(3) just like index 6.
                Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                app_koumoku_sel_rq(2) = init_menu(0) '通知先名選択要求
                app_koumoku_sel_rq(3) = init_menu(1) '通知指定・印刷　選択
                app_koumoku_sel_rq(4) = init_menu(2) '一般設定　選択
                ' Example: with init_menu(2) at 1, index 5 becomes 2. With it at 0, index 5 keeps
                ' the 0 written by Array.Clear.
                If init_menu(2) Then app_koumoku_sel_rq(5) = 2 'ＡＲＳ設定は時刻設定だけ
                app_koumoku_sel_rq(6) = init_menu(3) 'マニュアル選択
                app_koumoku_sel_rq(7) = init_menu(3) '個人・グループ情報選択
                app_koumoku_sel_rq(0) = 1      '項目選択要求
                ' Here index 1 is 1, while the save path above sets it to 0, so the two uses of
                ' the same screen can be told apart through this flag.
                app_koumoku_sel_rq(1) = 1      '項目選択結果
                Dim fss As New Form106 'ファイル出力中の警告画面
                fss.ShowDialog()
                fss.Dispose()
                ' A Yes above leaves init_menu(6) at 0, so this part runs only when something else
                ' has set it. Each request is written only after lan_rqcommand has returned to 0.
                ' A zero lan_result after the second request clears lan_log.
                If init_menu(6) = 1 Then
                    While lan_rqcommand <> 0
                        lan_thread.Join(100)
                    End While
                    lan_rqcommand = "10403"
                    While lan_rqcommand <> 0
                        lan_thread.Join(100)
                    End While
                    lan_rqcommand = "10103"
                    While lan_rqcommand <> 0
                        lan_thread.Join(10)
                    End While
                    If lan_result = 0 Then lan_log = False

                End If

            End If
            ' lan_settei_set and initial_base_init run only in LAN mode, after the device
            ' requests, and before the jump to the shared cleanup at cancel3.
            form1_dsp.lan_settei_set()
            form1_dsp.initial_base_init()
            ' app_end_rq is set to 1 only on this LAN path. Standalone mode leaves it unchanged.
            app_end_rq = 1
            GoTo cancel3
        End If
' cancel1 only re-enables the form. cancel3 also compacts the databases, clears settei_henkou and
' closes the MDI parent.
cancel1:
        ' cancel1 is reached on every cancel or error path and after a run that ends without a
        ' reset. Neither the databases nor settei_henkou are touched here.
        Me.Enabled = True
        Exit Sub
cancel3:

        ' Compaction runs at the end of every reset, in both modes, before the parent window
        ' closes.
        access_haitekika_set()
        ' settei_henkou is cleared even when the user declined to save, because the data it
        ' referred to has just been reset.
        settei_henkou = False
        Me.Enabled = True
        Me.MdiParent.Close()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' All of the new-data flow, including the optional save and the reset, runs inside
        ' new_file.
        new_file()
    End Sub
    ''' <summary>
    ''' Compacts each Jet database found in the startup folder. Each one is compacted into
    ''' new_&lt;name&gt;, copied back over the original, and then the temporary file is deleted.
    ''' CompactDatabase needs exclusive access and a destination that does not exist yet. Any
    ''' exception is swallowed and that database keeps its old state. If the Copy or Delete step
    ''' fails, the new_ file stays behind and blocks the compaction of that database on later calls.
    ''' PC2004_00.ars is handled as a Jet database as well.
    ''' </summary>
    Public Sub access_haitekika_set()
        Dim DB_src As String
        Dim DB_dst As String
        ' One JetEngine instance serves every database below and is released at the end.
        Dim JE As New JRO.JetEngine()

        ' The blocks are independent: a database that is missing is skipped, and one that fails to
        ' compact does not stop the blocks after it.
        If File.Exists(_Application_StartupPath + "\設定.mdb") = True Then
            ' The OLE DB connection string names the Jet 4.0 provider and the file path, for
            ' example Provider = Microsoft.Jet.OLEDB.4.0;Data Source = C:\app\設定.mdb.
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_設定.mdb"
            Try
                ' 設定.mdb is compacted into new_設定.mdb next to it; the original stays open for
                ' reading only during this call.
                JE.CompactDatabase(DB_src, DB_dst)
                ' Copy with overwrite True replaces the original in place, so the file keeps its
                ' name and any other code that opens it by path finds the compacted version.
                System.IO.File.Copy(_Application_StartupPath + "\new_設定.mdb", _Application_StartupPath + "\設定.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_設定.mdb")
            Catch ex As Exception
            End Try
        End If

        If File.Exists(_Application_StartupPath + "\個人情報.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_個人情報.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_個人情報.mdb", _Application_StartupPath + "\個人情報.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_個人情報.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\ワンタッチ.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_ワンタッチ.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_ワンタッチ.mdb", _Application_StartupPath + "\ワンタッチ.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_ワンタッチ.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\ワンタッチワーク.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチワーク.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_ワンタッチワーク.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_ワンタッチワーク.mdb", _Application_StartupPath + "\ワンタッチワーク.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_ワンタッチワーク.mdb")
            Catch ex As Exception
            End Try
        End If

        If File.Exists(_Application_StartupPath + "\ワンタッチ通知.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ通知.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_ワンタッチ通知.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_ワンタッチ通知.mdb", _Application_StartupPath + "\ワンタッチ通知.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_ワンタッチ通知.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\メール.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_メール.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_メール.mdb", _Application_StartupPath + "\メール.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_メール.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\マニュアル.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_マニュアル.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_マニュアル.mdb", _Application_StartupPath + "\マニュアル.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_マニュアル.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\ポケベル.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_ポケベル.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_ポケベル.mdb", _Application_StartupPath + "\ポケベル.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_ポケベル.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\タイマー.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_タイマー.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_タイマー.mdb", _Application_StartupPath + "\タイマー.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_タイマー.mdb")
            Catch ex As Exception
            End Try
        End If
        ' PC2004_00.ars has a different extension but is opened through the same Jet provider, so
        ' its content must be a Jet database.
        If File.Exists(_Application_StartupPath + "\PC2004_00.ars") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\PC2004_00.ars"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_PC2004_00.ars"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_PC2004_00.ars", _Application_StartupPath + "\PC2004_00.ars", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_PC2004_00.ars")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\ＰＣ用設定.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_ＰＣ用設定.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_ＰＣ用設定.mdb", _Application_StartupPath + "\ＰＣ用設定.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_ＰＣ用設定.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\情報別.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_情報別.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_情報別.mdb", _Application_StartupPath + "\情報別.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_情報別.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\情報別通知.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_情報別通知.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_情報別通知.mdb", _Application_StartupPath + "\情報別通知.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_情報別通知.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\通知結果.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\通知結果.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_通知結果.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_通知結果.mdb", _Application_StartupPath + "\通知結果.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_通知結果.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\履歴結果.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\履歴結果.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_履歴結果.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_履歴結果.mdb", _Application_StartupPath + "\履歴結果.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_履歴結果.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\グループ設定.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_グループ設定.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_グループ設定.mdb", _Application_StartupPath + "\グループ設定.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_グループ設定.mdb")
            Catch ex As Exception
            End Try
        End If
        If File.Exists(_Application_StartupPath + "\個人グループ.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_個人グループ.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_個人グループ.mdb", _Application_StartupPath + "\個人グループ.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_個人グループ.mdb")
            Catch ex As Exception
            End Try
        End If

        ' Setting JE to Nothing drops this method's reference to the engine once every block has
        ' run.
        JE = Nothing
    End Sub

    ''' <summary>
    ''' Compacts only 個人情報.mdb, by the same compact, copy back and delete steps used in
    ''' access_haitekika_set. Any exception is swallowed, leaving the database as it was.
    ''' </summary>
    Public Sub kojin_database_initial_set()
        Dim DB_src As String
        Dim DB_dst As String
        Dim JE As New JRO.JetEngine()

        If File.Exists(_Application_StartupPath + "\個人情報.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_個人情報.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_個人情報.mdb", _Application_StartupPath + "\個人情報.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_個人情報.mdb")
            Catch ex As Exception
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Compacts only 個人グループ.mdb, in the same way. A leftover new_個人グループ.mdb from an earlier failure
    ''' makes the compaction fail silently.
    ''' </summary>
    Public Sub ko_grp_database_initial_set()
        Dim DB_src As String
        Dim DB_dst As String
        Dim JE As New JRO.JetEngine()

        If File.Exists(_Application_StartupPath + "\個人グループ.mdb") = True Then
            DB_src = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"
            DB_dst = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\new_個人グループ.mdb"
            Try
                JE.CompactDatabase(DB_src, DB_dst)
                System.IO.File.Copy(_Application_StartupPath + "\new_個人グループ.mdb", _Application_StartupPath + "\個人グループ.mdb", True)
                System.IO.File.Delete(_Application_StartupPath + "\new_個人グループ.mdb")
            Catch ex As Exception
            End Try
        End If
    End Sub

    'アプリケーションデータファイル取出し
    ''' <summary>
    ''' 解凍してデータをセットする
    ''' </summary>
    ''' <remarks></remarks>
    Sub open_file()
        ' Offers to save unsaved changes first, using the same checks as new_file, then asks for
        ' the folder to open. init_kakutei ends as 2 when ars_apfile.lzh is there, 3 when it is
        ' not, and 0 when the dialog is cancelled.
        Dim hon_folder As String
        ' l_size and u_size serve both the save part and the open part to cut the last path
        ' segment.
        Dim l_size As Integer, u_size As Integer
        Dim frBrowserDialog1 As New FolderBrowserDialog()

        Dim shori_kakunin As DialogResult
        Dim DriveReady As Boolean
        ' The form stays disabled until cancel3, the only exit label here that sets Enabled back
        ' to True.
        Me.Enabled = False
        If settei_henkou Then
            '保存必要があります。
            shori_kakunin = MessageBox.Show("登録内容を保存しますか？", "確認", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Select Case shori_kakunin
                Case DialogResult.Yes
                    Do
                        app_koumoku_sel_rq(0) = 1      '項目選択要求
                        app_koumoku_sel_rq(1) = 0      '項目選択結果
                        frBrowserDialog1.Description = "『保存』フォルダを指定してください。"
                        If app_filepass_form <> "" Then
                            frBrowserDialog1.SelectedPath = app_filepass_form
                        Else
                            frBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop
                        End If

                        If frBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then
                            tensou_folder_name = frBrowserDialog1.SelectedPath
                            Try
                                Dim fs As String() = System.IO.Directory.GetFiles(tensou_folder_name, "*.*")
                                For i = 0 To fs.Length - 1
                                    filename = fs(i)
                                Next

                            Catch
                                Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                If KResult = DialogResult.OK Then
                                    ' In this method cancel3 only re-enables the form, so any
                                    ' rejected save folder also abandons the open that would
                                    ' follow.
                                    GoTo cancel3
                                End If
                            End Try
                            If app_sitei_chk(tensou_folder_name) Then
                                Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                If KResult = DialogResult.OK Then
                                    GoTo cancel3
                                End If
                            End If

                            If Microsoft.VisualBasic.Left(tensou_folder_name, 1) = "\" Then
                                init_kakutei = 1
                                l_size = InStrRev(tensou_folder_name, "\")
                                u_size = Len(tensou_folder_name) - l_size
                                init_filename = Mid(tensou_folder_name, l_size + 1, u_size)
                            Else
                                Try
                                    ' Unlike new_file, this branch leaves init_filename unchanged;
                                    ' it is computed from tensousaki_name1 after the space check
                                    ' below.
                                    DriveReady = IsDriveReady(tensou_folder_name)
                                    If DriveReady Then
                                        init_kakutei = 1
                                    Else
                                        Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " の準備ができていません。", "注意", _
                             MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                        If KResult = DialogResult.OK Then
                                            GoTo cancel3
                                        End If
                                    End If
                                Catch ex As Exception
                                    Dim KResult As DialogResult = MessageBox.Show("アクセスが拒否されました。", "注意", _
                                                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                    If KResult = DialogResult.OK Then
                                        GoTo cancel3
                                    End If
                                End Try

                            End If
                            folder_name = _Application_StartupPath + "\Ars800V1"
                            If System.IO.File.Exists(tensou_folder_name + "\ars_apfile.lzh") Then
                                Dim KResult As DialogResult = MessageBox.Show("同名ファイルが存在します。　上書きしますか？", "確認", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                                Select Case KResult
                                    Case DialogResult.Yes
                                        ' The old data set in the chosen folder is deleted before
                                        ' the overwrite, just as in new_file.
                                        app_delete_dousa(tensou_folder_name)
                                    Case DialogResult.No
                                        Continue Do
                                End Select
                            End If
                            Exit Do    '同じ名前のファイルがない場合に、出抜けます。
                        Else
                            GoTo cancel3
                        End If
                    Loop
                    If System.IO.Directory.Exists(folder_name) = False Then
                        Dim KResult As DialogResult = MessageBox.Show(folder_name & "が見つかりませんでした。", "注意", _
                                 MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If KResult = DialogResult.OK Then
                            GoTo cancel3
                        End If
                    Else
                        ' tensousaki_name1 takes the chosen folder only after the Ars800V1 check
                        ' passes, so a missing Ars800V1 leaves it as it was.
                        tensousaki_name1 = tensou_folder_name
                        Try
                            System.IO.File.Copy(folder_name & "\app_version_file.txt", _Application_StartupPath & "\work\app_version_file.txt", True)
                        Catch ex As Exception
                            Dim KResult As DialogResult = MessageBox.Show("保存できません。", "注意", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            If KResult = DialogResult.OK Then
                                GoTo cancel3
                            End If
                        End Try
                        app_filepass_form = tensousaki_name1
                        Dim size As Integer
                        size = app_size_keisan(_Application_StartupPath)

                        Dim fs As Object
                        Dim drive As String
                        Dim space As String
                        Dim drivespace As Object
                        fs = CreateObject("Scripting.FileSystemObject")
                        drive = fs.GetDriveName(tensousaki_name1)
                        drivespace = fs.Getdrive(drive)
                        space = Format(drivespace.freespace, "")

                        ' Example: a data set of 15,000,000 bytes against 8,000,000 free bytes
                        ' fails the check, and both the save and the open are abandoned at
                        ' cancel3.
                        If size > Val(space) Then
                            Dim KResult As DialogResult = MessageBox.Show("保存するメモリー容量がありません。", "注意", _
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            If KResult = DialogResult.OK Then
                                GoTo cancel3
                            End If
                        End If
                        ' For D:\save\backup, InStrRev returns 8 and the length is 14, so Mid
                        ' returns 6 characters, "backup". This covers UNC and drive paths alike.
                        l_size = InStrRev(tensousaki_name1, IO.Path.DirectorySeparatorChar)
                        u_size = Len(tensousaki_name1) - l_size
                        init_filename = Mid(tensousaki_name1, l_size + 1, u_size)
                        If lan_mode Then
                            If lan_log Then
                                f18.message_initial_set()
                            End If
                        End If
                        Dim fss3 As New Form106 'ファイル出力中の警告画面
                        fss3.ShowDialog()
                        fss3.Dispose()

                        ' As in new_file, the archive is built from whatever folder
                        ' tensousaki_name1 names after the save screen has run.
                        If file_compress(tensou_folder_name + "\ars_apfile.lzh", tensousaki_name1) Then
                            settei_henkou = False
                            app_filepass_form = tensou_folder_name
                            app_filename_form = init_filename
                            app_filecal_form = Directory.GetLastWriteTime(app_filepass_form)
                            kousin_file_write()
                        Else
                            Dim KResult As DialogResult = MessageBox.Show("保存できませんでした。", "注意", _
                                MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                            ' OK ends the whole method; Cancel carries on to clear \work and then
                            ' asks for the folder to open.
                            If KResult = DialogResult.OK Then
                                GoTo cancel3
                            End If

                        End If
                        If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                            If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                End
                            End If
                        End If
                        Do While (System.IO.Directory.Exists(_Application_StartupPath + "\work"))
                        Loop
                        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
                    End If
                ' No skips the save, and control goes straight to the folder to open.
                Case DialogResult.No
            End Select
        End If
        ' The request flags are cleared before the open dialog, whether or not a save ran above.
        app_koumoku_sel_rq(0) = 0      '項目選択要求
        app_koumoku_sel_rq(1) = 0      '項目選択結果

        ' ComboBox1 is emptied here; the open path itself adds nothing to it.
        ComboBox1.Items.Clear()
        ' The same dialog object is reused with a new description; after a save just done, it
        ' starts at the folder that was saved to.
        frBrowserDialog1.Description = "『開く』フォルダを指定してください。"
        If app_filepass_form <> "" Then
            frBrowserDialog1.SelectedPath = app_filepass_form
        Else
            frBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop
        End If

        If frBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then
            ' folder_name now holds the chosen folder, replacing the Ars800V1 path set by the save
            ' part.
            folder_name = frBrowserDialog1.SelectedPath
            l_size = InStrRev(folder_name, IO.Path.DirectorySeparatorChar)
            u_size = Len(folder_name) - l_size
            ' init_filename becomes the last segment of the folder to open, and later becomes
            ' app_filename_form if the open succeeds.
            init_filename = Mid(folder_name, l_size + 1, u_size)
            ' Only the presence of ars_apfile.lzh decides; its contents are checked only by
            ' extraction and the version test.
            If System.IO.File.Exists(folder_name + "\ars_apfile.lzh") Then
                init_kakutei = 2
            Else
                init_kakutei = 3
            End If
        Else
            ' A cancelled dialog sets 0, which leads to cancel2; no message is shown there because
            ' the value is not 3.
            init_kakutei = 0
        End If
        If init_kakutei = 1 Then
            app_filepass_form = folder_name           '表示 次回用ファイルパス
        ElseIf init_kakutei = 2 Then
            ' hon_folder keeps the chosen folder, because folder_name is repointed to \work for
            ' the extraction.
            hon_folder = folder_name
            tensousaki_name1 = folder_name + "\ars_apfile.lzh"
            ' From here on folder_name is the startup \work folder, and both the extraction and
            ' the version check below use it.
            folder_name = _Application_StartupPath + "\work"
            If System.IO.Directory.Exists(folder_name) Then
                Try
                    ' Kill with "*.*" removes files only, so subfolders stay. It raises an error
                    ' when nothing matches, which the empty Catch absorbs for an empty \work.
                    Kill(folder_name + "\*.*")
                Catch
                End Try
            Else
                ' When \work is missing, it is created empty, so the extraction always has an
                ' existing target.
                System.IO.Directory.CreateDirectory(folder_name)

            End If
            ' A zero result covers both a nonzero Unlha return and a busy DLL.
            If file_Decompress(tensousaki_name1, folder_name) = 0 Then
                ' A failed extraction leaves any partly extracted files in \work, and jumps to the
                ' open failure message.
                GoTo cancel4
            End If
        Else
            ' Values 3 and 0 lead to cancel2; value 2 falls through to the version check below.
            GoTo cancel2
        End If
        ' The version is cleared first, so an archive without a version record cannot pass with a
        ' value left over from an earlier call.
        app_version_form = ""
        ' The fourth comma field of the extracted record is the version. A missing file leaves
        ' app_version_form empty, which fails the check below. A file with no lines makes ReadLine
        ' return Nothing and Split throw.
        If System.IO.File.Exists(folder_name & "\app_version_file.txt") Then
            ' Encoding.Default reads the record in the system ANSI code page, the same encoding
            ' kousin_file_write uses.
            Dim sr As New StreamReader(folder_name & "\app_version_file.txt", System.Text.Encoding.Default)
            Dim line1 As String = sr.ReadLine()
            ' Example: the line name,time,D:\save,3.1.00 splits into four fields, and st(3) is
            ' 3.1.00.
            Dim st As String() = line1.Split(",")
            If st.Length > 3 Then
                app_version_form = st(3)
            End If
            ' ファイルを閉じる
            sr.Close()
        End If
        ' Only archives whose record says 3.0.00 or 3.1.00 are loaded; anything else is reported
        ' as having no saved file.
        If app_version_form = "3.0.00" Or app_version_form = "3.1.00" Then
            Dim KResult As DialogResult

            ' Directory.GetLastWriteTime also accepts a file path, so this records the archive's
            ' own time. new_file and save_file record the folder's time instead.
            app_filecal_form = Directory.GetLastWriteTime(tensousaki_name1)

            ' The form values take the folder the user picked, not \work and not the archive path.
            app_filepass_form = hon_folder
            app_filename_form = init_filename
            Dim ff7 As New Form107
            ' Form107 runs while the extracted files are still in \work.
            ff7.ShowDialog()
            ff7.Dispose()
            ' The freshly loaded data counts as saved, so settei_henkou is cleared before any
            ' device request.
            settei_henkou = False
            If lan_mode Then
                If lan_log Then
                    'なんの情報を送信するかは、仕様書参照
                    kousin_file_write()
                    ' After Array.Clear, only items 0 to 4 are set below; items 5 and 6 are set to
                    ' 0 explicitly, and every later index, including 7, stays 0.
                    Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                    app_koumoku_sel_rq(2) = 1 '通知先名選択要求
                    app_koumoku_sel_rq(3) = 1 '通知指定・印刷　選択
                    app_koumoku_sel_rq(4) = 1 '一般設定　選択
                    app_koumoku_sel_rq(5) = 0 'ＡＲＳ設定は時刻設定だけ
                    app_koumoku_sel_rq(6) = 0 'マニュアル選択
                    app_koumoku_sel_rq(0) = 1      '項目選択要求
                    app_koumoku_sel_rq(1) = 1    '項目選択結果
                    Dim fss3 As New Form106 'ファイル出力中の警告画面
                    fss3.ShowDialog()
                    fss3.Dispose()
                    ' A nonzero lan_result only produces a warning; the local data is still loaded
                    ' and the screen closes.
                    If lan_result Then
                        KResult = MessageBox.Show("更新できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If

                End If
            End If

            ' The extracted files in \work are deleted here, so anything that reads them has to
            ' run before this point.
            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            Do While (System.IO.Directory.Exists(_Application_StartupPath + "\work"))
            Loop
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
            ' Enabled is restored before the reloads, which run on this thread before the parent
            ' window closes.
            Me.Enabled = True
            form1_dsp.ars_settei_ld()          'ARS設定の時間だけはデーターを更新する必要がある。
            form1_dsp.pc_settei_ld()
            form1_dsp.pc_lan_settei_ld()
            ' The four reloads run in a fixed order: ARS settings, PC settings, PC LAN settings,
            ' then initial_base_init.
            form1_dsp.initial_base_init()
            ' The parent window is closed after the settings are reloaded; cancel3 then only
            ' restores Enabled.
            Me.MdiParent.Close()
            GoTo cancel3
        Else

            Dim KResult As DialogResult = MessageBox.Show("保存されたファイルはありません。", "注意", _
                                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If KResult = DialogResult.OK Then
                GoTo cancel3
            End If
            ' Both paths after the message lead to cancel3, so the choice made in the message box
            ' has no effect.
            GoTo cancel3
        End If
' Reached only when file_Decompress returns 0.
cancel4:

        ' cancel4 reports the failed extraction; control then goes to cancel3 whichever button
        ' closed the box.
        Dim KResult1 As DialogResult = MessageBox.Show("ファイルを開くことができませんでした。", "注意", _
              MessageBoxButtons.OK, MessageBoxIcon.Warning)
        If KResult1 = DialogResult.OK Then
            GoTo cancel3
        End If
        GoTo cancel3

cancel2:
        ' Only the folder without ars_apfile.lzh gets this message; a cancelled dialog exits
        ' without one.
        If init_kakutei = 3 Then

            Dim KResult As DialogResult = MessageBox.Show("保存されたファイルはありません。", "注意", _
              MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
cancel3:
        ' Every path of open_file ends here, so the form is enabled again whether the open
        ' succeeded, failed or was cancelled.
        Me.Enabled = True
        Exit Sub
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The whole open flow, including the optional save first, runs in open_file.
        open_file()
    End Sub

    ''' <summary>
    ''' Returns 255 only when fold_name holds all six subfolders and the fifteen databases tested
    ''' below; any missing item gives 0.
    ''' </summary>
    Public Function app_file_chk(ByVal fold_name As String) As Integer
        Dim file_ans As Integer
        Dim filepath As String
        ' file_ans starts at 255, and each failed check can only set it to 0. No check exits
        ' early, so every item is tested and the order does not matter.
        file_ans = 255
        If System.IO.Directory.Exists(fold_name + "\file") = False Then
            file_ans = 0
        End If
        If System.IO.Directory.Exists(fold_name + "\kekka") = False Then
            file_ans = 0
        End If
        If System.IO.Directory.Exists(fold_name + "\work") = False Then
            file_ans = 0
        End If
        If System.IO.Directory.Exists(fold_name + "\message") = False Then
            file_ans = 0
        End If
        If System.IO.Directory.Exists(fold_name + "\print") = False Then
            file_ans = 0
        End If
        If System.IO.Directory.Exists(fold_name + "\rireki") = False Then
            file_ans = 0
        End If
        filepath = fold_name + "\設定.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\個人情報.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\ワンタッチ.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\ワンタッチワーク.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\ワンタッチ通知.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\メール.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\マニュアル.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\ポケベル.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\タイマー.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\PC2004_00.ars"
        filepath = fold_name + "\ＰＣ用設定.mdb"

        filepath = fold_name + "\情報別.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\情報別通知.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\通知結果.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\履歴結果.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\グループ設定.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0
        filepath = fold_name + "\個人グループ.mdb"
        If System.IO.File.Exists(filepath) = False Then file_ans = 0

        ' A Nothing fold_name still builds paths like "\file", which are then tested against the
        ' current drive.
        app_file_chk = file_ans
    End Function

    ''' <summary>
    ''' Fills Ars800V1 from folder_name through file_load, then copies fifteen databases from
    ''' folder_name into the startup folder. Each copy overwrites an existing database of the same
    ''' name.
    ''' </summary>
    Public Sub file_load_1()
        ' CreateDirectory does nothing when Ars800V1 already exists, so existing files there stay
        ' until file_load overwrites them.
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1")
        tensousaki_name1 = _Application_StartupPath + "\Ars800V1"
        ' file_load reads from folder_name, which the caller must have set to the source folder
        ' before calling this method.
        file_load()
        ' tensousaki_name1 is switched to the startup folder only after file_load, which uses it
        ' as its destination.
        tensousaki_name1 = _Application_StartupPath
        Dim file_path1 As String
        file_path1 = folder_name + "\設定.mdb"
        ' Each copy runs only when the source database exists; a missing source leaves the startup
        ' folder's own copy untouched.
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\設定.mdb", tensousaki_name1 + "\設定.mdb", True)
        End If

        file_path1 = folder_name + "\個人情報.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\個人情報.mdb", tensousaki_name1 + "\個人情報.mdb", True)
        End If
        file_path1 = folder_name + "\グループ設定.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\グループ設定.mdb", tensousaki_name1 + "\グループ設定.mdb", True)
        End If
        file_path1 = folder_name + "\個人グループ.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\個人グループ.mdb", tensousaki_name1 + "\個人グループ.mdb", True)
        End If

        file_path1 = folder_name + "\ワンタッチ.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ワンタッチ.mdb", tensousaki_name1 + "\ワンタッチ.mdb", True)
        End If
        file_path1 = folder_name + "\ワンタッチワーク.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ワンタッチワーク.mdb", tensousaki_name1 + "\ワンタッチワーク.mdb", True)
        End If
        file_path1 = folder_name + "\ワンタッチ通知.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ワンタッチ通知.mdb", tensousaki_name1 + "\ワンタッチ通知.mdb", True)
        End If
        file_path1 = folder_name + "\メール.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\メール.mdb", tensousaki_name1 + "\メール.mdb", True)
        End If
        file_path1 = folder_name + "\マニュアル.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\マニュアル.mdb", tensousaki_name1 + "\マニュアル.mdb", True)
        End If
        file_path1 = folder_name + "\ポケベル.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ポケベル.mdb", tensousaki_name1 + "\ポケベル.mdb", True)
        End If
        file_path1 = folder_name + "\タイマー.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\タイマー.mdb", tensousaki_name1 + "\タイマー.mdb", True)
        End If
        file_path1 = folder_name + "\PC2004_00.ars"
        file_path1 = folder_name + "\ＰＣ用設定.mdb"
        file_path1 = folder_name + "\情報別.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\情報別.mdb", tensousaki_name1 + "\情報別.mdb", True)
        End If
        file_path1 = folder_name + "\情報別通知.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\情報別通知.mdb", tensousaki_name1 + "\情報別通知.mdb", True)
        End If
        file_path1 = folder_name + "\通知結果.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\通知結果.mdb", tensousaki_name1 + "\通知結果.mdb", True)
        End If
        file_path1 = folder_name + "\履歴結果.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\履歴結果.mdb", tensousaki_name1 + "\履歴結果.mdb", True)
        End If
    End Sub
    Public Sub file_load()
        Dim file_path1 As String

        ' file_load copies from folder_name into tensousaki_name1. Both are shared variables, so
        ' the caller must set both before the call.
        file_path1 = folder_name + "\shozoku_.txt"
        If System.IO.File.Exists(file_path1) = True Then
            ' Each of the five loose files is copied with overwrite only when present at the
            ' source; a missing one leaves any destination copy as it is.
            System.IO.File.Copy(folder_name + "\shozoku_.txt", tensousaki_name1 + "\shozoku_.txt", True)
            ' SetAttributes with Archive alone replaces every other attribute, so a read-only or
            ' hidden source file arrives writable and visible.
            System.IO.File.SetAttributes(tensousaki_name1 + "\shozoku_.txt", FileAttributes.Archive)
        End If
        file_path1 = folder_name + "\app_version_file.txt"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\app_version_file.txt", tensousaki_name1 + "\app_version_file.txt", True)
            System.IO.File.SetAttributes(tensousaki_name1 + "\app_version_file.txt", FileAttributes.Archive)
        End If
        file_path1 = folder_name + "\shomei_.txt"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\shomei_.txt", tensousaki_name1 + "\shomei_.txt", True)
            System.IO.File.SetAttributes(tensousaki_name1 + "\shomei_.txt", FileAttributes.Archive)
        End If
        file_path1 = folder_name + "\ars800.ini"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ars800.ini", tensousaki_name1 + "\ars800.ini", True)
            System.IO.File.SetAttributes(tensousaki_name1 + "\ars800.ini", FileAttributes.Archive)
        End If
        file_path1 = folder_name + "\onetouch_rec_.txt"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\onetouch_rec_.txt", tensousaki_name1 + "\onetouch_rec_.txt", True)
            System.IO.File.SetAttributes(tensousaki_name1 + "\onetouch_rec_.txt", FileAttributes.Archive)
        End If
        ' These six folders are created at the destination only when present at the source. print
        ' is never filled further down, so it always arrives empty.
        file_path1 = folder_name + "\file"
        If System.IO.Directory.Exists(file_path1) = True Then
            System.IO.Directory.CreateDirectory(tensousaki_name1 + "\file")
        End If
        file_path1 = folder_name + "\kekka"
        If System.IO.Directory.Exists(file_path1) = True Then
            System.IO.Directory.CreateDirectory(tensousaki_name1 + "\kekka")
        End If
        file_path1 = folder_name + "\work"
        If System.IO.Directory.Exists(file_path1) = True Then
            System.IO.Directory.CreateDirectory(tensousaki_name1 + "\work")

        End If
        file_path1 = folder_name + "\message"
        If System.IO.Directory.Exists(file_path1) = True Then
            System.IO.Directory.CreateDirectory(tensousaki_name1 + "\message")
        End If
        file_path1 = folder_name + "\print"
        If System.IO.Directory.Exists(file_path1) = True Then
            System.IO.Directory.CreateDirectory(tensousaki_name1 + "\print")
        End If
        file_path1 = folder_name + "\rireki"
        If System.IO.Directory.Exists(file_path1) = True Then
            System.IO.Directory.CreateDirectory(tensousaki_name1 + "\rireki")
        End If
        ' The hidden ComboBox1 and ComboBox2 serve only as scratch name lists. Each block clears
        ' and refills them, so nothing they hold survives this method.
        ComboBox1.Items.Clear()
        ' folder_name1 and tensousaki_name2 are shared variables, reassigned before each block as
        ' the source and destination of that block.
        folder_name1 = folder_name + "\file"
        tensousaki_name2 = tensousaki_name1 + "\file"
        Dim fs As String()
        Dim i As Integer, j As Integer
        Dim l_size As Integer
        ' The subfolders of file are recreated empty here. Only ars, csv and xls get their files
        ' copied later, and those copies need the folders this loop creates, because File.Copy
        ' does not create missing directories.
        fs = System.IO.Directory.GetDirectories(folder_name1)
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            ' The entry name is cut from the full path returned by GetDirectories or GetFiles.
            ' With folder_name1 "C:\a\kekka" (10 characters) and entry "C:\a\kekka\0101" (15), 15
            ' - 10 - 1 = 4 gives "0101". This works only when folder_name does not end with "\".
            ' Otherwise the returned path has one separator fewer and the first letter of every
            ' name is lost.
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            ' CreateDirectory also builds missing parents, so each subfolder is created even if
            ' the file folder itself was skipped above.
            System.IO.Directory.CreateDirectory(tensousaki_name2 + "\" + filename)
            i += 1
        End While
        ComboBox1.Items.Clear()
        ' kekka is handled in three passes: its subfolders are created, the files in each
        ' subfolder are copied, and then its own files are copied.
        folder_name1 = folder_name + "\kekka"
        tensousaki_name2 = tensousaki_name1 + "\kekka"
        fs = System.IO.Directory.GetDirectories(folder_name1)
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.Directory.CreateDirectory(tensousaki_name2 + "\" + filename)
            i += 1
        End While

        ' Copies the files of each kekka subfolder one level deep; folders nested further inside
        ' are not copied. folder_name1 and tensousaki_name2 are built from the subfolder name
        ' before the inner loop reuses filename.
        Dim fss As String()
        For j = 0 To ComboBox1.Items.Count - 1
            filename = ComboBox1.Items(j)
            ComboBox2.Items.Clear()
            folder_name1 = folder_name + "\kekka\" + filename
            tensousaki_name2 = tensousaki_name1 + "\kekka\" + filename
            ' Only the files directly inside each kekka subfolder are listed. The listing throws
            ' if that subfolder has vanished since the names were collected.
            fss = System.IO.Directory.GetFiles(folder_name1, "*.*")
            For i = 0 To fss.Length - 1
                filename = fss(i)
                l_size = Len(filename)
                l_size = l_size - folder_name1.Length - 1
                filename = Microsoft.VisualBasic.Right(filename, l_size)

                ComboBox2.Items.Add(filename)
            Next
            i = 0
            While i < ComboBox2.Items.Count
                filename = ComboBox2.Items(i)
                ' The copy overwrites any file of the same name at the destination, and the
                ' destination folder exists because of the creation loop above.
                System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
                System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
                i += 1
            End While
        Next


        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\kekka"
        tensousaki_name2 = tensousaki_name1 + "\kekka"
        ' Files lying directly in kekka are copied after the subfolder contents; the order does
        ' not change the result, since the names do not overlap.
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message"
        tensousaki_name2 = tensousaki_name1 + "\message"
        ' The message subfolders are created first, so the per-category copies further down have a
        ' destination folder.
        fs = System.IO.Directory.GetDirectories(folder_name1)
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.Directory.CreateDirectory(tensousaki_name2 + "\" + filename)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message"
        tensousaki_name2 = tensousaki_name1 + "\message"
        ' Files lying directly in message are copied in this block; the category folders are
        ' handled separately below.
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\rireki"
        tensousaki_name2 = tensousaki_name1 + "\rireki"
        ' rireki gets its subfolders created and its top-level files copied, but files inside
        ' those subfolders are not copied.
        fs = System.IO.Directory.GetDirectories(folder_name1)
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.Directory.CreateDirectory(tensousaki_name2 + "\" + filename)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\rireki"
        tensousaki_name2 = tensousaki_name1 + "\rireki"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While

        ComboBox1.Items.Clear()
        ' file\ars must exist at the source, and its destination folder must have been created by
        ' the file subfolder loop above, or File.Copy throws DirectoryNotFoundException.
        folder_name1 = folder_name + "\file\ars"
        tensousaki_name2 = tensousaki_name1 + "\file\ars"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While

        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\file\csv"
        tensousaki_name2 = tensousaki_name1 + "\file\csv"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While

        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\file\xls"
        tensousaki_name2 = tensousaki_name1 + "\file\xls"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        ' Each message category is copied one level deep: gaidance, honnin, jouhou, kaitou,
        ' onerec, test, and then the top-level files of uLow.
        folder_name1 = folder_name + "\message\gaidance"
        tensousaki_name2 = tensousaki_name1 + "\message\gaidance"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\honnin"
        tensousaki_name2 = tensousaki_name1 + "\message\honnin"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\jouhou"
        tensousaki_name2 = tensousaki_name1 + "\message\jouhou"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\kaitou"
        tensousaki_name2 = tensousaki_name1 + "\message\kaitou"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\onerec"
        tensousaki_name2 = tensousaki_name1 + "\message\onerec"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\test"
        tensousaki_name2 = tensousaki_name1 + "\message\test"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow"
        ' The uLow category folders are created here, because the copies of honnin, kaitou,
        ' jouhou, gaidance, test and onerec under uLow need them.
        fs = System.IO.Directory.GetDirectories(folder_name1)
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.Directory.CreateDirectory(tensousaki_name2 + "\" + filename)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow"
        fs = System.IO.Directory.GetDirectories(folder_name1)
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.Directory.CreateDirectory(tensousaki_name2 + "\" + filename)
            i += 1
        End While
        ComboBox1.Items.Clear()
        ' The six uLow categories match the six folders that message_initial_set recreates under
        ' uLow.
        folder_name1 = folder_name + "\message\uLow\honnin"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow\honnin"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow\kaitou"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow\kaitou"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow\jouhou"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow\jouhou"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow\gaidance"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow\gaidance"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow\test"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow\test"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While
        ComboBox1.Items.Clear()
        folder_name1 = folder_name + "\message\uLow\onerec"
        tensousaki_name2 = tensousaki_name1 + "\message\uLow\onerec"
        fs = System.IO.Directory.GetFiles(folder_name1, "*.*")
        For i = 0 To fs.Length - 1
            filename = fs(i)
            l_size = Len(filename)
            l_size = l_size - folder_name1.Length - 1
            filename = Microsoft.VisualBasic.Right(filename, l_size)

            ComboBox1.Items.Add(filename)

        Next
        i = 0
        While i < ComboBox1.Items.Count
            filename = ComboBox1.Items(i)
            System.IO.File.Copy(folder_name1 + "\" + filename, tensousaki_name2 + "\" + filename, True)
            System.IO.File.SetAttributes(tensousaki_name2 + "\" + filename, FileAttributes.Archive)
            i += 1
        End While

    End Sub

    ''' <summary>
    ''' Builds the save image in \work. file_load first copies folder_name's tree there, then
    ''' fifteen databases are copied from the startup folder with overwrite. On return folder_name
    ''' holds the startup folder, not the value the caller set.
    ''' </summary>
    Public Sub file_save()
        Dim file_path1 As String
        ' The save image is always built in the startup \work folder, whatever tensousaki_name1
        ' held before.
        tensousaki_name1 = _Application_StartupPath + "\work"
        System.IO.Directory.CreateDirectory(tensousaki_name1)
        ' file_load reads from the folder_name the caller left, so the caller must set it to the
        ' data folder first.
        file_load()
        ' folder_name is repointed only after file_load, because file_load needs the caller's
        ' value as its source.
        folder_name = _Application_StartupPath
        file_path1 = folder_name + "\設定.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            ' Each database is copied over any copy that file_load may already have put into
            ' \work; missing databases are skipped without error.
            System.IO.File.Copy(folder_name + "\設定.mdb", tensousaki_name1 + "\設定.mdb", True)
        End If
        file_path1 = folder_name + "\個人情報.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\個人情報.mdb", tensousaki_name1 + "\個人情報.mdb", True)
        End If
        file_path1 = folder_name + "\グループ設定.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\グループ設定.mdb", tensousaki_name1 + "\グループ設定.mdb", True)
        End If
        file_path1 = folder_name + "\個人グループ.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\個人グループ.mdb", tensousaki_name1 + "\個人グループ.mdb", True)
        End If

        file_path1 = folder_name + "\ワンタッチ.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ワンタッチ.mdb", tensousaki_name1 + "\ワンタッチ.mdb", True)
        End If
        file_path1 = folder_name + "\ワンタッチワーク.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ワンタッチワーク.mdb", tensousaki_name1 + "\ワンタッチワーク.mdb", True)
        End If
        file_path1 = folder_name + "\ワンタッチ通知.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ワンタッチ通知.mdb", tensousaki_name1 + "\ワンタッチ通知.mdb", True)
        End If
        file_path1 = folder_name + "\メール.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\メール.mdb", tensousaki_name1 + "\メール.mdb", True)
        End If
        file_path1 = folder_name + "\マニュアル.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\マニュアル.mdb", tensousaki_name1 + "\マニュアル.mdb", True)
        End If
        file_path1 = folder_name + "\ポケベル.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\ポケベル.mdb", tensousaki_name1 + "\ポケベル.mdb", True)
        End If
        file_path1 = folder_name + "\タイマー.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\タイマー.mdb", tensousaki_name1 + "\タイマー.mdb", True)
        End If
        file_path1 = folder_name + "\PC2004_00.ars"
        file_path1 = folder_name + "\ＰＣ用設定.mdb"
        file_path1 = folder_name + "\情報別.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\情報別.mdb", tensousaki_name1 + "\情報別.mdb", True)
        End If
        file_path1 = folder_name + "\情報別通知.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\情報別通知.mdb", tensousaki_name1 + "\情報別通知.mdb", True)
        End If
        file_path1 = folder_name + "\通知結果.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\通知結果.mdb", tensousaki_name1 + "\通知結果.mdb", True)
        End If
        file_path1 = folder_name + "\履歴結果.mdb"
        If System.IO.File.Exists(file_path1) = True Then
            System.IO.File.Copy(folder_name + "\履歴結果.mdb", tensousaki_name1 + "\履歴結果.mdb", True)
        End If

    End Sub
    ''' <summary>
    ''' Deletes the data set that an earlier save left in pass: the six subfolders, four text files
    ''' and fifteen databases. ars_apfile.lzh and onetouch_rec_.txt are not removed by this method.
    ''' If delete_directory returns False, the End statement terminates the whole program at once.
    ''' </summary>
    Sub app_delete_dousa(ByVal pass As String)

        ' Each folder is deleted only if present; a failed delete_directory ends the program
        ' through End.
        If System.IO.Directory.Exists(pass + "\file") Then
            If form1_dsp.delete_directory(pass + "\file", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        ' Spins without sleeping until the folder is really gone, so a later recreation of the
        ' same path does not meet a folder that is still being removed. The same wait follows
        ' every delete_directory call in this class.
        Do While (System.IO.Directory.Exists(pass + "\file"))
        Loop
        If System.IO.Directory.Exists(pass + "\kekka") Then
            If form1_dsp.delete_directory(pass + "\kekka", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do While (System.IO.Directory.Exists(pass + "\kekka"))
        Loop
        If System.IO.Directory.Exists(pass + "\work") Then
            If form1_dsp.delete_directory(pass + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do While (System.IO.Directory.Exists(pass + "\work"))
        Loop
        If System.IO.Directory.Exists(pass + "\message") Then
            If form1_dsp.delete_directory(pass + "\message", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do While (System.IO.Directory.Exists(pass + "\message"))
        Loop
        If System.IO.Directory.Exists(pass + "\print") Then
            If form1_dsp.delete_directory(pass + "\print", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do While (System.IO.Directory.Exists(pass + "\print"))
        Loop
        If System.IO.Directory.Exists(pass + "\rireki") Then
            If form1_dsp.delete_directory(pass + "\rireki", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do While (System.IO.Directory.Exists(pass + "\rireki"))
        Loop
        ' Each file is tested first, so Kill never runs on a missing name. Kill is called with a
        ' single name, not a wildcard.
        If System.IO.File.Exists(pass + "\shozoku_.txt") Then
            Kill(pass + "\shozoku_.txt")
        End If
        If System.IO.File.Exists(pass + "\app_version_file.txt") Then
            Kill(pass + "\app_version_file.txt")
        End If
        If System.IO.File.Exists(pass + "\shomei_.txt") Then
            Kill(pass + "\shomei_.txt")
        End If
        If System.IO.File.Exists(pass + "\ars800.ini") Then
            Kill(pass + "\ars800.ini")
        End If
        If System.IO.File.Exists(pass + "\設定.mdb") Then
            Kill(pass + "\設定.mdb")
        End If
        If System.IO.File.Exists(pass + "\個人情報.mdb") Then
            Kill(pass + "\個人情報.mdb")
        End If
        If System.IO.File.Exists(pass + "\グループ設定.mdb") Then
            Kill(pass + "\グループ設定.mdb")
        End If
        If System.IO.File.Exists(pass + "\個人グループ.mdb") Then
            Kill(pass + "\個人グループ.mdb")
        End If

        If System.IO.File.Exists(pass + "\ワンタッチ.mdb") Then
            Kill(pass + "\ワンタッチ.mdb")
        End If
        If System.IO.File.Exists(pass + "\ワンタッチワーク.mdb") Then
            Kill(pass + "\ワンタッチワーク.mdb")
        End If
        If System.IO.File.Exists(pass + "\ワンタッチ通知.mdb") Then
            Kill(pass + "\ワンタッチ通知.mdb")
        End If
        If System.IO.File.Exists(pass + "\メール.mdb") Then
            Kill(pass + "\メール.mdb")
        End If
        If System.IO.File.Exists(pass + "\マニュアル.mdb") Then
            Kill(pass + "\マニュアル.mdb")
        End If
        If System.IO.File.Exists(pass + "\ポケベル.mdb") Then
            Kill(pass + "\ポケベル.mdb")
        End If
        If System.IO.File.Exists(pass + "\タイマー.mdb") Then
            Kill(pass + "\タイマー.mdb")
        End If

        If System.IO.File.Exists(pass + "\情報別.mdb") Then
            Kill(pass + "\情報別.mdb")
        End If
        If System.IO.File.Exists(pass + "\情報別通知.mdb") Then
            Kill(pass + "\情報別通知.mdb")
        End If
        If System.IO.File.Exists(pass + "\通知結果.mdb") Then
            Kill(pass + "\通知結果.mdb")
        End If
        If System.IO.File.Exists(pass + "\履歴結果.mdb") Then
            Kill(pass + "\履歴結果.mdb")
        End If

    End Sub
    ''' <summary>
    ''' Returns the bytes to be saved: the whole Ars800V1 tree plus fifteen databases. For example,
    ''' 3,000,000 + 12,000,000 gives 15,000,000, which the callers compare with free space. FileLen
    ''' throws FileNotFoundException if any listed database is missing. fol and file1 are Integer,
    ''' so a total above 2,147,483,647 bytes raises OverflowException.
    ''' </summary>
    Function app_size_keisan(ByVal app_pass As String) As Integer
        Dim setei_size As Integer
        Dim fol As Integer
        Dim file1 As Integer

        Dim frBrowserDialog1 As New FolderBrowserDialog()

        ' FileSystemObject reports the folder size including all subfolders, and Val turns the
        ' late-bound value into a number before it is stored in the Integer.
        fol = Val(CreateObject("Scripting.FileSystemObject").getfolder(app_pass + "\Ars800V1").size)
        ' FileLen returns a Long, and each running total is stored back into the Integer, so the
        ' narrowing step is where an overflow would be raised.
        file1 = FileLen(app_pass + "\設定.mdb")
        file1 = file1 + FileLen(app_pass + "\個人情報.mdb")
        file1 = file1 + FileLen(app_pass + "\グループ設定.mdb")
        file1 = file1 + FileLen(app_pass + "\個人グループ.mdb")
        file1 = file1 + FileLen(app_pass + "\ワンタッチ.mdb")
        file1 = file1 + FileLen(app_pass + "\ワンタッチワーク.mdb")
        file1 = file1 + FileLen(app_pass + "\ワンタッチ通知.mdb")
        file1 = file1 + FileLen(app_pass + "\メール.mdb")
        file1 = file1 + FileLen(app_pass + "\マニュアル.mdb")
        file1 = file1 + FileLen(app_pass + "\ポケベル.mdb")
        file1 = file1 + FileLen(app_pass + "\タイマー.mdb")
        file1 = file1 + FileLen(app_pass + "\情報別.mdb")
        file1 = file1 + FileLen(app_pass + "\情報別通知.mdb")
        file1 = file1 + FileLen(app_pass + "\通知結果.mdb")
        file1 = file1 + FileLen(app_pass + "\履歴結果.mdb")
        ' Example: a 3,000,000-byte Ars800V1 tree and databases totalling 12,000,000 bytes give
        ' 15,000,000.
        setei_size = fol + file1

        app_size_keisan = setei_size
    End Function

    ''' <summary>
    ''' Saves \work as ars_apfile.lzh in the chosen folder, together with app_version_file.txt
    ''' copied in from Ars800V1. Unlike new_file and open_file, answering No to overwriting ends the
    ''' save instead of asking for another folder.
    ''' </summary>
    Sub save_file()
        Dim frBrowserDialog1 As New FolderBrowserDialog()

        Dim l_size As Integer, u_size As Integer
        Dim DriveReady As Boolean
        Dim fs As Object
        Dim drive1 As String
        Dim space As String

        ' Every exit of save_file goes through cancel2, which sets Enabled back to True.
        Me.Enabled = False
        ' The request flags are set before the dialog, so they hold these values even when the
        ' dialog is cancelled and Button5_Click goes on to send its own request.
        app_koumoku_sel_rq(0) = 1      '項目選択要求
        app_koumoku_sel_rq(1) = 0      '項目選択結果
        frBrowserDialog1.Description = "『保存』フォルダを指定してください。"
        If app_filepass_form <> "" Then
            frBrowserDialog1.SelectedPath = app_filepass_form
        Else
            frBrowserDialog1.RootFolder = System.Environment.SpecialFolder.Desktop
        End If

        If frBrowserDialog1.ShowDialog(Me) = DialogResult.OK Then
            tensou_folder_name = frBrowserDialog1.SelectedPath
            Try
                Dim fss As String() = System.IO.Directory.GetFiles(tensou_folder_name, "*.*")
                For i = 0 To fss.Length - 1
                    filename = fss(i)

                Next

            Catch
                Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If KResult = DialogResult.OK Then
                    ' cancel2 only re-enables the form; nothing has been written at this point.
                    GoTo cancel2
                End If
            End Try
            If app_sitei_chk(tensou_folder_name) Then
                Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", _
                MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If KResult = DialogResult.OK Then
                    GoTo cancel2
                End If
            End If
            If Microsoft.VisualBasic.Left(tensou_folder_name, 1) = "\" Then
                init_kakutei = 1
                l_size = InStrRev(tensou_folder_name, "\")
                u_size = Len(tensou_folder_name) - l_size
                ' For \\server\share\backup, InStrRev finds the last backslash, and init_filename
                ' becomes "backup".
                init_filename = Mid(tensou_folder_name, l_size + 1, u_size)
            Else
                Try
                    DriveReady = IsDriveReady(tensou_folder_name)
                    If DriveReady Then
                        init_kakutei = 1
                        l_size = InStrRev(tensou_folder_name, IO.Path.DirectorySeparatorChar)
                        u_size = Len(tensou_folder_name) - l_size
                        init_filename = Mid(tensou_folder_name, l_size + 1, u_size)
                    Else
                        Dim KResult As DialogResult = MessageBox.Show(tensou_folder_name & " の準備ができていません。", "警告", _
                 MessageBoxButtons.OK, MessageBoxIcon.Error)
                        If KResult = DialogResult.OK Then
                            GoTo cancel2
                        End If
                    End If
                Catch ex As Exception
                    Dim KResult As DialogResult = MessageBox.Show("アクセスが拒否されました。", "注意", _
                                               MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If KResult = DialogResult.OK Then
                        GoTo cancel2
                    End If
                End Try
            End If
            ' folder_name is set to Ars800V1 here, which the missing-folder check and the version
            ' copy below depend on.
            folder_name = _Application_StartupPath + "\Ars800V1"
            If System.IO.File.Exists(tensou_folder_name + "\ars_apfile.lzh") Then
                Dim KResult As DialogResult = MessageBox.Show("同名ファイルが存在します。　上書きしますか？", "確認", _
                   MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Select Case KResult
                    Case DialogResult.Yes
                        app_delete_dousa(tensou_folder_name)
                        ' After the old set is deleted from the chosen folder, the startup \work
                        ' folder is created so that the version record can be copied into it.
                        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
                    Case DialogResult.No
                        GoTo cancel2
                End Select
            End If
            ' If Ars800V1 is missing, the message is shown and control falls through to cancel2
            ' with nothing saved.
            If System.IO.Directory.Exists(folder_name) = False Then
                Dim KResult As DialogResult = MessageBox.Show(folder_name + " が見つかりませんでした。", "注意", _
                         MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' Unlike new_file, tensousaki_name1 is set to \work directly, and the archive is
                ' built from that folder.
                tensousaki_name1 = _Application_StartupPath + "\work"
                Try
                    ' The copy needs \work to exist; it is created above only on the overwrite
                    ' path, so otherwise \work must already be there.
                    System.IO.File.Copy(folder_name & "\app_version_file.txt", tensousaki_name1 & "\app_version_file.txt", True)
                Catch ex As Exception
                    Dim KResult As DialogResult = MessageBox.Show("保存できません。", "注意", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If KResult = DialogResult.OK Then
                        GoTo cancel2
                    End If
                End Try
                Dim size As Integer
                size = app_size_keisan(_Application_StartupPath)
                Dim drivespace As Object
                fs = CreateObject("Scripting.FileSystemObject")
                ' The drive name is taken from the chosen folder, so the free space of the
                ' archive's target is measured, not that of the startup folder.
                drive1 = fs.GetDriveName(tensou_folder_name)
                drivespace = fs.Getdrive(drive1)
                space = Format(drivespace.freespace, "")
                If size > Val(space) Then
                    Dim KResult As DialogResult = MessageBox.Show("保存するメモリー容量がありません。", "注意", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If KResult = DialogResult.OK Then
                        GoTo cancel2
                    End If
                End If

                If lan_mode Then
                    If lan_log Then
                        f18.message_initial_set()
                    End If
                End If

                Dim fss9 As New Form106 'ファイル出力中の警告画面
                fss9.ShowDialog()
                fss9.Dispose()
                ' The archive is written as ars_apfile.lzh inside the chosen folder, from the
                ' contents of \work.
                If file_compress(tensou_folder_name + "\ars_apfile.lzh", tensousaki_name1) Then
                    settei_henkou = False
                    app_filepass_form = tensou_folder_name
                    app_filename_form = init_filename
                    ' The recorded time is that of the chosen folder, read just after the archive
                    ' was written into it.
                    app_filecal_form = Directory.GetLastWriteTime(app_filepass_form)
                    kousin_file_write()
                Else
                    Dim KResult As DialogResult = MessageBox.Show("保存できませんでした。", "注意", _
                        MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                    ' Cancel continues as if the save had worked: \work is emptied and the parent
                    ' window closes, but settei_henkou stays set.
                    If KResult = DialogResult.OK Then
                        GoTo cancel2
                    End If

                End If
                ' Only files are removed from \work; its subfolders remain for the next save.
                If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                    Try
                        ' Kill with a wildcard raises when nothing matches, and the empty Catch
                        ' absorbs that for an already empty \work.
                        Kill(_Application_StartupPath + "\work\*.*")
                    Catch
                    End Try
                Else
                    System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
                End If
                ' Enabled is restored before closing the parent window, and cancel2 then sets it
                ' again.
                Me.Enabled = True
                Me.MdiParent.Close()
            End If
        End If

cancel2:
        ' This line is reached after every path, including the successful one that has already
        ' closed the parent window.
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' The record is one line of name,time,path,version. If the file is missing, a ",,," line (four
    ''' empty fields) is written and the three form values are cleared, while app_version_form is
    ''' left untouched. A line with fewer than three fields raises IndexOutOfRangeException. An
    ''' empty file makes ReadLine return Nothing, so Split throws. Values are not quoted, so a comma
    ''' inside one shifts the later fields.
    ''' </summary>
    Public Sub kousin_file_read()
        ' A missing record is replaced by a line of empty fields, so the next read finds a file
        ' and splits it into four empty strings.
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt") = False Then
            app_filename_form = ""
            app_filecal_form = ""
            app_filepass_form = ""
            ' False as the second argument means the file is created or overwritten, never
            ' appended to.
            Dim sw As New StreamWriter(_Application_StartupPath & "\Ars800V1\app_version_file.txt", False, System.Text.Encoding.Default)
            sw.WriteLine(",,,")
            sw.Close()
            'ファイルが確実に存在している
            Do
            Loop While System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt") = False
            ' After creating the placeholder, the method returns without reading it, so
            ' app_version_form keeps its earlier value.
            Exit Sub
        End If
        Dim sr As New StreamReader(_Application_StartupPath & "\Ars800V1\app_version_file.txt", System.Text.Encoding.Default)
        Dim st As String()
        ' 1行ずつ読み込む
        Dim line1 As String = sr.ReadLine()
        ' Example: the line name,time,D:\save splits into three fields; app_version_form then
        ' becomes empty, because st.Length is 3.
        st = line1.Split(",")
        app_filename_form = st(0)
        app_filecal_form = st(1)
        app_filepass_form = st(2)
        If st.Length > 3 Then
            ' The fourth field is taken as it stands; any fields after it are ignored.
            app_version_form = st(3)
        Else
            app_version_form = ""
        End If

        ' ファイルを閉じる
        sr.Close()
    End Sub
    ''' <summary>
    ''' Writes the single record line into Ars800V1\app_version_file.txt, replacing the whole file.
    ''' Example: the values backup, a time text and D:\save\backup give
    ''' backup,&lt;time&gt;,D:\save\backup,3.1.00.
    ''' </summary>
    Public Sub kousin_file_write()
        Dim file_desc As String
        ' The version field is always written as 3.1.00, whatever was read, and that is one of the
        ' two values open_file accepts.
        file_desc = app_filename_form & "," & app_filecal_form & "," & app_filepass_form & "," & "3.1.00"
        ' Encoding.Default is the system ANSI code page, the same encoding that kousin_file_read
        ' and open_file use to read the record back.
        Dim sw As New StreamWriter(_Application_StartupPath & "\Ars800V1\app_version_file.txt", False, System.Text.Encoding.Default)
        ' 通常の書き込み
        sw.WriteLine(file_desc)

        ' ファイルを閉じる
        sw.Close()
        'ファイルが確実に存在している
        Do
        Loop While System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt") = False
    End Sub



    ''' <summary>
    ''' Replaces the record with the template from \app_file. The old record is deleted before the
    ''' copy, so a missing template raises FileNotFoundException and leaves no record behind.
    ''' </summary>
    Public Sub kousin_file_clear()
        ' The three form values are cleared before the file work, so they stay empty even if the
        ' copy below throws.
        app_filename_form = ""
        app_filecal_form = ""
        app_filepass_form = ""
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt") Then
            ' The record is deleted first, and the spin loop below waits until it is gone before
            ' the template is copied in.
            System.IO.File.Delete(_Application_StartupPath & "\Ars800V1\app_version_file.txt")
        End If
        'ファイルが存在しなくなる
        Do
        Loop While System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt")
        ' Overwrite True would also replace a record that reappeared during the wait, so the
        ' template always ends up in place.
        File.Copy(_Application_StartupPath + "\app_file\app_version_file.txt", _Application_StartupPath + "\Ars800V1\app_version_file.txt", True)

    End Sub

    ''' <summary>
    ''' The device request below runs whatever save_file did, including a cancelled folder dialog.
    ''' Only item 2 is requested.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        save_file()
        If lan_mode Then
            If lan_log Then
                ' After Array.Clear, only item 2 and the two control flags are set; every other
                ' item goes out as 0.
                Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                app_koumoku_sel_rq(2) = 1
                app_koumoku_sel_rq(0) = 1      '項目選択要求
                app_koumoku_sel_rq(1) = 1      '項目選択結果
                Dim fss3 As New Form106 'ファイル出力中の警告画面
                fss3.ShowDialog()
                fss3.Dispose()
                ' A nonzero lan_result shows a warning; nothing is undone, and the handler simply
                ' ends.
                If lan_result Then
                    Dim KResult As DialogResult = MessageBox.Show("更新できませんでした。", "注意", _
                        MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only the first character is used, so "D:\data" asks FileSystemObject for drive "D". With On
    ''' Error Resume Next, any error, such as a first character that is not a drive letter, ends the
    ''' function with the default False instead of throwing.
    ''' </summary>
    Public Function IsDriveReady(ByVal strDrivePath As String) As Boolean
        ' Both variables are late-bound Object values, so Getdrive and IsReady are resolved at run
        ' time.
        Dim File_S
        Dim DriveT

        File_S = CreateObject("Scripting.FileSystemObject")
        ' Errorの場合、「デバイスの準備ができていません」を検出されます。
        On Error Resume Next
        ' Only the first character is kept, so D:\data\save and D alone ask about the same drive.
        Dim drive As String = Microsoft.VisualBasic.Left(strDrivePath, 1)

        DriveT = File_S.Getdrive(drive)
        ' IsReady is read once, at call time, so a drive that becomes ready later is not noticed.
        Return DriveT.IsReady
    End Function
    'パスにスペースがある時に、ダブルクォーテーションで囲む
    Private Function getFileName(ByVal strFileName As String) As String
        ' InStr returns the 1-based position of the first space, or 0 when there is none. Any
        ' nonzero position counts as True. Example: C:\My Files\a.lzh becomes "C:\My Files\a.lzh",
        ' while C:\data\a.lzh is returned unchanged.
        If InStr(strFileName, " ") Then
            Return """" + strFileName + """"
        Else
            Return strFileName
        End If
    End Function
    'パス名の最後が￥でない時に、付加する
    Private Function getDirectoryName(ByVal strPathName As String) As String
        ' Trailing spaces are removed before the test, so "C:\data  " becomes C:\data\ and
        ' "C:\data\ " becomes C:\data\. An empty string gives a lone backslash.
        If Microsoft.VisualBasic.Right(RTrim(strPathName), 1) <> "\" Then
            Return RTrim(strPathName) + "\"
        Else
            Return RTrim(strPathName)
        End If
    End Function
    ''' <summary>
    ''' With pc_file_sel set, export needs security_file. Form29 gets one chance to set it;
    ''' otherwise the export screen is not opened. port_rq is 1 when Form75 opens, while import sets
    ''' it to 0 for Form76.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The form stays disabled while the modal screens are open, and cancel4 re-enables it on
        ' both paths.
        Me.Enabled = False
        If pc_file_sel Then
            If security_file = False Then
                Dim fss31 As New Form29
                fss31.ShowDialog()
                fss31.Dispose()
                ' If Form29 leaves security_file False, the export screen is skipped and port_rq
                ' is left unchanged.
                If security_file = False Then GoTo cancel4
            End If
        End If
        ' port_rq is set just before Form75 opens.
        port_rq = 1
        Dim fs As New Form75
        fs.ShowDialog()
        fs.Dispose()
cancel4:
        Me.Enabled = True
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Enabled = False
        ' port_rq is set to 0 immediately before Form76 opens; this handler makes no security
        ' check.
        port_rq = 0
        Dim fs As New Form76
        fs.ShowDialog()
        fs.Dispose()
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' In LAN mode with lan_log set, the history is fetched first through Form107. lan_result 9500
    ''' is reported as no history, and any other nonzero value as a failure; both end the handler.
    ''' The local step opens Form65 if at least one of heiko.txt, arslog.txt or maillog.txt exists
    ''' under Ars800V1\rireki.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Me.Enabled = False
        Dim fss3 As DialogResult
        Dim KResult As DialogResult
        If lan_mode Then
            If lan_log Then
                Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                ' Only item 7 and flag 1 are set after Array.Clear, so the request asks for the
                ' history alone.
                app_koumoku_sel_rq(0) = 0      '項目選択要求
                app_koumoku_sel_rq(1) = 1      '項目選択結果
                app_koumoku_sel_rq(7) = 1 '履歴表示結果選択
                Dim fs As New Form107
                fs.ShowDialog()
                fs.Dispose()
                ' 9500 is tested first, so that value gets the information message rather than the
                ' failure warning.
                If lan_result = 9500 Then
                    fss3 = MessageBox.Show("履歴がありませんでした。", "確認", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If fss3 = DialogResult.OK Then
                        GoTo cancel4
                    End If
                    GoTo cancel4
                Else
                    If lan_result Then
                        KResult = MessageBox.Show("操作できません。", "注意", _
                            MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If KResult = DialogResult.OK Then
                            GoTo cancel4
                        End If
                        GoTo cancel4
                    End If
                End If
            End If
        End If
        ' A Byte is enough, because the count can reach at most 3.
        Dim rireki_suu As Byte
        rireki_suu = 0
        ' rireki_suu counts the files found, at most 3; any nonzero count opens the history
        ' screen.
        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\rireki\heiko.txt") Then
            rireki_suu = rireki_suu + 1
        End If
        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\rireki\arslog.txt") Then
            rireki_suu = rireki_suu + 1
        End If
        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\rireki\maillog.txt") Then
            rireki_suu = rireki_suu + 1
        End If
        ' The Byte is used as a condition, so any count from 1 to 3 opens Form65, and 0 shows the
        ' message instead.
        If rireki_suu Then
            Dim fs As New Form65
            fs.ShowDialog()
            fs.Dispose()
        Else
            fss3 = MessageBox.Show("履歴ファイルはありません。", "確認", _
            MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
cancel4:
        Me.Enabled = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The form stays disabled while Form53 is open and is enabled again after Dispose.
        Me.Enabled = False
        Dim fs As New Form53
        fs.ShowDialog()
        fs.Dispose()
        Me.Enabled = True

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Closing the MDI parent also closes this child form.
        Me.MdiParent.Close()
    End Sub
    ''' <summary>
    ''' Overwrites the live database with its template from \app_file. File.Copy raises IOException
    ''' if the destination is locked.
    ''' </summary>
    Friend Sub shoki_initial_set()

        File.Copy(_Application_StartupPath + "\app_file\設定.mdb", _Application_StartupPath + "\設定.mdb", True)

    End Sub
    Friend Sub mails_initial_set()

        ' メール.mdb is overwritten with its template from \app_file; a missing template raises
        ' FileNotFoundException.
        File.Copy(_Application_StartupPath + "\app_file\メール.mdb", _Application_StartupPath + "\メール.mdb", True)

    End Sub
    Friend Sub pokebell_initial_set()
        ' ポケベル.mdb is overwritten with its template from \app_file; a locked destination raises
        ' IOException.
        File.Copy(_Application_StartupPath + "\app_file\ポケベル.mdb", _Application_StartupPath + "\ポケベル.mdb", True)

    End Sub
    ''' <summary>
    ''' Empties the message category folders and writes fresh index files. The *_time and *_name
    ''' files of each category have the same field count: 5 for honnin, 6 for kaitou, 70 for jouhou
    ''' and 10 for gaidance. test and onerec get a single field. The uLow tree is deleted whole and
    ''' rebuilt with its six empty category folders.
    ''' </summary>
    Friend Sub message_initial_set()
        Dim i As Integer
        Dim f As String
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\honnin") Then
            Try
                ' Kill with *.* removes files only, so any subfolder of honnin stays. An already
                ' empty folder raises, and the empty Catch absorbs that.
                Kill(_Application_StartupPath + "\Ars800V1\message\honnin\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\honnin")
        End If

        ' False as the second argument means each index file is created or overwritten, never
        ' appended to.
        Dim sw As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\honnin\hon_time.txt", False, System.Text.Encoding.Default)
        f = ""
        ' Five iterations give five fields: "0" followed by four ",0", which is "0,0,0,0,0"; the
        ' name loop gives ",,,,".
        For i = 0 To 4
            If i = 0 Then
                f = "0"
            Else
                f = f + ",0"
            End If
        Next
        sw.WriteLine(f)
        sw.Close()
        Dim sw2 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)
        f = ""
        For i = 0 To 4
            If i = 0 Then
                f = ""
            Else
                f = f + ","
            End If
        Next
        sw2.WriteLine(f)
        sw2.Close()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\kaitou") Then
            Try
                Kill(_Application_StartupPath + "\Ars800V1\message\kaitou\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\kaitou")
        End If
        Dim sw1 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\kaitou\kai_time.txt", False, System.Text.Encoding.Default)
        f = ""
        ' Six iterations give "0,0,0,0,0,0" for kai_time.txt; the name loop below gives ",,,,,",
        ' which is six empty fields.
        For i = 0 To 5
            If i = 0 Then
                f = "0"
            Else
                f = f + ",0"
            End If
        Next
        sw1.WriteLine(f)
        sw1.Close()
        Dim sw11 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)
        f = ""
        For i = 0 To 5
            If i = 0 Then
                f = ""
            Else
                f = f + ","
            End If
        Next
        sw11.WriteLine(f)
        sw11.Close()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\jouhou") Then
            Try
                Kill(_Application_StartupPath + "\Ars800V1\message\jouhou\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\jouhou")
        End If
        Dim sw12 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\jouhou\jou_time.txt", False, System.Text.Encoding.Default)
        f = ""
        ' Seventy iterations give "0" followed by 69 ",0" parts, so jou_time.txt has 70 fields,
        ' the same count as jou_name.txt.
        For i = 0 To 69
            If i = 0 Then
                f = "0"
            Else
                f = f + ",0"
            End If
        Next
        sw12.WriteLine(f)
        sw12.Close()

        Dim sw3 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)
        f = ""
        ' In jou_name.txt only fields 68 and 69, counted from 0, carry fixed labels; the other 68
        ' fields stay empty.
        For i = 0 To 69
            If i = 0 Then
                f = ""
            ElseIf i = 68 Then
                f = f + ",共通メッセージ用"
            ElseIf i = 69 Then
                f = f + ",テレガイド用"
            Else
                f = f + ","
            End If
        Next
        sw3.WriteLine(f)
        sw3.Close()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\gaidance") Then
            Try
                Kill(_Application_StartupPath + "\Ars800V1\message\gaidance\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\gaidance")
        End If
        Dim sw121 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\gaidance\gad_time.txt", False, System.Text.Encoding.Default)
        f = ""
        ' Ten iterations give ten zero fields in gad_time.txt, and the name loop below gives nine
        ' commas, which is ten empty fields.
        For i = 0 To 9
            If i = 0 Then
                f = "0"
            Else
                f = f + ",0"
            End If
        Next
        sw121.WriteLine(f)
        sw121.Close()
        Dim sw31 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)
        f = ""
        For i = 0 To 9
            If i = 0 Then
                f = ""
            Else
                f = f + ","
            End If
        Next
        sw31.WriteLine(f)
        sw31.Close()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\test") Then
            Try
                Kill(_Application_StartupPath + "\Ars800V1\message\test\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\test")
        End If
        Dim sw14 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\test\tst_time.txt", False, System.Text.Encoding.Default)
        ' test has a single field, so its time file holds "0" and its name file an empty line.
        sw14.WriteLine("0")
        sw14.Close()
        Dim sw15 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)
        sw15.WriteLine("")
        sw15.Close()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\onerec") Then
            Try
                Kill(_Application_StartupPath + "\Ars800V1\message\onerec\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\onerec")
        End If
        ' onerec gets only a time file holding "0"; no name file is written for it.
        Dim sw16 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\onerec\one_time.txt", False, System.Text.Encoding.Default)
        sw16.WriteLine("0")
        sw16.Close()
        ' rectime.txt holds two comma-separated values, both 1500.
        Dim sw17 As New StreamWriter(_Application_StartupPath + "\Ars800V1\message\rectime.txt", False, System.Text.Encoding.Default)

        f = CStr(1500) & "," & CStr(1500)
        sw17.WriteLine(f)
        sw17.Close()

        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\uLow") Then
            ' The whole uLow tree is removed, including every file and subfolder; if
            ' delete_directory returns False, End terminates the program.
            If form1_dsp.delete_directory(_Application_StartupPath & "\Ars800V1\message\uLow", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do
        Loop While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\message\uLow")
        ' uLow and its six category folders are recreated empty, so later copies into them have a
        ' destination.
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow\honnin")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow\kaitou")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow\jouhou")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow\gaidance")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow\test")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\message\uLow\onerec")

    End Sub
    Private Sub kojin_initial_set()
        ' Both databases are overwritten from their templates in this order; if the first copy
        ' throws, the second is not attempted.
        File.Copy(_Application_StartupPath + "\app_file\個人情報.mdb", _Application_StartupPath + "\個人情報.mdb", True)
        File.Copy(_Application_StartupPath + "\app_file\個人グループ.mdb", _Application_StartupPath + "\個人グループ.mdb", True)

    End Sub

    Private Sub group_initial_set()

        ' グループ設定.mdb is overwritten with its template from \app_file.
        File.Copy(_Application_StartupPath + "\app_file\グループ設定.mdb", _Application_StartupPath + "\グループ設定.mdb", True)

    End Sub

    Private Sub onetouch_initial_set()

        ' ワンタッチ.mdb is copied before ワンタッチワーク.mdb; a failure in the first copy stops the second.
        File.Copy(_Application_StartupPath + "\app_file\ワンタッチ.mdb", _Application_StartupPath + "\ワンタッチ.mdb", True)
        File.Copy(_Application_StartupPath + "\app_file\ワンタッチワーク.mdb", _Application_StartupPath + "\ワンタッチワーク.mdb", True)

    End Sub

    Private Sub timer_initial_set()

        ' タイマー.mdb is overwritten with its template from \app_file.
        File.Copy(_Application_StartupPath + "\app_file\タイマー.mdb", _Application_StartupPath + "\タイマー.mdb", True)

    End Sub

    Private Sub jouhou_initial_set()
        ' 情報別.mdb is overwritten with its template from \app_file.
        File.Copy(_Application_StartupPath + "\app_file\情報別.mdb", _Application_StartupPath + "\情報別.mdb", True)
    End Sub
    ''' <summary>
    ''' Copies templates from \app_file over the live databases in this order. File.Copy throws on a
    ''' missing template or a locked destination, and the copies after that point are skipped.
    ''' </summary>
    Friend Sub tsuuchisaki_data_initial()

        ' The order matters only on failure: an exception in an earlier copy leaves the later
        ' databases as they were.
        kojin_initial_set()
        group_initial_set()
        onetouch_initial_set()
        timer_initial_set()
        jouhou_initial_set()
    End Sub

    ''' <summary>
    ''' Recreates Ars800V1\kekka and \work empty. Exceptions are swallowed, but End still ends the
    ''' program when delete_directory returns False.
    ''' </summary>
    Friend Sub kekka_pc_initial_set()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\kekka") Then
            Try
                If form1_dsp.delete_directory(_Application_StartupPath + "\Ars800V1\kekka", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
                Do While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\kekka")
                Loop
                ' CreateDirectory is inside the Try, so if it throws, the Catch swallows the error
                ' and kekka stays absent.
                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\kekka")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\kekka")
        End If
        If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
            Try
                If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
                Do While System.IO.Directory.Exists(_Application_StartupPath + "\work")
                Loop
                ' \work is recreated empty in the same way, and if delete_directory reports
                ' failure, End terminates the program before this point.
                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")
        End If

    End Sub
    ''' <summary>
    ''' Recreates Ars800V1\rireki empty; the same End rule applies.
    ''' </summary>
    Friend Sub rireki_initial_set()
        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\rireki") Then
            Try
                If form1_dsp.delete_directory(_Application_StartupPath + "\Ars800V1\rireki", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
                Do While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\rireki")
                Loop
                ' The spin loop waits until rireki is gone before it is recreated, so the new
                ' folder never meets a delete still in progress.
                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\rireki")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\rireki")
        End If
    End Sub
    Friend Sub pc_safty_initial_set()

        ' PC2004_00.ars is overwritten with its template from \app_file; a locked destination
        ' raises IOException.
        File.Copy(_Application_StartupPath + "\app_file\PC2004_00.ars", _Application_StartupPath + "\PC2004_00.ars", True)
    End Sub

    ''' <summary>
    ''' Resets the first row of ＰＣ用設定 through f3's adapter and mirrors the values in the kojin_pc_*
    ''' and colour variables. The table must already hold a row, because Rows(0) throws on an empty
    ''' table.
    ''' </summary>
    Friend Sub pc_system_initial_set()
        Dim i As Integer

        ' The connection string is set before Fill, and Fill opens the closed connection itself
        ' and closes it again afterwards.
        f3.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
        f3.ＰＣ用設定Adapter1.Fill(f3.ＰＣ用設定DataSet, "ＰＣ用設定")
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("通知指定") = 0
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("通知停止設定") = 0
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字") = 0
        ' Every column on row 0 is set to a fixed value; 並行印字行数 becomes 48, and the display flags
        ' become 1.
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("並行印字行数") = 48
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("メッセージ録再方式") = 0
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別吹替表示") = 0
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報名前表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報所属名表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ランク表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ＩＤ番号表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報電話表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報メール表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報ポケベル表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報住所表示") = 1
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("個人情報メモ表示") = 1
        kojin_pc_name = 1                '個人情報名前表示
        kojin_pc_shozoku = 1             '個人情報所属表示
        kojin_pc_rank = 1                '個人情報ランク表示
        kojin_pc_IDno = 1                '個人情報IDno表示
        kojin_pc_tel = 1                 '個人情報TEL表示
        kojin_pc_mail = 1                '個人情報mail表示
        kojin_pc_pokebell = 1            '個人情報ポケベル表示
        kojin_pc_adress = 1              '個人情報住所　表示
        kojin_pc_memo = 1                '個人情報メモ　表示
        ' ToWin32 packs the colour as 0x00BBGGRR. FloralWhite (R255, G250, B240) gives 0xF0FAFF,
        ' which is 15792895. The value is stored as text, and Val turns it back into a number for
        ' the variable.
        i = System.Drawing.ColorTranslator.ToWin32(Color.FloralWhite)
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("ワンタッチボタンＯＦＦ") = CStr(i)
        one_touch_off_color = Val(i)
        ' DarkSalmon (R233, G150, B122) packs as 0x7A96E9, which is 8034025.
        i = System.Drawing.ColorTranslator.ToWin32(Color.DarkSalmon)
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("ワンタッチボタンＯＮ") = CStr(i)
        one_touch_on_color = Val(i)
        i = System.Drawing.ColorTranslator.ToWin32(Color.FloralWhite)
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別ボタンＯＦＦ") = CStr(i)
        jouhou_off_color = Val(i)
        i = System.Drawing.ColorTranslator.ToWin32(Color.DarkSalmon)
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別ボタンＯＮ") = CStr(i)
        jouhou_on_color = Val(i)
        ' LightCoral (R240, G128, B128) packs as 0x8080F0, which is 8421616.
        i = System.Drawing.ColorTranslator.ToWin32(Color.LightCoral)
        f3.ＰＣ用設定DataSet.Tables("ＰＣ用設定").Rows(0).Item("情報別ボタン臨時変更") = CStr(i)
        jouhou_rinji_color = Val(i)
        ' Update writes the modified row back through the adapter's update command; only row 0 has
        ' changed.
        f3.ＰＣ用設定Adapter1.Update(f3.ＰＣ用設定DataSet, "ＰＣ用設定")
        ' Clearing the DataSet after the update means a later Fill starts from an empty table
        ' instead of merging into stale rows.
        f3.ＰＣ用設定DataSet.Clear()
        f3.OleDbConnection1.Close()
    End Sub
    ''' <summary>
    ''' Resets row 0 of ＬＡＮ設定: the IP address is cleared, the four port columns are set to 55000 to
    ''' 55003, and the setting flag to 0. The row must already exist.
    ''' </summary>
    Friend Sub pc_lan_initial_set()

        f48.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
        ' Fill loads the ＬＡＮ設定 table into LAN_DataSet. Rows(0) below throws
        ' IndexOutOfRangeException if the table is empty.
        f48.ＬＡＮ設定Adapter1.Fill(f48.LAN_DataSet, "ＬＡＮ設定")
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＩＰアドレス") = ""
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＡＲＳ用ポート番号") = 55001
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＰＣ用ポート番号") = 55000
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("音声用ポート番号") = 55002
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("タイマ用ポート番号") = 55003
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定") = 0
        ' Update writes row 0 back; the DataSet is cleared and the connection is closed
        ' afterwards, as in pc_system_initial_set.
        f48.ＬＡＮ設定Adapter1.Update(f48.LAN_DataSet, "ＬＡＮ設定")
        f48.LAN_DataSet.Clear()
        f48.OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Recreates shozoku_.txt and shomei_.txt with one empty line and restores ars800.ini from
    ''' \app_file. It then rebuilds Ars800V1\file with csv, xls and ars, deletes the files in
    ''' \tsuuchi, and recreates \lan and Ars800V1\print empty.
    ''' </summary>
    Friend Sub all_initial_set()

        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\shozoku_.txt") Then
            System.IO.File.Delete(_Application_StartupPath + "\Ars800V1\shozoku_.txt")
        End If
        ' The spin loop waits until the old shozoku_.txt is gone before the new one is created.
        Do
        Loop While System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\shozoku_.txt")
        ' 通常の書き込み
        Dim sw As New StreamWriter(_Application_StartupPath + "\Ars800V1\shozoku_.txt", False, System.Text.Encoding.Default)

        ' The file then holds only an empty line, since WriteLine adds a line break to the empty
        ' string.
        sw.WriteLine("")

        ' ファイルを閉じる
        sw.Close()

        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\shomei_.txt") Then
            System.IO.File.Delete(_Application_StartupPath + "\Ars800V1\shomei_.txt")
        End If
        Do
        Loop While System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\shomei_.txt")
        ' 通常の書き込み
        Dim sw1 As New StreamWriter(_Application_StartupPath + "\Ars800V1\shomei_.txt", False, System.Text.Encoding.Default)

        sw1.WriteLine("")

        ' ファイルを閉じる
        sw1.Close()

        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\ars800.ini") Then
            System.IO.File.Delete(_Application_StartupPath + "\Ars800V1\ars800.ini")
        End If
        'ファイルが存在しなくなる
        Do
        Loop While System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\ars800.ini")
        ' ars800.ini is restored from the template after the old copy has been deleted; a missing
        ' template raises FileNotFoundException.
        File.Copy(_Application_StartupPath + "\app_file\ars800.ini", _Application_StartupPath + "\Ars800V1\ars800.ini", True)

        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file") Then
            If form1_dsp.delete_directory(_Application_StartupPath + "\Ars800V1\file", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        Do While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file")
        Loop
        ' file is rebuilt with exactly three empty subfolders: csv, xls and ars.
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\csv")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\xls")
        System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\ars")

        If System.IO.Directory.Exists(_Application_StartupPath + "\tsuuchi") Then
            Try
                ' Kill with *.* removes the files directly in tsuuchi only; its subfolders stay.
                Kill(_Application_StartupPath + "\tsuuchi\*.*")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\tsuuchi")
        End If
        If System.IO.Directory.Exists(_Application_StartupPath + "\lan") Then
            Try
                If form1_dsp.delete_directory(_Application_StartupPath + "\lan", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
                Do While System.IO.Directory.Exists(_Application_StartupPath + "\lan")
                Loop
                ' \lan is recreated empty; an exception inside the Try is swallowed, but End still
                ' terminates the program when delete_directory returns False.
                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\lan")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\lan")
        End If


        If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\print") Then
            Try
                If form1_dsp.delete_directory(_Application_StartupPath + "\Ars800V1\print", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
                Do While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\print")
                Loop
                ' print is recreated empty in the same way as \lan.
                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\print")
            Catch
            End Try
        Else
            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\print")
        End If

    End Sub
    ''' <summary>
    ''' Recreates onetouch_rec_.txt holding the single line "0,0".
    ''' </summary>
    Friend Sub pc_file_initial_set()
        Dim sw2 As StreamWriter
        If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\onetouch_rec_.txt") Then
            System.IO.File.Delete(_Application_StartupPath + "\Ars800V1\onetouch_rec_.txt")
        End If
        Do
        Loop While System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\onetouch_rec_.txt")
        ' The new file is written in the system ANSI code page, with overwrite, after the spin
        ' loop has confirmed that the old file is gone.
        sw2 = New StreamWriter(_Application_StartupPath + "\Ars800V1\onetouch_rec_.txt", False, System.Text.Encoding.Default)
        sw2.WriteLine("0,0")
        sw2.Close()

    End Sub


End Class
