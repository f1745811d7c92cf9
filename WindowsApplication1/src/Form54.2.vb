' Exports the stored device settings into a single comma-separated text file. It reads them table
' by table from the 設定.mdb Access database, using the data adapters and datasets held on other
' forms. The settings go out in a fixed line order: line settings, notification, common, incoming,
' passwords, mail, test calls and remote entries. The shared thread_id field is set before each
' Invoke of thread_form_dlg, so the progress dialog hears about the start, the middle steps and
' the finish. Each group sets its connection string, fills its dataset, formats row data, then
' clears the dataset and closes the connection before the next group starts.
Partial Class Form54
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes thirteen lines in a fixed order: three board lines, one line each for line,
    ''' notification, common, incoming, password and mail settings, three test-call lines and one
    ''' remote line. A value's meaning comes only from its line and its position within that line,
    ''' so adding, removing or reordering an Append shifts every field after it.
    ''' </summary>
    Private Sub file_csv_shoki()                                                ' 2015.1.22

        ' i is the row index into the test-call table; cnt counts how many rows have already been
        ' placed on the current output line.
        Dim i, cnt As Integer
        ' Holds the Saturday field of the current test-call row, with or without its trailing
        ' comma.
        Dim buffer As String


        '=================================================================================
        ' " thread_form_dlg (Form54) "   SUB用
        '  21---> bckナンバー(CSV用),ログインパスワードの前の"K"を止め、全てのデータを１行に保存
        '  03---> シナリオ取込中---> 2015/01/21
        '  23---> backファイル保存完了 ---> 2015/01/28
        '=================================================================================
        thread_id = 21 : Invoke(thread_form_dlg, thread_id)
        ' False overwrites any earlier file rather than appending, and Encoding.Default writes in
        ' the system ANSI code page. The writer is created before the Try, so if it cannot be
        ' opened the exception leaves at once with nothing to close.
        Dim sw As New System.IO.StreamWriter(_Application_StartupPath + "\Ars800V1\file\csv\shoki_.txt", False, System.Text.Encoding.Default)
        Try
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < 回線設定 >
        '---------------------------------------------------------------------------   ' BCK 14/12/08

        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb" ' 200905
        ' DataAdapter.Fill opens and closes a closed connection by itself, so no explicit Open is
        ' needed. Only Rows(0) is read afterwards; an empty table makes Rows(0) throw, and the
        ' Finally still closes the file.
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")

        ' Each board value is written alone on its own line, so these three calls produce lines
        ' one to three of the file.
        sw.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード１") & "")
        sw.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード２") & "")
        sw.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード３") & "")

        ' The remaining line settings are joined into one line of twelve fields, each followed by
        ' a comma except the last. ToString turns a DBNull cell into an empty field, so the field
        ' count does not change when a column is null.
        Dim msg_line As New System.Text.StringBuilder(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＤＴ確認").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ発信").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ外線番号").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("外線応答判定").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("外線時間").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("内線応答判定").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("内線時間").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("呼出時間").ToString & ",")
        ' Code 03 only pulses the progress dialog and does not affect the data. Control.Invoke
        ' runs the delegate on the form's UI thread and waits for it to return before the next
        ' Append.
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("着信ベル回数").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("回線閉塞時間").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("トーキ判定").ToString & ",")
        msg_line.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("リモコン着信回数").ToString)
        sw.WriteLine(msg_line)

        ' Clearing the dataset means a later Fill starts from an empty table, so Rows(0) reads
        ' fresh data and not a row left over from this run. The connection is closed before the
        ' next group points a connection at the same file.
        f4.Kaisen_DataSet.Clear()
        f4.OleDbConnection1.Close()
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < 通知設定(1) >
        '---------------------------------------------------------------------------   ' BCK 14/12/08

        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The table is addressed by name through Tables("通知設定(1)") rather than a typed property,
        ' but only row 0 is used, as in the other single-row groups.
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        ' This line collects thirty notification fields, ending with the timestamp column without
        ' a trailing comma.
        Dim msg_line1 As New System.Text.StringBuilder(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間").ToString & ",")

        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間").ToString & ",")

        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容").ToString & ",")
        msg_line1.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ").ToString)
        ' Writing the builder calls its ToString, so the line holds exactly the text that was
        ' appended.
        sw.WriteLine(msg_line1)
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < 共通設定 >
        '---------------------------------------------------------------------------   ' BCK 14/12/08

        f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")
        ' The common settings form one line of thirty-five fields: the YES/NO and digit settings,
        ' then five fields for each of answers 1 to 4 in the same order, then the remaining flags.
        Dim msg_line2 As New System.Text.StringBuilder(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知　ＹＥＳ／ＮＯ判定").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答ダイヤル　入力桁").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　ダイヤル値") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メッセージ").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　名前") & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　通知対象").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　時刻回答").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メール回答") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　ダイヤル値") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メッセージ").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　名前") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　通知対象").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　時刻回答").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メール回答") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　ダイヤル値") & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メッセージ").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　名前") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　通知対象").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　時刻回答").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メール回答") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　ダイヤル値") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メッセージ").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　名前") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　通知対象").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　時刻回答").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メール回答") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("情報メッセージ繰返しダイヤル値") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答確認メッセージ送出").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("時刻確認メッセージ送出").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＹＥＳダイヤル値") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＮＯダイヤル値") & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("並行印字").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知先メッセージ録音").ToString & ",")
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("外部ブザー").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line2.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("ＩＤ確認リトライ回数").ToString)
        ' The ID-retry count is appended without a comma, so it is the last field on this line.
        sw.WriteLine(msg_line2)
        f28.Kyoutsu_DataSet.Clear()
        f28.OleDbConnection1.Close()
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < 着信設定 >
        '---------------------------------------------------------------------------   ' BCK 14/12/08

        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")
        ' The incoming-call settings form one line of twelve fields, from the incoming setting
        ' itself through the wait time.
        Dim msg_line3 As New System.Text.StringBuilder(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ使用").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ送出回数").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージポーズ時間").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージ送出回数").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージポーズ時間").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ種別").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　不特定ＩＤ番号設定") & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＹＥＳ／ＮＯ回答").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ナンバーＤ使用").ToString & ",")
        msg_line3.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信待受け時間").ToString)
        sw.WriteLine(msg_line3)
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < パスワード >
        '---------------------------------------------------------------------------   ' BCK 14/12/08

        f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb" ' 200905
        f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")
        ' Thirteen permission flags, ten operate_ flags and three password values make up a
        ' twenty-three-field line, with the login password as the last field.
        Dim msg_line4 As New System.Text.StringBuilder(f12.Password_DataSet.パスワード.Rows(0).Item("通知起動").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ再生").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("通知結果確認").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("印刷").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("カード読書").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("通知先内容確認").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("初期設定確認").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("本体初期登録").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("システム終了").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_起動").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_録消").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_再生").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_結果").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_印刷").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_カード").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_通知先").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_初期").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_本体初期").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_システム").ToString & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") & ",")
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & ",")
        ' Concatenating with an empty string adds no separator, so the line does not end in a
        ' comma.
        msg_line4.Append(f12.Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") & "")
        sw.WriteLine(msg_line4)

        f12.Password_DataSet.Clear()
        f12.OleDbConnection1.Close()
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < メール設定 >
        '---------------------------------------------------------------------------   ' BCK 14/12/08

        f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")
        ' Starting with an empty builder lets every mail field, including the first, be appended
        ' in the same way.
        Dim msg_line5 As New System.Text.StringBuilder("")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("POP3サーバー") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTPサーバー") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード") & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("電子メールアドレス") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("送信者名") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("再送信回数") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信").ToString & ",")
        '---------------------------------------
        '        ' 新スーパーSMTP Ver.1.10.00.000
        '---------------------------------------
        Call f13.smtp_ini_file_read()
        ' f13.smtp_ini_file_read is called just before this line, so the pop3_smtp_trk values
        ' appended here and further down are read after that call returns. This interval sits
        ' between メール送信 and SMTP使用, so values from outside the database are mixed into the row's
        ' column order at fixed positions.
        msg_line5.Append(pop3_smtp_trk.smtp_interval_time_ & ",")      ' 新スーパーSMTP Ver.1.10.00.000
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTP使用").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信分割") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("最大送信件数") & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("送信間隔時間").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール受信").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント１").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード１").ToString & ",")

        ' Account and password pairs 2 to 4 follow pair 1 in order, and the receive settings
        ' follow them.
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント２").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード２").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント３").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード３").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント４").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード４").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("蓄積メール削除").ToString & ",")
        msg_line5.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式").ToString & ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        ' The mail dataset is cleared and its connection closed before the last eight fields are
        ' appended. Those fields come from pop3_smtp_trk, not from the dataset, and the builder
        ' keeps the text already taken from row 0.
        f13.Mail_DataSet.Clear()
        f13.OleDbConnection1.Close()

        '---------------------------------------
        '        ' 新スーパーSMTP Ver.1.10.00.000
        '---------------------------------------
        msg_line5.Append(pop3_smtp_trk.pop3_port_no_.ToString & ",")          ' 新スーパーSMTP Ver.1.10.00.000
        ' The POP3 port, APOP flag, SMTP port and SMTP authentication values complete the line,
        ' bringing it to thirty-three fields.
        msg_line5.Append(pop3_smtp_trk.apop_ninshou_ari_.ToString & ",")      ' 新スーパーSMTP Ver.1.10.00.000
        msg_line5.Append(pop3_smtp_trk.smtp_port_no_.ToString & ",")          ' 新スーパーSMTP Ver.1.10.00.000
        msg_line5.Append(pop3_smtp_trk.smtp_ninshou_ari_.ToString & ",")      ' 新スーパーSMTP Ver.1.10.00.000
        msg_line5.Append(pop3_smtp_trk.smtp_ninshou_type_.ToString & ",")     ' 新スーパーSMTP Ver.1.10.00.000
        msg_line5.Append(pop3_smtp_trk.smtp_ninshou_sel_.ToString & ",")      ' 新スーパーSMTP Ver.1.10.00.000
        msg_line5.Append(pop3_smtp_trk.smtp_ninshou_uname_ & ",")      ' 新スーパーSMTP Ver.1.10.00.000
        ' The SMTP authentication password is the last field and has no trailing comma.
        msg_line5.Append(pop3_smtp_trk.smtp_ninshou_password_)      ' 新スーパーSMTP Ver.1.10.00.000
        sw.WriteLine(msg_line5)

        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < テスト発信 >
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb" ' 200905
        ' This table is read as many rows, twelve rows to each output line, unlike the single-row
        ' groups above.
        f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")
        ' Both counters start at zero, so the first output line begins with row 0.
        i = 0 : cnt = 0
        Dim msg_line6 As New System.Text.StringBuilder("")
        ' Each pass appends eleven fields for one row: use flag, phone number, hour, minute and
        ' the seven weekdays. Rows are grouped twelve to a line, so one line holds 132 fields.
        Do
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("テスト発信使用").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("電話番号").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("時刻（時）").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("時刻（分）").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("日曜日").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("月曜日").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("火曜日").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("水曜日").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("木曜日").ToString & ",")
            msg_line6.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("金曜日").ToString & ",")
            thread_id = 03 : Invoke(thread_form_dlg, thread_id)

            ' For example, rows 0 to 10 take cnt from 0 to 11 and each ends with a comma. Row 11
            ' finds cnt = 11 and closes the first line; rows 23 and 35 close the second and third
            ' lines the same way.
            If cnt <> 11 Then
                buffer = f15.Test_DataSet.テスト発信設定.Rows(i).Item("土曜日").ToString & ","
                msg_line6.Append(buffer)
                cnt += 1
            Else
                buffer = f15.Test_DataSet.テスト発信設定.Rows(i).Item("土曜日").ToString
                msg_line6.Append(buffer)
                sw.WriteLine(msg_line6)
                ' Setting Length to zero empties the builder for the next twelve rows while
                ' keeping its capacity.
                msg_line6.Length = 0
                cnt = 0
            End If
            i += 1
        Loop Until i = 36
        f15.Test_DataSet.Clear()
        f15.OleDbConnection1.Close()
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        '                       < リモート設定 >
        '---------------------------------------------------------------------------   ' BCK 14/12/08
        f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' Ten remote entries are expected at rows 0 to 9; a table with fewer rows throws on the
        ' first missing index.
        f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")
        Dim msg_line7 As New System.Text.StringBuilder("")
        ' Each entry contributes its ID and then its name, giving twenty fields in row order.
        ' These calls join the cell Object to the comma string with the + operator.
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(0).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(0).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(1).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(1).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(2).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(2).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(3).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(3).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(4).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(4).Item("名前") + ",")
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(5).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(5).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(6).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(6).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(7).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(7).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(8).Item("ＩＤ") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(8).Item("名前") + ",")
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(9).Item("ＩＤ") + ",")
        ' The name of the tenth entry ends the line without a comma.
        msg_line7.Append(f14.Remote_DataSet.リモート設定.Rows(9).Item("名前"))
        sw.WriteLine(msg_line7)
        ' This progress pulse comes after the last data line is written but before the file is
        ' closed.
        thread_id = 03 : Invoke(thread_form_dlg, thread_id)
        f14.Remote_DataSet.Clear()
        f14.OleDbConnection1.Close()

        '==================================================================
        '               help 用フラグを変更する
        '==================================================================

        file_count(0) = 0 ' 200904
        ' Closing here flushes the file to disk before file_select is reset and code 23 is sent,
        ' so the dialog reports completion only after the data is written.
        sw.Close()
        ' file_select(0) is cleared before the completion notice, just after file_count(0).
        file_select(0) = 0                      ' 2015.1.16
        ' Code 23 is the final notice and is reached only if every step above succeeded. An
        ' exception skips it and goes straight to the Finally.
        thread_id = 23 : Invoke(thread_form_dlg, thread_id)
        Finally
            ' This runs on both success and failure, so the file handle is released even when a
            ' Fill or a row index throws. On success the writer is already closed, and closing a
            ' StreamWriter again does nothing.
            sw.Close()
        End Try
    End Sub
End Class
