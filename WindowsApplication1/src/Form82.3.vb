' Imports a line-oriented, comma-separated settings file into the settings database 設定.mdb.
' file_org_shoki first picks the file path from version_sel. It checks the header line, which
' resets version_sel to the file's own format version, then reads one line per settings table in a
' fixed order. Each line must split into exactly the field count expected for that version before
' it is written. Accepted fields go into already-filled rows through the data set and adapter
' reached via f4, f5, f28, f6, f12, f13, f15 and f14, then are saved with Update. Progress and the
' final outcome reach the UI thread through Me.Invoke(thread_form_dlg, thread_id), together with
' the shared fields thread_str, thread_int1, file_error(0) and file_select(0).
Imports System.IO
Imports System.IO.File
Imports System.Runtime.InteropServices.Marshal
Imports System.Text
Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the file top to bottom in a single pass, with no seeking. Every check therefore
    ''' depends on line order: header, three board lines, line settings, notification, common,
    ''' incoming, password, mail, test-call, remote, an extra line for version 0 only, and an end
    ''' marker. Any line with the wrong field count jumps to L1000. Tables saved before that point
    ''' keep their new values, because nothing is rolled back.
    ''' </summary>
    Sub file_org_shoki()
        ' Holds the fields of the line currently being processed. Each section refills it from
        ' stBuffer.
        Dim data() As String
        ' Row index into テスト発信設定 during the test-call loop.
        Dim cnt As Integer
        ' Offset of the first field for the current row within the 396-field test-call line. It
        ' advances by 11 per row.
        Dim cnt1 As Integer
        ' Uses version_sel as it stands on entry, before the header is read, to choose the path.
        ' Value 0 reads shoki_a.txt directly under the ars folder, while 1 and 2 read it from the
        ' shoki_a subfolder. Any other value fails before the disk is touched.
        Select Case version_sel
            Case 0
                folder_name = _Application_StartupPath & "\Ars800V1\file\ars\shoki_a.txt"
            Case 1
                folder_name = _Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a.txt"
            Case 2
                folder_name = _Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a.txt"
            Case Else
                ' Standard failure report used throughout: clear file_select(0), then send
                ' thread_id 0 with thread_str set to "エラー". Invoke runs thread_form_dlg on the
                ' form's UI thread and waits for it to finish. Finally set file_error(0) to 1.
                file_select(0) = 0
                thread_str = "エラー"
                thread_id = 0
                Me.Invoke(thread_form_dlg, thread_id)
                file_error(0) = 1
                Exit Sub
        End Select

        ' When the file is missing, an error box says the initial-settings file was not found. The
        ' failure report is sent after the box returns OK.
        If System.IO.File.Exists(folder_name) = False Then
            Dim ret16 As DialogResult
            ret16 = MessageBox.Show("初期設定のファイルが見つかりませんでした。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If ret16 = System.Windows.Forms.DialogResult.OK Then
                file_select(0) = 0
                thread_str = "エラー"
                thread_id = 0
                Me.Invoke(thread_form_dlg, thread_id)
                file_error(0) = 1
                Exit Sub
            End If
        Else
            ' Marks that the file was found and opened. The end-marker check near the bottom
            ' requires this value.
            flags = 2
            ' Encoding.Default decodes the text, so the file's encoding must match the machine's
            ' default encoding.
            Dim sr As New StreamReader(folder_name, System.Text.Encoding.Default)
            Dim stBuffer As String = sr.ReadLine()
            ' Appending "" turns Nothing, returned at end of file, into an empty string. Split
            ' then yields a single empty field instead of throwing, and the length check fails.
            ' Split has no quoting, so no field can contain a comma.
            data = (stBuffer & "").Split(CType(",", Char))
            ' The first field must match the text including its trailing space. AndAlso stops
            ' data(1) from being read once data(0) differs.
            If data(0) = "ARS-800 " AndAlso data(1) = "DATA_TOUROKU" Then

                ' Reads the second line, the first board line, before the version switch. It is
                ' parsed at the start of the line-settings section.
                stBuffer = sr.ReadLine()
                ' Reports that the header was accepted, before the version field is examined.
                thread_id = 33
                Me.Invoke(thread_form_dlg, thread_id)
                ' The third header field sets version_sel, replacing the value used to choose the
                ' path. Both "001" and "1.0.01" give 0. An unknown version reports an error,
                ' closes the reader and leaves without touching the database.
                Select Case data(2)
                    Case "001"
                        version_sel = 0
                    Case "1.0.01"
                        version_sel = 0
                    Case "2.0.01"
                        version_sel = 1
                    Case "3.0.00"
                        version_sel = 2
                    Case "3.1.00"
                        version_sel = 3
                    Case Else
                        file_select(0) = 0
                        thread_str = "エラー"
                        thread_id = 0
                        Me.Invoke(thread_form_dlg, thread_id)
                        file_error(0) = 1
                        sr.Close()
                        Exit Sub
                End Select
                ' Stores a per-version value in thread_int1. Case Else covers version_sel 3, the
                ' only other value that can reach here.
                Select Case version_sel
                    Case 0
                        thread_int1 = 541
                    Case 1
                        thread_int1 = 555
                    Case 2
                        thread_int1 = 556
                    Case Else
                        thread_int1 = 564
                End Select
                ' Sent after thread_int1 is set, so the handler sees the value for this version.
                thread_id = 8
                Me.Invoke(thread_form_dlg, thread_id)
                ' Each section points its own connection at 設定.mdb next to the application. Only
                ' row 0 of the filled table is written, so the table must already hold at least
                ' one row.
                f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                f4.設定Adapter1.Fill(DirectCast(f4.Kaisen_DataSet, System.Data.DataSet), "回線設定")
                data = (stBuffer & "").Split(CType(",", Char))
                If data.Length = 12 Then
                    f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１") = stBuffer
                    stBuffer = sr.ReadLine()
                    data = (stBuffer & "").Split(CType(",", Char))
                    If data.Length = 12 Then
                        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２") = stBuffer
                        stBuffer = sr.ReadLine()
                        data = (stBuffer & "").Split(CType(",", Char))
                        If data.Length = 12 Then
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３") = stBuffer
                            stBuffer = sr.ReadLine()
                            data = (stBuffer & "").Split(CType(",", Char))
                            If data.Length = 12 Then
                                ' Val takes the leading number of a field and gives 0 when there
                                ' is none. For example, Val("30s") is 30 and Val("") is 0. ＰＢＸ外線番号
                                ' is stored as the raw string, so a value such as "0123" keeps its
                                ' leading zero, which Val would drop.
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＤＴ確認") = Val(data(0))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信") = Val(data(1))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ外線番号") = data(2)
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線応答判定") = Val(data(3))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線時間") = Val(data(4))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線応答判定") = Val(data(5))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線時間") = Val(data(6))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("呼出時間") = Val(data(7))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("着信ベル回数") = Val(data(8))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("回線閉塞時間") = Val(data(9))
                                ' Progress ticks with thread_id 6 are sent between groups of field
                                ' assignments throughout the method.
                                thread_id = 6
                                Me.Invoke(thread_form_dlg, thread_id)
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("トーキ判定") = Val(data(10))
                                f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("リモコン着信回数") = Val(data(11))
                                ' Update writes the edited row back to 設定.mdb. Clear empties the
                                ' data set so the next Fill on it does not add to old rows, and
                                ' the connection is closed.
                                f4.設定Adapter1.Update(DirectCast(f4.Kaisen_DataSet, System.Data.DataSet), "回線設定")
                                f4.Kaisen_DataSet.Clear()
                                f4.OleDbConnection1.Close()
                            Else
                                ' On a failed field-count check, the unsaved edits are discarded
                                ' and the connection is closed before jumping to L1000. Nothing
                                ' from this section reaches the database.
                                f4.Kaisen_DataSet.Clear()
                                f4.OleDbConnection1.Close()
                                file_error(0) = 1
                                GoTo L1000
                            End If
                        Else
                            f4.Kaisen_DataSet.Clear()
                            f4.OleDbConnection1.Close()
                            file_error(0) = 1
                            GoTo L1000
                        End If
                    Else
                        f4.Kaisen_DataSet.Clear()
                        f4.OleDbConnection1.Close()
                        file_error(0) = 1
                        GoTo L1000
                    End If
                Else
                    f4.Kaisen_DataSet.Clear()
                    f4.OleDbConnection1.Close()
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' The notification line needs 29 fields for version 0 and 31 for later versions.
                ' The later format inserts 追っかけ at index 16 and appends タイムスタンプ at index 30.
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                If (version_sel <> 0 And data.Length = 31) Or (version_sel = 0 And data.Length = 29) Then
                    f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f5.通知１Adapter1.Fill(DirectCast(f5.Tsuchi1_DataSet, System.Data.DataSet), "通知設定(1)")
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用") = Val(data(0))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数") = Val(data(1))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間") = Val(data(2))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数") = Val(data(3))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間") = Val(data(4))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別") = Val(data(5))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") = data(6)
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出") = Val(data(7))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定") = Val(data(8))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中") = Val(data(9))
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答") = Val(data(10))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明") = Val(data(11))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ") = Val(data(12))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数") = Val(data(13))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔") = Val(data(14))
                    f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択") = Val(data(15))
                    ' Indexes shift between formats. For example, data(16) is 順位 in version 0 but
                    ' 追っかけ later, where 順位 moves to 17. The ワンタッチ録音 fields also come in a
                    ' different order.
                    If version_sel = 0 Then
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位") = Val(data(16))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ") = Val(data(17))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止") = Val(data(18))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去") = Val(data(19))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式") = Val(data(20))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間") = Val(data(21))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号") = Val(data(22))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号") = Val(data(23))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号") = Val(data(24))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定") = Val(data(25))
                        thread_id = 6
                        Me.Invoke(thread_form_dlg, thread_id)
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定") = Val(data(26))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限") = Val(data(27))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容") = Val(data(28))
                    Else
                        ' Later-format order: the ポケベル fields (24 and 25) come before the メール
                        ' fields (26 and 27). Version 0 uses the reverse order.
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ") = Val(data(16))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位") = Val(data(17))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ") = Val(data(18))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止") = Val(data(19))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去") = Val(data(20))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式") = Val(data(21))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間") = Val(data(22))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号") = Val(data(23))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号") = Val(data(24))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定") = Val(data(25))
                        thread_id = 6
                        Me.Invoke(thread_form_dlg, thread_id)
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号") = Val(data(26))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定") = Val(data(27))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限") = Val(data(28))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容") = Val(data(29))
                        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ") = Val(data(30))
                    End If
                    f5.通知１Adapter1.Update(DirectCast(f5.Tsuchi1_DataSet, System.Data.DataSet), "通知設定(1)")
                    f5.Tsuchi1_DataSet.Clear()
                    f5.OleDbConnection1.Close()
                Else
                    ' The Fill runs only inside the success branch, so nothing here needs clearing
                    ' before the jump.
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' The common-settings line needs 35 fields. Dial values, names and mail answers
                ' are kept as strings, and flags and numbers go through Val.
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                ' Each of the four answers takes six consecutive fields: dial value, message,
                ' name, target, time answer and mail answer. Answer n therefore starts at index 2
                ' + 6 × (n − 1), so answer 3 starts at 14.
                If data.Length = 35 Then
                    f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f28.共通Adapter1.Fill(DirectCast(f28.Kyoutsu_DataSet, System.Data.DataSet), "共通設定")
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定") = Val(data(0))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答ダイヤル　入力桁") = Val(data(1))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　ダイヤル値") = data(2)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メッセージ") = Val(data(3))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前") = data(4)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　通知対象") = Val(data(5))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　時刻回答") = Val(data(6))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メール回答") = data(7)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　ダイヤル値") = data(8)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メッセージ") = Val(data(9))
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　名前") = data(10)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　通知対象") = Val(data(11))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　時刻回答") = Val(data(12))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メール回答") = data(13)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　ダイヤル値") = data(14)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メッセージ") = Val(data(15))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　名前") = data(16)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　通知対象") = Val(data(17))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　時刻回答") = Val(data(18))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メール回答") = data(19)
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　ダイヤル値") = data(20)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メッセージ") = Val(data(21))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　名前") = data(22)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　通知対象") = Val(data(23))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　時刻回答") = Val(data(24))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メール回答") = data(25)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("情報メッセージ繰返しダイヤル値") = data(26)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答確認メッセージ送出") = Val(data(27))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("時刻確認メッセージ送出") = Val(data(28))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＹＥＳダイヤル値") = data(29)
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＮＯダイヤル値") = data(30)
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("並行印字") = Val(data(31))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知先メッセージ録音") = Val(data(32))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("外部ブザー") = Val(data(33))
                    f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("ＩＤ確認リトライ回数") = Val(data(34))
                    f28.共通Adapter1.Update(DirectCast(f28.Kyoutsu_DataSet, System.Data.DataSet), "共通設定")
                    f28.Kyoutsu_DataSet.Clear()
                    f28.OleDbConnection1.Close()
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' The incoming-call line needs exactly 12 fields in every version.
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                If data.Length = 12 Then
                    f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f6.着信Adapter1.Fill(DirectCast(f6.Chakusin_DataSet, System.Data.DataSet), "着信設定")
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定") = Val(data(0))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用") = Val(data(1))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ送出回数") = Val(data(2))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージポーズ時間") = Val(data(3))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージ送出回数") = Val(data(4))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージポーズ時間") = Val(data(5))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別") = Val(data(6))
                    ' The unspecified-ID number is kept as text. The other fields are numeric.
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　不特定ＩＤ番号設定") = data(7)
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出") = Val(data(8))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＹＥＳ／ＮＯ回答") = Val(data(9))
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ナンバーＤ使用") = Val(data(10))
                    f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信待受け時間") = Val(data(11))
                    f6.着信Adapter1.Update(DirectCast(f6.Chakusin_DataSet, System.Data.DataSet), "着信設定")
                    f6.Chakusin_DataSet.Clear()
                    f6.OleDbConnection1.Close()
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' The password line needs 22 fields for version 0 and 23 otherwise. The extra
                ' field, index 22, becomes ログインパスワード. This section uses the typed table property
                ' パスワード instead of a lookup by table name.
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                If (version_sel = 0 And data.Length = 22) Or (version_sel <> 0 And data.Length = 23) Then
                    f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(DirectCast(f12.Password_DataSet, System.Data.DataSet), "パスワード")
                    f12.Password_DataSet.パスワード.Rows(0).Item("通知起動") = Val(data(0))
                    f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去") = Val(data(1))
                    f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ再生") = Val(data(2))
                    f12.Password_DataSet.パスワード.Rows(0).Item("通知結果確認") = Val(data(3))
                    f12.Password_DataSet.パスワード.Rows(0).Item("印刷") = Val(data(4))
                    f12.Password_DataSet.パスワード.Rows(0).Item("カード読書") = Val(data(5))
                    f12.Password_DataSet.パスワード.Rows(0).Item("通知先内容確認") = Val(data(6))
                    f12.Password_DataSet.パスワード.Rows(0).Item("初期設定確認") = Val(data(7))
                    f12.Password_DataSet.パスワード.Rows(0).Item("本体初期登録") = Val(data(8))
                    f12.Password_DataSet.パスワード.Rows(0).Item("システム終了") = Val(data(9))
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_起動") = Val(data(10))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_録消") = Val(data(11))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_再生") = Val(data(12))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_結果") = Val(data(13))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_印刷") = Val(data(14))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_カード") = Val(data(15))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_通知先") = Val(data(16))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_初期") = Val(data(17))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_本体初期") = Val(data(18))
                    f12.Password_DataSet.パスワード.Rows(0).Item("operate_システム") = Val(data(19))
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    ' Both passwords are stored as raw strings, so values with leading zeros or
                    ' letters are kept exactly as written.
                    f12.Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") = data(20)
                    f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") = data(21)
                    If version_sel <> 0 Then
                        f12.Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") = data(22)
                    End If
                    f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Update(DirectCast(f12.Password_DataSet, System.Data.DataSet), "パスワード")
                    f12.Password_DataSet.Clear()
                    f12.OleDbConnection1.Close()
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' The mail line needs 8 fields for version 0, 23 for version 1, and 24 for
                ' versions 2 and 3. Fields 0 to 5, covering servers, account, password, address
                ' and sender name, sit at the same positions in every format.
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                If (version_sel = 0 And data.Length = 8) Or (version_sel = 1 And data.Length = 23) Or (version_sel = 2 And data.Length = 24) Or (version_sel = 3 And data.Length = 24) Then
                    f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f13.メールAdapter1.Fill(DirectCast(f13.Mail_DataSet, System.Data.DataSet), "メール設定")
                    f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("POP3サーバー") = data(0)
                    f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTPサーバー") = data(1)
                    f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント") = data(2)
                    f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード") = data(3)
                    f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("電子メールアドレス") = data(4)
                    f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信者名") = data(5)
                    ' Version 0 has only the receive interval and the SMTP flag after the common
                    ' fields. Later formats place the resend and split settings at 6 to 10, four
                    ' account and password pairs at 12 to 19, and receive settings at 20 to 22.
                    If version_sel = 0 Then
                        f13.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間") = Val(data(6))
                        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTP使用") = data(7)
                    Else
                        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("再送信回数") = data(6)
                        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メール送信分割") = data(7)
                        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("最大送信件数") = data(8)
                        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信間隔時間") = data(9)
                        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTP使用") = data(10)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メール受信") = Val(data(11))
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント１") = data(12)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード１") = data(13)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント２") = data(14)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード２") = data(15)
                        thread_id = 6
                        Me.Invoke(thread_form_dlg, thread_id)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント３") = data(16)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード３") = data(17)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント４") = data(18)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード４") = data(19)
                        f13.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間") = Val(data(20))
                        f13.Mail_DataSet.メール設定.Rows(0).Item("蓄積メール削除") = Val(data(21))
                        f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式") = Val(data(22))
                        ' Only versions 2 and 3 carry the 24th field, メール送信. Version 1 stops at
                        ' index 22.
                        If version_sel > 1 Then
                            f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信") = Val(data(23))
                        End If
                    End If
                    f13.メールAdapter1.Update(DirectCast(f13.Mail_DataSet, System.Data.DataSet), "メール設定")
                    f13.Mail_DataSet.Clear()
                    f13.OleDbConnection1.Close()
                    ' For versions 2 and 3, ars800.ini under Ars800V1 is first created from the
                    ' template in app_file if it is missing. A copy from the ARSDAT folder under
                    ' tensou_folder_name is then attempted. Any failure of that second copy is
                    ' ignored, leaving whatever the first step put in place.
                    If version_sel > 1 Then
                        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\ars800.ini") = False Then
                            System.IO.File.Copy(_Application_StartupPath & "\app_file\ars800.ini", _Application_StartupPath & "\Ars800V1\ars800.ini", True)
                        End If
                        Try
                            FileCopy(tensou_folder_name & "\ARSDAT\ars800.ini", _Application_StartupPath & "\Ars800V1\ars800.ini")
                        Catch ex As Exception
                        End Try
                    End If
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' Resets both counters before the test-call loop.
                cnt = 0
                cnt1 = 0
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                ' 396 fields are 36 rows of 11 fields each. Row cnt reads fields cnt1 to cnt1 +
                ' 10. For example, row 2 uses fields 22 to 32. テスト発信設定 must therefore hold at
                ' least 36 rows after Fill.
                If data.Length = 396 Then
                    f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f15.テストAdapter1.Fill(DirectCast(f15.Test_DataSet, System.Data.DataSet), "テスト発信設定")
                    While cnt < 36
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("テスト発信使用") = Val(data(0 + cnt1))
                        ' The phone number, hour and minute stay as strings. The use flag and the
                        ' seven weekday flags go through Val.
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("電話番号") = data(1 + cnt1)
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("時刻（時）") = data(2 + cnt1)
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("時刻（分）") = data(3 + cnt1)
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("日曜日") = Val(data(4 + cnt1))
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("月曜日") = Val(data(5 + cnt1))
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("火曜日") = Val(data(6 + cnt1))
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("水曜日") = Val(data(7 + cnt1))
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("木曜日") = Val(data(8 + cnt1))
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("金曜日") = Val(data(9 + cnt1))
                        thread_id = 6
                        Me.Invoke(thread_form_dlg, thread_id)
                        f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt).Item("土曜日") = Val(data(10 + cnt1))
                        cnt = cnt + 1
                        cnt1 = cnt1 + 11
                    End While
                    f15.テストAdapter1.Update(DirectCast(f15.Test_DataSet, System.Data.DataSet), "テスト発信設定")
                    f15.Test_DataSet.Clear()
                    f15.OleDbConnection1.Close()
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                stBuffer = sr.ReadLine()
                data = (stBuffer & "").Split(CType(",", Char))
                ' Twenty fields give ten ID and name pairs. Row k takes data(2k) and data(2k + 1),
                ' so row 9 reads fields 18 and 19. The table needs at least ten rows.
                If data.Length = 20 Then
                    f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                    f14.リモートAdapter1.Fill(DirectCast(f14.Remote_DataSet, System.Data.DataSet), "リモート設定")
                    f14.Remote_DataSet.Tables("リモート設定").Rows(0).Item("ＩＤ") = data(0)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(0).Item("名前") = data(1)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(1).Item("ＩＤ") = data(2)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(1).Item("名前") = data(3)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(2).Item("ＩＤ") = data(4)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(2).Item("名前") = data(5)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(3).Item("ＩＤ") = data(6)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(3).Item("名前") = data(7)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(4).Item("ＩＤ") = data(8)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(4).Item("名前") = data(9)
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(5).Item("ＩＤ") = data(10)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(5).Item("名前") = data(11)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(6).Item("ＩＤ") = data(12)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(6).Item("名前") = data(13)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(7).Item("ＩＤ") = data(14)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(7).Item("名前") = data(15)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(8).Item("ＩＤ") = data(16)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(8).Item("名前") = data(17)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(9).Item("ＩＤ") = data(18)
                    f14.Remote_DataSet.Tables("リモート設定").Rows(9).Item("名前") = data(19)
                    thread_id = 6
                    Me.Invoke(thread_form_dlg, thread_id)
                    f14.リモートAdapter1.Update(DirectCast(f14.Remote_DataSet, System.Data.DataSet), "リモート設定")
                    f14.Remote_DataSet.Clear()
                    f14.OleDbConnection1.Close()
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' For version 0, the line after the remote settings must have 4 fields, and the
                ' next line is then read as the end marker. For later versions, the line just read
                ' is itself the end marker.
                stBuffer = sr.ReadLine()
                If version_sel = 0 Then
                    data = (stBuffer & "").Split(CType(",", Char))
                    If data.Length = 4 Then
                        stBuffer = sr.ReadLine()
                    Else
                        ' A bad version 0 line is reported here, but execution continues to the
                        ' end-marker check, which then compares this same line.
                        thread_str = "エラー"
                        thread_id = 0
                        Me.Invoke(thread_form_dlg, thread_id)
                        file_error(0) = 1
                        file_select(0) = 0
                    End If
                End If
                ' The end line must equal the expected marker text exactly. Otherwise
                ' file_error(0) is set, even though every table has already been saved.
                If flags = 2 Then
                    If stBuffer <> "Fentebex Ars-800 file name : shoki_a.txt  end" Then
                        file_error(0) = 1
                    End If
                Else
                    file_error(0) = 1
                    GoTo L1000
                End If
                ' Sent only when the whole file has been processed. The GoTo jumps to L1000 skip
                ' it.
                thread_id = 7
                Me.Invoke(thread_form_dlg, thread_id)
' Reached both by falling through and by every GoTo. This method only ever sets file_error(0) to
' 1, so the caller must clear it beforehand for "終了" to be reported.
L1000:
                If file_error(0) = 0 Then
                    thread_str = "終了"
                    thread_id = 0
                    Me.Invoke(thread_form_dlg, thread_id)
                Else
                    thread_str = "エラー"
                    thread_id = 0
                    Me.Invoke(thread_form_dlg, thread_id)
                End If
                ' Clears file_select(0) and closes the reader once, for both the success and the
                ' failure outcome.
                file_select(0) = 0
                sr.Close()
            Else
                ' A header that does not match: report the error, close the reader and leave
                ' without touching the database.
                file_select(0) = 0
                thread_str = "エラー"
                thread_id = 0
                Me.Invoke(thread_form_dlg, thread_id)
                file_error(0) = 1
                sr.Close()
                Exit Sub
            End If
        End If
    End Sub
End Class
