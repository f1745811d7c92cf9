' Exports the settings held in the 設定.mdb Access database to one comma-separated text file, one
' line per settings table, with a start header line before them and an end header line after. Each
' table is filled through a Jet OLE DB adapter. Its fields are read from row 0, or from a fixed
' range of rows, and appended with commas in a fixed order. The line is then written, and the data
' set is cleared and its connection closed before the next table is read. version_sel chooses the
' output path and, inside several lines, which fields appear and in what order, so field positions
' in the file depend on it. Progress is reported by setting the shared thread_id and calling
' Invoke with thread_form_dlg, which runs on the form's thread and waits until it returns.
Imports System.Text
Imports System.IO
Partial Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the file in this order: start header, three board lines, then one line each for 回線設定,
    ''' 通知設定(1), 共通設定, 着信設定, パスワード and メール設定, one line for 36 テスト発信設定 rows, one line for ten リモート設定
    ''' rows, a ",,," line for version_sel 0, and the end header. The writer is opened before the
    ''' Try, so if opening it throws, neither the Finally nor the closing steps run.
    ''' </summary>
    Friend Sub file_org_shoki()
        ' Assigned in each branch of the Select Case below, because Case Else takes every value
        ' not listed.
        Dim writer1 As StreamWriter

        ' version_sel picks the output path and the value given to thread_int1. Values 1, 2 and
        ' anything else write to the same nested shoki_a folder and differ only in thread_int1.
        Select Case version_sel ''''ver.3.01

            ' This is the only branch that writes straight into the ars folder without creating it
            ' first, so that folder must already exist or the StreamWriter constructor throws.
            Case 0      ''''ver.1
                thread_int1 = 541
                ' False overwrites an existing file instead of appending. Encoding.Default writes
                ' with the system's ANSI code page, so how the Japanese field text is encoded
                ' depends on that machine setting.
                writer1 = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a.txt", False, Encoding.Default)
            Case 1      ''''ver.2
                thread_int1 = 555
                ' CreateDirectory makes each missing folder on the path and does nothing when the
                ' path already exists, so the StreamWriter below does not fail for a missing
                ' folder.
                System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a")
                writer1 = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a\shoki_a.txt", False, Encoding.Default)
            Case 2  ''''ver.2.02
                thread_int1 = 556
                System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a")
                writer1 = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a\shoki_a.txt", False, Encoding.Default)
            Case Else       ''''ver.3  ver3.01  ver3.011 ver3.012
                thread_int1 = 564
                System.IO.Directory.CreateDirectory(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a")
                writer1 = New StreamWriter(_Application_StartupPath & "\Ars800V1\file\ars\shoki_a\shoki_a\shoki_a.txt", False, Encoding.Default)
        End Select
        ' From here to the end header, everything sits inside the Try so that the Finally closes
        ' the file even when a read or a write throws.
        Try




        ' thread_id is a shared field read by the delegate, so it is set right before each Invoke.
        ' Invoke runs thread_form_dlg on the thread that owns the form and blocks until it
        ' returns, so the export pauses for each progress update.
        thread_id = 22
        Invoke(thread_form_dlg, New Object() {thread_id})


        ' header_table_set fills the shared header field that the next line writes. Swapping the
        ' two lines would write whatever header held before.
        Call header_table_set(1)
        writer1.WriteLine(header)


        ' A connection string can only be assigned while the connection is closed. Closing each
        ' connection after its line is written keeps this assignment valid the next time the
        ' method runs.
        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ' Fill opens the connection itself if it is closed. The table must hold at least one row,
        ' since every field below is read from Rows(0). An empty table makes Rows(0) throw,
        ' leaving a file with only the lines written so far.
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")

        ' Each StringBuilder gathers one output line. Fields are separated by commas and the last
        ' field of a line has none.
        Dim line_data4, line_data5, line_data6, line_data7, line_data8, line_data9, line_data10 As StringBuilder   '2009/3/17 追加 

        ' When version_sel is 0, each board entry equal to 7 is written as 0. Other versions copy
        ' the three board fields unchanged.
        If version_sel = 0 Then

            '2009/3/17 以下追加 受信カード「７」を0にする

            Dim buf1 As String
            Dim array As String()
            Dim array_len As Integer
            Dim array_count As Integer

            ' Appending "" makes the field a string for Split. Each entry must convert with CDbl,
            ' so an empty field or a non-numeric entry throws here and the export stops.
            buf1 = f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード１") & ""
            array = buf1.Split(",")
            array_len = array.Length - 1
            ' Example: "1,7,3" splits to {"1","7","3"}. The middle entry compares equal to 7,
            ' becomes "0", and Join gives "1,0,3". An entry such as "7.0" also equals 7 after CDbl
            ' and is replaced.
            For array_count = 0 To array_len
                If CDbl(array(array_count)) = 7 Then
                    array(array_count) = 0
                End If
            Next array_count
            buf1 = Join(array, ",")
            writer1.WriteLine(buf1)

            ' Same 7-to-0 replacement for the second board field, written as its own line.
            buf1 = f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード２") & ""
            array = buf1.Split(",")
            array_len = array.Length - 1
            For array_count = 0 To array_len
                If CDbl(array(array_count)) = 7 Then
                    array(array_count) = 0
                End If
            Next array_count
            buf1 = Join(array, ",")
            writer1.WriteLine(buf1)

            ' Same replacement for the third board field.
            buf1 = f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード３") & ""
            array = buf1.Split(",")
            array_len = array.Length - 1
            For array_count = 0 To array_len
                If CDbl(array(array_count)) = 7 Then
                    array(array_count) = 0
                End If
            Next array_count
            buf1 = Join(array, ",")
            writer1.WriteLine(buf1)
            '2009/3/17 追加 ここまで -------------------------------

        Else

            ' Other versions write the stored board strings as they are, so a 7 stays a 7.
            writer1.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード１") & "")
            writer1.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード２") & "")
            writer1.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード３") & "")
        End If



        ' The 回線設定 line holds twelve fields in this order. Their positions in the file come only
        ' from this order, so inserting a field here shifts every later one.
        line_data4 = New StringBuilder(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＤＴ確認").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ発信").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ外線番号") & ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("外線応答判定").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("外線時間").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("内線応答判定").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("内線時間").ToString + ",")

        ' thread_id 3 is sent at intervals while lines are built. These calls only report progress
        ' and do not change the line content.
        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("呼出時間").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("着信ベル回数").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("回線閉塞時間").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("トーキ判定").ToString + ",")
        line_data4.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("リモコン着信回数").ToString)
        ' WriteLine on a StringBuilder writes the text its ToString returns.
        writer1.WriteLine(line_data4)
        ' Clear removes the loaded rows, so on the next run Rows(0) holds freshly filled data
        ' rather than rows left from this one.
        f4.Kaisen_DataSet.Clear()

        ' The connection is closed before the next table's connection string is assigned.
        f4.OleDbConnection1.Close()


        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ' The 通知設定(1) line: version_sel 0 gives 29 fields and other versions give 31, from the two
        ' optional fields added below.
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

        '2009/3/17       line_data5のひかりば追 

        line_data5 = New StringBuilder(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間").ToString + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") & ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔").ToString + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        '2014/03/19 以下追加 通知方式の「追っかけ」
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択").ToString + ",")
        ' Only versions other than 0 insert 追っかけ after 通知方式 選択, so from here on each field of a
        ' version 0 line sits one position earlier.
        If version_sel <> 0 Then
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ").ToString + ",")
        End If
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間").ToString + ",")
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号").ToString + ",")
        ' The four one-touch fields come in a different order per version. Version 0 writes mail
        ' number, pager number, mail setting, pager setting. The others write pager number, pager
        ' setting, mail number, mail setting.
        If version_sel = 0 Then '2014/11/05 追加
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定").ToString + ",")
        Else
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定").ToString + ",")
        End If
        line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限").ToString + ",")
        ' Version 0 ends the line at 人数制限 設定内容. Other versions add a comma and タイムスタンプ as the last
        ' field.
        If version_sel = 0 Then
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容").ToString)
        Else
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容").ToString + ",")
            line_data5.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ").ToString)
        End If

        writer1.WriteLine(line_data5)
        f5.Tsuchi1_DataSet.Clear()

        f5.OleDbConnection1.Close()

        f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")


        ' The 共通設定 line has the same 35 fields for every version. Two general fields come first.
        ' Then answers 1 to 4 each add six fields in the order dial value, message, name, target,
        ' time answer, mail answer. Nine closing fields follow, ending with ＩＤ確認リトライ回数.
        line_data6 = New StringBuilder(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知　ＹＥＳ／ＮＯ判定").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答ダイヤル　入力桁").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　ダイヤル値") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メッセージ").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　名前") & ",")    '2016/11/22コメント外し
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　通知対象").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　時刻回答").ToString + ",")

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メール回答") & ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　ダイヤル値") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メッセージ").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　名前") & ",")    '2016/11/22コメント外し
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　通知対象").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　時刻回答").ToString + ",")

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メール回答") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　ダイヤル値") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メッセージ").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　名前") & ",")    '2016/11/22コメント外し
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　通知対象").ToString + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　時刻回答").ToString + ",")

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メール回答") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　ダイヤル値") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メッセージ").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　名前") & ",")    '2016/11/22コメント外し
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　通知対象").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　時刻回答").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メール回答") & ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("情報メッセージ繰返しダイヤル値") & ",")   'ARS800使用
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答確認メッセージ送出").ToString + ",") ' ARS800使用

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("時刻確認メッセージ送出").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＹＥＳダイヤル値") & ",") 'ARS800使用
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＮＯダイヤル値") & ",") 'ARS800使用

        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("並行印字").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知先メッセージ録音").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("外部ブザー").ToString + ",")
        line_data6.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("ＩＤ確認リトライ回数").ToString)
        ' Written after the last field, which has no trailing comma.
        writer1.WriteLine(line_data6)
        f28.Kyoutsu_DataSet.Clear()

        f28.OleDbConnection1.Close()


        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

        ' The 着信設定 line has twelve fields for every version, ending with 着信待受け時間.
        line_data7 = New StringBuilder(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ使用").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ送出回数").ToString + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージポーズ時間").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージ送出回数").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージポーズ時間").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ種別").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　不特定ＩＤ番号設定") & ",") '2009/3/25
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＹＥＳ／ＮＯ回答").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ナンバーＤ使用").ToString + ",")
        line_data7.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信待受け時間").ToString)

        writer1.WriteLine(line_data7)
        f6.Chakusin_DataSet.Clear()

        f6.OleDbConnection1.Close()


        f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")

        ' The パスワード line has ten permission fields, then ten operate_ fields, then マスターパスワード and
        ' the operator password. The login password is added only when version_sel is not 0,
        ' giving 22 or 23 fields.
        line_data8 = New StringBuilder(f12.Password_DataSet.パスワード.Rows(0).Item("通知起動").ToString + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ再生").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("通知結果確認").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("印刷").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("カード読書").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("通知先内容確認").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("初期設定確認").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("本体初期登録").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("システム終了").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_起動").ToString + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_録消").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_再生").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_結果").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_印刷").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_カード").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_通知先").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_初期").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_本体初期").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_システム").ToString + ",")
        line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") & ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        '2015/11/06 以下追加 オペレータパスワードオペレータパスワードのところにログインパスワードを追加していたのでバックアップファイルの２番目のパスワード値がログインパスワードになっていた対応
        If version_sel = 0 Then
            line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & "")
        Else
            ' The operator password keeps the same position it has for version 0, and the login
            ' password follows as the one extra final field.
            line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & ",")
            line_data8.Append(f12.Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") & "")
        End If
        writer1.WriteLine(line_data8)
        f12.Password_DataSet.Clear()

        f12.OleDbConnection1.Close()

        f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")

        ' The line starts empty, and the six server and account fields are appended with a comma
        ' after each.
        line_data9 = New StringBuilder("")  '2010/3/23 戻す
        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("POP3サーバー") & ",")
        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTPサーバー") & ",")
        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント") & ",")
        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード") & ",")
        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("電子メールアドレス") & ",")
        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("送信者名") & ",")

        '2017/06/09 ver4.00対応 送信分割追加
        If Not (version_sel = 0) Then
            ' Only versions other than 0 insert the three resend and split fields here, before
            ' 送信間隔時間.
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("再送信回数").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信分割").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("最大送信件数").ToString + ",")
        End If

        line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("送信間隔時間").ToString + ",") 'ARS800用

        ' Field counts per version: 0 ends after SMTP使用 with 8 fields; 1 ends after 受信方式 with 23;
        ' any other value adds メール送信 for 24.
        If version_sel = 0 Then
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTP使用").ToString)
        Else
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTP使用").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール受信").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント１").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード１").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント２").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード２").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント３").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード３").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント４").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード４").ToString + ",")

            thread_id = 3
            Invoke(thread_form_dlg, New Object() {thread_id})

            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間").ToString + ",")
            line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("蓄積メール削除").ToString + ",")

            ' Only version_sel 1 stops at 受信方式. Any other nonzero value appends a comma and then
            ' メール送信 as the last field.
            If version_sel = 1 Then
                line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式").ToString)
            Else
                line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式").ToString + ",")
                If version_sel = 3 Then
                    line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信").ToString)
                Else
                    line_data9.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信").ToString)
                End If
            End If

        End If

        writer1.WriteLine(line_data9)
        f13.Mail_DataSet.Clear()

        f13.OleDbConnection1.Close()


        f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ' Rows 0 to 35 of テスト発信設定 all go onto one line, eleven fields per row, so the table must
        ' hold at least 36 rows.
        f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")
        line_data10 = New StringBuilder("")
        Dim test1 As Integer = 0
        ' test1 runs from 0 to 35, 36 passes. Each pass appends ten fields with commas, reports
        ' progress, then appends 土曜日.
        Do
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("テスト発信使用").ToString + ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("電話番号") & ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("時刻（時）") & ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("時刻（分）") & ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("日曜日").ToString + ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("月曜日").ToString + ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("火曜日").ToString + ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("水曜日").ToString + ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("木曜日").ToString + ",")
            line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("金曜日").ToString + ",")

            thread_id = 3
            Invoke(thread_form_dlg, New Object() {thread_id})

            ' Only the last row's 土曜日 leaves out the comma, and only then is the line written.
            ' Example: 36 rows × 11 fields gives 396 fields and 395 commas on one line.
            If test1 <> 35 Then
                line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("土曜日").ToString + ",")
            Else
                line_data10.Append(f15.Test_DataSet.テスト発信設定.Rows(test1).Item("土曜日").ToString)
                writer1.WriteLine(line_data10)
            End If

            test1 = test1 + 1
        Loop Until test1 > 35

        f15.Test_DataSet.Clear()
        f15.OleDbConnection1.Close()


        f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ' Rows 0 to 9 of リモート設定 are read by fixed index, so the table needs at least ten rows.
        ' Each row adds ＩＤ then 名前, giving twenty fields with no comma after the last 名前.
        f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")

        Dim line_data11 As StringBuilder = New StringBuilder("")    '2009/4/9
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(0).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(0).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(1).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(1).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(2).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(2).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(3).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(3).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(4).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(4).Item("名前") + ",")

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(5).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(5).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(6).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(6).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(7).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(7).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(8).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(8).Item("名前") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(9).Item("ＩＤ") + ",")
        line_data11.Append(f14.Remote_DataSet.リモート設定.Rows(9).Item("名前"))

        ' The line is written before the progress call and before the data set is cleared.
        writer1.WriteLine(line_data11)

        thread_id = 3
        Invoke(thread_form_dlg, New Object() {thread_id})

        f14.Remote_DataSet.Clear()
        f14.OleDbConnection1.Close()

        ' For version_sel 0, this writes an extra line holding only three commas, that is four
        ' empty fields, before the end header.
        If version_sel = 0 Then
            writer1.Write(",")  '2009/4/8  ver.1だけ　追加
            writer1.Write(",")
            writer1.Write(",")
            writer1.WriteLine("")
        End If

        ' From here on, the method only finishes up. It writes the end header, closes the writer,
        ' resets shared state and sends the last progress call. Close flushes any buffered text,
        ' so the file is complete on disk only after it. An exception anywhere before Close still
        ' closes the writer, but leaves the file holding only the lines written so far.
        file_count(0) = 0
        ' header_end_table_set reloads the shared header field, which still holds the start header
        ' until then, so it must run before the WriteLine that follows.
        Call header_end_table_set(1)
        writer1.WriteLine(header)
        Finally
        writer1.Close()
        End Try
        ' This runs after End Try, so it is reached only when the Try finished without an
        ' exception. An exception keeps propagating after the Finally, so this reset and the final
        ' progress call happen only after a full export.
        file_select(0) = 0

        ' thread_id 22 is sent once before the header and 23 once here after the file is closed.
        ' The delegate sees 3 for each progress step in between.
        thread_id = 23  '2016/10/04
        Invoke(thread_form_dlg, New Object() {thread_id})


    End Sub
End Class
