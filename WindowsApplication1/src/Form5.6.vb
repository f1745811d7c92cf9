' Exports the data files the user ticks from the application's folders into a folder the user
' picks. The check boxes become flags in the shared file_select array, and when the LAN settings
' allow, Form107 is shown first with request flags set in app_koumoku_sel_rq. Each selected source
' is then confirmed, the csv and work staging folders are emptied, and Form54 is shown modally.
' Afterwards the shared file_error array decides success. On success the user picks a destination,
' its free space is compared with the csv folder size, and each flagged group of files is copied.
' Most failures show a message and close MdiParent, while a few return with this form still open.
Imports System.IO

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole export in one pass using GoTo labels. pass3 turns on the history and result
    ''' flags, and pass2 counts the selections and does the work. pass1, at the very end, leaves
    ''' without closing MdiParent, so a jump there keeps this form open for another try.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The Object-typed locals hold Scripting.FileSystemObject, drive and folder objects, so
        ' their members are resolved by late binding at run time.
        Dim txtdrv As String
        Dim drv As Object
        Dim cnt, j As Integer
        Dim buf As DialogResult
        Dim fnam, sors As String
        Dim mes As DialogResult
        Dim dlg As New FolderBrowserDialog
        Dim fs, d As Object
        Dim remain_str As String
        Dim deferr As DialogResult
        '選択項目をクリア
        Array.Clear(file_select, 0, file_select.Length)
        ' These shared arrays and file_cancel are reset on each click so that flags from an
        ' earlier run cannot carry into this one; file_error is read only after Form54 closes.
        Array.Clear(file_form, 0, file_form.Length)
        Array.Clear(file_error, 0, file_error.Length)
        Array.Clear(file_count, 0, file_count.Length)
        file_cancel = 0
        ' Check boxes map to file_select slots as follows: CheckBox1 sets slot 0, CheckBox2 slot
        ' 1, CheckBox3 slot 2, CheckBox6 both slots 3 and 4, and at pass3 CheckBox4 sets slot 5
        ' and CheckBox5 slot 6.
        If CheckBox1.Checked = True Then file_select(0) = 1
        If CheckBox2.Checked = True Then file_select(1) = 1
        If CheckBox3.Checked = True Then file_select(2) = 1
        If CheckBox6.Checked = True Then
            file_select(3) = 1
            file_select(4) = 1
        End If
        '通信ログが、無い場合は通知ファイルと履歴ファイルを出力できない
        If lan_mode = 0 Then GoTo pass3
        If lan_log = 0 Then GoTo pass3
        If CheckBox4.Checked = False And CheckBox5.Checked = False Then GoTo pass3
        '履歴ファイル・通信結果ファイルを削除
        app_koumoku_sel_rq(1) = 1
        If CheckBox4.Checked = True Then app_koumoku_sel_rq(7) = 1
        If CheckBox5.Checked = True Then app_koumoku_sel_rq(6) = 1
        ' Form107 is shown modally and disposed at once, and only the shared lan_result is read
        ' afterwards.
        Dim Form8 As New Form107
        Form8.ShowDialog()
        Form8.Dispose()
        ' A lan_result of 0 or 9500 counts as success and falls through to pass3. Any other value
        ' shows a warning naming the ticked files and jumps to pass2, skipping pass3, so slots 5
        ' and 6 stay zero while the other selections still proceed.
        If lan_result <> 0 And lan_result <> 9500 Then
            If CheckBox4.Checked = True And CheckBox5.Checked = True Then
                deferr = MessageBox.Show("通知結果・履歴ファイルを読取ることができませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If deferr = Windows.Forms.DialogResult.OK Then GoTo pass2
            ElseIf CheckBox4.Checked = True Then
                deferr = MessageBox.Show("履歴ファイルを読取ることができませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If deferr = Windows.Forms.DialogResult.OK Then GoTo pass2
            ElseIf CheckBox5.Checked = True Then
                deferr = MessageBox.Show("通知結果ファイルを読取ることができませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                If deferr = Windows.Forms.DialogResult.OK Then GoTo pass2
            End If
            ' Every branch above ends at pass2, whatever the message box returns.
            GoTo pass2
        End If
pass3:
        If CheckBox4.Checked = True Then file_select(5) = 1
        If CheckBox5.Checked = True Then file_select(6) = 1
pass2:
        ' Counts the nonzero slots. For example, ticking CheckBox2 and CheckBox6 sets slots 1, 3
        ' and 4, so j becomes 3, while zero means nothing was selected.
        j = 0
        For cnt = 0 To file_select.Length - 1
            If file_select(cnt) <> 0 Then j = j + 1
        Next cnt
        If j <> 0 Then
            file_cancel = 0
            folder_select = 1
            ' The csv staging folder is emptied by deleting and recreating it, using the retry
            ' count and interval from g_pcsoft_ini. If delete_directory returns False, End stops
            ' the whole application at once.
            If Directory.Exists(_Application_StartupPath + "\Ars800V1\file\csv") = True Then
                If form1_dsp.delete_directory(_Application_StartupPath + "\Ars800V1\file\csv", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If
            ' Waits, by polling with no delay, until the deleted folder is no longer reported, so
            ' that CreateDirectory below makes a fresh, empty folder.
            Do Until Directory.Exists(_Application_StartupPath + "\Ars800V1\file\csv") = False
            Loop
            Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\csv")
            ' file_form marks what is to be built and copied. Slots 0, 1, 3 and 4 follow
            ' file_select directly, while slots 2, 5 and 6 need a further check first.
            If file_select(0) <> 0 Then file_form(0) = 1
            If file_select(1) <> 0 Then file_form(1) = 1
            If file_select(2) <> 0 Then
                ' message_suu is read right after message_koumoku_chk. When it is zero, a warning
                ' jumps to pass1 and leaves the form open, though the csv folder has already been
                ' recreated.
                message_koumoku_chk()
                If message_suu = 0 Then
                    mes = MessageBox.Show("メッセージの選択がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If mes = Windows.Forms.DialogResult.OK Then GoTo pass1
                Else
                    file_form(2) = 1
                    message_folder_clr()
                End If
            End If
            If file_select(3) <> 0 Then file_form(3) = 1
            If file_select(4) <> 0 Then file_form(4) = 1
            If file_select(5) <> 0 Then
                ' Counts which of heiko.txt, arslog.txt and maillog.txt exist, which is at most 3,
                ' so a Byte is enough; any one of them enables slot 5. The copy step later looks
                ' for s_rrk_, t_rrk_ and m_rrk_ instead and copies each one only if it is present.
                Dim tsuu_rireki As Byte
                tsuu_rireki = 0
                If File.Exists(_Application_StartupPath + "\Ars800V1\rireki\heiko.txt") Then
                    tsuu_rireki = tsuu_rireki + 1
                End If
                If File.Exists(_Application_StartupPath + "\Ars800V1\rireki\arslog.txt") Then
                    tsuu_rireki = tsuu_rireki + 1
                End If
                If File.Exists(_Application_StartupPath + "\Ars800V1\rireki\maillog.txt") Then
                    tsuu_rireki = tsuu_rireki + 1
                End If
                If tsuu_rireki <> 0 Then
                    file_form(5) = 1
                Else
                    mes = MessageBox.Show("履歴ファイルはありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If mes = Windows.Forms.DialogResult.OK Then GoTo pass1
                End If
            End If
            If file_select(6) <> 0 Then
                ' The work folder is cleared and recreated the same way as csv, with the same End
                ' on failure, before the result files are checked.
                If Directory.Exists(_Application_StartupPath + "\work") = True Then
                    If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                        End
                    End If
                End If
                Do Until Directory.Exists(_Application_StartupPath + "\work") = False
                Loop
                Directory.CreateDirectory(_Application_StartupPath + "\work")
                ' Either index.txt or test_a.txt in the kekka folder is enough to enable slot 6.
                ' With neither, a warning jumps to pass1 and the form stays open.
                If File.Exists(_Application_StartupPath + "\Ars800V1\kekka\index.txt") Then
                    file_form(6) = 1
                ElseIf File.Exists(_Application_StartupPath + "\Ars800V1\kekka\test_a.txt") Then
                    file_form(6) = 1
                Else
                    mes = MessageBox.Show("結果ファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    If mes = Windows.Forms.DialogResult.OK Then GoTo pass1
                End If
            End If
            'フォームを開く
            Dim Form7 As New Form54
            ' Form54 is shown modally. After it closes, any nonzero entry in the shared file_error
            ' array counts as a failed creation, and j holds how many there are.
            Form7.ShowDialog()
            Form7.Dispose()
            j = 0
            For cnt = 0 To file_error.Length - 1
                If file_error(cnt) <> 0 Then j = j + 1
            Next cnt
            'ファイル到着
            If j = 0 Then
                ' This is the success path. The creation message comes first, then a folder dialog
                ' rooted at the desktop asks for the destination; cancelling that dialog closes
                ' MdiParent and returns without copying anything.
                buf = MessageBox.Show("ファイルの作成が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                '初期処理
                tensou_folder_name = ""
                '説明の設定
                dlg.Description = "フォルダを指定してください。"
                'デフォルトフォルダ（デスクトップ）
                dlg.RootFolder = Environment.SpecialFolder.Desktop
                'ダイアログを表示
                If dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    '選択されたパスを表示
                    tensou_folder_name = dlg.SelectedPath
                Else
                    'キャンセルされたときはここ
                    MdiParent.Close()
                    Exit Sub
                End If

                ' The destination is checked for an empty path. When it is empty, an error is
                ' shown and MdiParent is closed after the outer If.
                If tensou_folder_name <> "" Then
                    ' GetDriveName gives the drive part of the chosen path, for example C: for
                    ' C:\out, and GetDrive turns it into a drive object whose IsReady is tested.
                    fs = CreateObject("Scripting.FileSystemObject")
                    '送り先のドライブレター
                    txtdrv = fs.GetDriveName(tensou_folder_name)
                    ' Any exception not handled by the inner Try blocks, such as GetDrive failing
                    ' on the drive name, lands in the Catch below. That Catch shows an
                    ' access-denied warning, and MdiParent is then closed after the outer If.
                    Try
                        'ドライブオブジェクト取得
                        drv = fs.GetDrive(txtdrv)
                        'ドライブ準備OK（フロッピーなら挿入済み）
                        If drv.IsReady = True Then
                            Dim fil As Object, siz As String
                            fs = CreateObject("Scripting.FileSystemObject")
                            ' Reads the size of the csv folder in bytes through a fresh
                            ' FileSystemObject and keeps it as a string for Val below.
                            d = fs.getfolder(_Application_StartupPath + "\Ars800V1\file\csv")
                            siz = d.size

                            txtdrv = fs.GetDriveName(tensou_folder_name)
                            fil = fs.Getdrive(txtdrv)

                            'フリースペース取得
                            Try
                                ' Formats the destination drive's free space to a string. If
                                ' reading it throws, the user is warned and the form closes.
                                remain_str = Format(fil.freespace)
                            Catch
                                deferr = MessageBox.Show("転送先ドライブの準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                If deferr = Windows.Forms.DialogResult.OK Then
                                    MdiParent.Close()
                                    Exit Sub
                                End If
                            End Try
                            ' Compares the two sizes as numbers. For example, a csv folder of 5000
                            ' bytes against 3000 free fails and closes the form. Only the csv
                            ' folder is counted, not the message, history or work files copied
                            ' later.
                            If Val(siz) > Val(remain_str) Then
                                deferr = MessageBox.Show("保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                                If deferr = Windows.Forms.DialogResult.OK Then
                                    MdiParent.Close()
                                    Exit Sub
                                End If
                            End If
                            'フィルコピー
                            If file_form(0) <> 0 Then
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\shoki_.txt", tensou_folder_name + "\shoki_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("初期設定ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            ' Slot 1 covers six files, copied in order: kojin, group, kogrp,
                            ' touch, timer and jouho. group_ and kogrp_ show the same error text.
                            If file_form(1) <> 0 Then
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\kojin_.txt", tensou_folder_name + "\kojin_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("個人情報登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\group_.txt", tensou_folder_name + "\group_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("グループ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\kogrp_.txt", tensou_folder_name + "\kogrp_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("グループ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\touch_.txt", tensou_folder_name + "\touch_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("ワンタッチ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\timer_.txt", tensou_folder_name + "\timer_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("タイマー通知登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\jouho_.txt", tensou_folder_name + "\jouho_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("情報別通知登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            If file_form(2) <> 0 Then
                                If System.IO.File.Exists(tensou_folder_name + "\messg_.txt") = True Then
                                    Try
                                        File.Delete(tensou_folder_name + "\messg_.txt")
                                    Catch ex As Exception
                                        deferr = MessageBox.Show("メッセージの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If deferr = Windows.Forms.DialogResult.OK Then
                                            MdiParent.Close()
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                                Try
                                    System.IO.File.Copy(_Application_StartupPath + "\Ars800V1\message\uLow\messg_.txt", tensou_folder_name + "\messg_.txt")
                                    ' message_uLow_filecopy runs inside the same Try, so an
                                    ' exception from it shows the same message-transfer error.
                                    message_uLow_filecopy(tensou_folder_name, 1)
                                Catch ex As Exception
                                    deferr = MessageBox.Show("メッセージの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            If file_form(3) <> 0 Then
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\pbell_.txt", tensou_folder_name + "\pbell_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("ポケベルデータファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            If file_form(4) <> 0 Then
                                Try
                                    FileCopy(_Application_StartupPath + "\Ars800V1\file\csv\mails_.txt", tensou_folder_name + "\mails_.txt")
                                Catch ex As Exception
                                    deferr = MessageBox.Show("メールデータファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If deferr = Windows.Forms.DialogResult.OK Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            ' Each of the three history files is copied only when it exists in the
                            ' rireki folder, so a missing one is skipped without a message.
                            If file_form(5) <> 0 Then
                                If File.Exists(_Application_StartupPath + "\Ars800V1\rireki\s_rrk_.txt") = True Then
                                    Try
                                        FileCopy(_Application_StartupPath + "\Ars800V1\rireki\s_rrk_.txt", tensou_folder_name + "\s_rrk_.txt")
                                    Catch ex As Exception
                                        deferr = MessageBox.Show("動作履歴ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If deferr = Windows.Forms.DialogResult.OK Then
                                            MdiParent.Close()
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                                If File.Exists(_Application_StartupPath + "\Ars800V1\rireki\t_rrk_.txt") = True Then
                                    Try
                                        FileCopy(_Application_StartupPath + "\Ars800V1\rireki\t_rrk_.txt", tensou_folder_name + "\t_rrk_.txt")
                                    Catch ex As Exception
                                        deferr = MessageBox.Show("通知履歴ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If deferr = Windows.Forms.DialogResult.OK Then
                                            MdiParent.Close()
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                                If File.Exists(_Application_StartupPath + "\Ars800V1\rireki\m_rrk_.txt") = True Then
                                    Try
                                        FileCopy(_Application_StartupPath + "\Ars800V1\rireki\m_rrk_.txt", tensou_folder_name + "\m_rrk_.txt")
                                    Catch ex As Exception
                                        deferr = MessageBox.Show("メール履歴ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If deferr = Windows.Forms.DialogResult.OK Then
                                            MdiParent.Close()
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                            End If
                            If file_form(6) <> 0 Then
                                ' Result files come from the work folder rather than csv.
                                ' ComboBox6 is cleared and used as the list of names to copy, so
                                ' its previous items are lost.
                                sors = _Application_StartupPath + "\work"
                                ComboBox6.Items.Clear()
                                'ファイル列挙
                                Dim files As String() = System.IO.Directory.GetFiles(sors, "*.txt")
                                For Each fnam In files
                                    ' Strips the folder and its backslash from the full path. For
                                    ' example, with sors C:\app\work (11 characters) and fnam
                                    ' C:\app\work\a.txt (17), j is 17 - 11 - 1 = 5 and Right keeps
                                    ' a.txt.
                                    j = Len(fnam)
                                    j = j - (sors.Length) - 1
                                    fnam = Microsoft.VisualBasic.Right(fnam, j)
                                    ComboBox6.Items.Add(fnam)
                                Next
                                j = 0
                                While j < ComboBox6.Items.Count
                                    fnam = ComboBox6.Items.Item(j)
                                    '既に存在する場合は消す
                                    If File.Exists(tensou_folder_name + "\" + fnam) = True Then
                                        File.Delete(tensou_folder_name + "\" + fnam)
                                    End If
                                    Try
                                        System.IO.File.Copy(sors + "\" + fnam, tensou_folder_name + "\" + fnam)
                                    Catch ex As Exception
                                        deferr = MessageBox.Show("通知結果ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If deferr = Windows.Forms.DialogResult.OK Then
                                            MdiParent.Close()
                                            Exit Sub
                                        End If
                                    End Try
                                    j = j + 1
                                End While
                                ' After copying, the work folder is cleared and recreated again so
                                ' that the next export starts empty, with End on failure as
                                ' before.
                                If Directory.Exists(_Application_StartupPath + "\work") = True Then
                                    If form1_dsp.delete_directory(_Application_StartupPath + "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                        End
                                    End If
                                End If
                                Do Until Directory.Exists(_Application_StartupPath + "\work") = False
                                Loop
                                Directory.CreateDirectory(_Application_StartupPath + "\work")
                            End If

                            'フロッピーならここ
                            fs = CreateObject("Scripting.FileSystemObject")
                            txtdrv = fs.GetDriveName(tensou_folder_name)
                            ' Polls until the destination drive reports ready again before the
                            ' completion message is shown. The user can retry or cancel while it
                            ' is not ready.
                            Do
                                drv = fs.GetDrive(txtdrv)
                                If drv.IsReady = False Then
                                    If MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Cancel Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End If
                            Loop While drv.IsReady = False
                            ' Shown once the drive reports ready. The If on its result does
                            ' nothing, and MdiParent is closed after the outer If.
                            buf = MessageBox.Show("ファイルの転送が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            If buf = Windows.Forms.DialogResult.OK Then
                            End If
                        Else
                            ' The destination drive was not ready at the first check, so nothing
                            ' was copied, and MdiParent still closes at the end.
                            buf = MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        End If
                    Catch ex As Exception
                        deferr = MessageBox.Show("アクセスが拒否されました。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        If deferr = Windows.Forms.DialogResult.OK Then
                        End If
                    End Try
                Else
                    buf = MessageBox.Show("転送先の指定がありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If buf = Windows.Forms.DialogResult.OK Then
                    End If
                End If
            Else
                ' Reached when any file_error entry was nonzero after Form54 closed, in which case
                ' nothing is copied.
                buf = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' Every path through the creation branch that has not already returned ends here and
            ' closes MdiParent.
            MdiParent.Close()
            Exit Sub
        Else
            ' No slot was set. After OK, the jump to pass1 skips the Close below, so the user can
            ' change the check boxes and press Button2 again.
            buf = MessageBox.Show("項目が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If buf = Windows.Forms.DialogResult.OK Then GoTo pass1
        End If
        ' Reached only when the warning above returns something other than OK.
        MdiParent.Close()
pass1:
    End Sub
End Class
