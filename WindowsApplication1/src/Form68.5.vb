' Exports the stored settings to a plain-text file for initial upload. lan_shoki_exp opens
' shoki_a.txt in the given folder and writes a header line. It then reads one table at a time from
' 設定.mdb through the data adapters and datasets of other forms (f4, f5, f28, f6, f12, f13, f15,
' f14) and writes each table as comma-separated text. A closing header line ends the file. Before
' the next section starts, each section builds its own StringBuilder, clears the dataset it used
' and closes that form's connection. The version_sel value, which the method sets before writing
' anything, decides the field order and whether some fields appear.
Imports System.Data.OleDb
Imports JpnKanaConvHelper

Partial Public Class Form68
    Inherits Form

    '**********************************************************************************
    '　処理：初期アップ用テキストデーターを作成する（初期化用）
    '　機能：
    '　引数：folder_name  フォルダー名（Ｅドライブ直下）
    '　戻値：
    '　備考：
    '**********************************************************************************
    Public Sub lan_shoki_exp(ByVal folder_name As String)
        ' Each section replaces this builder with a new one, so a section's text never carries
        ' over into the next line.
        Dim data As System.Text.StringBuilder
        ' Row index for the test-call section only; it runs from 0 to 35.
        Dim i As Integer
        '
        Dim file = New System.IO.StreamWriter(folder_name & "\shoki_a.txt", False, System.Text.Encoding.Default)
        ' The writer is created just above, before this Try. It overwrites any existing
        ' shoki_a.txt and uses the system ANSI code page (Encoding.Default). There is no Catch, so
        ' any failure in a section goes to the caller after Finally closes the file. The file then
        ' holds only the lines written up to that point.
        Try

        ' Every later branch reads version_sel. With the value 3 set here, the notification line
        ' includes 追っかけ, lists pager fields before mail fields and ends with タイムスタンプ. The password
        ' line adds the login password, the mail line ends with メール送信, and no extra comma line is
        ' written before the closing header.
        version_sel = 3
        ' The header_table_set(1) call must come before the WriteLine below, because the value of
        ' header after this call becomes the file's first line.
        Call f47.header_table_set(1)
        file.WriteLine(header)

        '*********************************
        'ボード設定を書き込む
        '*********************************
        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' Fill opens the connection itself when it is closed. Only Rows(0) is read, so the table
        ' must hold at least one row; an empty table makes Rows(0) throw and leaves a partial
        ' file.
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")
        ' The three board values go on separate lines. Concatenating with "" turns a DBNull value
        ' into an empty string, so a missing board writes an empty line rather than failing.
        file.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード１") & "")
        file.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード２") & "")
        file.WriteLine(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ボード３") & "")
        ' The line settings form one line of 12 values. Only the last value is written without a
        ' trailing comma, so 12 values give 11 commas and no empty field at the end. Every section
        ' follows this pattern.
        data = New System.Text.StringBuilder(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＤＴ確認").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ発信").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("ＰＢＸ外線番号") & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("外線応答判定").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("外線時間").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("内線応答判定").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("内線時間").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("呼出時間").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("着信ベル回数").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("回線閉塞時間").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("トーキ判定").ToString & ",")
        data.Append(f4.Kaisen_DataSet.回線設定.Rows(0).Item("リモコン着信回数").ToString)
        ' This writes the builder's text as one line.
        file.WriteLine(data)
        '
        f4.Kaisen_DataSet.Clear()
        ' The form's dataset is cleared first (just above), so the next Fill into the same dataset
        ' does not add to rows left over from this export.
        f4.OleDbConnection1.Close()

        '*******************************
        '通知設定(1)を書き込む
        '*******************************
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The first notification table is read from its single row; the same one-row precondition
        ' applies as for the line settings.
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        data = New System.Text.StringBuilder(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択").ToString & ",")
        ' The 追っかけ field is written only when version_sel is not 0. Version 0 files therefore have
        ' one field fewer in this line.
        If version_sel <> 0 Then
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ").ToString & ",")
        End If
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知後設定消去").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間").ToString & ",")
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号").ToString & ",")
        ' The same four one-touch recording fields are written in a different order. Version 0
        ' writes mail number, pager number, mail setting, pager setting; other versions write
        ' pager number, pager setting, mail number, mail setting.
        If version_sel = 0 Then
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定").ToString & ",")
        Else
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定").ToString & ",")
        End If
        data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限").ToString & ",")
        If version_sel = 0 Then
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容").ToString)
        Else
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容").ToString & ",")
            data.Append(f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ").ToString)
        End If
        ' The notification line is complete at this point.
        file.WriteLine(data)
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

        '*******************************
        '通知設定(2)を書き込む
        '*******************************
        f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The common settings become one line of 36 values. Each of the four answers has six
        ' fields in the same order: dial value, message, name, target, time answer, mail answer.
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")
        '
        data = New System.Text.StringBuilder(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知　ＹＥＳ／ＮＯ判定").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答ダイヤル　入力桁").ToString & ",")
        ' Fields read with & "" and fields read with ToString both give an empty string for
        ' DBNull, so either form leaves an empty field between the commas.
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　ダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メッセージ").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　名前") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　通知対象").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　時刻回答").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答１　メール回答") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　ダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メッセージ").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　名前") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　通知対象").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　時刻回答").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答２　メール回答") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　ダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メッセージ").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　名前") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　通知対象").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　時刻回答").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答３　メール回答") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　ダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メッセージ").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　名前") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　通知対象").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　時刻回答").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答４　メール回答") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("情報メッセージ繰返しダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("回答確認メッセージ送出").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("時刻確認メッセージ送出").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＹＥＳダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("確認ＮＯダイヤル値") & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("並行印字").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("通知先メッセージ録音").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("外部ブザー").ToString & ",")
        data.Append(f28.Kyoutsu_DataSet.共通設定.Rows(0).Item("ＩＤ確認リトライ回数").ToString)
        file.WriteLine(data)
        f28.Kyoutsu_DataSet.Clear()
        f28.OleDbConnection1.Close()

        '*******************************
        '初期設定（着信設定）を書き込む
        '*******************************
        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The incoming-call settings become one line of 12 values, taken from row 0 only.
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")
        '
        data = New System.Text.StringBuilder(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ使用").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ送出回数").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージポーズ時間").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージ送出回数").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　情報メッセージポーズ時間").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ種別").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　不特定ＩＤ番号設定") & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ＹＥＳ／ＮＯ回答").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信　ナンバーＤ使用").ToString & ",")
        data.Append(f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信待受け時間").ToString)
        file.WriteLine(data)
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()

        '*******************************
        '初期設定（パスワード）を書き込む
        '*******************************
        f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The password table becomes one line. It has 20 permission values, then the master
        ' password, then the operator password and, for nonzero versions, the login password.
        f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")
        '
        data = New System.Text.StringBuilder(f12.Password_DataSet.パスワード.Rows(0).Item("通知起動").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ録音消去").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("メッセージ再生").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("通知結果確認").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("印刷").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("カード読書").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("通知先内容確認").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("初期設定確認").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("本体初期登録").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("システム終了").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_起動").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_録消").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_再生").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_結果").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_印刷").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_カード").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_通知先").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_初期").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_本体初期").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("operate_システム").ToString & ",")
        data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("マスターパスワード") & ",")
        ' Version 0 ends the line at the operator password. Other versions add a comma and then
        ' the login password.
        If version_sel = 0 Then
            data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & "")
        Else
            data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("オペレータパスワード") & ",")
            data.Append(f12.Password_DataSet.パスワード.Rows(0).Item("ログインパスワード") & "")
        End If
        file.WriteLine(data)
        f12.Password_DataSet.Clear()
        f12.OleDbConnection1.Close()

        '***************************
        'メールデーター　設定
        '***************************
        f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The mail settings start from an empty builder. The first six values (servers, account,
        ' password, address, sender name) are written for every version.
        f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")
        data = New System.Text.StringBuilder("")
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("POP3サーバー") & ",")
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTPサーバー") & ",")
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント") & ",")
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード") & ",")
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("電子メールアドレス") & ",")
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("送信者名") & ",")
        ' The resend count, split-send and maximum-send fields appear only for nonzero versions.
        ' They sit between the sender name and the send interval.
        If version_sel <> 0 Then
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("再送信回数").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信分割").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("最大送信件数").ToString & ",")
        End If
        data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("送信間隔時間").ToString & ",")
        ' Version 0 ends the mail line at SMTP使用. Every other version goes on with the receive
        ' settings and four account/password pairs.
        If version_sel = 0 Then
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTP使用").ToString)
        Else
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("SMTP使用").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール受信").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント１").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード１").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント２").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード２").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント３").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード３").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールアカウント４").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メールパスワード４").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信間隔時間").ToString & ",")
            data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("蓄積メール削除").ToString & ",")
            ' Version 1 ends the line at 受信方式. Any other nonzero version adds a comma and then
            ' メール送信; both inner branches append that same field, so versions 2 and 3 produce the
            ' same layout here.
            If version_sel = 1 Then
                data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式").ToString)
            Else
                data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("受信方式").ToString & ",")
                If version_sel = 3 Then
                    data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信").ToString)
                Else
                    data.Append(f13.Mail_DataSet.メール設定.Rows(0).Item("メール送信").ToString)
                End If
            End If
        End If
        ' The mail line is written whatever its length.
        file.WriteLine(data)
        f13.Mail_DataSet.Clear()
        f13.OleDbConnection1.Close()
        '
        '***************************
        'テスト発信設定を書き込む
        '***************************
        f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The test-call table must hold at least 36 rows, because rows 0 through 35 are read by
        ' index. A shorter table makes Rows(i) throw partway through.
        f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")
        data = New System.Text.StringBuilder("")
        i = 0
        ' All 36 rows go into a single line rather than one line per row. Each row gives 11 values
        ' (enable flag, phone number, hour, minute and seven weekday flags), so the line holds 396
        ' values.
        Do

            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("テスト発信使用").ToString & ",")
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("電話番号") & ",") '通知先電話番号
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("時刻（時）") & ",") '時
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("時刻（分）") & ",") '分
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("日曜日").ToString & ",")
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("月曜日").ToString & ",")
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("火曜日").ToString & ",")
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("水曜日").ToString & ",")
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("木曜日").ToString & ",")
            data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("金曜日").ToString & ",")
            ' Only row 35 drops the trailing comma after 土曜日, and only then is the line written.
            ' Rows 0 to 34 all end with a comma, so row boundaries look the same as field
            ' boundaries.
            If i <> 35 Then
                data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("土曜日").ToString & ",")
            Else
                data.Append(f15.Test_DataSet.テスト発信設定.Rows(i).Item("土曜日").ToString)
                file.WriteLine(data)
            End If
            ' The loop stops once i reaches 36, after row 35 has been handled.
            i = i + 1
        Loop Until i > 35
        '
        f15.Test_DataSet.Clear()
        f15.OleDbConnection1.Close()

        '***************************
        'リモート設定を書き込む
        '***************************
        f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\設定.mdb"
        ' The remote table must hold at least 10 rows, because rows 0 through 9 are read by fixed
        ' index into one line of 20 values.
        f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")
        data = New System.Text.StringBuilder("")
        ' These fields are joined to the comma with + instead of &. The result depends on
        ' late-bound addition of the column value and the string.
        data.Append(f14.Remote_DataSet.リモート設定.Rows(0).Item("ＩＤ") + ",")    '０番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(0).Item("名前") + ",")    '０番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(1).Item("ＩＤ") + ",")    '１番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(1).Item("名前") + ",")    '１番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(2).Item("ＩＤ") + ",")    '２番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(2).Item("名前") + ",")    '２番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(3).Item("ＩＤ") + ",")    '３番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(3).Item("名前") + ",")    '３番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(4).Item("ＩＤ") + ",")    '４番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(4).Item("名前") + ",")    '４番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(5).Item("ＩＤ") + ",")    '５番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(5).Item("名前") + ",")    '５番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(6).Item("ＩＤ") + ",")    '６番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(6).Item("名前") + ",")    '６番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(7).Item("ＩＤ") + ",")    '７番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(7).Item("名前") + ",")    '７番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(8).Item("ＩＤ") + ",")    '８番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(8).Item("名前") + ",")    '８番目の名前
        data.Append(f14.Remote_DataSet.リモート設定.Rows(9).Item("ＩＤ") + ",")    '９番目のＩＤ
        data.Append(f14.Remote_DataSet.リモート設定.Rows(9).Item("名前"))            '９番目の名前
        ' The remote line ends with the name from row 9 and has no trailing comma.
        file.WriteLine(data)
        f14.Remote_DataSet.Clear()
        f14.OleDbConnection1.Close()
        '
        If version_sel = 0 Then
            ' Version 0 files get one more line of three commas, that is, four empty fields,
            ' before the closing header. Other versions skip it.
            file.Write(",")
            file.Write(",")
            file.Write(",")
            file.WriteLine("")
        End If
        '
        Call f47.header_end_table_set(1)
        ' The closing line is whatever header holds after header_end_table_set(1). That call must
        ' therefore run before this write.
        file.WriteLine(header)
        Finally
            ' Closing flushes the writer's buffered text to disk. Finally runs this on success and
            ' on failure, so the file handle is released either way.
            file.Close()
        End Try
    End Sub

End Class
