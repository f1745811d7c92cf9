' Validates the data groups ticked on Form5, rebuilds a work folder under the startup path through
' the Form25 and Form54 dialogs, and copies the results into a folder the user picks. The checkbox
' tests call checker functions and record each accepted group in the shared file_select array.
' Later stages then run in order: file_form flags, Form54, an error count over file_error, a drive
' and free-space check, and one transfer block per group. Each transfer block branches on
' version_sel: 1 or more writes .lzh archives into ARSDAT, otherwise plain text files go into
' ARSDAT\ENV or ARSDAT\ONGEN. Validation failures jump to GoToLabel and leave Form5 open, while
' completion and most transfer errors close the MDI parent.
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole export in one pass. Every GoTo GoToLabel skips the MdiParent.Close() at the
    ''' end, so a rejected run can be corrected and retried on the same form. Paths that reach the
    ''' end, or that hit a transfer error, close the parent instead.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim i As Integer
        Dim j As Integer
        ' file_jyougen_1 receives the work folder's total size and file_jyougen_2 the
        ' destination's free space, both as text; the capacity check compares them numerically
        ' through Val.
        Dim file_jyougen_1 As String
        Dim file_jyougen_2 As String
        ' The folder dialog is created up front but shown only after Form54 finishes with no
        ' recorded errors.
        Dim hozon_daialog As FolderBrowserDialog = New FolderBrowserDialog()

        ' Resets the per-click state so flags from an earlier attempt cannot carry into this run;
        ' file_cancel is cleared too, so only the Form25 dialog shown in this run can cancel it.
        Array.Clear(file_select, 0, file_select.Length) '(Array専用IF)
        Array.Clear(file_form, 0, file_form.Length) '(Array専用IF)
        Array.Clear(file_error, 0, file_error.Length) '(Array専用IF)
        Array.Clear(file_count, 0, file_count.Length) '(Array専用IF)
        file_cancel = 0

        ' All three checks below must pass before group 0 is marked. An OK-only message box
        ' returns OK even when dismissed with Esc or the close button, so each failing check
        ' always takes its GoTo and stops the run.
        If CheckBox1.Checked = True Then
            ' The error needs chakuin_settei_chk nonzero and kaisen_c_chk zero; when
            ' chakuin_settei_chk returns zero, the line-type check is not made at all.
            If chakuin_settei_chk() <> 0 Then
                If kaisen_c_chk() = 0 Then
                    Select Case MessageBox.Show("回線種別選択で着信使用する回線を設定してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Case DialogResult.OK
                            GoTo GoToLabel
                    End Select
                End If
            End If

            ' Here a zero result is the failing case, unlike test_hassin_chk below, where any
            ' nonzero result fails.
            If remote_id_chk() = 0 Then
                Select Case MessageBox.Show("回線種別選択でリモコン使用する回線があります。　リモコンＩＤの設定を確認してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Case DialogResult.OK
                        GoTo GoToLabel
                End Select
            End If

            If test_hassin_chk() <> 0 Then
                Select Case MessageBox.Show("テスト発信する回線種別の設定を確認してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Case DialogResult.OK
                        GoTo GoToLabel
                End Select

            End If
            ' Reached only when none of the three checks jumped away.
            file_select(0) = 1
        End If
        ' The checks inside the inner If run only when CheckBox1 is also ticked; the
        ' one_jouhou_chk check applies whether or not it is.
        If CheckBox2.Checked = True Then
            If CheckBox1.Checked = True Then
                ' The error needs four results at once: tsuuch_pre_msg_chk zero, and
                ' chakuin_settei_chk, chakuin_pre_msg_chk and one_msg_chk all nonzero. The nesting
                ' means a later checker is not even called once an earlier condition fails.
                If tsuuch_pre_msg_chk() = 0 Then
                    If chakuin_settei_chk() <> 0 Then
                        If chakuin_pre_msg_chk() <> 0 Then
                            If one_msg_chk() <> 0 Then
                                Select Case MessageBox.Show("ワンタッチ登録の着信情報で <<本人確認メッセージ使用>> に通知ＣＨの参照があります。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Case DialogResult.OK
                                        GoTo GoToLabel
                                End Select
                            End If
                        End If
                    End If
                End If
                ' A zero from kojin_naisen_sitei_chk is the failing result and stops the run.
                If kojin_naisen_sitei_chk() = 0 Then
                    Select Case MessageBox.Show("個人情報の登録で内線使用があります。回線種別設定を確認してください。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Case DialogResult.OK
                            GoTo GoToLabel
                    End Select
                End If


            End If

            If one_jouhou_chk() <> 0 Then
                Select Case MessageBox.Show("ワンタッチ登録の着信情報で <<情報メッセージ>> に通知ＣＨの参照があります。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Case DialogResult.OK
                        GoTo GoToLabel
                End Select
            End If

            If CheckBox6.Checked = True Then

            End If

            file_select(1) = 1
        End If

        ' CheckBox3 is not validated here; its message selection is checked later, after the work
        ' folder has been rebuilt.
        If CheckBox3.Checked = True Then
            file_select(2) = 1
        End If

        ' Pager and mail checks share one return-code scheme. 1 stops with an error, 2 shows a
        ' caution and continues, 3 (mail checks only) stops with a "mail settings not registered"
        ' error, and any other value passes silently. For example, tsuuch_onerec_pokt_chk
        ' returning 2 shows the caution box and flow moves on to the CheckBox2 checks.
        If CheckBox6.Checked = True Then

            If CheckBox1.Checked = True Then
                Select Case tsuuch_onerec_pokt_chk()
                    Case 1
                        Select Case MessageBox.Show("通知設定のワンタッチ録音登録の中に未登録のポケベルデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                    Case 2
                        Select Case MessageBox.Show("通知設定のワンタッチ録音登録の中に未登録のポケベルデータを参照設定しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Case DialogResult.OK
                        End Select
                End Select
            End If

            If CheckBox2.Checked = True Then
                Select Case 0
                    Case 1
                        Select Case MessageBox.Show("情報別登録の中に未登録のポケベルデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                End Select

                ' Same mapping as above: only 1 stops the run, and 2 only warns.
                Select Case one_pokebell_chk()
                    Case 1
                        Select Case MessageBox.Show("ワンタッチ登録の中に未登録のポケベルデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                    Case 2
                        Select Case MessageBox.Show("ワンタッチ登録の中に未登録のポケベルデータを参照設定しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Case DialogResult.OK
                        End Select
                End Select
            End If
            ' Index 3 is set after the pager checks but before the mail checks, so a mail failure
            ' leaves it at 1. Nothing reads it on that path, because the run ends through the GoTo
            ' and the next click clears the array.
            file_select(3) = 1

            If CheckBox1.Checked = True Then
                ' Unlike the pager checks, a return of 3 here also stops the run.
                Select Case tsuuch_onerec_mail_chk()
                    Case 1
                        Select Case MessageBox.Show("通知設定　ワンタッチ録音登録の中に未登録のメールデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                    Case 3
                        Select Case MessageBox.Show("メール設定が登録されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                End Select
            End If

            If CheckBox2.Checked = True Then
                Select Case 0
                    Case 1
                        Select Case MessageBox.Show("情報別登録の中に未登録のメールデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                    Case 3
                        Select Case MessageBox.Show("メール設定が登録されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                End Select

                ' one_mail_chk is the only check here that handles all three codes: 1 and 3 stop
                ' the run, and 2 only cautions.
                Select Case one_mail_chk()
                    Case 1
                        Select Case MessageBox.Show("ワンタッチ登録の中に未登録のメールデータを通知対象に設定しています。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                    Case 2
                        Select Case MessageBox.Show("ワンタッチ登録の中に未登録のメールデータを参照設定しています。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Case DialogResult.OK

                        End Select
                    Case 3
                        Select Case MessageBox.Show("メール設定が登録されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                                GoTo GoToLabel
                        End Select
                End Select
            End If

            ' Reached only when every pager and mail check passed. Indexes 3 and 4 are therefore
            ' always set together, which is why the later stage tests only index 3.
            file_select(4) = 1
        End If

        ' CheckBox4 and CheckBox5 pass without any check here, but both stop the run with a
        ' warning further down, after the work folder has already been rebuilt.
        If CheckBox4.Checked = True Then
            file_select(5) = 1
        End If

        If CheckBox5.Checked = True Then
            file_select(6) = 1
        End If

        ' Counts the marked groups. For example, ticking CheckBox1 and CheckBox3 sets indexes 0
        ' and 2, so j becomes 2 and the run continues; j = 0 leads to the "no item selected"
        ' warning.
        j = 0
        For i = 0 To file_select.Length - 1
            If file_select(i) <> 0 Then
                j = j + 1
            End If
        Next

        If j <> 0 Then

            ' Form25 is shown modally before any file is touched. It is disposed straight away,
            ' because a form shown with ShowDialog is not disposed when it closes.
            Dim Form25 As New Form25()
            Form25.ShowDialog()
            Form25.Dispose()

            ' A nonzero file_cancel left after the dialog closes ends the run with Form5 still
            ' open.
            If file_cancel <> 0 Then
                GoTo GoToLabel
            End If

            ' The shared folder_select flag is set to 1 only after the user has got past Form25.
            folder_select = 1
            ' Removes the old work folder, using the retry count and interval from g_pcsoft_ini.
            ' If delete_directory returns False, the End statement terminates the whole
            ' application at once without running the rest of this handler.
            If Directory.Exists(_Application_StartupPath & "\Ars800V1\file\ars") Then
                If form1_dsp.delete_directory(_Application_StartupPath & "\Ars800V1\file\ars", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                    End
                End If
            End If

            ' This loop has no wait inside it; it repeats until Directory.Exists turns false, so
            ' CreateDirectory below starts from an empty tree. The handler does not return until
            ' the old folder is gone.
            Do

            Loop While Directory.Exists(_Application_StartupPath & "\Ars800V1\file\ars") 'フォルダの消去完了確認

            Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars")

            ' The transfer stage tests each file_form entry only for nonzero, so the value 3
            ' written here simply marks a group for output.
            If file_select(0) <> 0 Then
                file_form(0) = 3
            End If

            If file_select(1) <> 0 Then
                file_form(1) = 3
            End If

            If file_select(2) <> 0 Then
                ' message_suu is read right after message_koumoku_chk runs. A zero stops the run
                ' with Form5 open and leaves the freshly created, empty work folder in place.
                message_koumoku_chk()
                If message_suu = 0 Then
                    Select Case MessageBox.Show("メッセージの選択がありません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Case DialogResult.OK
                            GoTo GoToLabel
                    End Select
                Else
                    file_form(2) = 3
                    ' message_folder_clr is called only when at least one message is selected.
                    message_folder_clr()
                End If

            End If

            ' One selection sets both entries because pager and mail data go through the same
            ' transfer block, which tests entry 3 or entry 4.
            If file_select(3) <> 0 Then
                file_form(3) = 3
                file_form(4) = 3
            End If

            ' Groups 5 and 6 get their file_form flag and then stop the run with a "cannot be
            ' created" warning before Form54 is shown. Ticking CheckBox4 or CheckBox5 therefore
            ' produces no output at all, even alongside other groups.
            If file_select(5) <> 0 Then
                file_form(5) = 3
                Select Case MessageBox.Show("履歴ファイルは作成できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        GoTo GoToLabel
                End Select

            End If


            If file_select(6) <> 0 Then
                file_form(6) = 3
                Select Case MessageBox.Show("通知結果ファイルは作成できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Case DialogResult.OK
                        GoTo GoToLabel
                End Select
            End If


            ' The outcome of Form54 is read afterwards through the shared file_error array.
            Dim form54 As New Form54()
            form54.ShowDialog()
            form54.Dispose()

            ' Any nonzero file_error entry counts as a failure and leads to the "could not create
            ' file" error, after which the parent is closed at the end.
            j = 0
            For i = 0 To file_error.Length - 1
                If file_error(i) <> 0 Then
                    j = j + 1

                End If
            Next

            If j = 0 Then
                Dim h1 As DialogResult = MessageBox.Show("ファイルの作成が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Cleared first so that the empty-path test below reflects only what this dialog
                ' returns.
                tensou_folder_name = ""
                hozon_daialog.Description = "フォルダを指定してください。"
                hozon_daialog.RootFolder = Environment.SpecialFolder.Desktop
                ' Cancelling the folder dialog closes the MDI parent and returns; the generated
                ' files stay in the work folder.
                If hozon_daialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    tensou_folder_name = hozon_daialog.SelectedPath
                    Dim objFso As Object
                    Dim objDrv As Object
                    Dim cp_name As String
                    Dim h2 As DialogResult
                    If tensou_folder_name <> "" Then

                        ' The FileSystemObject is used late-bound, which Option Strict Off allows.
                        ' GetDriveName takes the drive part of the path, for example "E:" from
                        ' "E:\backup", and GetDrive turns that into the drive object whose IsReady
                        ' is tested.
                        objFso = CreateObject("Scripting.FileSystemObject")
                        cp_name = objFso.GetDriveName(tensou_folder_name)
                        objDrv = objFso.GetDrive(cp_name)
                        ' A drive that is not ready here goes to the "drive not ready" message,
                        ' and the parent is then closed at the end without copying anything.
                        If objDrv.IsReady = True Then
                            Dim objFso2 As Object = CreateObject("Scripting.FileSystemObject")
                            ' Folder.Size is the total size of every file under the work folder,
                            ' subfolders included; it is converted to text on assignment.
                            file_jyougen_1 = objFso2.getfolder(_Application_StartupPath & "\Ars800V1\file\ars").size
                            'ここからフォルダーの残量チェック
                            cp_name = objFso2.GetDriveName(tensou_folder_name)
                            objDrv = objFso2.Getdrive(cp_name)
                            Try
                                ' Reading FreeSpace is wrapped in Try because it can throw when
                                ' the drive stops being available after the IsReady test; the
                                ' Catch closes the parent.
                                file_jyougen_2 = Format(objDrv.freespace, "")
                            Catch
                                h2 = MessageBox.Show("転送先ドライブの準備ができていません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Select Case h2
                                    Case DialogResult.OK
                                        MdiParent.Close()
                                        Return
                                End Select
                            End Try

                            ' The empty Then branch is the pass case. For example, a work folder
                            ' of 1,457,664 bytes against 1,200,000 bytes free compares false, so
                            ' the "no memory capacity" message is shown and the parent is closed.
                            ' Val of an empty string gives 0.
                            If Val(file_jyougen_1) <= Val(file_jyougen_2) Then
                            Else
                                Dim h3 As DialogResult
                                h3 = MessageBox.Show("保存するメモリー容量がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                Select Case h3
                                    Case DialogResult.OK
                                        MdiParent.Close()
                                        Return
                                End Select
                            End If
                            ' Group 0 and the three groups after it follow one pattern:
                            ' version_sel of 1 or more builds .lzh archives in ARSDAT from work
                            ' subfolders, and any lower value copies text files into ARSDAT\ENV or
                            ' ARSDAT\ONGEN.
                            If file_form(0) <> 0 Then
                                If version_sel >= 1 Then
                                    Try
                                        ' Directory.CreateDirectory does not throw when the folder
                                        ' already exists, so this call needs no existence test.
                                        Directory.CreateDirectory(tensou_folder_name & "\ARSDAT")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select
                                    End Try

                                    Try
                                        ' f18.file_compress is passed the destination .lzh path
                                        ' first and the source work subfolder second. Any
                                        ' exception shows "could not save" and closes the parent.
                                        f18.file_compress(tensou_folder_name & "\ARSDAT\shoki_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars\shoki_a")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try
                                    ' ars800.ini is seeded from the app_file copy only when it is
                                    ' missing, so an existing ini is never replaced here.
                                    If File.Exists(_Application_StartupPath & "\Ars800V1\ars800.ini") = False Then
                                        File.Copy(_Application_StartupPath & "\app_file\ars800.ini", _Application_StartupPath & "\Ars800V1\ars800.ini", True)
                                    End If

                                    Try
                                        ' A failure here falls into the empty Catch, so the
                                        ' transfer goes on without the ini at the destination.
                                        FileCopy(_Application_StartupPath & "\Ars800V1\ars800.ini", tensou_folder_name & "\ARSDAT\ars800.ini")
                                    Catch ex As Exception

                                    End Try


                                Else


                                    ' Creating ENV also creates ARSDAT when that is missing.
                                    If Directory.Exists(tensou_folder_name & "\ARSDAT\ENV") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT\ENV")

                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    End If
                                    Try
                                        ' Each copy failure shows a message naming the file and
                                        ' closes the parent. Files already copied before the
                                        ' failure remain at the destination.
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a.txt", tensou_folder_name & "\ARSDAT\ENV\shoki_a.txt")

                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("初期設定ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select
                                    End Try

                                End If

                            End If
                            ' Group 1 either builds tuuch_a.lzh or copies five text files into
                            ' ENV.
                            If file_form(1) <> 0 Then
                                If version_sel >= 1 Then
                                    If Directory.Exists(tensou_folder_name & "\ARSDAT") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT")
                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    End If


                                    Try
                                        f18.file_compress(tensou_folder_name & "\ARSDAT\tuuch_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars\tuuch_a")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try
                                Else


                                    If Directory.Exists(tensou_folder_name & "\ARSDAT\ENV") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT\ENV")
                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    End If

                                    Try
                                        ' The five files are copied in a fixed order, and a
                                        ' failure at any one skips all later copies.
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\kojin_a.txt", tensou_folder_name & "\ARSDAT\ENV\kojin_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("個人情報ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select


                                    End Try

                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\group_a.txt", tensou_folder_name & "\ARSDAT\ENV\group_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("グループ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try

                                    Try
                                        ' A failure with kogrp_a.txt shows the same
                                        ' group-registration message as group_a.txt.
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\kogrp_a.txt", tensou_folder_name & "\ARSDAT\ENV\kogrp_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("グループ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select


                                    End Try
                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\touch_a.txt", tensou_folder_name & "\ARSDAT\ENV\touch_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("ワンタッチ登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select
                                    End Try

                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\timer_a.txt", tensou_folder_name & "\ARSDAT\ENV\timer_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("タイマー通知登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try

                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\jouho_a.txt", tensou_folder_name & "\ARSDAT\ENV\jouho_a.txt")
                                    Catch ex As Exception

                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("情報別通知登録ファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select
                                    End Try

                                End If

                            End If
                            ' Group 2 carries the selected messages, either as ongen_a.lzh or as
                            ' loose files in ARSDAT\ONGEN.
                            If file_form(2) <> 0 Then

                                If version_sel >= 1 Then
                                    If Directory.Exists(tensou_folder_name & "\ARSDAT") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT")
                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    End If

                                    ' The ongen_a.txt index is placed in the work folder's
                                    ' ongen_a\ongen_a subfolder before message_uLow_filecopy is
                                    ' called on that same folder. The archive below is then built
                                    ' from the ongen_a folder that contains it.
                                    File.Copy(_Application_StartupPath & "\Ars800V1\message\uLow\ongen_a.txt", _Application_StartupPath & "\Ars800V1\file\ars\ongen_a\ongen_a\ongen_a.txt")
                                    message_uLow_filecopy(_Application_StartupPath & "\Ars800V1\file\ars\ongen_a\ongen_a", 3)

                                    ' Any earlier ongen_a.lzh at the destination is deleted first,
                                    ' and a failed delete ends the run with the save-failure
                                    ' message.
                                    If File.Exists(tensou_folder_name & "\ARSDAT\ongen_a.lzh") = True Then
                                        Try
                                            Kill(tensou_folder_name & "\ARSDAT\ongen_a.lzh")
                                        Catch ex As Exception
                                            MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                            MdiParent.Close()
                                            Return
                                        End Try
                                    End If

                                    Try
                                        f18.file_compress(tensou_folder_name & "\ARSDAT\ongen_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars\ongen_a")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select
                                    End Try


                                Else
                                    ' ONGEN is created when missing and otherwise emptied with a
                                    ' wildcard Kill whose errors are ignored. Emptying it matters
                                    ' because the File.Copy below passes no overwrite flag and
                                    ' would throw if an earlier ongen_a.txt were still there.
                                    If Directory.Exists(tensou_folder_name & "\ARSDAT\ONGEN") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT\ONGEN")
                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    Else
                                        Try
                                            Kill(tensou_folder_name & "\ARSDAT\ONGEN\*.*")
                                        Catch ex As Exception

                                        End Try
                                    End If
                                    ' This removes ongen_a.txt from the root of the chosen folder
                                    ' itself, not from ARSDAT.
                                    If File.Exists(tensou_folder_name & "\ongen_a.txt") Then
                                        Try
                                            File.Delete(tensou_folder_name & "\ongen_a.txt")
                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("メッセージの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select

                                        End Try
                                    End If

                                    ' Both steps share one Try, so a failure in either shows the
                                    ' same "could not transfer messages" error.
                                    Try
                                        File.Copy(_Application_StartupPath & "\Ars800V1\message\uLow\ongen_a.txt", tensou_folder_name & "\ARSDAT\ONGEN\ongen_a.txt")
                                        message_uLow_filecopy(tensou_folder_name & "\ARSDAT\ONGEN", 3)

                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("メッセージの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try
                                End If

                            End If
                            ' Both entries are set together by the group-3 selection; either being
                            ' nonzero sends the pager and mail data through this block.
                            If file_form(3) <> 0 Or file_form(4) <> 0 Then
                                If version_sel >= 1 Then
                                    If Directory.Exists(tensou_folder_name & "\ARSDAT") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT")
                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    End If

                                    ' shomei_.txt is optional. When present it is copied, with
                                    ' overwrite, into the mailpb_a work folder so it goes into the
                                    ' archive; when absent the archive is built without it.
                                    If File.Exists(_Application_StartupPath & "\Ars800V1\shomei_.txt") Then
                                        File.Copy(_Application_StartupPath & "\Ars800V1\shomei_.txt", _Application_StartupPath & "\Ars800V1\file\ars\mailpb_a\shomei_.txt", True)
                                    End If

                                    Try
                                        f18.file_compress(tensou_folder_name & "\ARSDAT\mailpb_a.lzh", _Application_StartupPath & "\Ars800V1\file\ars\mailpb_a")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("保存できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try
                                Else
                                    If Directory.Exists(tensou_folder_name & "\ARSDAT\ENV") = False Then
                                        Try
                                            Directory.CreateDirectory(tensou_folder_name & "\ARSDAT\ENV")

                                        Catch ex As Exception
                                            Dim h4 As DialogResult
                                            h4 = MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                            Select Case h4
                                                Case DialogResult.OK
                                                    MdiParent.Close()
                                                    Return
                                            End Select
                                        End Try
                                    End If

                                    ' Pager data is copied before mail data, and a failure at the
                                    ' first skips the second.
                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\pbell_a.txt", tensou_folder_name & "\ARSDAT\ENV\pbell_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("ポケベルデータファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try

                                    Try
                                        FileCopy(_Application_StartupPath & "\Ars800V1\file\ars\mails_a.txt", tensou_folder_name & "\ARSDAT\ENV\mails_a.txt")
                                    Catch ex As Exception
                                        Dim h4 As DialogResult
                                        h4 = MessageBox.Show("メールデータファイルの転送ができませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Select Case h4
                                            Case DialogResult.OK
                                                MdiParent.Close()
                                                Return
                                        End Select

                                    End Try
                                End If


                            End If

                            If file_form(5) <> 0 Then

                            End If


                            If file_form(6) <> 0 Then

                            End If

                            ' Polls drive readiness. When the drive is ready on the first pass, no
                            ' prompt appears; otherwise each pass offers Retry, which checks
                            ' again, or Cancel, which closes the parent and returns.
                            objFso = CreateObject("Scripting.FileSystemObject")
                            cp_name = objFso.GetDriveName(tensou_folder_name)
                            Do
                                objDrv = objFso.GetDrive(cp_name)
                                If objDrv.IsReady = False Then
                                    If MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.RetryCancel, MessageBoxIcon.Information) = DialogResult.Cancel Then
                                        MdiParent.Close()
                                        Return
                                    End If
                                End If
                            Loop While objDrv.IsReady = False 'フロッピーへの書込み完了確認
                            ' After the completion message, flow falls through to the final
                            ' MdiParent.Close().
                            Select Case MessageBox.Show("ファイルの転送が終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Case DialogResult.OK

                            End Select
                        Else

                            ' Reached only when the drive was not ready before any copying; flow
                            ' then falls through and the parent is closed at the end.
                            Select Case MessageBox.Show("ドライブの準備ができていません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Case DialogResult.OK

                            End Select
                        End If
                    Else
                        ' Shown when the dialog returned OK with an empty SelectedPath; the parent
                        ' is then closed at the end.
                        Select Case MessageBox.Show("転送先の指定がありません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Case DialogResult.OK
                        End Select

                    End If

                Else
                    MdiParent.Close()
                    Return
                End If
            Else
                Select Case MessageBox.Show("ファイル作成できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Case DialogResult.OK

                End Select
            End If
        Else
            ' No group was marked, so the run jumps past the close and Form5 stays open.
            Select Case MessageBox.Show("項目が選択されていません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Case DialogResult.OK
                    GoTo GoToLabel

            End Select
        End If


        ' Reached by normal completion and by several error paths. Every GoTo bypasses this line,
        ' so the form stays usable after a validation failure.
        MdiParent.Close()
GoToLabel:

    End Sub

End Class
