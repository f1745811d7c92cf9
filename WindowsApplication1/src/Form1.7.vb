' Handles the save and login button (PictureBox13) on the main form, along with the helpers it
' uses. Pressing the button shows a pressed image. Releasing it with LAN configured either saves
' the settings to a chosen folder as ars_apfile.lzh and then calls login_out, or calls login_out
' directly. login_out logs in or out by writing command codes to lan_rqcommand and polling
' lan_thread until the value returns to zero. The ini helpers fill a PCSOFTINI with defaults,
' overlay values from Ini\Ars_800PC.ini and reset out-of-range values, and delete_directory uses
' the retry settings to clear the work folder.
Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when lan_mode is 0. Otherwise it shows the pressed image: the offline variant
    ''' while lan_log is 0 and the connected variant otherwise. MouseUp restores the matching
    ''' released image.
    ''' </summary>
    Private Sub PictureBox13_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseDown
        '登録する
        If lan_mode = 0 Then Return 'オフライン時は機能しない

        If lan_log = 0 Then
            '**************画面作成
            set_pic_image(PictureBox13, _Application_StartupPath + "\bmp\オフライン押下.jpg")
        Else
            '*****************
            set_pic_image(PictureBox13, _Application_StartupPath + "\bmp\接続押下.jpg")
        End If

    End Sub

    ''' <summary>
    ''' With lan_log 0 this saves changed settings, if the user agrees, and then calls login_out to
    ''' log in. With lan_log nonzero it goes straight to login_out, which offers logout. Cancelling
    ''' a folder or path dialog exits without calling login_out.
    ''' </summary>
    Private Sub PictureBox13_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox13.MouseUp
        '登録する
        Dim dlg As FolderBrowserDialog
        ' Late-bound Scripting.FileSystemObject instance, used only to get the drive name and free
        ' space of the target folder.
        Dim userSetting As Object
        Dim buf As String
        Dim get_buf As String
        Dim get_size As Integer
        Dim i As Integer

        ' The released image is restored before any message box, so the button never stays pressed
        ' while a dialog is open.
        If lan_mode <> 0 Then 'オフライン時は機能しない
            If lan_log = 0 Then
                '**************画面作成
                set_pic_image(PictureBox13, _Application_StartupPath + "\bmp\オフライン.jpg")
            Else
                '*****************
                set_pic_image(PictureBox13, _Application_StartupPath + "\bmp\接続.jpg")
            End If
        End If

        If lan_mode = 0 Then
            MessageBox.Show("ＬＡＮ設定がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If lan_log = 0 Then
            '*******************変更されているか
            If settei_henkou = 0 Then
                ' Unchanged settings (settei_henkou 0) skip the whole save step and go directly to
                ' the login flow.
                GoTo line_out
            End If

            ' 「OK」ボタンが押された場合
            ' 「FolderBrowserDialog」クラスのDescriptionプロパティに設定した文字列の下に
            ' フォルダの一覧を表示するコントロットが配置されたフォルダを選択するためのダイアログを表示
            '"登録内容を保存しますか？"
            Select Case MessageBox.Show("登録内容を保存しますか？", "確認", _
              MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                Case DialogResult.Yes
                    '「はい」が選択された時
                Case DialogResult.No
                    '「いいえ」が選択された時
                    GoTo line_out
                Case Else
                    Exit Sub
            End Select
            '*********ブート要求
            app_koumoku_sel_rq(0) = 1
            app_koumoku_sel_rq(1) = 0
            dlg = New FolderBrowserDialog
            dlg.Description = "『保存』フォルダを指定してください。"
            ' Reopens the dialog at the last folder used, which is stored back into
            ' app_filepass_form after a successful copy.
            If app_filepass_form <> "" Then
                dlg.SelectedPath = app_filepass_form    '初期表示するフォルダ指定
            Else
                dlg.RootFolder = Environment.SpecialFolder.Desktop ' ルートフォルダ指定
            End If
            If dlg.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then
                dlg.Dispose()
                Exit Sub
            End If

            tensou_folder_name = dlg.SelectedPath ' ユーザーが選択したフォルダのフルパス情報を受け取る
            dlg.Dispose()

            Try
                ' Listing the folder acts as an access check: any exception shows the cannot-save
                ' message and exits. filename ends up holding the last listed path, or keeps its
                ' old value if the folder is empty.
                Dim files As String() = System.IO.Directory.GetFiles(tensou_folder_name, "*.*")
                For Each ff In files
                    filename = ff
                Next
            Catch
                '    "へは保存できません。"
                Select Case MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        '「OK」が選択された時
                        Exit Sub
                    Case Else
                End Select

            End Try
            ' A nonzero result from f18.app_sitei_chk rejects the folder with the same cannot-save
            ' message.
            If f18.app_sitei_chk(tensou_folder_name) <> 0 Then
                '    "へは保存できません。"
                Select Case MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        '「OK」が選択された時
                        Exit Sub
                    Case Else
                End Select
            End If
            ' A path that starts with a backslash, such as a network share, skips the
            ' f18.IsDriveReady check. Both branches derive init_filename the same way.
            If Strings.Left(tensou_folder_name, 1) = "\" Then
                init_kakutei = 1
                i = InStrRev(tensou_folder_name, IO.Path.DirectorySeparatorChar)
                get_size = Len(tensou_folder_name) - i
                ' Takes the last path segment. For "D:\save\ars", i is 8, get_size is 3 and
                ' init_filename is "ars". A drive root such as "D:\" gives i 3, get_size 0 and an
                ' empty name.
                init_filename = Mid(tensou_folder_name, i + 1, get_size)
            Else
                Try
                    ' A drive that is not ready shows the not-ready message. An exception shows
                    ' the access-denied message instead. Both exit.
                    If f18.IsDriveReady(tensou_folder_name) Then
                        init_kakutei = 1
                        i = InStrRev(tensou_folder_name, IO.Path.DirectorySeparatorChar)
                        get_size = Len(tensou_folder_name) - i
                        init_filename = Mid(tensou_folder_name, i + 1, get_size)
                    Else
                        '    "の準備ができていません。"
                        Select Case MessageBox.Show(tensou_folder_name & " の準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                            Case DialogResult.OK
                                '「OK」が選択された時
                                Exit Sub
                            Case Else
                        End Select
                    End If
                Catch ex As Exception
                    '    "アクセスが拒否されました。"
                    Select Case MessageBox.Show("アクセスが拒否されました。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Case DialogResult.OK
                            '「OK」が選択された時
                            Exit Sub
                        Case Else
                    End Select
                End Try
            End If

            If Not Directory.Exists(_Application_StartupPath & "\app_file") Then
                Directory.CreateDirectory(_Application_StartupPath & "\app_file")
            End If
            '********************
            folder_name = _Application_StartupPath & "\Ars800V1"
            tensousaki_name1 = tensou_folder_name
            ' An existing archive is removed through f18.app_delete_dousa only after the user
            ' answers Yes. No leaves without saving.
            If System.IO.File.Exists(tensou_folder_name + "\ars_apfile.lzh") Then
                Select Case MessageBox.Show("同名ファイルが存在します。　上書きしますか？", "確認", _
                                            MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                    Case DialogResult.Yes
                        '「はい」が選択された時
                        f18.app_delete_dousa(tensousaki_name1)
                    Case DialogResult.No
                        '「いいえ」が選択された時
                        Exit Sub
                    Case Else
                End Select
            End If
line_100:
            If Not Directory.Exists(folder_name) Then
                Select Case MessageBox.Show(folder_name & "が見つかりませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        '「OK」が選択された時
                        Exit Sub
                    Case Else
                        Exit Sub
                End Select

            End If
            Try
                ' The version file is copied over any existing one, because overwrite is True. A
                ' failure aborts before any archive is written.
                File.Copy(folder_name & "\app_version_file.txt", tensousaki_name1 + "\app_version_file.txt", True)
            Catch ex As Exception
                Select Case MessageBox.Show("保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        '「OK」が選択された時
                        Exit Sub
                    Case Else
                End Select
            End Try

            ' The remembered folder is updated here even if the space check or compression below
            ' fails.
            app_filepass_form = tensousaki_name1
            '２ｇｂ以下か
            get_size = f18.app_size_keisan(_Application_StartupPath)
            userSetting = CreateObject("Scripting.FileSystemObject")
            get_buf = userSetting.GetDriveName(tensousaki_name1)
            ' '空き容量を得る
            buf = Format(userSetting.Getdrive(get_buf).freespace, "")
            If get_size > Val(buf) Then
                '    "容量がありません。"
                Select Case MessageBox.Show("保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        '「OK」が選択された時
                        Exit Sub
                    Case Else
                End Select
            End If
            '********************
            If lan_mode <> 0 Then
                If lan_log <> 0 Then
                    f18.message_initial_set()
                End If
            End If

            ' Records the folder, the archive name and the last write time of Ars800V1\file before
            ' f18.kousin_file_write runs.
            app_filepass_form = tensou_folder_name
            app_filename_form = init_filename
            app_filecal_form = System.IO.Directory.GetLastWriteTime(folder_name & "\file")
            f18.kousin_file_write()

            Dim delay As New Form106
            delay.ShowDialog()
            delay.Dispose()
            ' On success, settei_henkou is cleared, so the next release skips the save prompt. On
            ' failure, OK exits, but Cancel falls through to the work-folder cleanup and
            ' login_out.
            If f18.file_compress(tensou_folder_name & "\ars_apfile.lzh", tensousaki_name1) Then
                settei_henkou = 0
            Else
                '    "保存できませんでした。"
                Select Case MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        '「OK」が選択された時
                        Exit Sub
                    Case Else
                End Select

            End If
            If Directory.Exists(_Application_StartupPath + "\work") Then
                ' If the work folder cannot be removed after the configured retries, End
                ' terminates the whole application.
                If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                Else

                End If
            End If
' Loops back while the work folder still exists. It is then recreated empty at 236.
line_110:
            If Directory.Exists(_Application_StartupPath + "\work") Then
                GoTo line_110 'OBJファイルがなくなるまでループ
            Else
                '************************

            End If

            Directory.CreateDirectory(_Application_StartupPath + "\work")
        End If
line_out:
        ' The unchanged-settings path, the No answer and a completed save all end here.
        login_out()




    End Sub

    ''' <summary>
    ''' Resets the menu selection flags. It then either logs out (lan_log nonzero) or shows the
    ''' login dialog and performs the login handshake (lan_log 0). Does nothing further when
    ''' lan_mode is 0.
    ''' </summary>
    Sub login_out()
        Dim res As DialogResult


        ' Sets all nine entries of the 3-by-3 souchi_select_menu to 1 before any LAN check, so
        ' this reset happens even when lan_mode is 0.
        souchi_select_menu(0, 0) = 1
        souchi_select_menu(0, 1) = 1
        souchi_select_menu(0, 2) = 1
        souchi_select_menu(1, 0) = 1
        souchi_select_menu(1, 1) = 1
        souchi_select_menu(1, 2) = 1
        souchi_select_menu(2, 0) = 1
        souchi_select_menu(2, 1) = 1
        souchi_select_menu(2, 2) = 1
        '表示クリア
        menu_dsp_clr = 0
        If lan_mode = 0 Then Return
        If lan_log = 0 Then GoTo line_login
line_010:
        ' Any answer other than Yes leaves the logged-in state untouched.
        res = MessageBox.Show("ログアウトしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        If res <> DialogResult.Yes Then
            GoTo line_out
        End If
        '********************選択対象フォルダ削除
        '********************下向きリスト削除
line_015:
        ' Every command follows the same pattern: wait in 100 ms Join slices until lan_rqcommand
        ' is zero, assign the code, then wait again for it to return to zero. Nothing in these
        ' methods sets it back to zero.
        While lan_rqcommand <> 0
            lan_thread.Join(100)
        End While
        lan_rqcommand = "10103"
line_020:
        While lan_rqcommand <> 0
            lan_thread.Join(100)
        End While
        '************************************

        lan_log = 0
        ' After the logout command, lan_log is 0 and the local database, file name, file
        ' timestamp, LAN settings and base state are all reinitialised.
        app_database_initial()

        app_filename_form = ""
        app_filecal_form = ""
        lan_settei_set()
        initial_base_init()
        _rnkts_joutai = 0
        GoTo line_out

line_login:
        ' The login dialog leaves cancel_rq and lan_result behind. Only when both are 0 does the
        ' handshake continue. Anything else goes straight to line_out.
        Dim f103 As New Form2
        f103.ShowDialog()
        f103.Dispose()
        If cancel_rq = 0 Then
line_100:
            If lan_result = 0 Then
line_013:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                ' sousa_key_menu is set to 7 just before command 10401. A nonzero lan_result
                ' afterwards means the login was refused.
                sousa_key_menu = 7
                lan_rqcommand = "10401"
line_021:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                If lan_result = 0 Then

                Else
                    Select Case MessageBox.Show("ログインできませんでした。ＡＲＳ－８００操作中です。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Case DialogResult.OK
                            '「OK」が選択された時
                            GoTo line_cancel
                        Case Else
                    End Select

                    ' Reached only if the warning box returns something other than OK. Otherwise
                    ' line_cancel runs.
                    Exit Sub
                End If
                ' A status query whose result is read from _joutai.
                lan_rqcommand = "10201"
line_023:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While

                ' Only 11, 12 and 13 cancel, each with its own warning. 10 and every other value
                ' continue at line_ok.
                If _joutai = 10 Then GoTo line_ok
                If _joutai = 11 Then
                    Select Case MessageBox.Show("ログインされたＰＣで設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Case DialogResult.OK
                            '「OK」が選択された時
                            GoTo line_cancel
                        Case Else
                    End Select
                ElseIf _joutai = 12 Then
                    Select Case MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Case DialogResult.OK
                            '「OK」が選択された時
                            GoTo line_cancel
                        Case Else
                    End Select
                ElseIf _joutai = 13 Then
                    Select Case MessageBox.Show("ＯＳＢ装置よりアクセスされています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Case DialogResult.OK
                            '「OK」が選択された時
                            GoTo line_cancel
                        Case Else
                    End Select
                End If
line_ok:
                ' From here on the login counts as accepted. The database is reloaded, and the
                ' timer and counter are reset to 600 and 0.
                lan_rqcommand = "10203"
line_024:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                app_database_initial()
                lan_limit_timer = 600
                lan_tsu_count = 0
                ' Clears every entry of app_koumoku_sel_rq, then sets the first eight entries to
                ' the values that Form107 is shown with.
                Array.Clear(app_koumoku_sel_rq, 0, app_koumoku_sel_rq.Length)
                app_koumoku_sel_rq(0) = 0 '選択でヤル
                app_koumoku_sel_rq(1) = 1 '"run_sw")
                app_koumoku_sel_rq(2) = 1 '"speed_set")
                app_koumoku_sel_rq(3) = 1 '"master_volume")
                app_koumoku_sel_rq(4) = 1 '"pitch_set")
                app_koumoku_sel_rq(5) = 3 'reset_time
                app_koumoku_sel_rq(6) = 0 '"reset_KeyEvent")
                app_koumoku_sel_rq(7) = 0
                Dim f104 As New Form107
                f104.ShowDialog()
                f104.Dispose()
                ' Any nonzero lan_result left by Form107 is treated as failure and cancels the
                ' login.
                If lan_result Then
                    GoTo line_cancel
                End If
                ' Loads the settings and rebuilds the base state. settei_henkou is cleared so
                ' freshly loaded values do not count as unsaved changes.
                ars_settei_ld()
                initial_base_init()
                settei_henkou = 0
                lan_rqcommand = "10403"
line_027:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                lan_rqcommand = "10201"
line_028:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                ' A second status query follows. timer_kidou is True only when _joutai comes back
                ' as 7.
                If _joutai = 7 Then
                    timer_kidou = True
                Else
                    timer_kidou = False
                End If
                lan_rqcommand = "10204"
line_029:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                GoTo line_out
' Cancelling sends 10403 and then jumps into the logout sequence at line_015. A failed login
' therefore also sends 10103 and ends with lan_log 0 and everything reinitialised.
line_cancel:
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                lan_rqcommand = "10403"
                While lan_rqcommand <> 0
                    lan_thread.Join(100)
                End While
                GoTo line_015

            Else
                GoTo line_out
            End If
        Else
            GoTo line_out
        End If
line_out:
    End Sub

    '##############################################################################
    '
    '    関数名     :  init_pcsoft_ini
    '
    '    機能       :  ＰＣソフト用設定をデフォルトの初期値にする
    '
    '##############################################################################
    Private Sub init_pcsoft_ini(ByRef p_pcsoft_ini As PCSOFTINI)
        '■ＦＴＰ削除関連
        'ＦＴＰアップロード終了からＰＣソフト終了までの待ち時間(秒)
        p_pcsoft_ini.file_upload_delay_time_bye = 3     'デフォルト：3秒 1’～30’
        'リトライ回数
        p_pcsoft_ini.file_delete_retry_count = 3        'デフォルト：3回 1～9回
        'リトライ間隔
        p_pcsoft_ini.file_delete_retry_interval = 3     'デフォルト：3秒 1～9秒
    End Sub

    '##############################################################################
    '
    '    関数名     :  read_pcsoft_ini
    '
    '    機能       :  ＰＣソフト用設定ファイル(Ars_800PC.ini)を読み込む
    '
    '##############################################################################
    Private Sub read_pcsoft_ini(ByRef p_pcsoft_ini As PCSOFTINI)
        ' Keys that are missing or never reached keep whatever values the structure held on entry,
        ' such as the defaults from init_pcsoft_ini.
        Dim sr As System.IO.StreamReader = Nothing
        Dim buf As String = Nothing
        Dim buf_param() As String
        Dim under_section As String = ""

        Try
            ' Any exception, including a missing file or a non-numeric value, is silently
            ' swallowed. Any lines after the failing one are not read.
            sr = New System.IO.StreamReader(_Application_StartupPath & "\Ini\Ars_800PC.ini")

            buf = sr.ReadLine()
            While (buf IsNot Nothing)
                ' A line starting with "#" is a comment. Keys are matched exactly, so a space
                ' around "=" or in the key prevents a match.
                If (buf.IndexOf("#") = 0) Then
                ElseIf (buf.IndexOf("[") = 0 And buf.IndexOf("]") <> -1) Then
                    ' For "[FILE_DELETE]", IndexOf("]") is 12, so Substring(1, 11) gives
                    ' "FILE_DELETE". A key line before any section header matches no section and
                    ' is ignored.
                    under_section = buf.Substring(1, buf.IndexOf("]") - buf.IndexOf("[") - 1)
                ElseIf (buf.IndexOf("=") <> -1) Then
                    ' "RETRY_COUNT=5" splits into "RETRY_COUNT" and "5". The value is then parsed
                    ' as a 32-bit integer.
                    buf_param = buf.Split("=")
                    Select Case under_section
                        Case "FILE_UPLOAD"
                            Select Case buf_param(0)
                                Case "DELAY_TIME_BYE"                                           '#ＦＴＰアップロード終了からＰＣソフト終了までの待ち時間(秒)
                                    p_pcsoft_ini.file_upload_delay_time_bye = Int32.Parse(buf_param(1))
                            End Select
                        Case "FILE_DELETE"
                            Select Case buf_param(0)
                                Case "RETRY_COUNT"                                              '#ファイル自動削除時のリトライ回数
                                    p_pcsoft_ini.file_delete_retry_count = Int32.Parse(buf_param(1))
                                Case "RETRY_INTERVAL"                                           '#ファイル自動削除時のリトライインターバル(秒)
                                    p_pcsoft_ini.file_delete_retry_interval = Int32.Parse(buf_param(1))
                            End Select
                    End Select
                End If
                buf = sr.ReadLine()
            End While
        Catch ex As Exception
        Finally
            ' The reader is closed whether reading succeeded or failed.
            If sr IsNot Nothing Then
                sr.Close()
            End If
        End Try
    End Sub

    '##############################################################################
    '
    '    関数名     :  check_pcsoft_ini
    '
    '    機能       :  読み込んだＰＣソフト用設定ファイル(Ars_800PC.ini)を
    '                  チェックして範囲外の値はデフォルトの初期値に変更する
    '
    '##############################################################################
    Private Sub check_pcsoft_ini(ByRef p_pcsoft_ini As PCSOFTINI)
        ' Each value outside its range is reset to 3. For example, a retry count of 0 or 12
        ' becomes 3, while 9 is kept.
        With p_pcsoft_ini
            'ＦＴＰアップロード終了からＰＣソフト終了までの待ち時間(秒)
            If .file_upload_delay_time_bye < 1 Or 30 < .file_upload_delay_time_bye Then .file_upload_delay_time_bye = 3
            'リトライ回数
            If .file_delete_retry_count < 1 Or 9 < .file_delete_retry_count Then .file_delete_retry_count = 3
            'リトライ間隔
            If .file_delete_retry_interval < 1 Or 9 < .file_delete_retry_interval Then .file_delete_retry_interval = 3
        End With
    End Sub

    '##############################################################################
    '
    '    関数名     :  delete_directory
    '
    '    機能       :  フォルダ配下を含めて削除
    '
    '##############################################################################
    Public Function delete_directory(ByVal target_path As String, ByVal retry_count As Integer, ByVal retry_iterval As Integer) As Boolean
        ' ret is an Integer holding Boolean results. True converts to -1 and False to 0, so -1
        ' means success. If retry_count is negative, no attempt is made and True is returned.
        Dim ret As Integer = -1
        Dim retry As Integer
        Dim err_msg As String = ""

        ' Makes retry_count + 1 attempts, with a pause between them. With the defaults of 3 and 3,
        ' that is up to four attempts and three 3-second waits, 9 s in all.
        For retry = 0 To retry_count
            Try
                ret = delete_files(target_path, True, err_msg)
            Catch ex As Exception
                ' An exception not handled inside delete_files is treated as a failure and given a
                ' generic in-use message.
                ret = False
                err_msg = "別のプロセスで使用されているため、削除できませんでした。" + vbCrLf + "アプリケーションを終了します。" + vbCrLf + "しばらくしてからアプリケーションを起動しなおしてください。"
            End Try

            ' Stops at the first complete deletion. The last attempt does not sleep.
            If ret = -1 Then
                Exit For
            ElseIf retry < retry_count Then
                Threading.Thread.Sleep(retry_iterval * 1000)
            End If
        Next
        ' Only the message from the final failed attempt is shown, just before False is returned.
        If ret = False Then
            MessageBox.Show(err_msg, "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Deletes the files in target_path, then recurses into each subfolder. The folder itself is
    ''' removed only when del_dir is set and every subfolder succeeded. A folder with no subfolders
    ''' keeps ret at -1.
    ''' </summary>
    Private Function delete_files(ByVal target_path As String, ByVal del_dir As Boolean, ByRef err_msg As String) As Boolean
        Dim ret As Integer = -1
        Dim tmp_path As String
        Dim kind_msg As String

        Try
            kind_msg = "ファイル"
            ' All files are deleted before any subfolder is processed, so a failure may leave the
            ' tree partly emptied.
            For Each tmp_path In System.IO.Directory.GetFiles(target_path)
                System.IO.File.Delete(tmp_path)
            Next tmp_path

            kind_msg = "フォルダ"
            For Each tmp_path In System.IO.Directory.GetDirectories(target_path)
                ret = delete_files(tmp_path, del_dir, err_msg)
                ' The first subfolder that fails stops the loop. Its message is returned unchanged
                ' through err_msg.
                If ret = False Then Exit For
            Next tmp_path

            If del_dir And ret = -1 Then
                tmp_path = target_path
                System.IO.Directory.Delete(tmp_path)
            End If
        Catch ex As Exception
            ' The message names whether a file or a folder failed, gives its path and shows the
            ' exception's HResult in hexadecimal.
            ret = False
            err_msg = "別のプロセスで使用されているため、" & _
                                                                kind_msg & "'" & tmp_path & "' が削除できませんでした。" & _
                                                                "(0x" & ex.HResult.ToString("x") + ")" + vbCrLf + "アプリケーションを終了します。" + vbCrLf + "しばらくしてからアプリケーションを起動しなおしてください。"
        End Try
        Return ret
    End Function

End Class
