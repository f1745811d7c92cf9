' Converts device output files under the Ars800V1 folder into text files, running off the UI
' thread and reporting to the form through thread_form_dlg. Each step sets thread_id, and
' sometimes thread_str or thread_int1, then calls Me.Invoke, which runs the handler on the UI
' thread and waits for it. Values the handler writes back into thread_int1 or thread_str can
' therefore be read right after the call. file_csv_tsuch_kekka lists the result folder through the
' handler, rebuilds the work folder, then walks the listed files, turning index.txt and test_a.txt
' into labelled CSV lines and handing each index row to f50 through the shared kekka_ fields.
' file_csv_tsuch_rireki joins each history log with its companion file into one output, and both
' methods end by resetting their file_select entry.
Imports System.IO

Partial Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Item count read back from thread_int1 after the id 19 call; it bounds the loop over listed
    ''' files.
    ''' </summary>
    Private thread_combobox2_cnt As Integer
    ''' <summary>
    ''' Path of the current listed file, read back from thread_str after each id 20 call and matched
    ''' against the two known file names.
    ''' </summary>
    Private thread_combobox2_items As String

    ''' <summary>
    ''' Builds work\kekka_list.txt from index.txt and work\test_a.txt from test_a.txt, driving the
    ''' UI-side file list and progress bar through thread_form_dlg; other .txt files in the result
    ''' folder are counted but produce nothing.
    ''' </summary>
    Private Sub file_csv_tsuch_kekka()
        Dim objFs As System.IO.StreamWriter
        Dim line_cnt As Integer
        Dim strTmp As String
        Dim strTmp2 As String
        Dim iarray() As String
        Dim strBuff22 As String
        Dim ii As Integer
        Dim sample_cnt As Integer

        ' Points the connection at the database beside the executable and loads three tables into
        ' f54's datasets, so they are filled while rows are processed; they are cleared again at
        ' the end.
        f54.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\通知結果.mdb"
        f54.個人結果Adapter1.Fill(f54.個人結果DataSet, "個人結果")
        f54.グループ参照Adapter1.Fill(f54.グループ参照DataSet, "グループ参照")
        f54.ワンタッチ参照Adapter1.Fill(f54.ワンタッチ参照DataSet, "ワンタッチ参照")

        thread_id = 17  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        ' Each .txt path is handed to the handler one at a time through thread_str with id 18; the
        ' list built there is read back later with ids 19 and 20, so this pass must come first.
        For Each tmp1 As String In System.IO.Directory.GetFiles(_Application_StartupPath & "\Ars800V1\kekka", "*.txt") 'ﾌｧｲﾙ一覧の作成
            strTmp = tmp1
            thread_str = strTmp
            thread_id = 18
            Me.Invoke(thread_form_dlg, New Object() {thread_id})
        Next

        thread_id = 32  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        ' The work folder is deleted using the configured retry count and interval; if deletion
        ' still fails, End terminates the whole application.
        If Directory.Exists(_Application_StartupPath & "\work") = True Then
            If (form1_dsp.delete_directory(_Application_StartupPath & "\work", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False) Then 'ﾌｧｲﾙの書込み待ち
                End
            End If
        End If
        ' Spins with no delay until the folder no longer exists, so CreateDirectory below starts
        ' from an empty folder.
        Do While Directory.Exists(_Application_StartupPath & "\work") = True
        Loop
        Directory.CreateDirectory(_Application_StartupPath & "\work")

        line_cnt = 0
        thread_id = 19  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        ' After the id 19 call the handler has put the list count in thread_int1; it must be
        ' copied here because thread_int1 is reused as the index passed in each id 20 call.
        thread_combobox2_cnt = thread_int1
        Do While (line_cnt < thread_combobox2_cnt)
            thread_int1 = line_cnt
            thread_id = 20  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
            Me.Invoke(thread_form_dlg, New Object() {thread_id})
            thread_combobox2_items = thread_str
            ' Only the exact lower-case or upper-case spelling of the full path matches; a
            ' mixed-case name such as Index.txt falls through to the empty Else branch.
            If (thread_combobox2_items = (_Application_StartupPath & "\Ars800V1\kekka\index.txt") Or thread_combobox2_items = (_Application_StartupPath & "\Ars800V1\kekka\INDEX.TXT")) Then
                strTmp = _Application_StartupPath & "\work\kekka_list.txt"
                file_j_name = _Application_StartupPath & "\Ars800V1\kekka\index.txt"

                Dim objFr As New StreamReader(file_j_name, System.Text.Encoding.Default)
                Dim filein As String = objFr.ReadLine()
                ' Appending an empty string turns a Nothing from an empty file into "", so Split
                ' yields one empty element and the header test fails instead of throwing.
                iarray = (filein & "").Split(",")
                ' The first field must be exactly "ARS-800 " with its trailing space; otherwise no
                ' output file is created and the reader is just closed.
                If (iarray(0) = "ARS-800 ") Then
                    objFs = New StreamWriter(strTmp, False, System.Text.Encoding.Default)
                    strTmp2 = "Fentebex Ars-800 file name : index.txt  end"
                    sample_cnt = 0
                    ii = 0
                    ' ii is a state flag, 0 while the header is expected and 1 once it is
                    ' accepted; sample_cnt counts lines read, so the header line (count 0) is
                    ' never treated as data.
                    Do While Not filein Is Nothing
                        iarray = filein.Split(",")
                        If (ii = 0) Then
                            ' The header also needs a second field of "DATA_INDEX  " with two
                            ' trailing spaces; anything else stops the loop and leaves an empty
                            ' output file.
                            If (iarray.Length > 1 AndAlso iarray(0) = "ARS-800 " AndAlso iarray(1) = "DATA_INDEX  ") Then
                                ii = 1
                            Else
                                Exit Do
                            End If
                        ElseIf (ii <> 0 AndAlso sample_cnt <> 0) Then
                            ' Only rows of exactly seven fields are converted; the first row with
                            ' any other field count ends the loop, so later rows are not read.
                            If (strBuff22 <> strTmp2 And iarray.Length = 7) Then
                                strBuff22 = "通知結果番号"
                                objFs.Write(strBuff22)
                                strBuff22 = iarray(0)
                                kekka_no = Val(iarray(0))
                                objFs.Write("," & strBuff22)

                                strBuff22 = "通知開始時刻"
                                objFs.Write("," & strBuff22)
                                ' Times are seconds added to 1970/1/1 with no zone adjustment, so
                                ' a field of 86400 gives 1970/1/2 0:00:00, and a non-numeric field
                                ' gives 0 and so 1970/1/1. The Date becomes text by implicit
                                ' conversion in the current culture, then the raw number is
                                ' written after it.
                                strTmp = DateAdd("s", Val(iarray(1)), "1970/1/1")
                                kekka_tsuuch_start_jikoku = Val(iarray(1))
                                objFs.Write("," & strTmp)
                                strBuff22 = iarray(1)
                                objFs.Write("," & strBuff22)

                                strBuff22 = "通知終了時刻"
                                objFs.Write("," & strBuff22)
                                strTmp = DateAdd("s", Val(iarray(2)), "1970/1/1")
                                kekka_tsuuch_end_jikoku = Val(iarray(2))
                                objFs.Write("," & strTmp)
                                strBuff22 = iarray(2)
                                objFs.Write("," & strBuff22)

                                ' An empty field still writes three empty columns so later columns
                                ' keep their positions, and the stored time becomes 0.
                                If (iarray(3) <> "") Then
                                    strBuff22 = "着信終了時刻"
                                    objFs.Write("," & strBuff22)
                                    strTmp = DateAdd("s", Val(iarray(3)), "1970/1/1")
                                    kekka_chakusin_end_jikoku = Val(iarray(3))
                                    objFs.Write("," & strTmp)
                                    strBuff22 = iarray(3)
                                    objFs.Write("," & strBuff22)
                                Else
                                    objFs.Write(",,,")
                                    kekka_chakusin_end_jikoku = 0
                                End If

                                strBuff22 = "通知種別"
                                objFs.Write("," & strBuff22)
                                ' The numeric type code picks a label; code 4 and any unlisted
                                ' code give an empty label, and a non-numeric field becomes 0
                                ' through Val and lands in Case Else.
                                Select Case Val(iarray(4))
                                    Case 1
                                        strBuff22 = "ワンタッチ通知 (ARS)"
                                    Case 2
                                        strBuff22 = "情報別通知 (LAN)"
                                    Case 3
                                        strBuff22 = "タイマー通知 (ARS)"
                                    Case 4
                                        strBuff22 = ""
                                    Case 5
                                        strBuff22 = "マニュアル通知 (ARS)"
                                    Case 6
                                        strBuff22 = "リモコン通知"
                                    Case 7
                                        strBuff22 = "ワンタッチ通知 (ARS,ﾜﾝﾀｯﾁ録音)"
                                    Case 8
                                        strBuff22 = "マニュアル通知 (ARS,ﾜﾝﾀｯﾁ録音)"
                                    Case 9
                                        strBuff22 = "テスト発信"
                                    Case 10
                                        strBuff22 = "ダイレクト通知"
                                    Case 11
                                        strBuff22 = "リモコン通知 (ﾜﾝﾀｯﾁ録音)"
                                    Case 12
                                        strBuff22 = "テレガイド通知"
                                    Case 13
                                        strBuff22 = "ワンタッチ通知 (LAN)"
                                    Case 14
                                        strBuff22 = "マニュアル通知 (LAN)"
                                    Case 15
                                        strBuff22 = "ワンタッチ通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case 16
                                        strBuff22 = "マニュアル通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case 2  '漢字統合漏れ ※一回の発信通知結果の、終了区分は全て漢字統合でないといけなかったが、一部で2と17が混在していた 2019.12.23
                                        strBuff22 = "情報別通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case 17
                                        strBuff22 = "情報別通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case Else
                                        strBuff22 = ""
                                End Select
                                objFs.Write("," & strBuff22)
                                strBuff22 = iarray(4)
                                kekka_mode = Val(iarray(4))
                                objFs.Write("," & strBuff22)

                                ' The headcount mode is only stored in kekka_ninzuu_mode, not
                                ' written to the CSV; an empty field becomes 0.
                                If (iarray(5) <> "") Then
                                    kekka_ninzuu_mode = Val(iarray(5))      'ARS用人数モード
                                Else
                                    kekka_ninzuu_mode = 0
                                End If

                                strBuff22 = "通知総件数"
                                objFs.Write("," & strBuff22)
                                strBuff22 = iarray(6)
                                kekka_tsuuch_soukensuu = Val(iarray(6))
                                ' WriteLine ends the row, so each input row yields one CSV line of
                                ' label,value pairs: number, start time text and raw, end time
                                ' text and raw, incoming end, type label and code, total count.
                                objFs.WriteLine("," & strBuff22)

                                ' These run once per converted row, after every kekka_ field for
                                ' that row has been set.
                                f50.kekka_shuukei_sakusei(0) '通知結果の通信ｸﾞﾙｰﾌﾟと中継名称の集計ﾌｧｲﾙ作成
                                f50.kekka_kojin_sakusei(0) '通知結果の個人別指定名称の作成
                            Else
                                Exit Do
                            End If
                        End If
                        filein = objFr.ReadLine()
                        sample_cnt += 1
                        ' A nonzero file_cancel stops after the current line; the CSV written so
                        ' far is still closed below.
                        If (file_cancel <> 0) Then
                            Exit Do
                        End If
                    Loop

                    objFs.Close()
                End If
                objFr.Close()
            ElseIf (thread_combobox2_items = (_Application_StartupPath & "\Ars800V1\kekka\test_a.txt") Or thread_combobox2_items = (_Application_StartupPath & "\Ars800V1\kekka\TEST_A.TXT")) Then
                objFs = New StreamWriter(_Application_StartupPath & "\work\test_a.txt", False, System.Text.Encoding.Default)

                Dim objFr As New StreamReader(_Application_StartupPath & "\Ars800V1\kekka\test_a.txt", System.Text.Encoding.Default)
                Dim filein As String
                filein = objFr.ReadLine()
                iarray = (filein & "").Split(",")
                If (iarray(0) = "ARS-800 ") Then
                    filein = objFr.ReadLine()
                End If

                ' Reading stops at this exact end-marker line or at end of file.
                strTmp2 = "Fentebex Ars-800 file name : test_a.txt  end"
                Do While Not filein Is Nothing
                    iarray = filein.Split(",")
                    If (strTmp2 = filein) Then
                        Exit Do
                    End If
                    ' Rows without exactly four fields are skipped, not treated as the end as in
                    ' index.txt.
                    If (iarray.Length = 4) Then
                        strBuff22 = "回線番号," & iarray(0) & ","
                        If (iarray(3) <> "") Then
                            ' Format "g" gives the current culture's short date plus short time,
                            ' so a field of 3600 shows 1:00 on 1970/1/1.
                            strTmp = DateAdd("s", Val(iarray(1)), "1970/1/1").ToString("g")
                            strBuff22 = strBuff22 & "開始日時," & strTmp & ","
                            strTmp = DateAdd("s", Val(iarray(2)), "1970/1/1").ToString("g")
                            strBuff22 = strBuff22 & "終了日時," & strTmp & ","

                            ' The numeric result code is turned into text by f54.test_kaitou_set.
                            strTmp = f54.test_kaitou_set(Val(iarray(3)))
                            strBuff22 = strBuff22 & "結果," & strTmp
                        Else
                            ' An empty result field drops start, end and result, leaving the line
                            ' number followed by empty columns.
                            strBuff22 = strBuff22 & ",,,,,"
                        End If
                        objFs.WriteLine(strBuff22)
                    End If
                    filein = objFr.ReadLine()
                Loop
                objFr.Close()
                objFs.Close()
            Else    '旧バージョンのCSVは現状、特に何もしない

            End If
            ' The index advances and progress is reported for every listed file, including those
            ' that produce no output.
            line_cnt = line_cnt + 1

            thread_id = 10  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
            Me.Invoke(thread_form_dlg, New Object() {thread_id})

        Loop

        ' Entry 6 of file_select is reset once every listed file has been handled;
        ' file_csv_tsuch_rireki resets entry 5 the same way.
        file_select(6) = 0

        thread_id = 34  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        ' The datasets loaded at the start are emptied so the next Fill does not add to rows left
        ' from this run.
        f54.個人結果DataSet.Clear()
        f54.グループ参照DataSet.Clear()
        f54.ワンタッチ参照DataSet.Clear()

    End Sub


    ''' <summary>
    ''' Merges each of three history logs into one output in the same folder: arslog into
    ''' s_rrk_.txt, heiko into t_rrk_.txt and maillog into m_rrk_.txt. A pair is handled only when
    ''' its current log exists; the file ending in 1 is copied first when present, then the current
    ''' log, and each output is overwritten.
    ''' </summary>
    Private Sub file_csv_tsuch_rireki()
        Dim objFs As System.IO.StreamWriter
        Dim strTmp As String

        thread_id = 28  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
        If (System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\arslog.txt")) Then
            objFs = New StreamWriter(_Application_StartupPath & "\Ars800V1\rireki\s_rrk_.txt", False, System.Text.Encoding.Default)
            Dim objFr As System.IO.StreamReader
            If (System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\arslog1.txt")) Then
                objFr = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\rireki\arslog1.txt", System.Text.Encoding.Default)
                strTmp = objFr.ReadLine()
                Do While Not strTmp Is Nothing
                    ' Lines are copied unchanged; WriteLine ends each with the writer's newline,
                    ' so a last line without one gains one.
                    objFs.WriteLine(strTmp)
                    strTmp = objFr.ReadLine()
                Loop
                objFr.Close()
            End If
            objFr = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\rireki\arslog.txt", System.Text.Encoding.Default)
            strTmp = objFr.ReadLine()
            Do While Not strTmp Is Nothing
                objFs.WriteLine(strTmp)
                strTmp = objFr.ReadLine()
            Loop
            objFr.Close()
            objFs.Close()
        End If

        ' thread_int1 carries the progress value for id 9, rising 5, 10 and 15 as each log pair is
        ' finished or skipped.
        thread_int1 = 5
        thread_id = 9           '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        If (System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\heiko.txt")) Then
            objFs = New StreamWriter(_Application_StartupPath & "\Ars800V1\rireki\t_rrk_.txt", False, System.Text.Encoding.Default)
            Dim objFr As System.IO.StreamReader
            If (System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\heiko1.txt")) Then
                objFr = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\rireki\heiko1.txt", System.Text.Encoding.Default)
                strTmp = objFr.ReadLine()
                Do While Not strTmp Is Nothing
                    objFs.WriteLine(strTmp)
                    strTmp = objFr.ReadLine()
                Loop
                objFr.Close()
            End If
            objFr = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\rireki\heiko.txt", System.Text.Encoding.Default)
            strTmp = objFr.ReadLine()
            Do While Not strTmp Is Nothing
                objFs.WriteLine(strTmp)
                strTmp = objFr.ReadLine()
            Loop
            objFr.Close()
            objFs.Close()
        End If
        thread_int1 = 10
        thread_id = 9           '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        If (System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\maillog.txt")) Then
            objFs = New StreamWriter(_Application_StartupPath & "\Ars800V1\rireki\m_rrk_.txt", False, System.Text.Encoding.Default)
            Dim objFr As System.IO.StreamReader
            If (System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\rireki\maillog1.txt")) Then
                objFr = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\rireki\maillog1.txt", System.Text.Encoding.Default)
                strTmp = objFr.ReadLine()
                Do While Not strTmp Is Nothing
                    objFs.WriteLine(strTmp)
                    strTmp = objFr.ReadLine()
                Loop
                objFr.Close()
            End If
            objFr = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\rireki\maillog.txt", System.Text.Encoding.Default)
            strTmp = objFr.ReadLine()
            Do While Not strTmp Is Nothing
                objFs.WriteLine(strTmp)
                strTmp = objFr.ReadLine()
            Loop
            objFr.Close()
            objFs.Close()
        End If
        thread_int1 = 15
        thread_id = 9           '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})

        ' Entry 5 of file_select is reset after all three pairs are handled, whether or not any
        ' log existed.
        file_select(5) = 0

        thread_id = 29  '*** ﾌﾟｸﾞﾚｽﾊﾞｰ設定 ***
        Me.Invoke(thread_form_dlg, New Object() {thread_id})
    End Sub

End Class
