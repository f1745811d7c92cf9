' Imports a comma-separated settings file from the csv folder under the application start path
' into the Jet database 設定.mdb, one line per table section and in a fixed order: three board lines
' plus a line-settings line for 回線設定, then lines for 通知設定(1), 共通設定, 着信設定, パスワード and メール設定, three
' lines for テスト発信設定 and one for リモート設定. Each table is reached through the adapter, dataset and
' connection of its own object (f4, f5, f28, f6, f12, f13, f15, f14). Each section fills the
' table, overwrites fixed rows with the parsed fields, then updates, clears and closes before the
' next line is read. Progress and the final 終了 or エラー status reach the UI through Invoke on
' thread_form_dlg, using the class-level thread_id and thread_str. A rejected line sets
' file_error(0) to 1 and jumps to send_End, and the Finally block closes the reader and every
' connection.
Partial Public Class Form82
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The reader only moves forward, so line order is the file format: each section consumes
    ''' exactly the lines it expects (four for the first section, three for the test-call section,
    ''' one for the others) and a rejected line ends the import. Nothing here sets file_error(0)
    ''' back to 0, so the caller must clear it before the call for a complete run to report 終了.
    ''' </summary>
    Public Sub file_csv_shoki()

        Dim filename As String
        Dim stData As String
        ' Holds the fields of the current line and is reused by every section, so each Split
        ' replaces the previous line's fields.
        Dim st() As String
        Dim i As Integer
        ' In the test-call loops, cnt counts entries within a line (0 to 11) and i is the offset
        ' of that entry's first field.
        Dim cnt As Integer


        'csvファイル-----------------------------------------------------------------------
        folder_name = _Application_StartupPath & "\Ars800V1\file\csv"

        ' The file name is fixed; only the folder comes from the start path.
        filename = folder_name & "\shoki_.txt"

        ' A missing file is reported before any database access, so no table changes in that case.
        If System.IO.File.Exists(filename) = False Then


            Dim result As DialogResult
            result = MessageBox.Show("初期設定のファイルが見つかりませんでした。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Hand)

            ' The dialog has only an OK button; the error status and file_error(0) are set only
            ' after the user dismisses it.
            If result = DialogResult.OK Then

                ' file_select(0) is reset on this path, after the last table section and again
                ' after the final status.
                file_select(0) = 0

                '-----------------------------------------------------------------------------
                thread_str = "エラー"
                thread_id = 0
                ' thread_id 0 with thread_str delivers the status text; Invoke runs the delegate
                ' on the thread that owns this form's handle and blocks until it returns, so the
                ' UI sees each update before the import continues.
                Invoke(thread_form_dlg, New Object() {thread_id})

                file_error(0) = 1
                ' Exit Sub leaves before the reader is created, so there is nothing to close.
                Exit Sub

            End If

        Else

            '-----------------------------------------------------------------------------
            flags = 1

            ' Encoding.Default is the system ANSI code page on .NET Framework, so the file must be
            ' saved in that code page for Japanese text fields to reach the text columns intact.
            Dim sr As New System.IO.StreamReader(filename, _
                System.Text.Encoding.Default)
            ' From here on, the Finally block closes the reader and every connection, whichever
            ' path the method takes.
            Try

            ' First line: board one. A board line is accepted only if it splits into at least 12
            ' fields, but the whole raw line, not its fields, is what gets stored.
            stData = sr.ReadLine()
            '-----------------------------------------------------------------------------
            thread_id = 32
            ' thread_id 32 is sent once, before any database work; later progress uses 6, and 7
            ' follows the last section.
            Invoke(thread_form_dlg, New Object() {thread_id})
            '-----------------------------------------------------------------------------
            f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Fill loads 回線設定 and the code then writes Rows(0) directly, so the table must already
            ' hold at least one row.
            f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")

            ' Split uses a bare comma with no quoting, so a value containing a comma becomes two
            ' fields and shifts every later column; fields beyond the checked minimum are ignored.
            st = stData.Split(CChar(","))
            ' A board line with 11 or fewer fields falls through to the failure block after these
            ' nested Ifs, before Update, so none of the four lines is saved.
            If st.Length >= 12 Then

                '------------------------------------------------
                f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ボード１") = stData
                '------------------------------------------------
                stData = sr.ReadLine()

                ' The second and third lines repeat the same 12-field check and are stored whole
                ' in ボード２ and ボード３.
                st = stData.Split(CChar(","))
                If st.Length >= 12 Then

                    '------------------------------------------------
                    f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ボード２") = stData
                    '------------------------------------------------
                    stData = sr.ReadLine()

                    st = stData.Split(CChar(","))
                    If st.Length >= 12 Then

                        '------------------------------------------------
                        f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ボード３") = stData
                        '------------------------------------------------
                        stData = sr.ReadLine()

                        ' The fourth line carries the line settings themselves: twelve fields, one
                        ' per column, with only st(2) kept as text.
                        st = stData.Split(CChar(","))
                        If st.Length >= 12 Then

                            '-----------------------------------------------------------------------------
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ＤＴ確認") = Val(st(0))
                            ' Val takes the leading numeric part of a field and yields 0 when
                            ' there is none, so "30s" stores 30 and an empty field stores 0
                            ' instead of raising an error.
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ＰＢＸ発信") = Val(st(1))
                            ' st(2) is copied as text, so leading zeros and symbols survive.
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("ＰＢＸ外線番号") = st(2)
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("外線応答判定") = Val(st(3))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("外線時間") = Val(st(4))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("内線応答判定") = Val(st(5))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("内線時間") = Val(st(6))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("呼出時間") = Val(st(7))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("着信ベル回数") = Val(st(8))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("回線閉塞時間") = Val(st(9))
                            '-----------------------------------------------------------------------------
                            thread_id = 6
                            ' Progress with id 6 is sent partway through a section's assignments,
                            ' and several times within the longer sections.
                            Invoke(thread_form_dlg, New Object() {thread_id})
                            '-----------------------------------------------------------------------------
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("トーキ判定") = Val(st(10))
                            f4.Kaisen_DataSet.Tables("回線設定").Rows(0)("リモコン着信回数") = Val(st(11))
                            '-----------------------------------------------------------------------------
                            f4.設定Adapter1.Update(f4.Kaisen_DataSet, "回線設定")
                            ' Clear empties the in-memory table, so the next Fill of this dataset
                            ' starts from the database rather than from leftover rows.
                            f4.Kaisen_DataSet.Clear()
                            f4.OleDbConnection1.Close()

                            ' Jumps past the failure block below; reaching that block means one of
                            ' the four length checks failed.
                            GoTo send_Entry

                        End If

                    End If

                End If

            End If

            '----------------------------------------------------------------------------
            file_error(0) = 1
            '-----------------------------------------------------------------------------
            f4.Kaisen_DataSet.Clear()
            ' Closing here and again in Finally causes no error, because closing an already closed
            ' OleDbConnection has no effect.
            f4.OleDbConnection1.Close()
            ' send_End reports エラー because file_error(0) was just set.
            GoTo send_End

send_Entry:

            ' Fifth line: 通知設定(1), which needs at least 30 fields, st(0) to st(29).
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            If st.Length >= 30 Then

                '-----------------------------------------------------------------------------
                f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                ' As before, only Rows(0) is edited, so 通知設定(1) must hold at least one row.
                f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
                '--------------------------------------------------------------------------
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ使用") = Val(st(0))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージ送出回数") = Val(st(1))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　本人確認メッセージポーズ時間") = Val(st(2))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージ送出回数") = Val(st(3))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知設定　情報メッセージポーズ時間") = Val(st(4))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ種別") = Val(st(5))
                ' 不特定ＩＤ番号 is the only field in this section kept as text.
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("不特定ＩＤ番号") = st(6)
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ＩＤ未確認後の情報メッセージ送出") = Val(st(7))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知設定") = Val(st(8))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　話中") = Val(st(9))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不応答") = Val(st(10))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　不明") = Val(st(11))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知対象　トーキ") = Val(st(12))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知回数") = Val(st(13))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("再通知間隔") = Val(st(14))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　選択") = Val(st(15))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　追っかけ") = Val(st(16))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　順位") = Val(st(17))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知方式　ワンタッチ") = Val(st(18))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止") = Val(st(19))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("通知停止　設定方式") = Val(st(20))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ポケベルデータのポーズ時間") = Val(st(21))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　本人確認メッセージ番号") = Val(st(22))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベルデータ番号") = Val(st(23))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　ポケベル設定") = Val(st(24))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メールデータ番号") = Val(st(25))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("ワンタッチ録音　メール設定") = Val(st(26))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限") = Val(st(27))
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("人数制限　設定内容") = Val(st(28))
                ' タイムスタンプ also goes through Val, so only its leading number is kept: "123abc"
                ' becomes 123.
                f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)("タイムスタンプ") = Val(st(29))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f5.通知１Adapter1.Update(f5.Tsuchi1_DataSet, "通知設定(1)")
                f5.Tsuchi1_DataSet.Clear()
                f5.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
            Else
                ' A short line here ends the import after 回線設定 has already been saved.
                file_error(0) = 1
                GoTo send_End

            End If

            ' Sixth line: 共通設定, at least 35 fields. Answers one to four each take six consecutive
            ' fields (dial value, message, name, target, time answer, mail answer), starting at
            ' st(2), st(8), st(14) and st(20).
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            If st.Length >= 35 Then

                f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")
                '--------------------------------------------------------------------------
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("通知　ＹＥＳ／ＮＯ判定") = Val(st(0))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答ダイヤル　入力桁") = Val(st(1))
                ' Dial values, names and mail answers are kept as text; the other answer fields go
                ' through Val.
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　ダイヤル値") = st(2)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　メッセージ") = Val(st(3))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　名前") = st(4)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　通知対象") = Val(st(5))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　時刻回答") = Val(st(6))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答１　メール回答") = st(7)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　ダイヤル値") = st(8)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　メッセージ") = Val(st(9))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　名前") = st(10)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　通知対象") = Val(st(11))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　時刻回答") = Val(st(12))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答２　メール回答") = st(13)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　ダイヤル値") = st(14)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　メッセージ") = Val(st(15))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　名前") = st(16)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　通知対象") = Val(st(17))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　時刻回答") = Val(st(18))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答３　メール回答") = st(19)
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　ダイヤル値") = st(20)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　メッセージ") = Val(st(21))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　名前") = st(22)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　通知対象") = Val(st(23))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　時刻回答") = Val(st(24))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答４　メール回答") = st(25)
                ' st(26), st(29) and st(30) are dial values and also stay text.
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("情報メッセージ繰返しダイヤル値") = st(26)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("回答確認メッセージ送出") = Val(st(27))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("時刻確認メッセージ送出") = Val(st(28))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("確認ＹＥＳダイヤル値") = st(29)
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("確認ＮＯダイヤル値") = st(30)
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("並行印字") = Val(st(31))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("通知先メッセージ録音") = Val(st(32))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("外部ブザー") = Val(st(33))
                f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0)("ＩＤ確認リトライ回数") = Val(st(34))
                '---------------------------------------------------------------------
                f28.共通Adapter1.Update(f28.Kyoutsu_DataSet, "共通設定")
                f28.Kyoutsu_DataSet.Clear()
                f28.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
            Else

                file_error(0) = 1
                GoTo send_End

            End If

            ' Seventh line: 着信設定, at least 12 fields; only st(7) is kept as text.
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            If st.Length >= 12 Then

                '-----------------------------------------------------------------------------
                f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定") = Val(st(0))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージ使用") = Val(st(1))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージ送出回数") = Val(st(2))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　本人確認メッセージポーズ時間") = Val(st(3))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　情報メッセージ送出回数") = Val(st(4))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信設定　情報メッセージポーズ時間") = Val(st(5))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ＩＤ種別") = Val(st(6))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　不特定ＩＤ番号設定") = st(7)
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ＩＤ未確認後の情報メッセージ送出") = Val(st(8))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ＹＥＳ／ＮＯ回答") = Val(st(9))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信　ナンバーＤ使用") = Val(st(10))
                f6.Chakusin_DataSet.Tables("着信設定").Rows(0)("着信待受け時間") = Val(st(11))
                ' This short section sends only one progress call before its Update.
                f6.着信Adapter1.Update(f6.Chakusin_DataSet, "着信設定")
                f6.Chakusin_DataSet.Clear()
                f6.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
            Else
                file_error(0) = 1
                GoTo send_End

            End If

            ' Eighth line: パスワード, at least 23 fields: ten flags in st(0) to st(9), ten operate_
            ' flags in st(10) to st(19), then three password strings in st(20) to st(22).
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            If st.Length >= 23 Then

                '-----------------------------------------------------------------------------
                f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")
                ' This section reaches the table through the typed パスワード property instead of
                ' Tables("パスワード"); both refer to the table filled on the line before.
                f12.Password_DataSet.パスワード.Rows(0)("通知起動") = Val(st(0))
                f12.Password_DataSet.パスワード.Rows(0)("メッセージ録音消去") = Val(st(1))
                f12.Password_DataSet.パスワード.Rows(0)("メッセージ再生") = Val(st(2))
                f12.Password_DataSet.パスワード.Rows(0)("通知結果確認") = Val(st(3))
                f12.Password_DataSet.パスワード.Rows(0)("印刷") = Val(st(4))
                f12.Password_DataSet.パスワード.Rows(0)("カード読書") = Val(st(5))
                f12.Password_DataSet.パスワード.Rows(0)("通知先内容確認") = Val(st(6))
                f12.Password_DataSet.パスワード.Rows(0)("初期設定確認") = Val(st(7))
                f12.Password_DataSet.パスワード.Rows(0)("本体初期登録") = Val(st(8))
                f12.Password_DataSet.パスワード.Rows(0)("システム終了") = Val(st(9))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f12.Password_DataSet.パスワード.Rows(0)("operate_起動") = Val(st(10))
                f12.Password_DataSet.パスワード.Rows(0)("operate_録消") = Val(st(11))
                f12.Password_DataSet.パスワード.Rows(0)("operate_再生") = Val(st(12))
                f12.Password_DataSet.パスワード.Rows(0)("operate_結果") = Val(st(13))
                f12.Password_DataSet.パスワード.Rows(0)("operate_印刷") = Val(st(14))
                f12.Password_DataSet.パスワード.Rows(0)("operate_カード") = Val(st(15))
                f12.Password_DataSet.パスワード.Rows(0)("operate_通知先") = Val(st(16))
                f12.Password_DataSet.パスワード.Rows(0)("operate_初期") = Val(st(17))
                f12.Password_DataSet.パスワード.Rows(0)("operate_本体初期") = Val(st(18))
                f12.Password_DataSet.パスワード.Rows(0)("operate_システム") = Val(st(19))
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f12.Password_DataSet.パスワード.Rows(0)("マスターパスワード") = If(st(20) Is Nothing, "", st(20))
                f12.Password_DataSet.パスワード.Rows(0)("オペレータパスワード") = If(st(21) Is Nothing, "", st(21))
                f12.Password_DataSet.パスワード.Rows(0)("ログインパスワード") = If(st(22) Is Nothing, "", st(22))

                f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Update(f12.Password_DataSet, "パスワード")
                f12.Password_DataSet.Clear()
                f12.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
            Else
                file_error(0) = 1
                GoTo send_End

            End If

            ' Ninth line: メール設定, at least 25 fields. Most values are stored as text, and Val is
            ' used only for the switch and time fields.
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            If st.Length >= 25 Then

                '-----------------------------------------------------------------------------
                f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("POP3サーバー") = st(0)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("SMTPサーバー") = st(1)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールアカウント") = st(2)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("メールパスワード") = st(3)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("電子メールアドレス") = st(4)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("送信者名") = st(5)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("再送信回数") = st(6)
                ' The typed メール設定 property used from here on refers to the same table as
                ' Tables("メール設定").
                f13.Mail_DataSet.メール設定.Rows(0)("メール送信") = Val(st(7))
                ' st(8) is not written to the table. It goes into
                ' pop3_smtp_trk.smtp_interval_time_, whether or not the extended fields below are
                ' present.
                pop3_smtp_trk.smtp_interval_time_ = Val(st(8))
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("SMTP使用") = Val(st(9))
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("メール送信分割") = st(10)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("最大送信件数") = st(11)
                f13.Mail_DataSet.Tables("メール設定").Rows(0)("送信間隔時間") = st(12)
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f13.Mail_DataSet.メール設定.Rows(0)("メール受信") = Val(st(13))
                f13.Mail_DataSet.メール設定.Rows(0)("メールアカウント１") = st(14)
                f13.Mail_DataSet.メール設定.Rows(0)("メールパスワード１") = st(15)
                f13.Mail_DataSet.メール設定.Rows(0)("メールアカウント２") = st(16)
                f13.Mail_DataSet.メール設定.Rows(0)("メールパスワード２") = st(17)
                f13.Mail_DataSet.メール設定.Rows(0)("メールアカウント３") = st(18)
                f13.Mail_DataSet.メール設定.Rows(0)("メールパスワード３") = st(19)
                f13.Mail_DataSet.メール設定.Rows(0)("メールアカウント４") = st(20)
                f13.Mail_DataSet.メール設定.Rows(0)("メールパスワード４") = st(21)
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f13.Mail_DataSet.メール設定.Rows(0)("受信間隔時間") = Val(st(22))
                f13.Mail_DataSet.メール設定.Rows(0)("蓄積メール削除") = Val(st(23))
                f13.Mail_DataSet.メール設定.Rows(0)("受信方式") = Val(st(24))
                '------------------------------------------------
                f13.メールAdapter1.Update(f13.Mail_DataSet, "メール設定")
                ' The table is saved and closed before the optional extended fields are handled.
                f13.Mail_DataSet.Clear()
                f13.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
                If st.Length >= 33 Then 'V1.5000以降
                    ' With 33 or more fields, st(25) to st(32) set the POP3/SMTP ports and
                    ' authentication values on pop3_smtp_trk. A line of 25 to 32 fields leaves
                    ' them unchanged and skips the file write.
                    pop3_smtp_trk.pop3_port_no_ = Val(st(25))
                    pop3_smtp_trk.apop_ninshou_ari_ = Val(st(26))
                    pop3_smtp_trk.smtp_port_no_ = Val(st(27))
                    pop3_smtp_trk.smtp_ninshou_ari_ = Val(st(28))
                    pop3_smtp_trk.smtp_ninshou_type_ = Val(st(29))
                    pop3_smtp_trk.smtp_ninshou_sel_ = Val(st(30))
                    pop3_smtp_trk.smtp_ninshou_uname_ = st(31)
                    pop3_smtp_trk.smtp_ninshou_password_ = st(32)
                    ' smtp_ini_file_write is called only after all eight values are assigned, so
                    ' it sees the complete set from this line.
                    f13.smtp_ini_file_write()

                End If

            Else
                file_error(0) = 1
                GoTo send_End

            End If

            ' Tenth to twelfth lines: テスト発信設定, 36 entries in three lines of 12 entries each, with
            ' 11 fields per entry (12 × 11 = 132).
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            ' The first test-call line must have exactly 132 fields, while the second and third
            ' need at least 132; a 133-field first line is rejected.
            If st.Length = 132 Then


                '-----------------------------------------------------------------------------
                f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                ' Rows 0 to 35 are written, so the filled table must hold at least 36 rows.
                f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")
                cnt = 0
                i = 0

                ' Entry cnt reads st(i) to st(i + 10), where i = 11 × cnt. For cnt = 3, i = 33:
                ' st(33) is the use flag, st(34) the phone number, st(35) and st(36) the hour and
                ' minute, and st(37) to st(43) Sunday to Saturday, all on row 3.
                While cnt < 12
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("テスト発信使用") = Val(st(0 + i))
                    ' The phone number, hour and minute stay text; the use flag and day flags go
                    ' through Val.
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("電話番号") = st(1 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("時刻（時）") = st(2 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("時刻（分）") = st(3 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("日曜日") = Val(st(4 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("月曜日") = Val(st(5 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("火曜日") = Val(st(6 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("水曜日") = Val(st(7 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("木曜日") = Val(st(8 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("金曜日") = Val(st(9 + i))
                    '-----------------------------------------------------------------------------
                    thread_id = 6
                    Invoke(thread_form_dlg, New Object() {thread_id})
                    '-----------------------------------------------------------------------------
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt)("土曜日") = Val(st(10 + i))
                    cnt = cnt + 1
                    ' After cnt = 11, i reaches 132, equal to the field count, so the last entry
                    ' ends at st(131).
                    i = i + 11

                End While

                ' The second and third test-call lines follow the same 132-field layout as the
                ' first; a missing or shorter line rejects the section.
                stData = sr.ReadLine()
                If stData Is Nothing OrElse stData.Split(CChar(",")).Length < 132 Then
                    ' Clearing before leaving discards the rows already edited from earlier test
                    ' lines, so a rejected second or third line saves nothing to テスト発信設定.
                    f15.Test_DataSet.Clear()
                    f15.OleDbConnection1.Close()
                    file_error(0) = 1
                    GoTo send_End
                End If

                st = stData.Split(CChar(","))
                cnt = 0
                i = 0

                While cnt < 12
                    ' Same layout shifted by 12 rows: entry cnt of the second line lands on row
                    ' cnt + 12, so cnt = 3 goes to row 15.
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("テスト発信使用") = Val(st(0 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("電話番号") = st(1 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("時刻（時）") = st(2 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("時刻（分）") = st(3 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("日曜日") = Val(st(4 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("月曜日") = Val(st(5 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("火曜日") = Val(st(6 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("水曜日") = Val(st(7 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("木曜日") = Val(st(8 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("金曜日") = Val(st(9 + i))
                    '--------------------------------------------------------------------------
                    thread_id = 6
                    Invoke(thread_form_dlg, New Object() {thread_id})
                    '--------------------------------------------------------------------------
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12)("土曜日") = Val(st(10 + i))
                    cnt = cnt + 1
                    i = i + 11

                End While

                stData = sr.ReadLine()
                If stData Is Nothing OrElse stData.Split(CChar(",")).Length < 132 Then
                    f15.Test_DataSet.Clear()
                    f15.OleDbConnection1.Close()
                    file_error(0) = 1
                    GoTo send_End
                End If
                st = stData.Split(CChar(","))
                cnt = 0
                i = 0

                While cnt < 12
                    ' The third line fills rows 24 to 35; cnt = 3 goes to row 27.
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("テスト発信使用") = Val(st(0 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("電話番号") = st(1 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("時刻（時）") = st(2 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("時刻（分）") = st(3 + i)
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("日曜日") = Val(st(4 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("月曜日") = Val(st(5 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("火曜日") = Val(st(6 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("水曜日") = Val(st(7 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("木曜日") = Val(st(8 + i))
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("金曜日") = Val(st(9 + i))
                    '--------------------------------------------------------------------------
                    thread_id = 6
                    Invoke(thread_form_dlg, New Object() {thread_id})
                    '--------------------------------------------------------------------------
                    f15.Test_DataSet.Tables("テスト発信設定").Rows(cnt + 12 + 12)("土曜日") = Val(st(10 + i))
                    cnt = cnt + 1
                    i = i + 11

                End While

                ' One Update saves all 36 rows, and only after all three lines have passed.
                f15.テストAdapter1.Update(f15.Test_DataSet, "テスト発信設定")
                f15.Test_DataSet.Clear()
                f15.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
            Else
                file_error(0) = 1
                GoTo send_End

            End If


            ' Thirteenth line: リモート設定, at least 20 fields forming ten ID/name pairs. Pair n sits
            ' in st(2n) and st(2n + 1) and goes to row n, so row 4 comes from st(8) and st(9).
            stData = sr.ReadLine()

            st = stData.Split(CChar(","))
            If st.Length >= 20 Then

                '-----------------------------------------------------------------------------
                f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
                ' Rows 0 to 9 are written, so the table needs at least ten rows; every value is
                ' kept as text.
                f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")

                f14.Remote_DataSet.Tables("リモート設定").Rows(0)("ＩＤ") = st(0)
                f14.Remote_DataSet.Tables("リモート設定").Rows(0)("名前") = st(1)
                f14.Remote_DataSet.Tables("リモート設定").Rows(1)("ＩＤ") = st(2)
                f14.Remote_DataSet.Tables("リモート設定").Rows(1)("名前") = st(3)
                f14.Remote_DataSet.Tables("リモート設定").Rows(2)("ＩＤ") = st(4)
                f14.Remote_DataSet.Tables("リモート設定").Rows(2)("名前") = st(5)
                f14.Remote_DataSet.Tables("リモート設定").Rows(3)("ＩＤ") = st(6)
                f14.Remote_DataSet.Tables("リモート設定").Rows(3)("名前") = st(7)
                f14.Remote_DataSet.Tables("リモート設定").Rows(4)("ＩＤ") = st(8)
                f14.Remote_DataSet.Tables("リモート設定").Rows(4)("名前") = st(9)
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f14.Remote_DataSet.Tables("リモート設定").Rows(5)("ＩＤ") = st(10)
                f14.Remote_DataSet.Tables("リモート設定").Rows(5)("名前") = st(11)
                f14.Remote_DataSet.Tables("リモート設定").Rows(6)("ＩＤ") = st(12)
                f14.Remote_DataSet.Tables("リモート設定").Rows(6)("名前") = st(13)
                f14.Remote_DataSet.Tables("リモート設定").Rows(7)("ＩＤ") = st(14)
                f14.Remote_DataSet.Tables("リモート設定").Rows(7)("名前") = st(15)
                f14.Remote_DataSet.Tables("リモート設定").Rows(8)("ＩＤ") = st(16)
                f14.Remote_DataSet.Tables("リモート設定").Rows(8)("名前") = st(17)
                f14.Remote_DataSet.Tables("リモート設定").Rows(9)("ＩＤ") = st(18)
                f14.Remote_DataSet.Tables("リモート設定").Rows(9)("名前") = st(19)
                '--------------------------------------------------------------------------
                thread_id = 6
                Invoke(thread_form_dlg, New Object() {thread_id})
                '--------------------------------------------------------------------------
                f14.リモートAdapter1.Update(f14.Remote_DataSet, "リモート設定")
                ' file_select(0) is cleared once the last table is saved, and again after the
                ' status at send_End.
                file_select(0) = 0
                f14.Remote_DataSet.Clear()
                f14.OleDbConnection1.Close()
                '-----------------------------------------------------------------------------
            Else
                file_error(0) = 1
                GoTo send_End

            End If

            '-----------------------------------------------------------------------------
            thread_id = 7
            ' id 7 is sent only after every section has succeeded; each failure GoTo skips it.
            Invoke(thread_form_dlg, New Object() {thread_id})
            '--------------------------------------------------------------------------

send_End:

            '-----------------------------------------------------------------------------
            If file_error(0) = 0 Then ''正常終了

                ' Both outcomes use thread_id 0 and differ only in thread_str, which must be set
                ' before the Invoke that reads it.
                thread_str = "終了"
                '-----------------------------------------------------------------------------
                thread_id = 0
                Invoke(thread_form_dlg, New Object() {thread_id})
                '-----------------------------------------------------------------------------

            Else

                ' Reached after any rejected line, including when earlier sections were already
                ' saved.
                thread_str = "エラー"
                '-----------------------------------------------------------------------------
                thread_id = 0
                Invoke(thread_form_dlg, New Object() {thread_id})
                '-----------------------------------------------------------------------------

            End If


            ' Runs on success and after every failure GoTo, since all of them land on send_End.
            file_select(0) = 0
            '--------------------------------------------------------------------------
            Finally
                ' Finally runs on normal completion, on every GoTo path and on an exception such
                ' as a database error, so the reader is released and all eight connections end up
                ' closed.
                sr.Close()
                ' Sections that already closed their connection get a second Close, which
                ' OleDbConnection accepts without error.
                f4.OleDbConnection1.Close()
                f5.OleDbConnection1.Close()
                f28.OleDbConnection1.Close()
                f6.OleDbConnection1.Close()
                f12.OleDbConnection1.Close()
                f13.OleDbConnection1.Close()
                f15.OleDbConnection1.Close()
                f14.OleDbConnection1.Close()
            End Try

        End If

    End Sub


End Class
