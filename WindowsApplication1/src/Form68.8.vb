Imports System.Data.OleDb    'OleDb固有の定義が入った名前空間の読み込み
Imports System.IO

Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies a saved settings text file into the settings database. Each line of
    ''' folder_name\shoki_a.txt is split on commas and written field by field into row 0, or a fixed
    ''' set of rows, of one table, and that table is filled, edited and saved before the next line
    ''' is read. The twelve lines must come in a fixed order. A missing line or field throws at that
    ''' point: tables saved before it keep their new values and later ones are left unchanged.
    ''' </summary>
    Public Sub lan_shoki_inp(ByVal folder_name As String)
        Dim i, a, b As Integer
        Dim area(63) As String
        Dim ch As String
        Dim str_vl() As String            'ライン情報

        ' version_sel chooses the field layout for the notification, password and mail lines. With
        ' it set to 3 here, the Else branches, the <> 0 test and the > 1 test are the paths taken.
        ' It is not declared in this method, so other code that reads it sees this value too.
        version_sel = 3
        ' Encoding.Default is the system ANSI code page, so the file must be written in it for the
        ' Japanese text to read correctly. Using disposes the reader even when a short line throws
        ' partway through.
        Using sr2 As New System.IO.StreamReader(folder_name & "\shoki_a.txt", System.Text.Encoding.Default)

        ch = sr2.ReadLine       '初期設定
        str_vl = ch.Split(",")
        '回線状態
        f4.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ' Row 0 must already exist after Fill, since every assignment below edits it rather than
        ' adding a row. Fill opens and closes the connection itself when it is closed.
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")

        ' Each of the three board lines is stored whole, commas included, in one text column, so
        ' that line's internal format is kept exactly as the file had it.
        ch = sr2.ReadLine       'ライン設定　ボード１
        str_vl = ch.Split(",")
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１") = ch

        ch = sr2.ReadLine       'ライン設定　ボード２
        str_vl = ch.Split(",")
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２") = ch

        ch = sr2.ReadLine       'ライン設定　ボード３
        str_vl = ch.Split(",")
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３") = ch

        ' Twelve fields, indexes 0 to 11, fill the line timing and detection columns.
        ch = sr2.ReadLine       'ＤＴ確認、ＰＢＸ発信、外線採用データ列、外線応答判定、外線時間、内線応答判定、内線時間、呼出時間、着信ベル回数、回線閉塞時間
        str_vl = ch.Split(",")
        ' Val reads the leading number and stops at the first character it cannot parse. So "30"
        ' gives 30, "30s" gives 30, and an empty field gives 0 instead of throwing.
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＤＴ確認") = Val(str_vl(0))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信") = Val(str_vl(1))
        ' Kept as text without Val so a dialed number keeps its exact form; Val("09") would store
        ' 9.
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ外線番号") = str_vl(2)
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線応答判定") = Val(str_vl(3))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線時間") = Val(str_vl(4))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線応答判定") = Val(str_vl(5))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線時間") = Val(str_vl(6))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("呼出時間") = Val(str_vl(7))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("着信ベル回数") = Val(str_vl(8))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("回線閉塞時間") = Val(str_vl(9))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("トーキ判定") = Val(str_vl(10))
        f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("リモコン着信回数") = Val(str_vl(11))

        ' The edits above exist only in the dataset until Update writes the changed row back to
        ' 設定.mdb.
        f4.設定Adapter1.Update(f4.Kaisen_DataSet, "回線設定")
        ' Clearing empties the dataset, so a later Fill on it loads fresh rows instead of adding
        ' to those left here.
        f4.Kaisen_DataSet.Clear()
        f4.OleDbConnection1.Close()
        '------------------------------------------------------
        ch = sr2.ReadLine       '通知設定１（１）
        str_vl = ch.Split(",")
        ' Each section points its own form's connection at the same 設定.mdb beside the program, so
        ' every table written here lives in one database file.
        f5.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

        ' Fields 0 to 7 here hold the same settings, in the same order, as fields 1 to 8 of the
        ' incoming-call line.
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用") = Val(str_vl(0))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数") = Val(str_vl(1))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間") = Val(str_vl(2))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数") = Val(str_vl(3))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間") = Val(str_vl(4))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別") = Val(str_vl(5))               'ID0 or 不特定ID1
        ' Stored as text like the other ID and dial values, so leading zeros survive.
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") = (str_vl(6))             '不特定ID番号
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出") = Val(str_vl(7))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定") = Val(str_vl(8))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中") = Val(str_vl(9))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答") = Val(str_vl(10))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明") = Val(str_vl(11))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ") = Val(str_vl(12))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数") = Val(str_vl(13))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔") = Val(str_vl(14))
        f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択") = Val(str_vl(15))        'ポケベル、ﾜﾝﾀｯﾁ、順位
        ' The version 0 layout has no 追っかけ field, so each later field sits one index lower than in
        ' the Else branch, and タイムスタンプ is not written.
        If version_sel = 0 Then
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位") = Val(str_vl(16))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ") = Val(str_vl(17))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止") = Val(str_vl(18))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去") = Val(str_vl(19))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式") = Val(str_vl(20))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間") = Val(str_vl(21))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号") = Val(str_vl(22))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号") = Val(str_vl(23))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号") = Val(str_vl(24))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定") = Val(str_vl(25))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定") = Val(str_vl(26))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限") = Val(str_vl(27))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容") = Val(str_vl(28))
        Else

            ' From index 16 this layout puts 追っかけ first, then lists the pager number and setting
            ' before the mail number and setting, unlike the version 0 order. The indexes must
            ' match how the file's fields are laid out.
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ") = Val(str_vl(16))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位") = Val(str_vl(17))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ") = Val(str_vl(18))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止") = Val(str_vl(19))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去") = Val(str_vl(20))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式") = Val(str_vl(21))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間") = Val(str_vl(22))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号") = Val(str_vl(23))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号") = Val(str_vl(24))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定") = Val(str_vl(25))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号") = Val(str_vl(26))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定") = Val(str_vl(27))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限") = Val(str_vl(28))
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容") = Val(str_vl(29))
            ' Field 30 is the highest index on this line, so a line with 30 or fewer fields throws
            ' here.
            f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ") = Val(str_vl(30))
        End If
        f5.通知１Adapter1.Update(f5.Tsuchi1_DataSet, "通知設定(1)")
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

        '------------------------------------------------------
        '----------  通知設定(2)                    -------------------
        ch = sr2.ReadLine       '通知設定2
        ' The 共通設定 line holds 35 fields. Answers 1 to 4 each take six consecutive fields, starting
        ' at 2, 8, 14 and 20, in the order dial value, message, name, target, time answer, mail
        ' answer.
        str_vl = ch.Split(",")
        f28.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")

        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定") = Val(str_vl(0))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答ダイヤル　入力桁") = Val(str_vl(1))
        ' Dial value, name and mail answer are kept as text; message, target and time answer go
        ' through Val.
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　ダイヤル値") = (str_vl(2))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メッセージ") = Val(str_vl(3))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前") = (str_vl(4))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　通知対象") = Val(str_vl(5))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　時刻回答") = Val(str_vl(6))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メール回答") = (str_vl(7))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　ダイヤル値") = (str_vl(8))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メッセージ") = Val(str_vl(9))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　名前") = (str_vl(10))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　通知対象") = Val(str_vl(11))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　時刻回答") = Val(str_vl(12))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メール回答") = (str_vl(13))
        ' Example: answer 3 starts at 2 + 2×6 = 14, so its name is field 16 and its mail answer is
        ' field 19.
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　ダイヤル値") = (str_vl(14))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メッセージ") = Val(str_vl(15))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　名前") = (str_vl(16))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　通知対象") = Val(str_vl(17))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　時刻回答") = Val(str_vl(18))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メール回答") = (str_vl(19))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　ダイヤル値") = (str_vl(20))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メッセージ") = Val(str_vl(21))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　名前") = (str_vl(22))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　通知対象") = Val(str_vl(23))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　時刻回答") = Val(str_vl(24))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メール回答") = (str_vl(25))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("情報メッセージ繰返しダイヤル値") = (str_vl(26))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答確認メッセージ送出") = Val(str_vl(27))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("時刻確認メッセージ送出") = Val(str_vl(28))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＹＥＳダイヤル値") = (str_vl(29))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＮＯダイヤル値") = (str_vl(30))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("並行印字") = Val(str_vl(31))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知先メッセージ録音") = Val(str_vl(32))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("外部ブザー") = Val(str_vl(33))
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("ＩＤ確認リトライ回数") = Val(str_vl(34))
        f28.共通Adapter1.Update(f28.Kyoutsu_DataSet, "共通設定")
        f28.Kyoutsu_DataSet.Clear()
        f28.OleDbConnection1.Close()

        '------------------------------------------------------

        '----------  着信　設定                    -------------------
        ch = sr2.ReadLine       '着信設定
        ' Twelve fields, 0 to 11; field 7 is kept as text like the other ID numbers.
        str_vl = ch.Split(",")
        f6.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定") = Val(str_vl(0))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用") = Val(str_vl(1))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ送出回数") = Val(str_vl(2))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージポーズ時間") = Val(str_vl(3))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージ送出回数") = Val(str_vl(4))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージポーズ時間") = Val(str_vl(5))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別") = Val(str_vl(6))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　不特定ＩＤ番号設定") = (str_vl(7))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出") = Val(str_vl(8))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＹＥＳ／ＮＯ回答") = Val(str_vl(9))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ナンバーＤ使用") = Val(str_vl(10))
        f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信待受け時間") = Val(str_vl(11))
        f6.着信Adapter1.Update(f6.Chakusin_DataSet, "着信設定")
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()
        '------------------------------------------------------
        ch = sr2.ReadLine       'パスワード
        ' Fields 0 to 9 are numeric values for ten functions, and fields 10 to 19, prefixed
        ' operate_, cover the same functions in the same order. Fields 20 and 21 are text, and
        ' field 22 is read only outside the version 0 layout.
        str_vl = ch.Split(",")
        f12.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")
        ' The table is reached through the typed dataset's パスワード property, which refers to the
        ' table Fill loaded by that name just above.
        f12.Password_DataSet.パスワード.Rows(0).Item("通知起動") = Val(str_vl(0))
        f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去") = Val(str_vl(1))
        f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ再生") = Val(str_vl(2))
        f12.Password_DataSet.パスワード.Rows(0).Item("通知結果確認") = Val(str_vl(3))
        f12.Password_DataSet.パスワード.Rows(0).Item("印刷") = Val(str_vl(4))
        f12.Password_DataSet.パスワード.Rows(0).Item("カード読書") = Val(str_vl(5))
        f12.Password_DataSet.パスワード.Rows(0).Item("通知先内容確認") = Val(str_vl(6))
        f12.Password_DataSet.パスワード.Rows(0).Item("初期設定確認") = Val(str_vl(7))
        f12.Password_DataSet.パスワード.Rows(0).Item("本体初期登録") = Val(str_vl(8))
        f12.Password_DataSet.パスワード.Rows(0).Item("システム終了") = Val(str_vl(9))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_起動") = Val(str_vl(10))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_録消") = Val(str_vl(11))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_再生") = Val(str_vl(12))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_結果") = Val(str_vl(13))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_印刷") = Val(str_vl(14))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_カード") = Val(str_vl(15))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_通知先") = Val(str_vl(16))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_初期") = Val(str_vl(17))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_本体初期") = Val(str_vl(18))
        f12.Password_DataSet.パスワード.Rows(0).Item("operate_システム") = Val(str_vl(19))
        ' Stored as text exactly as read; a comma inside a value would split it and shift every
        ' later field on the line.
        f12.Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") = (str_vl(20))
        f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") = (str_vl(21))
        If version_sel <> 0 Then
            f12.Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") = (str_vl(22))
        End If

        f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Update(f12.Password_DataSet, "パスワード")
        f12.Password_DataSet.Clear()
        f12.OleDbConnection1.Close()
        '------------------------------------------------------
        ch = sr2.ReadLine       'メール設定
        ' The mail line always has six account fields at 0 to 5. After that come two fields in the
        ' version 0 layout, or a longer block in the others, giving 8, 23 or 24 fields in all.
        str_vl = ch.Split(",")
        f13.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")
        ' These strings are assigned without Val, so the column's own type does any conversion. If
        ' a column is numeric, a non-numeric value fails there instead of becoming 0.
        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("POP3サーバー") = str_vl(0)
        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTPサーバー") = str_vl(1)
        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント") = str_vl(2)
        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード") = str_vl(3)
        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("電子メールアドレス") = str_vl(4)
        f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信者名") = str_vl(5)
        ' The version 0 layout puts send interval and SMTP use at 6 and 7. The other layouts move
        ' them to 9 and 10, after three resend and split fields.
        If version_sel = 0 Then

            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信間隔時間") = str_vl(6)
            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTP使用") = str_vl(7)
        Else
            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("再送信回数") = str_vl(6)
            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メール送信分割") = str_vl(7)
            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("最大送信件数") = str_vl(8)

            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信間隔時間") = str_vl(9)
            f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTP使用") = str_vl(10)
            ' The reception block holds four account and password pairs at 12 to 19, each account
            ' followed by its password. Three numeric values follow at 20 to 22.
            f13.Mail_DataSet.メール設定.Rows(0).Item("メール受信") = Val(str_vl(11))
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント１") = str_vl(12)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード１") = str_vl(13)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント２") = str_vl(14)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード２") = str_vl(15)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント３") = str_vl(16)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード３") = str_vl(17)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント４") = str_vl(18)
            f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード４") = str_vl(19)
            f13.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間") = Val(str_vl(20))
            f13.Mail_DataSet.メール設定.Rows(0).Item("蓄積メール削除") = Val(str_vl(21))
            f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式") = Val(str_vl(22))
            ' メール送信 at field 23 is read only when version_sel is above 1, so a version 1 line ends
            ' at field 22.
            If version_sel > 1 Then
                f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信") = Val(str_vl(23))
            End If
        End If

        f13.メールAdapter1.Update(f13.Mail_DataSet, "メール設定")
        f13.Mail_DataSet.Clear()
        f13.OleDbConnection1.Close()
        '------------------------------------------------------
        b = 0
        ' The test-call line packs 36 records of 11 fields each, 396 fields in all, into one
        ' comma-separated line.
        ch = sr2.ReadLine       'テスト発信設定
        str_vl = ch.Split(",")  '発信電話番号、時刻0〜23で回数、日曜日〜土曜日でスキップ
        f15.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"

        ' Fill must load at least 36 rows, since the loop edits rows 0 to 35 in place.
        f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")

        ' b is the start of the current record, so row a reads fields b to b + 10, with b = 11 ×
        ' a. Example: row 2 starts at b = 22, takes its phone number from field 23 and its
        ' Saturday value from field 32.
        For a = 0 To 35
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("テスト発信使用") = Val(str_vl(0 + b))
            ' Phone number, hour and minute are kept as text; the use flag and the seven day
            ' values go through Val.
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("電話番号") = (str_vl(1 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("時刻（時）") = (str_vl(2 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("時刻（分）") = (str_vl(3 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("日曜日") = Val(str_vl(4 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("月曜日") = Val(str_vl(5 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("火曜日") = Val(str_vl(6 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("水曜日") = Val(str_vl(7 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("木曜日") = Val(str_vl(8 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("金曜日") = Val(str_vl(9 + b))
            f15.Test_DataSet.Tables("テスト発信設定").Rows(a).Item("土曜日") = Val(str_vl(10 + b))

            ' Advancing b by the record width keeps the next row aligned. b must be 0 before the
            ' loop, as set above.
            b = b + 11
        Next
        f15.テストAdapter1.Update(f15.Test_DataSet, "テスト発信設定")
        f15.Test_DataSet.Clear()
        f15.OleDbConnection1.Close()

        '------------------------------------------------------
        ch = sr2.ReadLine       'リモート設定
        ' The remote line holds ten ID and name pairs, 20 fields, for rows 0 to 9. Row k takes its
        ' ID from field 2k and its name from field 2k + 1, so row 6 uses fields 12 and 13.
        str_vl = ch.Split(",")
        f14.OleDbConnection1.ConnectionString = _
        "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        ' The table must already hold at least ten rows; these edits change existing rows and add
        ' none.
        f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")
        f14.Remote_DataSet.Tables("リモート設定").Rows(0).Item("ＩＤ") = str_vl(0)
        f14.Remote_DataSet.Tables("リモート設定").Rows(0).Item("名前") = str_vl(1)
        f14.Remote_DataSet.Tables("リモート設定").Rows(1).Item("ＩＤ") = str_vl(2)
        f14.Remote_DataSet.Tables("リモート設定").Rows(1).Item("名前") = str_vl(3)
        f14.Remote_DataSet.Tables("リモート設定").Rows(2).Item("ＩＤ") = str_vl(4)
        f14.Remote_DataSet.Tables("リモート設定").Rows(2).Item("名前") = str_vl(5)
        f14.Remote_DataSet.Tables("リモート設定").Rows(3).Item("ＩＤ") = str_vl(6)
        f14.Remote_DataSet.Tables("リモート設定").Rows(3).Item("名前") = str_vl(7)
        f14.Remote_DataSet.Tables("リモート設定").Rows(4).Item("ＩＤ") = str_vl(8)
        f14.Remote_DataSet.Tables("リモート設定").Rows(4).Item("名前") = str_vl(9)
        f14.Remote_DataSet.Tables("リモート設定").Rows(5).Item("ＩＤ") = str_vl(10)
        f14.Remote_DataSet.Tables("リモート設定").Rows(5).Item("名前") = str_vl(11)
        f14.Remote_DataSet.Tables("リモート設定").Rows(6).Item("ＩＤ") = str_vl(12)
        f14.Remote_DataSet.Tables("リモート設定").Rows(6).Item("名前") = str_vl(13)
        f14.Remote_DataSet.Tables("リモート設定").Rows(7).Item("ＩＤ") = str_vl(14)
        f14.Remote_DataSet.Tables("リモート設定").Rows(7).Item("名前") = str_vl(15)
        f14.Remote_DataSet.Tables("リモート設定").Rows(8).Item("ＩＤ") = str_vl(16)
        f14.Remote_DataSet.Tables("リモート設定").Rows(8).Item("名前") = str_vl(17)
        f14.Remote_DataSet.Tables("リモート設定").Rows(9).Item("ＩＤ") = str_vl(18)
        f14.Remote_DataSet.Tables("リモート設定").Rows(9).Item("名前") = str_vl(19)

        ' Only rows whose values changed are written. Rows beyond 9 keep what the database already
        ' held.
        f14.リモートAdapter1.Update(f14.Remote_DataSet, "リモート設定")
        f14.Remote_DataSet.Clear()
        f14.OleDbConnection1.Close()

        ' The file stays open through every database update above and is released only here, after
        ' the last table is saved.
        sr2.Close()
        End Using
    End Sub

End Class
