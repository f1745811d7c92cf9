' Saves the registered data and shuts the application down, and handles presses on two picture-box
' buttons of the main form. app_end_shori first offers to save when settei_henkou is nonzero. It
' asks for a destination folder, checks that the folder can be read, is ready and has room, stages
' files in the work folder under the startup path, compresses them into ars_apfile.lzh and records
' the result in the three version fields. It then asks whether to exit, writes those fields to
' app_version_file.txt and closes the MDI parent; in LAN mode with a logged-in session it instead
' uses the Form36 dialog and a command handshake with lan_thread through the shared lan_rqcommand
' field. The file-management button runs a password loop and a LAN access request before it arms
' Timer2.
Imports System.IO
Imports System.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that the Handles clauses on the mouse handlers below attach to these
    ''' boxes.
    ''' </summary>
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Exits through END_APP_SHORI reset the screen and clear menu_dousa_stop. The paths that shut
    ''' the application down, and the LAN branch after Form36, leave through Exit Sub instead and
    ''' skip that reset.
    ''' </summary>
    Public Sub app_end_shori()
        Dim folder As New FolderBrowserDialog   'フォルダ指定用
        ' Late-bound, and created only on the save path to read the free space of the target
        ' drive.
        Dim shell As Object             'FileSystemObject
        Dim drv_nme As String           'ドライブ名
        Dim ds_freesize As String       '空き容量

        ' With no pending changes the save step is skipped and control goes straight to the exit
        ' confirmation at APP_END_KAKUNIN; answering No to the save prompt also falls through to
        ' that point.
        If settei_henkou <> 0 Then
RETRY_APP_MESSAGEF:
            Dim result_end As DialogResult = MessageBox.Show("登録内容を保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If result_end = vbYes Then
                ' Both request slots are set before Form43 opens. Slot 1 starts at 2, and only
                ' when it reads 1 after the dialog does the code take the branch below; otherwise
                ' it goes on to folder selection.
                app_koumoku_sel_rq(0) = 1
                app_koumoku_sel_rq(1) = 2

                ' Form43 is shown only in LAN mode with lan_log nonzero. A nonzero cancel_rq
                ' afterwards abandons the save and resets the screen through END_APP_SHORI.
                If lan_mode <> 0 Then
                    If lan_log <> 0 Then
                        Dim frm43 As New Form43()
                        frm43.ShowDialog()
                        frm43.Dispose()
                        If cancel_rq <> 0 Then
                            GoTo END_APP_SHORI
                        Else
                            If app_koumoku_sel_rq(1) = 1 Then
                                ' lan_log is read again after the dialog; when it is zero the user
                                ' is told that saving is impossible while logged out.
                                If lan_log <> 0 Then
                                    ' When f43.fugouri_chk(0) returns True the method ends without
                                    ' saving. Otherwise Form106 is shown and the flow skips the
                                    ' folder save and goes to the exit confirmation.
                                    If f43.fugouri_chk(0) = True Then
                                        GoTo END_APP_SHORI
                                    Else
                                        Dim f106 As New Form106
                                        f106.ShowDialog()
                                        f106.Dispose()
                                        GoTo APP_END_KAKUNIN
                                    End If
                                Else
RETRY_APP_MESSAGES:
                                    Dim result As DialogResult = MessageBox.Show("ログアウト中です。 保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                    ' OK ends the method; any other result skips to the exit
                                    ' confirmation.
                                    If result = vbOK Then
                                        GoTo END_APP_SHORI
                                    Else
                                        GoTo APP_END_KAKUNIN
                                    End If

                                End If

                            End If

                        End If

                    End If

                End If

RETRY_APP_SITEI:
                ' The dialog opens at the last recorded save path when one exists, or at the
                ' desktop. Cancelling the dialog ends the method through END_APP_SHORI.
                folder.Description = "『保存』フォルダを指定してください。"
                '初期表示のフォルダ指定
                If app_filepass_form <> "" Then
                    folder.SelectedPath = app_filepass_form
                Else
                    folder.RootFolder = Environment.SpecialFolder.Desktop
                End If

                If folder.ShowDialog(Me) = DialogResult.OK Then
                    'フォルダの取得
                    tensou_folder_name = folder.SelectedPath

                    ' Listing the files tests whether the chosen folder can be read. filename ends
                    ' up holding the last entry, and an empty folder leaves it unchanged. Any
                    ' exception shows a cannot-save message and ends the method.
                    Try
                        'GetFileSystemEntries関数でも同じことができます
                        Dim fs As String() = System.IO.Directory.GetFiles(tensou_folder_name, "*.*")

                        Dim file_idx As Integer
                        For file_idx = 0 To fs.Length - 1
                            filename = fs(file_idx)
                        Next

                    Catch
RETRY_SITEI_CHK1:
                        Dim result As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo END_APP_SHORI
                        End If
                    End Try

                    ' A nonzero result from f18.app_sitei_chk rejects the folder with the same
                    ' cannot-save message.
                    If f18.app_sitei_chk(tensou_folder_name) <> 0 Then
RETRY_SITEI_CHK2:
                        '失敗
                        Dim result As DialogResult = MessageBox.Show(tensou_folder_name & " へは保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo END_APP_SHORI
                        End If
                    End If

                    ' A path that starts with a backslash, such as a UNC path, skips the
                    ' drive-ready check. Its last segment becomes init_filename: for
                    ' "\\host\share" (12 characters) the last backslash is at position 7, now_len
                    ' is 5, and Mid returns "share".
                    If Microsoft.VisualBasic.Left(tensou_folder_name, 1) = "\" Then
                        init_kakutei = 1
                        Dim max_len As Integer
                        Dim now_len As Integer
                        max_len = InStrRev(tensou_folder_name, IO.Path.DirectorySeparatorChar)
                        now_len = Len(tensou_folder_name) - max_len
                        init_filename = Mid(tensou_folder_name, max_len + 1, now_len)
                    Else
                        ' For drive paths f18.IsDriveReady must return True. A drive that is not
                        ' ready, or any exception from the check, shows a message and ends the
                        ' method.
                        Try
                            If f18.IsDriveReady(tensou_folder_name) = True Then
                                init_kakutei = 1
                            Else
retry_yobidashi:
                                Dim result As DialogResult = MessageBox.Show(tensou_folder_name & " の準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If result = vbOK Then
                                    GoTo END_APP_SHORI
                                End If
                            End If

                        Catch ex As Exception
                            Dim result As DialogResult = MessageBox.Show("アクセスが拒否されました。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = vbOK Then
                                GoTo END_APP_SHORI
                            End If
                        End Try
                    End If

                    If Not System.IO.Directory.Exists(_Application_StartupPath & "\app_file") Then
                        System.IO.Directory.CreateDirectory(_Application_StartupPath & "\app_file")
                    End If

                    '　ディレクトリ名
                    folder_name = _Application_StartupPath & "\Ars800V1"
                    ' tensousaki_name1 first holds the chosen folder for the overwrite delete. It
                    ' is reassigned to the work folder before staging begins.
                    tensousaki_name1 = tensou_folder_name

                    ' An existing ars_apfile.lzh must be confirmed before it is overwritten. Yes
                    ' calls f18.app_delete_dousa on the chosen folder and creates the work folder;
                    ' No skips the save and goes to the exit confirmation.
                    If File.Exists(tensou_folder_name & "\ars_apfile.lzh") Then
RETRY_APP_MESSAGE2:
                        'ファイルが存在する時
                        result_end = MessageBox.Show("同名ファイルが存在します。　上書きしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                        If result_end = vbYes Then
                            f18.app_delete_dousa(tensousaki_name1)
                            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\work")
                        Else
                            GoTo APP_END_KAKUNIN
                        End If
                    End If

                    ' The Ars800V1 folder under the startup path supplies the version file for
                    ' staging. Without that folder nothing is saved and the method ends.
                    If Not System.IO.Directory.Exists(folder_name) Then
RETRY_APP_MESSAGE1:
                        result_end = MessageBox.Show(folder_name & "が見つかりませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result_end = vbOK Then
                            GoTo END_APP_SHORI
                        End If
                    Else
                        ' The version file is copied into the work folder with overwrite allowed.
                        ' That folder is created at the overwrite step or recreated empty at the
                        ' end of each save, and a copy failure ends the method.
                        tensousaki_name1 = _Application_StartupPath & "\work"
                        Try
                            '別のファイルへコピー
                            'ファイルの上書きをする場合はTrueを指定
                            System.IO.File.Copy(folder_name & "\app_version_file.txt", tensousaki_name1 & "\app_version_file.txt", True)
                        Catch ex As Exception
                            Dim result As DialogResult = MessageBox.Show("保存できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = vbOK Then
                                GoTo END_APP_SHORI
                            End If
                        End Try
                        'メモリー容量計算

                        Dim app_filesize As Integer
                        ' The save is refused when the value from f18.app_size_keisan, measured
                        ' from the startup path, is greater than the free bytes of the target
                        ' drive.
                        app_filesize = f18.app_size_keisan(_Application_StartupPath)

                        'FileSystemObject生成
                        shell = CreateObject("Scripting.FileSystemObject")
                        'ドライブ名取得
                        drv_nme = shell.GetDriveName(tensou_folder_name)
                        'ドライブオブジェクト取得
                        '空き容量を取得し単位（byte)に変換
                        ds_freesize = Format(shell.Getdrive(drv_nme).freespace)

                        ' Free space is read for the drive holding the chosen folder. Format turns
                        ' it into a string, and Val parses it back to a number for this
                        ' comparison.
                        If app_filesize > Val(ds_freesize) Then
                            Dim result As DialogResult = MessageBox.Show("保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = vbOK Then
                                GoTo END_APP_SHORI
                            End If

                        End If

                        ' app_filepass_form holds the work folder path for now; after a successful
                        ' compress it is replaced with the chosen folder before kousin_file_write
                        ' runs. After a failed compress it keeps the work path, and the exit step
                        ' then writes that path to the version file.
                        app_filepass_form = tensousaki_name1
                        Dim max_len As Integer
                        Dim now_len As Integer
                        max_len = InStrRev(tensou_folder_name, IO.Path.DirectorySeparatorChar)
                        now_len = Len(tensou_folder_name) - max_len
                        ' The recorded name is the chosen folder's last segment, as on the network
                        ' path above: "D:\save" gives "save".
                        init_filename = Mid(tensou_folder_name, max_len + 1, now_len)

                        ' In LAN mode with a logged-in session, f18.message_initial_set runs
                        ' before Form106 is shown.
                        If lan_mode <> 0 Then
                            If lan_log <> 0 Then
                                f18.message_initial_set()
                            End If
                        End If
                        Dim f106 As New Form106
                        f106.ShowDialog()
                        f106.Dispose()

                        ' A nonzero return from f18.file_compress, called with the archive path in
                        ' the chosen folder and the work folder, counts as success. settei_henkou
                        ' is then cleared so the next call skips the save prompt. The version
                        ' fields take the folder path, its last segment and the folder's last
                        ' write time, so saving to "D:\save" records "save" as the name and
                        ' "D:\save" as the path.
                        If f18.file_compress(tensou_folder_name & "\ars_apfile.lzh", tensousaki_name1) <> 0 Then
RETRY_APP_MESSAGE7:
                            settei_henkou = 0
                            'バージョンファイル書き込み要求
                            app_filepass_form = tensou_folder_name
                            app_filename_form = init_filename
                            app_filecal_form = Directory.GetLastWriteTime(tensou_folder_name)
                            f18.kousin_file_write()

                        Else
                            ' OK ends the method. Cancel continues to the work-folder cleanup
                            ' below and then on to the exit confirmation.
                            Dim result As DialogResult = MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation)
                            If result = vbOK Then
                                GoTo END_APP_SHORI
                            End If

                        End If
                        ' ワークフォルダー無では作成

                        If Directory.Exists(_Application_StartupPath & "\work") Then
                            ''  ワークフォルダー有　削除
                            If form1_dsp.delete_directory(_Application_StartupPath & "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                '非活性化
                                End
                            End If
                        End If
                        ''  ワークフォルダー作成
                        Do
                        Loop Until Directory.Exists(_Application_StartupPath & "\work") = False
                        ' The deletion above uses the retry count and interval from g_pcsoft_ini
                        ' and ends the whole process with End when delete_directory returns False.
                        ' After the wait for the folder to disappear, it is recreated empty here
                        ' for the next save.
                        System.IO.Directory.CreateDirectory(_Application_StartupPath & "\work")
                    End If
                Else
                    GoTo END_APP_SHORI
                End If
            End If
        End If
APP_END_KAKUNIN:

        ' In LAN mode with a logged-in session the exit decision goes to Form36, and the plain
        ' exit prompt below is never shown. The method returns with Exit Sub whatever Form36
        ' leaves in cancel_rq and app_end_rq.
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
LAN_END_RETRY:

                Dim f36 As New Form36
                f36.ShowDialog()
                f36.Dispose()
                If cancel_rq = 0 Then
                    ' app_end_rq selects the outcome. A value of 1 clears the session state and
                    ' keeps the application running, 2 writes the version file and shuts down, and
                    ' any other value does nothing.
                    Select Case app_end_rq
                        Case 1
                            ' lan_rqcommand is shared with lan_thread. The code waits until it
                            ' reads 0, posts a command value, then waits for 0 again; each pass
                            ' blocks up to 100 ms in Join, so these loops end only when the value
                            ' is cleared outside this method.
                            Do Until lan_rqcommand = 0
                                lan_thread.Join(100) 'スレッド終了
                            Loop

                            ' CInt of the literal gives the integer 10103; the shutdown path posts
                            ' the same value.
                            lan_rqcommand = CInt("10103")

                            Do Until lan_rqcommand = 0
                                lan_thread.Join(100) 'スレッド終了
                            Loop

                            ' Clearing lan_log makes later calls take the non-LAN paths. The
                            ' database, the three version fields and _rnkts_joutai are reset
                            ' before lan_settei_set runs.
                            lan_log = 0
                            app_database_initial()
                            app_filename_form = ""
                            app_filecal_form = ""
                            app_filepass_form = ""
                            _rnkts_joutai = 0
                            lan_settei_set()

                        Case 2        'アプリケーションを終了しますか？　ＯＫ
                            Dim writer_app_end As StreamWriter

                            Try
                                ' Writes a single line of the form name,time,path from the three
                                ' version fields, for example "save,<recorded time>,D:\save". The
                                ' file is replaced, because append is False, and written in the
                                ' system default encoding.
                                writer_app_end = New StreamWriter(_Application_StartupPath & "\Ars800V1\app_version_file.txt", False, System.Text.Encoding.Default)
                                writer_app_end.WriteLine(app_filename_form & "," & app_filecal_form & "," & app_filepass_form)
                                writer_app_end.Close()

                                Do
                                Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt")

                            Catch ex As Exception
                                ' On a write error the message is shown and the same write is
                                ' attempted once more. An exception from that second attempt is
                                ' not caught here.
                                Dim result As DialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                If result = vbOK Then
                                    writer_app_end = New StreamWriter(_Application_StartupPath & "\Ars800V1\app_version_file.txt", False, System.Text.Encoding.Default)
                                    writer_app_end.WriteLine(app_filename_form & "," & app_filecal_form & "," & app_filepass_form)
                                    writer_app_end.Close()

                                    Do
                                    Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt")

                                End If
                            End Try

app_end_retry_1:
                            ' Waits for the shared command field to read 0 before posting, so that
                            ' a request already in progress is not overwritten.
                            Do Until lan_rqcommand = 0
                                lan_thread.Join(100) 'スレッド終了
                            Loop

app_end_retry_2:
                            lan_rqcommand = CInt("10103")

                            Do Until lan_rqcommand = 0
                                lan_thread.Join(100) 'スレッド終了
                            Loop

                            ' app_end_rq is set to &H80 before the thread is aborted and the MDI
                            ' parent is closed. Me.MdiParent must not be Nothing here, so this
                            ' path requires the form to be hosted as an MDI child.
                            app_end_rq = &H80

                            lan_log = 0
                            lan_thread.Abort()
                            Me.MdiParent.Close()
                        Case Else
                    End Select
                End If
                Exit Sub
            End If
        End If
APP_END_MESSAGE:
        ' Reached outside LAN mode or without a logged-in session. Yes writes the version file and
        ' shuts down; No resets the screen through END_APP_SHORI.
        Select Case MessageBox.Show("アプリケーションを終了しますか？", "終了確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            Case DialogResult.Yes
                Dim writer_app_end As StreamWriter

                Try
                    writer_app_end = New StreamWriter(_Application_StartupPath & "\Ars800V1\app_version_file.txt", False, System.Text.Encoding.Default)
                    writer_app_end.WriteLine(app_filename_form & "," & app_filecal_form & "," & app_filepass_form)
                    writer_app_end.Close()

                    Do
                    Loop Until File.Exists(_Application_StartupPath & "\Ars800V1\app_version_file.txt")

                Catch ex As Exception
                    ' Unlike the LAN path, a write failure here is only reported, and the shutdown
                    ' still goes ahead.
                    Dim result As DialogResult = MessageBox.Show(ex.Message, "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Try

                app_end_rq = &H80

                lan_thread.Abort()
                Me.MdiParent.Close()
            Case DialogResult.No
                'アプリケーションを終了しますか？  ＮＯ
                GoTo END_APP_SHORI
        End Select
        Exit Sub
END_APP_SHORI:
        ' Common exit for cancelled or failed saves, which restores the screen and clears
        ' menu_dousa_stop.
        initial_base_init()
        pass_dsp()

        menu_dousa_stop = 0
    End Sub

    ''' <summary>
    ''' Shows the pressed image on mouse down; every button image is loaded from the bmp folder
    ''' under the startup path.
    ''' </summary>
    Private Sub PictureBox6_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox6.MouseDown
        set_pic_image(PictureBox6, _Application_StartupPath & "\bmp\通知ON.bmp")

    End Sub

    Private Sub PictureBox9_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox9.MouseDown
        set_pic_image(PictureBox9, _Application_StartupPath & "\bmp\ファイル管理 押下 淵なし.bmp")
    End Sub

    ''' <summary>
    ''' The action runs on release, after the normal image is restored. When pc_file_sel is True the
    ''' password loop must pass first; then, in LAN mode with a logged-in session and key_menu_pass
    ''' at 0, the access request must be accepted.
    ''' </summary>
    Private Sub PictureBox9_MouseUp(sender As Object, e As MouseEventArgs) Handles PictureBox9.MouseUp
        set_pic_image(PictureBox9, _Application_StartupPath & "\bmp\ファイル管理 淵なし.bmp")
        Dim s_result As DialogResult

        ' Form29 is shown repeatedly. security_file True goes on, a nonzero cancel_rq abandons the
        ' press, and any other outcome prompts for a retry and loops while that prompt returns OK;
        ' leaving the loop any other way exits without action.
        If pc_file_sel = True Then
            Do
                Dim f29 As New Form29
                f29.ShowDialog()
                f29.Dispose()
                If security_file = True Then
                    GoTo F29_PASS
                Else
                    If cancel_rq <> 0 Then
                        GoTo PC_PASS
                    Else
                        s_result = MessageBox.Show("もう一度、パスワードを入力してください。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            Loop While s_result = vbOK
            Exit Sub
        End If
F29_PASS:
        ' A nonzero key_menu_pass jumps straight to PC_PASS, so once it is set to 4 below, further
        ' presses in LAN mode do nothing while it stays nonzero.
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                If key_menu_pass = 0 Then
                    ' Each listed _joutai value shows a blocking message, where OK abandons the
                    ' press and any other result falls through to the access request. Values with
                    ' no branch, such as 1, 4, 9 or anything above 18, go straight to the access
                    ' request.
                    If _joutai = &HA Then
                        'ログイン依頼順序中  　10
                        Dim result As DialogResult = MessageBox.Show("ログインされた他のＰＣがアクセスしています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &HB Then
                        'ログインされたcepcが設定変更中      11
                        Dim result As DialogResult = MessageBox.Show("ログインされたＰＣで設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &HC Then
                        'ログインしているCPCが設定変更中      12
                        Dim result As DialogResult = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &HD Then
                        'ログインされた設定変更可能中 13
                        Dim result As DialogResult = MessageBox.Show("ＯＳＢ装置よりアクセスされています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &H7 Then
                        'タイマー通知待機中      7
                        Dim result As DialogResult = MessageBox.Show("タイマー通知待機中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = 5 Or _joutai = &H6 Then
                        '通知中       5or6
                        Dim result As DialogResult = MessageBox.Show("通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &HE Then
                        'ログインしている他のＰＣがある        14
                        Dim result As DialogResult = MessageBox.Show("ログインしている他のＰＣがあります。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &HF Then
                        'ログインしているCPCが設定変更中       15
                        Dim result As DialogResult = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &H0 Then
                        'ＡＲＳがログイン不可になっている     0
                        Dim result As DialogResult = MessageBox.Show("ＡＲＳ－８００で設定変更しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If


                    ElseIf _joutai = &H2 Or _joutai = &H3 Or _joutai = &H8 Then
                        'ログイン可能（ダイレクトームロック無）・ローカル操作音声ロック無中　2　3
                        'ログイン可能(ダイレクトロック無)　8
                        Dim result As DialogResult = MessageBox.Show("ＡＲＳ－８００操作中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &H10 Or _joutai = &H11 Then
                        '通知終了（１名以上残り）      16
                        '通知終了（全員離脱）      17
                        Dim result As DialogResult = MessageBox.Show("通知終了しています。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    ElseIf _joutai = &H12 Then
                        'ダイレクト通知中     18
                        Dim result As DialogResult = MessageBox.Show("ダイレクト通知中です。操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = vbOK Then
                            GoTo PC_PASS
                        Else
                            GoTo CCC_LOGIN_DSP_GIKOUCHU
                        End If

                    Else

                    End If

CCC_LOGIN_DSP_GIKOUCHU:
                    ' Uses the same shared-command handshake as the exit path: wait for
                    ' lan_rqcommand to read 0, set sousa_key_menu to 4, post 10401, and wait
                    ' again.
                    Do Until lan_rqcommand = 0
                        lan_thread.Join(100) 'スレッド終了

                    Loop
                    sousa_key_menu = 4  'ファイル管理

lan_end_retry1:

                    lan_rqcommand = CInt("10401")

                    Do Until lan_rqcommand = 0
                        lan_thread.Join(100) 'スレッド終了
                    Loop

                    ' A nonzero lan_result refuses the operation. &HFF also calls
                    ' f21.lan_close_shori and log_out_dsp_set and then returns; other nonzero
                    ' values just abandon the press.
                    If lan_result <> 0 Then
                        Dim result As DialogResult = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If lan_result = &HFF Then
                            '強制ログアウト
                            f21.lan_close_shori()

                            log_out_dsp_set()
                            Exit Sub

                        Else
                            GoTo PC_PASS
                        End If

                    End If
                Else
                    GoTo PC_PASS
                End If

            End If

        End If

        ' Reached when the gate passes: outside LAN mode, with lan_log at 0, or after a zero
        ' lan_result. key_menu_cnt is reset, key_menu_pass is set to 4 and Timer2 is started.
        key_menu_cnt = 0
        key_menu_pass = 4
        Timer2.Enabled = True
' Target for every refused or cancelled press; nothing runs after it.
PC_PASS:
    End Sub


End Class
