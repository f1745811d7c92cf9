' Copy routines that gather result files and history files from a source folder into the
' application's Ars800V1 folders, doing every control access through Invoke with thread_form_dlg.
' Before each call the code stores an operation ID in thread_id and any argument in thread_str or
' thread_int1, and it reads any answer back from those same fields after the call. Each routine
' marks itself finished by clearing its file_select slot and records failure in its file_error
' slot. Timer1_Tick polls file_select and, once every slot is zero or file_cancel is 2, aborts the
' running input thread and closes the form.
Option Strict Off
Option Explicit On

Imports System.IO    '2020-1-8
Partial Public Class Form82
#Region "define variable"
	Inherits System.Windows.Forms.Form
#End Region

    ''' <summary>
    ''' Operation codes passed through the delegate as an Integer, one per control action or per
    ''' file-stage start. MAX comes last, so it equals the number of real codes.
    ''' </summary>
    Private Enum THREAD_OPERATE_ID
        '操作対象
        LABEL1_TEXT
        LABEL4_TEXT
        LABEL8_TEXT
        LABEL10_TEXT
        LABEL11_TEXT
        LABEL13_TEXT

        PROGRESSBAR1_VALUE_PLUS10
        PROGRESSBAR1_VALUE_MAX
        PROGRESSBAR1_START
        PROGRESSBAR2_VALUE_PLUS1
        PROGRESSBAR2_VALUE_MAX
        PROGRESSBAR2_VALUE
        PROGRESSBAR2_MAXIMUM
        PROGRESSBAR2_START

        PROGRESSBAR3_VALUE_PLUS1

        PROGRESSBAR4_VALUE_PLUS1
        PROGRESSBAR4_VALUE

        PROGRESSBAR5_VALUE_PLUS1
        PROGRESSBAR5_VALUE

        PROGRESSBAR6_VALUE_PLUS1
        PROGRESSBAR6_VALUE_MAX

        PROGRESSBAR7_VALUE_PLUS1
        PROGRESSBAR7_VALUE_MAX


        COMBOBOX1_ITEMS_CLEAR
        COMBOBOX1_ITEMS_ADD
        COMBOBOX1_ITEMS_COUNT_READ
        COMBOBOX1_ITEMS_READ

        COMBOBOX2_ITEMS_CLEAR
        COMBOBOX2_ITEMS_COUNT_READ
        COMBOBOX2_ITEMS_READ
        COMBOBOX2_ITEMS_INSERT
        COMBOBOX2_ITEMS_ADD

        FILE_SHOKI_START
        FILE_ORG_SHOKI_START
        FILE_ORG_RIREKI_START
        FILE_CSV_MAIL_START
        FILE_MAIL_START
        FILE_POKE_START
        FILE_ORG_KEKKA_START
        FILE_XLS_TSUUCH_START
        FILE_XLS_TSUUCH_READ
        FILE_ORG_TSUUCH_END
        FILE_MESSAGE_START
        FILE_MESSAGE_END

        MAX
    End Enum


    ''' <summary>
    ''' Every Invoke in this class passes one of these with a single THREAD_OPERATE_ID cast to
    ''' Integer. Invoke blocks until the call returns, so values it leaves in shared fields can be
    ''' read on the next line.
    ''' </summary>
    Public Delegate Sub thread_form_delegate(ByVal thread_id As Integer)

    ''' <summary>
    ''' Stub for the CSV result format: it at once marks slot 6 finished and failed, and shows the
    ''' error text in Label10.
    ''' </summary>
    Public Sub file_csv_kekka()
        file_select(6) = 0
        thread_str = "エラー"
        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
        Invoke(thread_form_dlg, New Object() {thread_id})

        file_error(6) = 1
    End Sub


    ''' <summary>
    ''' Lists the .txt files of the result folder in ComboBox1, then checks each file's first line
    ''' against the header its name prefix requires. Files that pass are copied into Ars800V1\kekka.
    ''' Slot 6 of file_select and file_error tracks the job, and Label10 shows the outcome.
    ''' </summary>
    Public Sub file_org_kekka()
        Dim result As DialogResult
        Dim ext As String
        Dim kekka_file As String
        Dim filename_item As Integer

        ' A version_sel of 1 or more reads from the local kekka_a folder; any lower value reads
        ' from the ARSDAT\KEKKA folder under tensou_folder_name.
        If (version_sel) >= 1 Then folder_name = _Application_StartupPath & "\Ars800V1\kekka\kekka_a" Else folder_name = tensou_folder_name & "\ARSDAT\KEKKA"


        ' With no source folder, the job ends here marked failed, before ComboBox1 is touched.
        If Not System.IO.Directory.Exists(folder_name) Then
            result = MessageBox.Show("通知結果・テスト発信結果のファイルが見つかりませんでした", "警告",
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Error)
            If result = System.Windows.Forms.DialogResult.OK Then
                file_select(6) = 0
                thread_str = "エラー"
                thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                Invoke(thread_form_dlg, New Object() {thread_id})

                file_error(6) = 1
                Exit Sub
            End If
        Else
            ' The list is cleared first because the loop below walks ComboBox1 by index, so names
            ' left from an earlier stage would be processed again.
            thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_CLEAR
            Invoke(thread_form_dlg, New Object() {thread_id})


            Dim aryFI1 As String() = System.IO.Directory.GetFiles(folder_name, "*.txt")
            For Each p In aryFI1
                filename = p
                filename_item = Len(filename)
                ' Strips the folder and its backslash: for folder "C:\a\KEKKA" (10 characters) and
                ' path "C:\a\KEKKA\koke01.txt" (21), 21 - 10 - 1 = 10 keeps "koke01.txt".
                filename_item = filename_item - folder_name.Length - 1
                filename = Microsoft.VisualBasic.Right(filename, filename_item)
                thread_str = filename
                thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_ADD
                Invoke(thread_form_dlg, New Object() {thread_id})
            Next

            thread_id = THREAD_OPERATE_ID.FILE_ORG_KEKKA_START
            Invoke(thread_form_dlg, New Object() {thread_id})

            ' Kill with a wildcard deletes only files directly in kekka, so the kekka_a source
            ' subfolder is not affected. Any failure, such as having nothing to delete, is
            ' ignored.
            If System.IO.Directory.Exists(_Application_StartupPath & "\Ars800V1\kekka") Then
                Try
                    FileSystem.Kill(_Application_StartupPath & "\Ars800V1\kekka\*.*")  'VB6ｽﾀｲﾙ
                Catch

                End Try
            Else
                System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\kekka")
            End If

            flags = 0
            filename_item = 0

            ' The item count comes back in thread_int1 and is copied at once, because thread_int1
            ' is reused inside the loop as the read index.
            thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_COUNT_READ
            Invoke(thread_form_dlg, New Object() {thread_id})

            thread_combobox1_cnt = thread_int1

            Do While filename_item < thread_combobox1_cnt
                thread_int1 = filename_item
                thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_READ
                Invoke(thread_form_dlg, New Object() {thread_id})
                kekka_file = thread_str

                ext = Microsoft.VisualBasic.Left(kekka_file, 4)

                ' Only the first line is read. At end of file ReadLine gives Nothing, and
                ' appending "" turns that into an empty string, which splits to one element.
                Dim sr As New StreamReader(folder_name & "\" & kekka_file, System.Text.Encoding.Default)
                Dim f() As String = Nothing
                Try
                    f = (sr.ReadLine & "").Split(",")
                Finally
                    sr.Close()
                End Try
                ' Makes sure f(1) exists (empty) so the header checks below cannot index past the
                ' array.
                If f.Length < 2 Then ReDim Preserve f(1)

                ' The first four characters of the name pick the expected header. Only all-lower
                ' or all-upper prefixes match, and files with any other prefix are skipped without
                ' changing flags or file_error.
                If (ext = "koke") Or (ext = "KOKE") Then
                    ' The fields are compared exactly, trailing spaces included, so a line must
                    ' begin "ARS-800 ,DATA_KOKEKKA" to pass.
                    If (f(0) = "ARS-800 ") And (f(1) = "DATA_KOKEKKA") Then
                        ' Overwrites any same-named file already in kekka.
                        System.IO.File.Copy(folder_name & "\" & kekka_file, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_file, True)
                        flags = 2
                    Else
                        thread_str = "エラー"
                        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                        Invoke(thread_form_dlg, New Object() {thread_id})

                        file_error(6) = 1
                    End If
                ElseIf (ext = "syuk") Or (ext = "SYUK") Then
                    If (f(0) = "ARS-800 ") And (f(1) = "DATA_SYUKEI ") Then
                        System.IO.File.Copy(folder_name & "\" & kekka_file, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_file, True)
                        flags = 2
                    Else
                        thread_str = "エラー"
                        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                        Invoke(thread_form_dlg, New Object() {thread_id})

                        file_error(6) = 1
                    End If
                ElseIf (ext = "koji") Or (ext = "KOJI") Then
                    If (f(0) = "ARS-800 ") And (f(1) = "DATA_KOJIN  ") Then
                        System.IO.File.Copy(folder_name & "\" & kekka_file, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_file, True)
                        flags = 2
                    Else
                        thread_str = "エラー"
                        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                        Invoke(thread_form_dlg, New Object() {thread_id})

                        file_error(6) = 1
                    End If
                ElseIf (ext = "inde") Or (ext = "INDE") Then
                    If (f(0) = "ARS-800 ") And (f(1) = "DATA_INDEX  ") Then
                        System.IO.File.Copy(folder_name & "\" & kekka_file, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_file, True)
                        flags = 2
                    Else
                        thread_str = "エラー"
                        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                        Invoke(thread_form_dlg, New Object() {thread_id})

                        file_error(6) = 1
                    End If
                ElseIf (ext = "test") Or (ext = "TEST") Then
                    If (f(0) = "ARS-800 ") And (f(1) = "TEST_KEKKA  ") Then
                        System.IO.File.Copy(folder_name & "\" & kekka_file, _Application_StartupPath & "\Ars800V1\kekka\" & kekka_file, True)
                        flags = 2
                    Else
                        thread_str = "エラー"
                        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                        Invoke(thread_form_dlg, New Object() {thread_id})

                        file_error(6) = 1
                    End If
                End If


                ' Progress bar 5 advances once per listed file, whether or not that file was
                ' copied.
                filename_item = filename_item + 1

                thread_id = THREAD_OPERATE_ID.PROGRESSBAR5_VALUE_PLUS1
                Invoke(thread_form_dlg, New Object() {thread_id})
            Loop

        End If
        ' Sets progress bar 5 to its final value whichever path was taken, including the
        ' missing-folder path after its dialog.
        thread_id = THREAD_OPERATE_ID.PROGRESSBAR5_VALUE
        Invoke(thread_form_dlg, New Object() {thread_id})

        ' Clearing this slot is what lets Timer1_Tick count this job as done.
        file_select(6) = 0

        ' If no file passed its check, the job is marked failed and Label10 is not updated here.
        ' This method never resets file_error(6), so a value of 1 present on entry also yields
        ' "エラー".
        If (flags = 0) Then
            file_error(6) = 1
        Else
            If (file_error(6) = 0) Then
                thread_str = "終了"
                thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                Invoke(thread_form_dlg, New Object() {thread_id})

            Else
                thread_str = "エラー"
                thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
                Invoke(thread_form_dlg, New Object() {thread_id})

            End If
        End If
    End Sub


    ''' <summary>
    ''' Stub for the spreadsheet result format, handled the same way as file_csv_kekka.
    ''' </summary>
    Public Sub file_xls_kekka()
        file_select(6) = 0
        thread_str = "エラー"
        thread_id = THREAD_OPERATE_ID.LABEL10_TEXT
        Invoke(thread_form_dlg, New Object() {thread_id})

        file_error(6) = 1
    End Sub


    ''' <summary>
    ''' Stub for the CSV history format: it marks slot 5 finished and failed, and shows the error
    ''' text in Label8.
    ''' </summary>
    Public Sub file_csv_rireki()
        file_select(5) = 0
        thread_str = "エラー"
        thread_id = THREAD_OPERATE_ID.LABEL8_TEXT
        Invoke(thread_form_dlg, New Object() {thread_id})

        file_error(5) = 1
    End Sub


    ''' <summary>
    ''' Same list, walk and copy pattern as file_org_kekka, but using slot 5, Label8 and progress
    ''' bar 4. Instead of checking headers, it copies files chosen by exact name.
    ''' </summary>
    Public Sub file_org_rireki()
        Dim result As DialogResult
        Dim filename_item As Integer

        ' The fallback folder is the same ARSDAT\KEKKA folder used for result files; only the
        ' names matched below differ.
        If (version_sel) >= 1 Then folder_name = _Application_StartupPath & "\Ars800V1\rireki\rireki_a" Else folder_name = tensou_folder_name & "\ARSDAT\KEKKA"


        If Not System.IO.Directory.Exists(folder_name) Then
            result = MessageBox.Show("履歴ファイルが見つかりませんでした", "警告",
                                     MessageBoxButtons.OK,
                                     MessageBoxIcon.Error)
            If result = System.Windows.Forms.DialogResult.OK Then
                file_select(5) = 0
                thread_str = "エラー"
                thread_id = THREAD_OPERATE_ID.LABEL8_TEXT
                Invoke(thread_form_dlg, New Object() {thread_id})


                file_error(5) = 0
                Exit Sub
            Else
                Exit Sub
            End If
        Else
            thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_CLEAR
            Invoke(thread_form_dlg, New Object() {thread_id})


            Dim aryFI1 As String() = System.IO.Directory.GetFiles(folder_name, "*.txt")
            For Each p In aryFI1
                filename = p
                filename_item = Len(filename)
                filename_item = filename_item - folder_name.Length - 1
                filename = Microsoft.VisualBasic.Right(filename, filename_item)
                thread_str = filename
                thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_ADD
                Invoke(thread_form_dlg, New Object() {thread_id})
            Next

            thread_id = THREAD_OPERATE_ID.FILE_ORG_RIREKI_START
            Invoke(thread_form_dlg, New Object() {thread_id})

            flags = 0
            filename_item = 0

            thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_COUNT_READ
            Invoke(thread_form_dlg, New Object() {thread_id})

            thread_combobox1_cnt = thread_int1
            ' thread_combobox1_cnt is fixed before the loop, so each item is read back exactly
            ' once by index.
            Do While (filename_item < thread_combobox1_cnt)
                thread_int1 = filename_item
                thread_id = THREAD_OPERATE_ID.COMBOBOX1_ITEMS_READ
                Invoke(thread_form_dlg, New Object() {thread_id})
                filename = thread_str

                ' Names are compared case-sensitively, and each copy overwrites its target. flags
                ' counts copies, so finding both arslog.txt and arslog1.txt adds 2.
                If (filename = "arslog.txt") Or (filename = "arslog1.txt") Then
                    System.IO.File.Copy(folder_name & "\" & filename, _Application_StartupPath & "\Ars800V1\rireki\" & filename, True)
                    flags = flags + 1
                End If

                If (filename = "heiko.txt") Or (filename = "heiko1.txt") Then
                    System.IO.File.Copy(folder_name & "\" & filename, _Application_StartupPath & "\Ars800V1\rireki\" & filename, True)
                    flags = flags + 1
                End If

                If (filename = "maillog.txt") Or (filename = "maillog1.txt") Then
                    System.IO.File.Copy(folder_name & "\" & filename, _Application_StartupPath & "\Ars800V1\rireki\" & filename, True)
                    flags = flags + 1
                End If

                filename_item = filename_item + 1
                thread_id = THREAD_OPERATE_ID.PROGRESSBAR4_VALUE_PLUS1
                Invoke(thread_form_dlg, New Object() {thread_id})

            Loop
        End If
        ' Sets progress bar 4 to its final value. The label is then updated only when at least one
        ' file was copied.
        thread_id = THREAD_OPERATE_ID.PROGRESSBAR4_VALUE
        Invoke(thread_form_dlg, New Object() {thread_id})
        file_select(5) = 0
        If (flags = 0) Then
            file_error(5) = 0
        Else
            If (file_error(5) = 0) Then
                thread_str = "終了"
                thread_id = THREAD_OPERATE_ID.LABEL8_TEXT
                Invoke(thread_form_dlg, New Object() {thread_id})

            Else
                thread_str = "エラー"
                thread_id = THREAD_OPERATE_ID.LABEL8_TEXT
                Invoke(thread_form_dlg, New Object() {thread_id})

            End If
        End If
    End Sub


    ''' <summary>
    ''' Stub for the spreadsheet history format, handled the same way as file_csv_rireki.
    ''' </summary>
    Public Sub file_xls_rireki()
        file_select(5) = 0
        thread_str = "エラー"
        thread_id = THREAD_OPERATE_ID.LABEL8_TEXT
        Invoke(thread_form_dlg, New Object() {thread_id})
        file_error(5) = 1
    End Sub

    ''' <summary>
    ''' Poll that closes the form once no job is pending. It counts the nonzero file_select slots,
    ''' for example slots {0,0,0,0,0,1,0} give a count of 1 and the form stays open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim file_select_no As Integer
        Dim file_select_cnt As Integer

        file_select_cnt = 0
        For file_select_no = 0 To file_select.Length - 1
            If file_select(file_select_no) <> 0 Then
                file_select_cnt = file_select_cnt + 1
            End If
        Next
        ' file_cancel = 2 forces the shutdown even while slots are still pending.
        If file_select_cnt = 0 Or file_cancel = 2 Then
            ' Chooses the thread by priority: any file_form slot equal to 1 selects
            ' file_input1_thread, otherwise any slot equal to 2 selects file_input2_thread, and
            ' otherwise file_input3_thread is used.
            If file_form(0) = 1 Or file_form(1) = 1 Or
                file_form(2) = 1 Or file_form(3) = 1 Or
                file_form(4) = 1 Or file_form(5) = 1 Or
                file_form(6) = 1 Then
                file_input1_thread.Abort()

            ElseIf file_form(0) = 2 Or file_form(1) = 2 Or
                file_form(2) = 2 Or file_form(3) = 2 Or
                file_form(4) = 2 Or file_form(5) = 2 Or
                file_form(6) = 2 Then

                file_input2_thread.Abort()
            Else
                file_input3_thread.Abort()
            End If
            ' The timer is stopped before Close so that no further tick tries to abort a thread
            ' again.
            Timer1.Enabled = False
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Drops WM_SYSCOMMAND with SC_CLOSE (&amp;H112, &amp;HF060), so the title-bar close button and
    ''' system-menu Close do nothing. Me.Close in Timer1_Tick still works because it does not go
    ''' through this command.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        'システムメニューのｸﾛｰｽﾞメニュー選択した時
        If m.Msg = &H112 AndAlso m.WParam.ToInt32() = &HF060 Then
            'バツボタンが押されても何もしない

        Else
            'それ以外は実行
            MyBase.WndProc(m)
        End If
    End Sub

End Class
