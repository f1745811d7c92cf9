' Exports notification-result text files from the Ars800V1\kekka folder into Excel workbooks in a
' freshly recreated work folder, with one workbook for index.txt and one for test_a.txt. UI work
' goes through Invoke on thread_form_dlg with a message number in thread_id, and values pass both
' ways through shared fields such as thread_str and thread_int1. Each of these fields must be set
' before its Invoke and read right after it. Each index.txt record is also placed in shared
' kekka_* fields and handed to f50's result routines. The flags in file_select, file_error and
' file_cancel report the outcome to the rest of the form.
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel

Partial Friend Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks that Excel can start, lists the result files, rebuilds the work folder, then walks
    ''' the combobox2 items by index and converts the two recognised files into workbooks.
    ''' </summary>
    Private Sub file_exl_tsuch_kekka()

        Dim oExcel As Excel.Application
        Dim oBook As Excel.Workbook
        Dim oSheet As Excel.Worksheet
        Dim oRange As Excel.Range
        Dim count As Integer
        Dim line As Integer
        Dim data() As Object
        Dim excel_sheet_name As String
        Dim result_mode As String
        Dim DataName As String
        Dim ret As DialogResult

        ' The three tables stay filled for the whole export and are cleared only at the end of a
        ' run that gets past the Excel check below.
        f54.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;" & _
                   "Data Source = " & _Application_StartupPath & "\通知結果.mdb"
        f54.個人結果Adapter1.Fill(f54.個人結果DataSet, "個人結果")
        f54.グループ参照Adapter1.Fill(f54.グループ参照DataSet, "グループ参照")
        f54.ワンタッチ参照Adapter1.Fill(f54.ワンタッチ参照DataSet, "ワンタッチ参照")

        ' This instance only proves Excel can be started; each branch later creates its own.
        Try
            oExcel = CreateObject("Excel.Application")
        Catch
            ' A failed start clears all seven selection flags and marks the result-list export
            ' (index 6) as failed.
            file_select(0) = 0                  '予約
            file_select(1) = 0                  '通信確認
            file_select(2) = 0                  '個人一覧
            file_select(3) = 0                  'ｸﾞﾙｰﾌﾟ一覧
            file_select(4) = 0               '通知種別
            file_select(5) = 0           '人数指定
            file_select(6) = 0              '通知結果一覧
            file_error(6) = 1
            excel_error = True
            ret = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", _
                                          "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' An OK-only box returns OK when it is closed normally, so the method leaves here
            ' before any folder is touched.
            If ret = DialogResult.OK Then
                Exit Sub
            End If
        End Try
        If oExcel IsNot Nothing Then
            oExcel.Quit()
            System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            oExcel = Nothing
        End If
        ' The Try covers the whole export so that the Finally block can end an Excel instance left
        ' open by an exception.
        Try
        thread_id = 17          'form dispメッセージ
        ' Message 17 comes first, then message 18 once per .txt file with its full path in
        ' thread_str, then message 33.
        Invoke(thread_form_dlg, thread_id)
        For Each DataName In System.IO.Directory.GetFiles( _
                    _Application_StartupPath & "\Ars800V1\kekka", "*.txt")
            thread_str = DataName
            thread_id = 18          'form dispメッセージ
            Invoke(thread_form_dlg, thread_id)
        Next
        thread_id = 33      'textbox_table 追加メッセージ
        Invoke(thread_form_dlg, thread_id)

        If System.IO.Directory.Exists(_Application_StartupPath & "\work") = True Then
            ' If the old work folder still cannot be removed after the configured retries, End
            ' terminates the whole application at once.
            If form1_dsp.delete_directory(_Application_StartupPath & "\work", _
                                       g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                End
            End If
        End If
        ' Spins until the file system reports the folder gone, so the new folder is not created
        ' while the old removal is still pending.
        Do
        Loop Until System.IO.Directory.Exists(_Application_StartupPath & "\work") = False
        System.IO.Directory.CreateDirectory(_Application_StartupPath & "\work")

        count = 0
        thread_id = 19          'combobox2 件数取得メッセージ
        Invoke(thread_form_dlg, thread_id)
        ' Invoke is synchronous, so the handler for message 19 has already stored the item count
        ' in thread_int1.
        thread_combobox2_cnt = thread_int1
        Do Until count >= thread_combobox2_cnt
            ' The item index goes out in thread_int1 and the item text comes back in thread_str
            ' through message 20.
            thread_int1 = count
            thread_id = 20          'combobox2 データ取得メッセージ
            Invoke(thread_form_dlg, thread_id)
            thread_combobox2_items = thread_str

            ' Only an item equal to this exact full path is handled; other items are skipped but
            ' still advance count.
            If thread_combobox2_items = _Application_StartupPath & "\Ars800V1\kekka\index.txt" Then
                Dim kekka_count As Integer
                Dim pattern As Integer
                Dim path As String = _Application_StartupPath & "\Ars800V1\kekka\index.txt"
                Dim date_work As String
                Dim kekka_data() As String
                Dim end_name As String
                Dim sr As System.IO.StreamReader

                '文字列を取得する際の文字コードを指定
                sr = New StreamReader(path, System.Text.Encoding.Default)

                Dim strReader As String = sr.ReadLine()
                '読み込みできる文字がなくなるまで繰り返す
                oExcel = CreateObject("Excel.Application")
                oExcel.Visible = False
                'ワークブックの追加
                oBook = oExcel.Workbooks.Add()
                'sheet1を操作
                oSheet = oBook.Worksheets(1)
                '行
                line = 1
                kekka_count = 0
                end_name = "Fentebex Ars-800 file name : index.txt  end"
                pattern = 0
                Do Until strReader Is Nothing
                    kekka_data = strReader.Split(",")
                    ' The first line must be the header with these exact trailing spaces;
                    ' otherwise reading stops and the workbook is saved with no data rows.
                    If pattern = 0 Then         '《通知結果リスト》の検索
                        If kekka_data.Length > 1 AndAlso kekka_data(0) = "ARS-800 " AndAlso _
                           kekka_data(1) = "DATA_INDEX  " Then
                            pattern = 1
                            oSheet.Cells(line, 1) = "《通知結果リスト》"
                            oSheet.Range("A" & line).Font.Bold = True       '太文字
                            ' Layout: title in row 1, column headings in row 3, records from row
                            ' 4.
                            line = line + 2
                            oSheet.Cells(line, 1) = "通知結果番号"
                            oSheet.Cells(line, 2) = "通知開始時刻"
                            oSheet.Cells(line, 3) = "通知終了時刻"
                            oSheet.Cells(line, 4) = "着信終了時刻"
                            oSheet.Cells(line, 5) = "通知種別"
                            oSheet.Cells(line, 6) = "通知種別(code)"
                            oSheet.Cells(line, 7) = "通知総件数"
                            line = line + 1
                        Else
                            Exit Do
                        End If
                    ElseIf pattern <> 0 Then
                        ' kekka_count is 0 only for the header line, so every later line is
                        ' treated as a record.
                        If kekka_count <> 0 Then
                            ' A record must split into exactly seven comma-separated fields; any
                            ' other line, such as the end marker, ends the reading.
                            If result_mode <> end_name And _
                              kekka_data.Length = 7 Then
                                ' Text format keeps the number as written, so "0012" stays "0012"
                                ' instead of becoming 12.
                                oSheet.Range("A" & line).NumberFormatLocal = "@"
                                kekka_no = Val(kekka_data(0))
                                oSheet.Cells(line, 1) = kekka_data(0)

                                kekka_tsuuch_start_jikoku = CInt(Val(kekka_data(1)))
                                ' The field holds seconds added to 1970/1/1 with no time-zone
                                ' shift, e.g. 86400 gives 1970/1/2 0:00:00, and the text follows
                                ' the current culture's date format.
                                date_work = DateAdd(DateInterval.Second, Val(kekka_data(1)), CDate("1970/1/1"))
                                oSheet.Cells(line, 2) = date_work

                                kekka_tsuuch_end_jikoku = CInt(Val(kekka_data(2)))
                                date_work = DateAdd(DateInterval.Second, Val(kekka_data(2)), CDate("1970/1/1"))
                                oSheet.Cells(line, 3) = date_work

                                ' An empty field leaves column D blank and stores 0 in the shared
                                ' field.
                                If kekka_data(3) <> "" Then
                                    kekka_chakusin_end_jikoku = CInt(Val(kekka_data(3)))
                                    date_work = DateAdd(DateInterval.Second, Val(kekka_data(3)), CDate("1970/1/1"))
                                    oSheet.Cells(line, 4) = date_work
                                Else
                                    kekka_chakusin_end_jikoku = 0
                                End If

                                ' Maps the numeric notification-type code to a label; code 4 and
                                ' unknown codes give an empty label, while column 6 still keeps
                                ' the raw code.
                                Select Case Val(kekka_data(4))
                                    Case 1
                                        result_mode = "ワンタッチ通知 (ARS)"
                                    Case 2
                                        result_mode = "情報別通知 (LAN)"
                                    Case 3
                                        result_mode = "タイマー通知 (ARS)"
                                    Case 4
                                        result_mode = ""
                                    Case 5
                                        result_mode = "マニュアル通知 (ARS)"
                                    Case 6
                                        result_mode = "リモコン通知"
                                    Case 7
                                        result_mode = "ワンタッチ通知 (ARS,ﾜﾝﾀｯﾁ録音)"
                                    Case 8
                                        result_mode = "マニュアル通知 (ARS,ﾜﾝﾀｯﾁ録音)"
                                    Case 9
                                        result_mode = "テスト発信"
                                    Case 10
                                        result_mode = "ダイレクト通知"
                                    Case 11
                                        result_mode = "リモコン通知 (ﾜﾝﾀｯﾁ録音)"
                                    Case 12
                                        result_mode = "テレガイド通知"
                                    Case 13
                                        result_mode = "ワンタッチ通知 (LAN)"
                                    Case 14
                                        result_mode = "マニュアル通知 (LAN)"
                                    Case 15
                                        result_mode = "ワンタッチ通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case 16
                                        result_mode = "マニュアル通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case 2
                                        result_mode = "情報別通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case 17
                                        result_mode = "情報別通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                    Case Else
                                        result_mode = ""
                                End Select
                                ' CByte throws for codes outside 0–255, which leaves the loop
                                ' through the Finally block.
                                kekka_mode = CByte(Val(kekka_data(4)))
                                oSheet.Cells(line, 5) = result_mode
                                oSheet.Cells(line, 6) = kekka_data(4)

                                If kekka_data(5) <> "" Then
                                    kekka_ninzuu_mode = CByte(Val(kekka_data(5)))
                                Else
                                    kekka_ninzuu_mode = 0
                                End If
                                kekka_tsuuch_soukensuu = CInt(Val(kekka_data(6)))
                                oSheet.Cells(line, 7) = kekka_data(6)
                                line = line + 1
                                ' The shared kekka_* fields must be set before these calls; f50
                                ' builds the summary and then the per-person data (mode 3 when
                                ' exp_sel_menu is set), and each step is followed by message 10.
                                f50.kekka_shuukei_sakusei(1)
                                thread_id = 10          'textbox_table 追加メッセージ
                                Invoke(thread_form_dlg, thread_id)
                                If exp_sel_menu = False Then
                                    f50.kekka_kojin_sakusei(1)
                                Else
                                    f50.kekka_kojin_sakusei(3)
                                End If
                                thread_id = 10          'textbox_table 追加メッセージ
                                Invoke(thread_form_dlg, thread_id)
                            Else
                                Exit Do
                            End If
                        End If
                    End If
                    ' Cancellation is checked after each line, so at most one more record is
                    ' written after the request.
                    kekka_count = kekka_count + 1
                    strReader = sr.ReadLine()
                    If file_cancel <> 0 Then
                        Exit Do
                    End If
                Loop
                ' The workbook is saved first, then the COM objects are released from the
                ' innermost out; Close(False) avoids a second save prompt.
                oBook.SaveAs(_Application_StartupPath & "\work\" & kekka_list_xls)
                If IsNothing(oRange) Then
                Else
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oRange)
                    oRange = Nothing
                End If
                If IsNothing(oSheet) Then
                Else
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
                    oSheet = Nothing
                End If
                If IsNothing(oBook) Then
                Else
                    oBook.Close(False)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oBook)
                    oBook = Nothing
                End If
                oExcel.Quit()
                If oExcel IsNot Nothing Then
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                    oExcel = Nothing
                End If
                ' Collects the released COM wrappers so the Excel process can actually exit.
                GC.Collect()
                Application.DoEvents()
                sr.Close()
                ' On cancel the result list is marked failed, message 2 shows "エラー", and the outer
                ' loop ends so the remaining items are not processed.
                If file_cancel <> 0 Then
                    file_select(6) = 0
                    file_error(6) = 1
                    thread_str = "エラー"
                    thread_id = 2
                    Invoke(thread_form_dlg, thread_id)

                    Exit Do
                End If
            ElseIf thread_combobox2_items = _Application_StartupPath & "\Ars800V1\kekka\test_a.txt" Then
                ' On a failed start this branch leaves the item loop without setting excel_error.
                Try
                    oExcel = CreateObject("Excel.Application")
                Catch
                    file_select(0) = 0                  '予約
                    file_select(1) = 0                  '通信確認
                    file_select(2) = 0                  '個人一覧
                    file_select(3) = 0                  'ｸﾞﾙｰﾌﾟ一覧
                    file_select(4) = 0               '通知種別
                    file_select(5) = 0           '人数指定
                    file_select(6) = 0              '通知結果一覧
                    file_error(6) = 1
                    ret = MessageBox.Show("Ｅｘｃｅｌのオープンエラーです。", _
                                          "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    If ret = DialogResult.OK Then
                        Exit Do
                    End If
                End Try
                oExcel.Visible = False
                'ワークブックの追加
                oBook = oExcel.Workbooks.Add()
                'sheet1を操作
                oSheet = oBook.Worksheets(1)
                '行
                line = 1
                ' Layout: title in row 1, column headings in row 2, results from row 3.
                oSheet.Cells(line, 1) = "≪テスト発信結果≫"
                oSheet.Range("A" & line).Font.Bold = True       '太文字
                line = line + 1
                oSheet.Cells(line, 1) = "回線番号"
                oSheet.Cells(line, 2) = "開始日時"
                oSheet.Cells(line, 3) = "終了日時"
                oSheet.Cells(line, 4) = "結果"
                line = line + 1

                'オープン
                Dim oReadStream As New StreamReader(_Application_StartupPath & "\Ars800V1\kekka\test_a.txt", System.Text.Encoding.Default)
                'データを読み出す
                Dim sLine As String = oReadStream.ReadLine()
                ' A leading header line whose first field is "ARS-800 " is skipped before parsing.
                If sLine IsNot Nothing Then
                    data = sLine.Split(",")
                    If data(0) = "ARS-800 " Then
                        sLine = oReadStream.ReadLine()
                    End If
                End If
                ' excel_sheet_name first holds the end-marker text and is later reused to hold
                ' each cell's text.
                excel_sheet_name = "Fentebex Ars-800 file name : test_a.txt  end"
                Do Until sLine Is Nothing
                    data = sLine.Split(",")
                    If excel_sheet_name = sLine Then
                        Exit Do
                    ElseIf data.Length = 4 Then
                        result_mode = data(0)
                        oSheet.Cells(line, 1) = result_mode
                        ' An empty result field leaves columns B–D blank, but the row still holds
                        ' the line number and is still consumed.
                        If data(3) <> "" Then
                            excel_sheet_name = DateAdd(DateInterval.Second, Val(data(1)), CDate("1970/1/1"))
                            oSheet.Cells(line, 2) = excel_sheet_name
                            excel_sheet_name = DateAdd(DateInterval.Second, Val(data(2)), CDate("1970/1/1"))
                            oSheet.Cells(line, 3) = excel_sheet_name

                            ' The numeric result code is turned into display text by
                            ' f54.test_kaitou_set.
                            excel_sheet_name = f54.test_kaitou_set(Val(data(3)))
                            oSheet.Cells(line, 4) = excel_sheet_name
                        End If
                        line = line + 1
                    End If
                    sLine = oReadStream.ReadLine()

                Loop
                oReadStream.Close()
                oBook.SaveAs(_Application_StartupPath & "\work\" & test_kekka_xls)
                If IsNothing(oRange) Then
                Else
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oRange)
                    oRange = Nothing
                End If
                If IsNothing(oSheet) Then
                Else
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
                    oSheet = Nothing
                End If
                If IsNothing(oBook) Then
                Else
                    oBook.Close(False)
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oBook)
                    oBook = Nothing
                End If
                oExcel.Quit()
                If oExcel IsNot Nothing Then
                    System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
                    oExcel = Nothing
                End If
                GC.Collect()
                Application.DoEvents()
                ' A cancel here sets file_cancel to 2 and stops the loop; otherwise message 10
                ' reports the finished item.
                If file_cancel <> 0 Then
                    file_cancel = 2
                    Exit Do
                End If
                thread_id = 10          'textbox_table 追加メッセージ
                Invoke(thread_form_dlg, thread_id)
            End If

            ' Advances to the next combobox2 item whether or not the item was recognised.
            count = count + 1
        Loop
        Finally
            ' After an error the open workbook is discarded and its Excel instance ended.
            If oExcel IsNot Nothing Then
                ' Each branch sets oExcel to Nothing after its own cleanup, so this acts only when
                ' an exception left an instance open.
                If oBook IsNot Nothing Then oBook.Close(False)
                oExcel.Quit()
                System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
            End If
        End Try
        ' Runs after completion or cancellation alike: the result-list selection is cleared,
        ' message 34 is posted, and the datasets are emptied so the next run fills them again.
        file_select(6) = 0
        thread_id = 34      '通知結果txt追加メッセージ
        Invoke(thread_form_dlg, thread_id)
        f54.個人結果DataSet.Clear()
        f54.グループ参照DataSet.Clear()
        f54.ワンタッチ参照DataSet.Clear()
    End Sub

    Private Sub file_exl_tsuch_tstkekka()

    End Sub

End Class
