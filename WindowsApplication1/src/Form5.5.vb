' Builds the data files the user ticks on this form and copies them to a folder the user picks,
' then closes the MDI parent. Check boxes become flags in the shared file_select array. When LAN
' logging is on, Form107 is shown first and lan_result decides whether the two log items may be
' selected; Form95 runs before the work-folder item. The local xls and work folders are then
' rebuilt, file_form marks each item whose source data exists, and Form54 and Form130 run modally
' before any file_error entries are counted. With no errors, the destination drive is checked for
' readiness and space, each marked group is copied, and the drive is polled before completion is
' reported.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole create-and-transfer sequence in one pass. It relies on module-level state
    ''' declared elsewhere (lan_mode, lan_log, the file_* arrays, _Application_StartupPath,
    ''' g_pcsoft_ini, form1_dsp), so these must be ready before the button can be clicked. The
    ''' method ends in one of three ways: it closes the MDI parent, it jumps to Form5Delete and
    ''' leaves this form open for another try, or it calls End when a folder cannot be deleted.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The folder dialog is built here but only shown later, after file_error has been checked.
        ' The With block at the transfer stage then sets its description and root folder.
        Dim FolderBD As New System.Windows.Forms.FolderBrowserDialog

        ' FSO, OBJDR, DRV and drv_cap hold late-bound Scripting.FileSystemObject objects. Calls
        ' such as GetDrive, IsReady, Size and FreeSpace compile only because Option Strict is Off,
        ' and they are resolved at run time.
        Dim FSO As Object
        Dim OBJDRV As String
        Dim OBJDR As Object
        Dim DRV As Object
        Dim cnt As Integer
        Dim i As Integer
        Dim sDirPath As String
        Dim ftemp As String
        Dim syuturyoku As String
        Dim flen As Integer
        Dim drv_cap As Object


        '2023/08/23 変数定義 -------------------------------------------------------------------------------
        Dim result As System.Windows.Forms.DialogResult
        '----------------------------------------------------------------------------------------------------------
        shoki_file_xls = "shoki_.xlsx"                      '初期設定ファイル
        ' The names are written into shared variables on every click, before any dialog runs. The
        ' copy stage below builds both its source and destination paths from these same variables,
        ' so a renamed entry must still match the file in the local folder.
        kojin_file_xls = "kojin_.xlsx"                      '個人登録ファイル
        group_file_xls = "group_.xlsx"                      'グループ登録ファイル
        ko_grp_file_xls = "kogrp_.xlsx"                     '個人グループ登録ファイル
        onetouch_file_xls = "touch_.xlsx"                   'ワンタッチ登録ファイル
        timer_file_xls = "timer_.xlsx"                      'タイマー登録ファイル
        jouhou_file_xls = "jouho_.xlsx"                     '情報通知登録ファイル
        message_file_xls = "messg_.xlsx"                    'メッセージファイル
        pokebell_file_xls = "pbell_.xlsx"                   '元受信機ポケベルデータ
        mails_file_xls = "mails_.xlsx"                      'メールデータファイル

        kekka_list_xls = "kekka_list.xlsx"                  '通知結果一覧
        sousa_rireki_xls = "s_rrk_.xlsx"                    '動作履歴ファイル
        tsuuchi_rireki_xls = "t_rrk_.xlsx"                  '通知履歴一覧
        test_kekka_xls = "tst_k_.xlsx"                      '試験結果ファイル

        m_honnin_name_xls = "hon_name.xlsx"                 '送報テスト本人名称選択ファイル
        m_kaitou_name_xls = "kai_name.xlsx"                 '送報テスト海塔名称選択ファイル
        m_jouhou_name_xls = "jou_name.xlsx"                 '送報テスト情報名称選択ファイル
        m_gaid_name_xls = "gad_name.xlsx"                   '送報テストガイダンス名称選択ファイル
        m_test_name_xls = "tst_name.xlsx"                   '送報試験名称選択ファイル

        ' These shared arrays keep their contents between clicks, so they are zeroed first.
        ' Without this, an item chosen in an earlier run would be treated as requested again.
        Array.Clear(file_select, 0, file_select.Length)
        Array.Clear(file_form, 0, file_form.Length)
        Array.Clear(file_error, 0, file_error.Length)
        Array.Clear(file_count, 0, file_count.Length)
        file_cancel = 0
        ' Each check box maps to one slot of file_select, and 1 means requested. Slots 5 and 6 are
        ' set further down, and only once the LAN step allows them.
        If (CheckBox1.Checked = True) Then file_select(0) = 1
        If (CheckBox2.Checked = True) Then file_select(1) = 1
        If (CheckBox3.Checked = True) Then file_select(2) = 1
        ' One check box requests two items: slot 3 (pokebell_file_xls) and slot 4
        ' (mails_file_xls). For example, ticking CheckBox1 and CheckBox6 sets slots 0, 3 and 4,
        ' and the count below becomes 3.
        If (CheckBox6.Checked = True) Then
            file_select(3) = 1
            file_select(4) = 1
        End If

        'LAN設定されていれば通知結果一覧を自動で作成する-----------------------LAN対応 START
        If lan_mode <> 0 Then
            ' The LAN request runs only when lan_mode and lan_log are both nonzero and at least
            ' one of CheckBox4 and CheckBox5 is ticked. In every other case lan_result is never
            ' read in this method, because the condition further down short-circuits before
            ' reaching it.
            If lan_log <> 0 Then
                If (CheckBox4.Checked = True Or CheckBox5.Checked = True) Then
                    ' Slot 1 of app_koumoku_sel_rq is set for either box, and slots 7 and 6 are
                    ' added per box. All of this happens before Form107 is shown.
                    app_koumoku_sel_rq(1) = 1                                   '履歴
                    If CheckBox4.Checked = True Then
                        app_koumoku_sel_rq(7) = 1                               '通知結果
                    End If
                    If CheckBox5.Checked = True Then
                        app_koumoku_sel_rq(6) = 1                               '運用
                    End If
                    ' Form107 is shown modally and disposed as soon as it closes. lan_result is
                    ' read only after that, so the value it holds when the dialog returns picks
                    ' the branch below.
                    Dim frm107 As New Form107
                    Call frm107.ShowDialog()
                    Call frm107.Dispose()
                    ' There are three outcomes. The no-data code gives an information message, any
                    ' other nonzero value gives a read-failure warning, and zero shows nothing and
                    ' lets the log items go on. The wording depends on whether one box or both
                    ' were ticked.
                    If lan_result = &H251C Then                                 'データなし
                        If CheckBox4.Checked = True And CheckBox5.Checked = True Then
                            result = MessageBox.Show("通知結果・履歴ファイルはありませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            If result = DialogResult.OK Then
                            End If
                        ElseIf CheckBox4.Checked = True Then
                            result = MessageBox.Show("履歴ファイルはありませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            If result = DialogResult.OK Then
                            End If
                        ElseIf CheckBox5.Checked = True Then
                            result = MessageBox.Show("通知結果ファイルはありませんでした。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            If result = DialogResult.OK Then
                            End If
                        End If
                    ElseIf lan_result <> 0 Then                                 '＊＊＊読み取り失敗
                        If CheckBox4.Checked = True And CheckBox5.Checked = True Then
                            result = MessageBox.Show("通知結果・履歴ファイルを読取ることができませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                            End If
                        ElseIf CheckBox4.Checked = True Then
                            result = MessageBox.Show("履歴ファイルを読取ることができませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                            End If
                        ElseIf CheckBox5.Checked = True Then
                            result = MessageBox.Show("通知結果ファイルを読取ることができませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            If result = DialogResult.OK Then
                            End If
                        End If
                    End If
                End If
            End If
        End If
        'LAN設定されていれば通知結果一覧を自動で作成する-------------------LAN対応 MID
        If lan_mode = 0 OrElse lan_log = 0 OrElse ((CheckBox4.Checked = True Or CheckBox5.Checked = True) AndAlso lan_result = 0) Then
            If (CheckBox4.Checked = True) Then file_select(5) = 1
            If (CheckBox5.Checked = True) Then
                file_select(6) = 1
                'ワークフォルダが存在しなければならない-----------------------LAN対応 START
                Dim frm95 As New Form95
                ' Form95 runs modally before any folder is deleted or created. A nonzero cancel_rq
                ' after it closes abandons the click through Form5Delete, so no folder is touched.
                Call frm95.ShowDialog()
                Call frm95.Dispose()
                If cancel_rq <> 0 Then
                    GoTo Form5Delete
                End If
                'ワークフォルダが存在しなければならない
            End If
        End If
        'LAN設定されていれば通知結果一覧を自動で作成する-----------------------LAN対応 END

        cnt = 0
        ' With Option Strict Off, each nonzero element counts as True, so cnt is the number of
        ' requested slots. Any nonzero cnt enters the work branch.
        For i = 0 To file_select.Length - 1
            If file_select(i) Then cnt = cnt + 1
        Next i
        If cnt Then
            file_cancel = 0
            ' file_cancel is reset and folder_select is set before the dialogs that follow. This
            ' method does not read either value again.
            folder_select = 1

            ' The shared xls folder is rebuilt only when an item copied from it is requested
            ' (slots 0, 1, 3 or 4). Slot 2 copies from the message folder, and slots 5 and 6 copy
            ' from the history and work folders.
            If file_select(0) Or file_select(1) Or file_select(3) Or file_select(4) Then
                sDirPath = _Application_StartupPath & "\Ars800V1\file\xls"
                If System.IO.Directory.Exists(sDirPath) = True Then                                 ' 2016/08/20
                    ' delete_directory is given the configured retry count and interval. A False
                    ' result ends the whole application through End, so a partly deleted folder is
                    ' not reused.
                    If Not (form1_dsp.delete_directory(sDirPath, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval)) Then ' 2016 / 08 / 20
                        End                                                                         ' 2016 / 08 / 20 追加
                    End If                                                                          ' 2016 / 08 / 20 追加
                End If                                                                              ' 2016 / 08 / 20 追加
                ' The loop spins with no delay or timeout until the folder no longer exists, so
                ' CreateDirectory then makes a fresh, empty folder.
                Do While System.IO.Directory.Exists(sDirPath)
                Loop
                System.IO.Directory.CreateDirectory(sDirPath)
            End If

            ' file_form marks what the copy stage will transfer: 2 means requested with its
            ' preconditions met, and 0 means skipped. Slots 0, 1, 3 and 4 need no extra check
            ' here.
            If file_select(0) Then file_form(0) = 2
            If file_select(1) Then file_form(1) = 2
            If file_select(2) Then
                ' message_koumoku_chk is called for its effect on message_suu. A count of 0 means
                ' no message was chosen, and the click ends through Form5Delete before Form54 and
                ' Form130 are shown.
                Call message_koumoku_chk()
                If message_suu = 0 Then
                    result = MessageBox.Show("メッセージの選択がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    If result = DialogResult.OK Then
                        GoTo Form5Delete
                    End If
                Else
                    ' Slot 2 is marked, and message_folder_clr is called, only when at least one
                    ' message is chosen. Both happen ahead of Form54 and Form130.
                    file_form(2) = 2                                    '2012/01/27　ADD
                    Call message_folder_clr()
                End If
            End If
            If file_select(3) Then file_form(3) = 2
            If file_select(4) Then file_form(4) = 2

            ' History is accepted when at least one of heiko.txt, arslog.txt and maillog.txt
            ' exists in the rireki folder. file_ari counts them from 0 to 3, and any nonzero count
            ' marks slot 5. If none is present, the click ends at Form5Delete.
            If file_select(5) Then
                Dim file_ari As Byte

                file_ari = 0
                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\heiko.txt") Then
                    file_ari = file_ari + 1
                End If
                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\arslog.txt") Then
                    file_ari = file_ari + 1
                End If
                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\maillog.txt") Then
                    file_ari = file_ari + 1
                End If
                If file_ari Then
                    file_form(5) = 2
                Else
                    result = MessageBox.Show("履歴ファイルはありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    If result = DialogResult.OK Then
                        GoTo Form5Delete
                    End If
                End If
            End If

            '######################################################################################################################################################
            'LAN設定された場合--------------------------------------------------------------------------------------------------------------------LAN対応 START
            If file_select(6) Then
                ' The work folder is rebuilt the same way as the xls folder: a retried delete, End
                ' on failure, a wait until it is gone, then an empty create. The copy stage later
                ' transfers every .xlsx file found in it.
                sDirPath = _Application_StartupPath & "\work"
                If System.IO.Directory.Exists(sDirPath) = True Then                                 ' 2016/08/20
                    If Not (form1_dsp.delete_directory(sDirPath, g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval)) Then ' 2016 / 08 / 20
                        End                                                                         ' 2016 / 08 / 20 追加
                    End If                                                                          ' 2016 / 08 / 20 追加
                End If                                                                              ' 2016 / 08 / 20 追加
                Do While System.IO.Directory.Exists(sDirPath)
                Loop
                System.IO.Directory.CreateDirectory(sDirPath)

                ' Slot 6 needs index.txt or, failing that, test_a.txt in the kekka folder. If
                ' neither exists, a warning is shown and the click ends at Form5Delete, and the
                ' freshly emptied work folder stays in place.
                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\kekka\index.txt") Then
                    file_form(6) = 2
                Else
                    If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\kekka\test_a.txt") Then
                        file_form(6) = 2
                    Else
                        result = MessageBox.Show("通知結果ファイルがありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        If result = DialogResult.OK Then
                            GoTo Form5Delete
                        End If
                    End If

                End If
            End If
            'LAN設定された場合--------------------------------------------------------------------------------------------------------------------LAN対応 MID
            '######################################################################################################################################################

            excel_error = 0
            ' excel_error is cleared just before Form54 and Form130, which run strictly one after
            ' the other. file_error is counted only after both have closed, and excel_error is
            ' looked at only on the error path.
            Dim frm54 As New Form54
            frm54.ShowDialog()
            frm54.Dispose()

            Dim frm130 As New Form130
            Call frm130.ShowDialog()
            Call frm130.Dispose()

            cnt = 0
            ' Any nonzero file_error element sends the click to the error branch. When all are
            ' zero, the transfer stage runs.
            For i = 0 To file_error.Length - 1
                If file_error(i) Then cnt = cnt + 1
            Next i
            If cnt = 0 Then
                result = MessageBox.Show("ファイルの作成が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                ' Clearing tensou_folder_name means an empty pick cannot fall back on a
                ' destination from an earlier click.
                tensou_folder_name = ""                                     '2023/04/05 第一引数にカレントディレクトリを入れないことで、次は前のパスをデフォルトで降り直す
                With FolderBD
                    .Description = "フォルダを指定してください。"
                    ' The dialog is rooted at the desktop. Cancelling it closes the MDI parent and
                    ' exits, so the created files stay only in the local folders.
                    .RootFolder = System.Environment.SpecialFolder.Desktop
                    If .ShowDialog(Me) = DialogResult.OK Then
                        tensou_folder_name = .SelectedPath
                    Else
                        Me.MdiParent.Close()
                        Exit Sub
                    End If

                    ' The empty-name check protects the late-bound drive calls, which need a path
                    ' to take the drive name from.
                    If tensou_folder_name <> "" Then
                        ' GetDriveName takes the drive part of the chosen path, for example D:
                        ' from D:\out. IsReady on that drive decides whether any copying is tried
                        ' at all; if the drive is not ready, a message is shown and the method
                        ' goes on to close the MDI parent with nothing transferred.
                        FSO = CreateObject("Scripting.FileSystemObject")
                        OBJDRV = FSO.GetDriveName(tensou_folder_name)
                        DRV = FSO.GetDrive(OBJDRV)
                        If DRV.IsReady = True Then
                            FSO = CreateObject("Scripting.FileSystemObject")
                            OBJDR = FSO.getfolder(_Application_StartupPath & "\Ars800V1\file\xls")
                            ' Folder.Size gives the total bytes under the xls folder. It is stored
                            ' in a String, which Option Strict Off allows, and turned back into a
                            ' number with Val for the space check.
                            syuturyoku = OBJDR.size
                            OBJDRV = FSO.GetDriveName(tensou_folder_name)       '転送先を取得する
                            drv_cap = FSO.Getdrive(OBJDRV)                      '転送先のドライブを取得する 151022
                            ' Reading FreeSpace can throw if the drive stops being ready after the
                            ' IsReady check. The Catch reports the drive as not ready, closes the
                            ' MDI parent and exits.
                            Try
                                ftemp = Format(drv_cap.freespace, "") '2007/03/29 ドライブの空き容量を読み込む
                            Catch
                                Dim result_frm_kako As DialogResult                                                                                                         '2019/01/24 追加
                                result_frm_kako = MessageBox.Show("転送先ドライブの準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)      '2019/01/24 追加
                                If result_frm_kako = DialogResult.OK Then                                                                                                   '2019/01/24 追加
                                    MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                    Exit Sub                                                                                                                                '2019/01/24 追加
                                End If                                                                                                                                      '2019/01/24 追加
                            End Try
                            ' Val turns both strings back into numbers. Example: a 5000000-byte
                            ' xls folder against 4000000 bytes free gives 5000000 > 4000000, so
                            ' the out-of-space message is shown and nothing is copied. Equal sizes
                            ' pass.
                            If Val(syuturyoku) > Val(ftemp) Then
                                Dim result5 As DialogResult
                                result5 = MessageBox.Show("保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                If result5 = DialogResult.OK Then
                                    MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                    Exit Sub
                                End If
                            End If
                            ' Every copy block follows the same pattern. It copies from the local
                            ' folder to the same file name in the destination; on any exception it
                            ' shows an error, closes the MDI parent and exits. Files copied before
                            ' a failure remain in the destination.
                            If file_form(0) Then
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & shoki_file_xls, tensou_folder_name & "\" & shoki_file_xls)
                                Catch ex As Exception
                                    Dim result1 As DialogResult
                                    result1 = MessageBox.Show("初期設定ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result1 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            ' Slot 1 transfers six files in a fixed order: kojin, group, kogrp,
                            ' touch, timer and jouho. The first failure stops the rest, so a
                            ' partial set can remain in the destination.
                            If file_form(1) Then
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & kojin_file_xls, tensou_folder_name & "\" & kojin_file_xls)
                                Catch ex As Exception
                                    Dim result19 As DialogResult
                                    result19 = MessageBox.Show("個人情報ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result19 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & group_file_xls, tensou_folder_name & "\" & group_file_xls)
                                Catch ex As Exception
                                    Dim result2 As DialogResult
                                    result2 = MessageBox.Show("グループ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result2 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & ko_grp_file_xls, tensou_folder_name & "\" & ko_grp_file_xls)
                                Catch ex As Exception
                                    Dim result2 As DialogResult
                                    result2 = MessageBox.Show("グループ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result2 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & onetouch_file_xls, tensou_folder_name & "\" & onetouch_file_xls)
                                Catch ex As Exception
                                    Dim result3 As DialogResult
                                    result3 = MessageBox.Show("ワンタッチ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result3 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & timer_file_xls, tensou_folder_name & "\" & timer_file_xls)
                                Catch ex As Exception
                                    Dim result4 As DialogResult
                                    result4 = MessageBox.Show("タイマー登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result4 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & jouhou_file_xls, tensou_folder_name & "\" & jouhou_file_xls)
                                Catch ex As Exception
                                    Dim result4 As DialogResult
                                    result4 = MessageBox.Show("情報別通知登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result4 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                            End If

                            '2012/01/27　s
                            If file_form(2) Then
                                'send folderにメッセージファイルが存在する場合は一度削除する
                                If System.IO.File.Exists(tensou_folder_name & "\" & message_file_xls) Then
                                    ' System.IO.File.Copy with two arguments throws when the
                                    ' target exists, so an earlier message file in the destination
                                    ' is deleted first. A failed delete is reported as a failed
                                    ' message transfer.
                                    Try
                                        System.IO.File.Delete(tensou_folder_name & "\" & message_file_xls)
                                    Catch ex As Exception
                                        Dim result5 As DialogResult
                                        result5 = MessageBox.Show("メッセージの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If result5 = DialogResult.OK Then
                                            MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                                Try
                                    System.IO.File.Copy(_Application_StartupPath & "\Ars800V1\message\uLow\" & message_file_xls, tensou_folder_name & "\" & message_file_xls)
                                    Call message_uLow_filecopy(tensou_folder_name, 2)
                                Catch ex As Exception
                                    Dim result5 As DialogResult
                                    result5 = MessageBox.Show("メッセージの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result5 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            '2012/01/27　e

                            If file_form(3) Then
                                ' In this method slots 3 and 4 are set only together, by
                                ' CheckBox6, so both of these files are transferred or neither is.
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & pokebell_file_xls, tensou_folder_name & "\" & pokebell_file_xls)
                                Catch ex As Exception
                                    Dim result6 As DialogResult
                                    result6 = MessageBox.Show("ポケベルデータファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result6 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            If file_form(4) Then
                                Try
                                    FileCopy(_Application_StartupPath & "\Ars800V1\file\xls\" & mails_file_xls, tensou_folder_name & "\" & mails_file_xls)
                                Catch ex As Exception
                                    Dim result7 As DialogResult
                                    result7 = MessageBox.Show("メールデータファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    If result7 = DialogResult.OK Then
                                        MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                        Exit Sub
                                    End If
                                End Try
                            End If
                            If file_form(5) Then
                                ' The history files are copied from the rireki folder as
                                ' s_rrk_.txt, t_rrk_.txt and m_rrk_.txt. Each is copied only if it
                                ' exists, so a missing one is skipped without a message, while a
                                ' copy that throws ends the method.
                                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\s_rrk_.txt") Then
                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\rireki\s_rrk_.txt", tensou_folder_name & "\s_rrk_.txt")
                                    Catch ex As Exception
                                        Dim result8 As DialogResult
                                        result8 = MessageBox.Show("動作履歴ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If result8 = DialogResult.OK Then
                                            MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\t_rrk_.txt") Then
                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\rireki\t_rrk_.txt", tensou_folder_name & "\t_rrk_.txt")
                                    Catch ex As Exception
                                        Dim result9 As DialogResult
                                        result9 = MessageBox.Show("通知履歴ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If result9 = DialogResult.OK Then
                                            MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                                If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\m_rrk_.txt") Then
                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\rireki\m_rrk_.txt", tensou_folder_name & "\m_rrk_.txt")
                                    Catch ex As Exception
                                        Dim result10 As DialogResult
                                        result10 = MessageBox.Show("メール履歴ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If result10 = DialogResult.OK Then
                                            MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                            Exit Sub
                                        End If
                                    End Try
                                End If
                            End If
                            'LAN対応 START---------------------------------------------------------------------------------------------------------------------------
                            If file_form(6) Then
                                Dim aryfilename() As String
                                Dim folder As String


                                folder = _Application_StartupPath & "\work"
                                ' ComboBox6 serves as the list of work-folder file names. It is
                                ' cleared first so that names from an earlier run are not copied
                                ' again.
                                ComboBox6.Items.Clear()
                                ' GetFiles returns the full paths of the .xlsx files directly in
                                ' the work folder, without searching subfolders.
                                aryfilename = IO.Directory.GetFiles(folder, "*.xlsx")                                               '2021/08/12 拡張子をcsvからxlsxへ変更
                                For Each f_name In aryfilename
                                    ftemp = f_name
                                    flen = Len(ftemp)
                                    ' The folder length plus one for the separator is taken off to
                                    ' leave the bare name. Example: folder C:\App\work (11
                                    ' characters) and file C:\App\work\a.xlsx (18 characters) give
                                    ' 18 - 11 - 1 = 6, and Right returns a.xlsx.
                                    flen = flen - folder.Length - 1
                                    ftemp = VB.Right(ftemp, flen)
                                    ComboBox6.Items.Add(ftemp)
                                Next

                                '----------------------------------------------------------------------------------------------------------------------------------------
                                '2021/08/12 通知結果ファイルのコピーで使用
                                '拡張子が同一でもファイル名の違うxlsxファイルをコピーせずにSD渡ししてた問題を解決
                                '----------------------------------------------------------------------------------------------------------------------------------------
                                For ii = 0 To ComboBox6.Items.Count - 1
                                    ' Each list entry is a bare file name, used to build both the
                                    ' source path in the work folder and the destination path.
                                    ftemp = ComboBox6.Items(ii)

                                    ' Every listed file is copied whatever its name. An existing
                                    ' destination copy is deleted first because File.Copy without
                                    ' an overwrite flag throws when the target exists.
                                    If (System.IO.File.Exists(tensou_folder_name & "\" & ftemp)) Then
                                        Try
                                            System.IO.File.Delete(tensou_folder_name & "\" & ftemp)
                                        Catch ex As Exception
                                            Dim result18 As DialogResult
                                            result18 = MessageBox.Show("通知結果ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            If result18 = DialogResult.OK Then
                                                MdiParent.Close()
                                                Exit Sub
                                            End If
                                        End Try
                                    End If

                                    Try
                                        ' A failed copy stops the loop at that file, and files
                                        ' earlier in the list remain in the destination.
                                        System.IO.File.Copy(folder & "\" & ftemp, tensou_folder_name & "\" & ftemp)
                                    Catch ex As Exception
                                        Dim result17 As DialogResult
                                        result17 = MessageBox.Show("通知結果ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        If result17 = DialogResult.OK Then
                                            MdiParent.Close()                                                                                                                       '2019/01/24 追加
                                            Exit Sub
                                        End If
                                    End Try
                                Next ii


                            End If
                            'LAN対応 END-----------------------------------------------------------------------------------------------------------------------------
                            FSO = CreateObject("Scripting.FileSystemObject")
                            ' A fresh FileSystemObject and drive name are taken for the final
                            ' readiness wait.
                            OBJDRV = FSO.GetDriveName(tensou_folder_name)
                            ' Polls the destination drive until it reports ready again after the
                            ' copies, and only then shows the completion message. The user can
                            ' retry or cancel while it is not ready.
                            Do
                                ' GetDrive is called again on each pass so that IsReady reflects
                                ' the drive's current state. Retry repeats the test, and Cancel
                                ' closes the MDI parent without the completion message.
                                DRV = FSO.GetDrive(OBJDRV)
                                If DRV.IsReady = False Then
                                    result = MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.RetryCancel, MessageBoxIcon.Asterisk)
                                    If result = DialogResult.Cancel Then
                                        MdiParent.Close()
                                        Exit Sub
                                    End If
                                End If
                            Loop While DRV.IsReady = False

                            '------------------------------------------------------------------'2019/01/23 追加 From
                            Dim result_frm As DialogResult
                            ' This is reached only after every marked group has copied without an
                            ' exception and the drive reports ready. Afterwards the method falls
                            ' through to close the MDI parent.
                            result_frm = MessageBox.Show("ファイルの転送が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            If result_frm = DialogResult.OK Then
                            End If
                            '------------------------------------------------------------------'2019/01/23 追加　To
                        Else
                            ' The drive was not ready at the start, so nothing is copied. After
                            ' the message, the method goes on to the MDI parent close below.
                            result = MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                            If result = DialogResult.OK Then
                            End If
                        End If
                    Else
                        ' This is reached only when the dialog returns OK with an empty
                        ' SelectedPath. Nothing is copied, and the method then closes the MDI
                        ' parent.
                        result = MessageBox.Show("転送先の指定がありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)       '2021/04/19
                        If result = DialogResult.OK Then                            '2021/04/19
                        End If                                                      '2021/04/19
                    End If
                End With

            Else
                ' With Option Strict Off, excel_error = False holds when excel_error is 0. So this
                ' general message appears only when file_error is set and excel_error is still 0;
                ' a nonzero excel_error shows nothing here.
                If excel_error = False Then
                    result = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If

            ' The success path and the creation-error path both close the MDI parent here.
            MdiParent.Close()
        Else
            ' With no item selected, the warning is shown and the click ends at Form5Delete. This
            ' form stays open so the user can tick items and try again.
            result = MessageBox.Show("項目が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If result = DialogResult.OK Then
                GoTo Form5Delete
            End If
        End If

        ' A second Close is tried only if the parent still exists and is not disposed, so reaching
        ' this line after the Close above does not act on a disposed parent.
        If MdiParent IsNot Nothing AndAlso Not MdiParent.IsDisposed Then MdiParent.Close()
' Each GoTo Form5Delete jumps past both Close calls, so those early exits leave this form and its
' MDI parent open.
Form5Delete:
    End Sub
End Class
