' Builds a printable text report of the stored initial settings from tables in 設定.mdb under the
' startup path. It opens one output file and then writes up to eight titled sections. For each
' section it points the connection of f4, f5, f6, f12, f13, f14, f15 or f28 at that database and
' fills the matching DataSet table through that member's adapter. It then turns the stored codes
' and flags from fixed rows into labelled Japanese lines. The DataSets belong to those members
' rather than to this method, so the loaded rows remain there after it returns. The mail section
' also needs f13.smtp_ini_file_read to run before any pop3_smtp_trk value is read.
Imports System.IO
Imports System.Text

Partial Public Class Form52
    Inherits Form

    ''' <summary>
    ''' Writes the stored settings to a text file for printing. print_select_mode picks what is
    ''' written: 0 writes every section, and 1 to 8 write only the matching section. Any other value
    ''' leaves the file with only the header. Every section reads row 0, or fixed row numbers, of
    ''' its table, so an empty or short table throws, though the file is still closed first.
    ''' </summary>
    Public Sub shoki_txt()
        ' wstr holds raw column text. In the line section it is a whole comma-separated board
        ' string before splitting; elsewhere it is one text value with "" appended, so a Null
        ' column prints blank.
        Dim wstr As String
        ' moji holds the label text for a line in the line section, the hour part of a test-call
        ' start time in section 7, and the remote ID or name in section 8.
        Dim moji As String
        ' moji2 first holds a test call's phone number, which decides whether that row is printed
        ' at all, and is then reused to build the start-time line.
        Dim moji2 As String
        ' moji3 holds the minute part of a test-call start time, already suffixed with 分.
        Dim moji3 As String

        ' data receives a board string split on commas. Entries 0 to 11 become printed line
        ' numbers 1 to 12, and the array is replaced for each of the three devices.
        Dim data() As String
        ' wint takes each numeric or flag column. Assigning the Object from Item converts it to
        ' Integer, so a Null column throws instead of printing. A Boolean True would become -1,
        ' which the "<> 0" tests still treat as on. wint2 and wint3 are used only in the one-touch
        ' recording check of the notification section.
        Dim wint, wint2, wint3 As Integer
        ' w_cnt runs 0 to 11 inside each device block of the test-call section. It serves both as
        ' the row offset and, plus one, as the printed line number.
        Dim w_cnt As Integer

        'ファイルの書込み先
        Dim sw As StreamWriter
        ' The writer is created before the Try, so if the print folder is missing or the file
        ' cannot be opened, the exception leaves the method with nothing to close. Passing False
        ' overwrites any earlier shoki_.txt instead of appending, and Encoding.Default writes in
        ' the platform's default text encoding.
        sw = New StreamWriter(_Application_StartupPath & "\Ars800V1\print\shoki_.txt", False, Encoding.Default)
        ' Everything after the writer opens sits inside this Try, so the Finally closes and
        ' flushes the file even when a missing row, a Null integer column or a short board string
        ' throws midway. The lines written before the failure then remain in the file.
        Try
        'ファイルへの書込み
        sw.WriteLine("<< 初期設定 >> ")
        ' Two blank lines separate the header from the first section, matching the two blank lines
        ' that close each section below.
        sw.WriteLine("")
        sw.WriteLine("")

        ' Each section test pairs its own number with 0. Mode 0 therefore passes through all eight
        ' blocks in the order 1 to 8, and a single mode enters only its block, so sections always
        ' appear in this fixed order.
        If (print_select_mode = 0) Or (print_select_mode = 1) Then

            ' The data source of f4's connection is set to 設定.mdb in the startup folder right
            ' before the fill. Every section repeats this pattern, so any section still reaches
            ' the database when it runs alone.
            f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            ' Fill loads the 回線設定 rows into the table of that name in Kaisen_DataSet. Everything
            ' below reads only row 0, so the table needs at least one row or the first Rows(0)
            ' access throws.
            f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")

            ' The line-type block prints device 1, 2 and 3 in turn, each from its own board column
            ' and its own row of souchi_select_menu.
            sw.WriteLine("　【 回線種別選択 】")
            sw.WriteLine("")

            ' ボード１ holds one comma-separated entry per line for device 1. Appending "" turns a
            ' Null into an empty string, but that splits into a single empty entry, so an enabled
            ' group that needs data(1) or later would then index past the array.
            wstr = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１") & ""
            data = wstr.Split(",")

            ' The device heading is printed even when all three groups of that device are switched
            ' off, leaving just the heading and blank lines.
            sw.WriteLine("　　《 装置１ 》")
            sw.WriteLine("")

            If souchi_select_menu(0, 0) <> 0 Then
                ' Val turns the entry into a number, giving 0 for text that does not start with
                ' digits. kaisen_moji_set receives that number, and its result is written as the
                ' label after the line number.
                moji = kaisen_moji_set(Val(data(0)))
                sw.WriteLine("　　　　回線  " & 1 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(1)))
                sw.WriteLine("　　　　回線  " & 2 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(2)))
                sw.WriteLine("　　　　回線  " & 3 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(3)))
                sw.WriteLine("　　　　回線  " & 4 & " ： " & moji)
            End If

            If souchi_select_menu(0, 1) <> 0 Then
                moji = kaisen_moji_set(Val(data(4)))
                sw.WriteLine("　　　　回線  " & 5 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(5)))
                sw.WriteLine("　　　　回線  " & 6 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(6)))
                sw.WriteLine("　　　　回線  " & 7 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(7)))
                sw.WriteLine("　　　　回線  " & 8 & " ： " & moji)
            End If

            If souchi_select_menu(0, 2) <> 0 Then
                moji = kaisen_moji_set(Val(data(8)))
                sw.WriteLine("　　　　回線  " & 9 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(9)))
                sw.WriteLine("　　　　回線 " & 10 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(10)))
                sw.WriteLine("　　　　回線 " & 11 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(11)))
                sw.WriteLine("　　　　回線 " & 12 & " ： " & moji)
            End If
            sw.WriteLine("")

            ' Device 2 reuses data with ボード２ split afresh. Row 1 of souchi_select_menu gates the
            ' same three groups: entries 0–3, 4–7 and 8–11.
            wstr = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２") & ""
            data = wstr.Split(",")

            sw.WriteLine("　　《 装置２ 》")
            sw.WriteLine("")

            If souchi_select_menu(1, 0) <> 0 Then
                moji = kaisen_moji_set(Val(data(0)))
                sw.WriteLine("　　　　回線  " & 1 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(1)))
                sw.WriteLine("　　　　回線  " & 2 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(2)))
                sw.WriteLine("　　　　回線  " & 3 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(3)))
                sw.WriteLine("　　　　回線  " & 4 & " ： " & moji)
            End If

            If souchi_select_menu(1, 1) <> 0 Then
                moji = kaisen_moji_set(Val(data(4)))
                sw.WriteLine("　　　　回線  " & 5 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(5)))
                sw.WriteLine("　　　　回線  " & 6 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(6)))
                sw.WriteLine("　　　　回線  " & 7 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(7)))
                sw.WriteLine("　　　　回線  " & 8 & " ： " & moji)
            End If

            If souchi_select_menu(1, 2) <> 0 Then
                moji = kaisen_moji_set(Val(data(8)))
                sw.WriteLine("　　　　回線  " & 9 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(9)))
                sw.WriteLine("　　　　回線 " & 10 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(10)))
                sw.WriteLine("　　　　回線 " & 11 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(11)))
                sw.WriteLine("　　　　回線 " & 12 & " ： " & moji)
            End If
            sw.WriteLine("")

            ' Device 3 repeats the pattern with ボード３ and row 2 of souchi_select_menu.
            wstr = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３") & ""
            data = wstr.Split(",")

            sw.WriteLine("　　《 装置３ 》")
            sw.WriteLine("")

            If souchi_select_menu(2, 0) <> 0 Then
                moji = kaisen_moji_set(Val(data(0)))
                sw.WriteLine("　　　　回線  " & 1 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(1)))
                sw.WriteLine("　　　　回線  " & 2 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(2)))
                sw.WriteLine("　　　　回線  " & 3 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(3)))
                sw.WriteLine("　　　　回線  " & 4 & " ： " & moji)
            End If

            If souchi_select_menu(2, 1) <> 0 Then
                moji = kaisen_moji_set(Val(data(4)))
                sw.WriteLine("　　　　回線  " & 5 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(5)))
                sw.WriteLine("　　　　回線  " & 6 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(6)))
                sw.WriteLine("　　　　回線  " & 7 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(7)))
                sw.WriteLine("　　　　回線  " & 8 & " ： " & moji)
            End If

            If souchi_select_menu(2, 2) <> 0 Then
                moji = kaisen_moji_set(Val(data(8)))
                sw.WriteLine("　　　　回線  " & 9 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(9)))
                sw.WriteLine("　　　　回線 " & 10 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(10)))
                sw.WriteLine("　　　　回線 " & 11 & " ： " & moji)
                moji = kaisen_moji_set(Val(data(11)))
                sw.WriteLine("　　　　回線 " & 12 & " ： " & moji)
            End If
            sw.WriteLine("")

            ' The common line settings below all come from the same row 0 of 回線設定.
            sw.WriteLine("　【 回線共通設定 】")
            sw.WriteLine("")

            ' A nonzero ＤＴ確認 prints the 3.5-second pause wording; zero prints the dial-tone
            ' wording.
            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＤＴ確認")
            If wint <> 0 Then
                sw.WriteLine("　　ＤＴ確認 ： ３．５秒ポーズ")
            Else
                sw.WriteLine("　　ＤＴ確認 ： ダイヤル・トーン")
            End If
            sw.WriteLine("")

            ' Times and counts are printed exactly as stored, with only the unit appended, so a
            ' stored 30 prints "30秒".
            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("呼出時間")
            sw.WriteLine("　　呼出時間 ： " & wint & "秒")
            sw.WriteLine("")

            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("着信ベル回数")
            sw.WriteLine("　　着信ベル回数 ： " & wint & "回")
            sw.WriteLine("")

            ' The column 回線閉塞時間 is printed under the label 通知後回線保留時間, so the stored name and the
            ' printed wording differ.
            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("回線閉塞時間")
            sw.WriteLine("　　通知後回線保留時間 ： " & wint & "秒")
            sw.WriteLine("")

            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("トーキ判定")
            If wint <> 0 Then
                sw.WriteLine("　　トーキ判定 ： する")
            Else
                sw.WriteLine("　　トーキ判定 ： しない")
            End If
            sw.WriteLine("")

            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("リモコン着信回数")
            sw.WriteLine("　　リモコン回線　着信ベル回数 ： " & wint & "回")
            sw.WriteLine("")

            ' The PBX heading is written before its flag is read, so it appears whether PBX
            ' dialing is on or off.
            sw.WriteLine("　　ＰＢＸ発信")
            sw.WriteLine("")

            ' The external-line number is read only while PBX dialing is on, so the column is
            ' never touched while it is off. When it is read, appending "" prints a Null as blank.
            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ発信")
            If wint <> 0 Then
                sw.WriteLine("　　　　使用　： する")
                sw.WriteLine("")

                wstr = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ＰＢＸ外線番号") & ""
                sw.WriteLine("　　　　外線発信番号 ： " & wstr)
            Else
                sw.WriteLine("　　　　使用 ： しない")
            End If

            ' External and internal answer detection follow with the same three-way code, each
            ' from its own columns.
            sw.WriteLine("")
            sw.WriteLine("　　外線　相手応答判定")
            sw.WriteLine("")

            ' Code 0 prints line reversal. Code 1 prints automatic voice output and then also
            ' reads 外線時間 for its duration. Any other value, including negatives, prints voice
            ' detection. Overwriting wint with the duration does not affect the branch already
            ' taken.
            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線応答判定")
            If wint = 0 Then
                sw.WriteLine("　　　　判定 ： 回線リバース")
            ElseIf wint = 1 Then
                sw.WriteLine("　　　　判定 ： 自動音声出力")
                wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("外線時間")
                sw.WriteLine("　　　　自動音声出力時間 ： " & wint & "秒")
            Else
                sw.WriteLine("　　　　判定 ： 音声検出")
            End If
            sw.WriteLine("")

            sw.WriteLine("　　内線　相手応答判定")
            sw.WriteLine("")

            ' Internal lines use the same mapping, and 内線時間 is read only for code 1.
            wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線応答判定")
            If wint = 0 Then
                sw.WriteLine("　　　　判定 ： 回線リバース")
            ElseIf wint = 1 Then
                sw.WriteLine("　　　　判定 ： 自動音声出力")
                wint = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("内線時間")
                sw.WriteLine("　　　　自動音声出力時間 ： " & wint & "秒")
            Else
                sw.WriteLine("　　　　判定 ： 音声検出")
            End If
            sw.WriteLine("")
            sw.WriteLine("")


        End If

        ' This section fills two tables: 通知設定(1) through f5, and also 着信設定 through f6, because the
        ' one-touch recording line further down combines flags from both.
        If (print_select_mode = 0) Or (print_select_mode = 2) Then
            f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")

            f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")

            ' All notification items below read row 0 of 通知設定(1), apart from the two incoming
            ' flags used in the one-touch check.
            sw.WriteLine("　【 通知設定 】")
            sw.WriteLine("")

            ' The identity-message details (send count, pause, ID type and the message after an
            ' unconfirmed ID) are read only while this flag is nonzero. Otherwise a single "しない"
            ' line is printed and those columns are never accessed.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
            sw.WriteLine("　　本人確認メッセージ")
            sw.WriteLine("")
            If wint <> 0 Then
                sw.WriteLine("　　　　使用　　　　 ： する")

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ送出回数")
                sw.WriteLine("　　　　送出回数 　　： " & wint & "回")

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージポーズ時間")
                sw.WriteLine("　　　　ポーズ時間 　： " & wint & "秒")

                ' A nonzero ＩＤ種別 means a common ID is used, and its number 不特定ＩＤ番号 is printed.
                ' Zero skips reading that number.
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ種別")
                If wint <> 0 Then
                    sw.WriteLine("　　　　共通ＩＤ　   ： する")
                    wstr = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("不特定ＩＤ番号") & ""
                    sw.WriteLine("　　　　ＩＤ番号　   ： " & wstr)
                Else
                    sw.WriteLine("　　　　共通ＩＤ   　： しない")
                End If

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ＩＤ未確認後の情報メッセージ送出")
                If wint <> 0 Then
                    sw.WriteLine("　　　　ＩＤ識別未確認後の情報メッセージ送出 ： する")
                Else
                    sw.WriteLine("　　　　ＩＤ識別未確認後の情報メッセージ送出 ： しない")
                End If
            Else
                sw.WriteLine("　　　　使用　 ： しない")
            End If
            sw.WriteLine("")

            ' The information-message count and pause are printed whatever the identity-message
            ' flag holds.
            sw.WriteLine("　　情報メッセージ")
            sw.WriteLine("")
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージ送出回数")
            sw.WriteLine("　　　　送出回数　　： " & wint & "回")

            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　情報メッセージポーズ時間")
            sw.WriteLine("　　　　ポーズ時間　： " & wint & "秒")
            sw.WriteLine("")

            sw.WriteLine("　　再通知")
            sw.WriteLine("")
            ' With renotification on, four target flags, a count and an interval follow. The
            ' interval carries 分, unlike the second-based pauses above. With it off, only "しない" is
            ' written.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知設定")
            If wint <> 0 Then
                sw.WriteLine("　　　　設定 ： する")
                sw.WriteLine("")

                sw.WriteLine("　　　　対象")
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　話中")
                If wint <> 0 Then
                    sw.WriteLine("　　　　　　　　話中　 ： する")
                Else
                    sw.WriteLine("　　　　　　　　話中　 ： しない")
                End If

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不応答")
                If wint <> 0 Then
                    sw.WriteLine("　　　　　　　　留守　 ： する")
                Else
                    sw.WriteLine("　　　　　　　　留守　 ： しない")
                End If

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　不明")
                If wint <> 0 Then
                    sw.WriteLine("　　　　　　　　不明　 ： する")
                Else
                    sw.WriteLine("　　　　　　　　不明　 ： しない")
                End If

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知対象　トーキ")
                If wint <> 0 Then
                    sw.WriteLine("　　　　　　　　トーキ ： する")
                Else
                    sw.WriteLine("　　　　　　　　トーキ ： しない")
                End If

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知回数")
                sw.WriteLine("　　　　回数 ： " & wint & "回")

                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("再通知間隔")
                sw.WriteLine("　　　　間隔 ： " & wint & "分")

            Else
                sw.WriteLine("　　　　設定 ： しない")
            End If
            sw.WriteLine("")

            ' The notification method block prints up to four lines: group-even or group-unit,
            ' chase, order and one-touch style.
            sw.WriteLine("　　通知方式")
            sw.WriteLine("")

            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　選択")
            If wint <> 0 Then
                sw.WriteLine("　　　　方式 　　： グループ均等")
            Else
                sw.WriteLine("　　　　方式 　　： グループ単位")
            End If

            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　追っかけ")
            If wint <> 0 Then
                sw.WriteLine("　　　　追っかけ ： する")
            Else
                sw.WriteLine("　　　　追っかけ ： しない")
            End If

            ' 順位, and ワンタッチ below it, print a line only for the values 1 or 2. Any other stored
            ' value, 0 included, writes nothing for that item.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　順位")
            If wint = 1 Then
                sw.WriteLine("　　　　順位　　 ： 登録順")
            ElseIf wint = 2 Then
                sw.WriteLine("　　　　順位 　　： ランク順")
            End If

            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知方式　ワンタッチ")
            If wint = 1 Then
                sw.WriteLine("　　　　ワンタッチ通知方式 ： 追加式")
            ElseIf wint = 2 Then
                sw.WriteLine("　　　　ワンタッチ通知方式 ： ボタン別")
            End If
            sw.WriteLine("")

            sw.WriteLine("　　個人別通知停止")
            sw.WriteLine("")
            ' The setting style of the per-person stop is read only while stopping is on. Nonzero
            ' means group unit and zero means common.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止")
            If wint <> 0 Then
                sw.WriteLine("　　　　停止 ： する")
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知停止　設定方式")
                If wint <> 0 Then
                    sw.WriteLine("　　　　設定 ： グループ単位")
                Else
                    sw.WriteLine("　　　　設定 ： 共通")
                End If
            Else
                sw.WriteLine("　　　　停止 ： しない")
            End If
            sw.WriteLine("")

            ' The pager pause is printed as stored seconds.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ポケベルデータのポーズ時間")
            sw.WriteLine("　　ポケベルデータのポーズ時間 ： " & wint & "秒")
            sw.WriteLine("")

            ' The one-touch recording block prints the identity-message channel, the pager data
            ' setting and the mail data setting.
            sw.WriteLine("　　ワンタッチ録音通知用")
            sw.WriteLine("")
            ' wint is read again from the same column as the identity-message flag above, because
            ' it has been overwritten several times since.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
            wint2 = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用")
            wint3 = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
            ' The channel prints when the notification identity message is on, or when both the
            ' incoming identity message and incoming calls are on. For (wint, wint2, wint3) = (0,
            ' 1, 1) it prints; for (0, 1, 0) it does not. Or and And evaluate both sides here, but
            ' all three values are already held in variables.
            If (wint <> 0) Or ((wint2 <> 0) And (wint3 <> 0)) Then
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")
                sw.WriteLine("　　　　本人確認メッセージ ： " & wint & "CH")
            End If
            sw.WriteLine("")

            ' The pager data number is read only when the pager setting is nonzero. The mail data
            ' setting below follows the same rule.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定")
            If wint <> 0 Then
                sw.WriteLine("　　　　ポケベルデータ設定 ： する")
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号")
                sw.WriteLine("　　　　ポケベルデータ番号 ： " & wint)
            Else
                sw.WriteLine("　　　　ポケベルデータ設定 ： しない")
            End If
            sw.WriteLine("")

            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メール設定")
            If wint <> 0 Then
                sw.WriteLine("　　　　　メールデータ設定 ： する")
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　メールデータ番号")
                sw.WriteLine("　　　　　メールデータ番号 ： " & wint)
            Else
                sw.WriteLine("　　　　　メールデータ設定 ： しない")
            End If
            sw.WriteLine("")

            sw.WriteLine("　　人数制限")
            sw.WriteLine("")
            ' The limit unit is read only while the people limit is on. Nonzero means group unit
            ' and zero means notification unit.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限")
            If wint <> 0 Then
                sw.WriteLine("　　　　制限　　 ： する")
                wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("人数制限　設定内容")
                If wint <> 0 Then
                    sw.WriteLine("　　　　制限単位 ： グループ単位")
                Else
                    sw.WriteLine("　　　　制限単位 ： 通知単位")
                End If
            Else
                sw.WriteLine("　　　　制限 ： しない")
            End If

            sw.WriteLine("")
            ' The timestamp flag is read before its heading is written, which does not change the
            ' printed order.
            wint = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("タイムスタンプ")
            sw.WriteLine("　　タイムスタンプ")
            sw.WriteLine("")
            If wint <> 0 Then
                sw.WriteLine("　　　　使用 ： する")
            Else
                sw.WriteLine("　　　　使用 ： しない")
            End If

            sw.WriteLine("")
            sw.WriteLine("")
        End If

        ' Section 3 fills 着信設定 through f6 again, even though section 2 also fills it under mode 0.
        ' It also loads 共通設定 through f28, because the reply-input line at its end depends on a
        ' common-settings flag.
        If (print_select_mode = 0) Or (print_select_mode = 3) Then
            f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")
            f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")

            sw.WriteLine("　【 着信設定 】")
            sw.WriteLine("")

            ' When incoming calls are off, the identity message, information message and
            ' number-display items are all skipped. Only the wait time and reply-input lines
            ' follow.
            wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定")
            If wint <> 0 Then
                sw.WriteLine("　　電話着信機能使用 ： する")
                sw.WriteLine("")
                sw.WriteLine("　　本人確認メッセージ")
                sw.WriteLine("")
                ' The incoming identity-message details are read only while their own flag is
                ' nonzero, as in the notification section.
                wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ使用")
                If wint <> 0 Then
                    sw.WriteLine("　　　　使用　　　 ： する")
                    wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージ送出回数")
                    sw.WriteLine("　　　　送出回数　 ： " & wint & "回")

                    wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　本人確認メッセージポーズ時間")
                    sw.WriteLine("　　　　ポーズ時間 ： " & wint & "秒")

                    wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ種別")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　共通ＩＤ　 ： する")
                        ' Appending "" prints an empty number for a Null column instead of
                        ' throwing.
                        wstr = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　不特定ＩＤ番号設定") & ""
                        sw.WriteLine("　　　　ＩＤ番号　 ： " & wstr)
                    Else
                        sw.WriteLine("　　　　共通ＩＤ　 ： しない")
                    End If

                    ' The test is reversed here: 0 prints しない and anything else prints する, which
                    ' gives the same result as the other flags.
                    wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＩＤ未確認後の情報メッセージ送出")
                    If wint = 0 Then
                        sw.WriteLine("　　　　ＩＤ識別未確認後の情報メッセージ送出 ： しない")
                    Else
                        sw.WriteLine("　　　　ＩＤ識別未確認後の情報メッセージ送出 ： する")
                    End If
                    sw.WriteLine("")
                Else
                    sw.WriteLine("　　　　使用 ： しない")
                End If
                sw.WriteLine("")

                ' The incoming information-message count and pause are printed whenever incoming
                ' calls are on, whatever the identity-message flag holds.
                sw.WriteLine("　　情報メッセージ")
                sw.WriteLine("")
                wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージ送出回数")
                sw.WriteLine("　　　　送出回数　 ： " & wint & "回")

                wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信設定　情報メッセージポーズ時間")
                sw.WriteLine("　　　　ポーズ時間 ： " & wint & "秒")
                sw.WriteLine("")

                ' A nonzero number-display flag prints する.
                wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ナンバーＤ使用")
                If wint <> 0 Then
                    sw.WriteLine("　　ナンバーディスプレイ使用 ： する")
                Else
                    sw.WriteLine("　　ナンバーディスプレイ使用 ： しない")
                End If
                sw.WriteLine("")
            Else
                sw.WriteLine("　　電話着信機能使用 ： しない")
                sw.WriteLine("")
            End If

            ' The wait-time code maps 0 to "none (only while notifying)", 1 to 10 minutes, 2 to 30
            ' minutes, 3 through 26 to (code − 2) hours, and 27 to unlimited. Code 5 prints 3時間. A
            ' code outside 0–27 prints no line, only the blank line after it.
            wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信待受け時間")
            If wint = 0 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： なし（通知中のみ）")
            ElseIf wint = 1 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １０分間")
            ElseIf wint = 2 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ３０分間")
            ElseIf wint = 3 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １時間")
            ElseIf wint = 4 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ２時間")
            ElseIf wint = 5 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ３時間")
            ElseIf wint = 6 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ４時間")
            ElseIf wint = 7 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ５時間")
            ElseIf wint = 8 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ６時間")
            ElseIf wint = 9 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ７時間")
            ElseIf wint = 10 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ８時間")
            ElseIf wint = 11 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ９時間")
            ElseIf wint = 12 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １０時間")
            ElseIf wint = 13 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １１時間")
            ElseIf wint = 14 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １２時間")
            ElseIf wint = 15 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １３時間")
            ElseIf wint = 16 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １４時間")
            ElseIf wint = 17 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １５時間")
            ElseIf wint = 18 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １６時間")
            ElseIf wint = 19 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １７時間")
            ElseIf wint = 20 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １８時間")
            ElseIf wint = 21 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： １９時間")
            ElseIf wint = 22 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ２０時間")
            ElseIf wint = 23 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ２１時間")
            ElseIf wint = 24 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ２２時間")
            ElseIf wint = 25 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ２３時間")
            ElseIf wint = 26 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： ２４時間")
            ElseIf wint = 27 Then
                sw.WriteLine("　　電話着信・メール受信待受け時間 ： 無制限")
            End If
            sw.WriteLine("")

            ' Reply input prints する only when both the common YES/NO flag in 共通設定 and the incoming
            ' YES/NO flag are nonzero. If the common flag is zero, the incoming flag is not read
            ' at all.
            wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定")
            If wint <> 0 Then
                wint = f6.Chakusin_DataSet.Tables("着信設定").Rows(0).Item("着信　ＹＥＳ／ＮＯ回答")
                If wint <> 0 Then
                    sw.WriteLine("　　電話着信・メール受信回答入力 ： する")
                Else
                    sw.WriteLine("　　電話着信・メール受信回答入力 ： しない")
                End If
            Else
                sw.WriteLine("　　電話着信・メール受信回答入力 ： しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("")

        End If

        ' Section 4 fills 共通設定 through f28 again, so it still has data when run alone.
        If (print_select_mode = 0) Or (print_select_mode = 4) Then
            f28.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")

            sw.WriteLine("　【 共通設定 】")
            sw.WriteLine("")

            sw.WriteLine("　　回答入力")
            sw.WriteLine("")
            ' The four answers, the repeat dial, the confirmation messages and the YES/NO dials
            ' all sit inside this flag. With it off, only "回答 ： しない" appears before the
            ' parallel-printing items.
            wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知　ＹＥＳ／ＮＯ判定")
            If wint <> 0 Then
                sw.WriteLine("　　　　回答 ： する")
                sw.WriteLine("")

                ' Exactly 1 prints 1桁. Every other value, 0 included, prints 2桁.
                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答ダイヤル　入力桁")
                If wint = 1 Then
                    sw.WriteLine("　　　　入力桁数 　　： １桁")
                Else
                    sw.WriteLine("　　　　入力桁数　　 ： ２桁")
                End If
                sw.WriteLine("")

                sw.WriteLine("　　回答１")
                sw.WriteLine("")
                ' As with answers 2 to 4, this read appends "", so a Null column prints an empty
                ' value.
                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　ダイヤル値") & ""
                sw.WriteLine("　　　　回答ダイヤル ： " & wstr)

                ' A nonzero message value prints as a channel number, so 3 prints "3CH"; 0 prints
                ' the fixed-channel wording. Answers 2 to 4 follow the same rule.
                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メッセージ")
                If wint <> 0 Then
                    sw.WriteLine("　　　　メッセージ　 ： " & wint & "CH")
                Else
                    sw.WriteLine("　　　　メッセージ　 ： 固定CH")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前") & ""
                sw.WriteLine("　　　　回答名　　　 ： " & wstr)

                ' The column 通知対象 is printed under the people-limit label 人数制限対象.
                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　通知対象")
                If wint <> 0 Then
                    sw.WriteLine("　　　　人数制限対象 ： する")
                Else
                    sw.WriteLine("　　　　人数制限対象 ： しない")
                End If

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　時刻回答")
                If wint <> 0 Then
                    sw.WriteLine("　　　　時刻回答　　 ： する")
                Else
                    sw.WriteLine("　　　　時刻回答　　 ： しない")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　メール回答") & ""
                sw.WriteLine("　　　　メール回答　 ： " & wstr)
                sw.WriteLine("")

                ' Answers 2 to 4 repeat the layout of answer 1 with their own columns. Only the
                ' spacing inside a few labels differs.
                sw.WriteLine("　　回答２")
                sw.WriteLine("")
                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　ダイヤル値") & ""
                sw.WriteLine("　　　　回答ダイヤル ： " & wstr)

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メッセージ")
                If wint <> 0 Then
                    sw.WriteLine("　　　　メッセージ 　： " & wint & "CH")
                Else
                    sw.WriteLine("　　　　メッセージ　 ： 固定CH")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　名前") & ""
                sw.WriteLine("　　　　回答名　　　 ： " & wstr)

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　通知対象")
                If wint <> 0 Then
                    sw.WriteLine("　　　　人数制限対象 ： する")
                Else
                    sw.WriteLine("　　　　人数制限対象 ： しない")
                End If

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　時刻回答")
                If wint <> 0 Then
                    sw.WriteLine("　　　　時刻回答　　 ： する")
                Else
                    sw.WriteLine("　　　　時刻回答　　 ： しない")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答２　メール回答") & ""
                sw.WriteLine("　　　　メール回答 　： " & wstr)
                sw.WriteLine("")

                sw.WriteLine("　　回答３")
                sw.WriteLine("")
                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　ダイヤル値") & ""
                sw.WriteLine("　　　　回答ダイヤル ： " & wstr)

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メッセージ")
                If wint <> 0 Then
                    sw.WriteLine("　　　　メッセージ　 ： " & wint & "CH")
                Else
                    sw.WriteLine("　　　　メッセージ　 ： 固定CH")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　名前") & ""
                sw.WriteLine("　　　　回答名　　　 ： " & wstr)

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　通知対象")
                If wint <> 0 Then
                    sw.WriteLine("　　　　人数制限対象 ： する")
                Else
                    sw.WriteLine("　　　　人数制限対象 ： しない")
                End If

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　時刻回答")
                If wint <> 0 Then
                    sw.WriteLine("　　　　時刻回答　　 ： する")
                Else
                    sw.WriteLine("　　　　時刻回答　　 ： しない")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答３　メール回答") & ""
                sw.WriteLine("　　　　メール回答　 ： " & wstr)
                sw.WriteLine("")

                sw.WriteLine("　　回答４")
                sw.WriteLine("")
                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　ダイヤル値") & ""
                sw.WriteLine("　　　　回答ダイヤル ： " & wstr)

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メッセージ")
                If wint <> 0 Then
                    sw.WriteLine("　　　　メッセージ　 ： " & wint & "CH")
                Else
                    sw.WriteLine("　　　　メッセージ　 ： 固定CH")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　名前") & ""
                sw.WriteLine("　　　　回答名　　　 ： " & wstr)

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　通知対象")
                If wint <> 0 Then
                    sw.WriteLine("　　　　人数制限対象 ： する")
                Else
                    sw.WriteLine("　　　　人数制限対象 ： しない")
                End If

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　時刻回答")
                If wint <> 0 Then
                    sw.WriteLine("　　　　時刻回答　　 ： する")
                Else
                    sw.WriteLine("　　　　時刻回答　　 ： しない")
                End If

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答４　メール回答") & ""
                sw.WriteLine("　　　　メール回答　 ： " & wstr)
                sw.WriteLine("")

                ' After the four answers come the repeat dial, two confirmation-message flags and
                ' the YES/NO confirmation dials, all still inside the reply-on branch.
                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("情報メッセージ繰返しダイヤル値") & ""
                sw.WriteLine("　　情報メッセージ繰返しダイヤル ： " & wstr)
                sw.WriteLine("")

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答確認メッセージ送出")
                If wint <> 0 Then
                    sw.WriteLine("　　回答確認メッセージ 　： する")
                Else
                    sw.WriteLine("　　回答確認メッセージ 　： しない")
                End If

                wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("時刻確認メッセージ送出")
                If wint <> 0 Then
                    sw.WriteLine("　　時刻確認メッセージ　 ： する")
                Else
                    sw.WriteLine("　　時刻確認メッセージ　 ： しない")
                End If

                ' The YES and NO dial values are text columns, printed as stored and blank when
                ' Null.
                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＹＥＳダイヤル値") & ""
                sw.WriteLine("　　確認ＹＥＳダイヤル　 ： " & wstr)

                wstr = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("確認ＮＯダイヤル値") & ""
                sw.WriteLine("　　確認ＮＯダイヤル　 　： " & wstr)
            Else
                sw.WriteLine("　　　　回答 ： しない")
            End If
            sw.WriteLine("")

            ' Parallel printing, destination message recording, the external buzzer and the ID
            ' retry count print whatever the reply flag holds.
            wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("並行印字")
            If wint <> 0 Then
                sw.WriteLine("　　並行印字 ： する")
            Else
                sw.WriteLine("　　並行印字 ： しない")
            End If
            sw.WriteLine("")

            wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("通知先メッセージ録音")
            If wint <> 0 Then
                sw.WriteLine("　　通知先メッセージ録音 ： する")
            Else
                sw.WriteLine("　　通知先メッセージ録音 ： しない")
            End If
            sw.WriteLine("")

            ' A nonzero buzzer value prints output during notification; zero prints output for
            ' operation confirmation.
            wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("外部ブザー")
            If wint <> 0 Then
                sw.WriteLine("　　外部ブザー ： 通知中出力")
            Else
                sw.WriteLine("　　外部ブザー ： 操作確認出力")
            End If
            sw.WriteLine("")

            ' The ID retry count is printed as stored.
            wint = f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("ＩＤ確認リトライ回数")
            sw.WriteLine("　　ＩＤ確認リトライ回数 ： " & wint & "回")
            sw.WriteLine("")
            sw.WriteLine("")

        End If

        ' Section 5 draws on two sources: the メール設定 row in f13's DataSet, and values held in
        ' pop3_smtp_trk that are read after f13.smtp_ini_file_read.
        If (print_select_mode = 0) Or (print_select_mode = 5) Then
            f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")

            sw.WriteLine("　【 メール設定 】")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("　  << メール送信 >>")
            sw.WriteLine("")

            ' The server names, account, password, address and sender name are text columns
            ' printed as stored, each blank when Null. The stored mail password is written into
            ' the report as it is.
            wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("POP3サーバー") & ""
            sw.WriteLine("　　ＰＯＰ３サーバー 　： " & wstr)

            wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTPサーバー") & ""
            sw.WriteLine("　　ＳＭＴＰサーバー 　： " & wstr)

            wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント") & ""
            sw.WriteLine("　　メールアカウント　 ： " & wstr)

            wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード") & ""
            sw.WriteLine("　　メールパスワード　 ： " & wstr)

            wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("電子メールアドレス") & ""
            sw.WriteLine("　　電子メールアドレス ： " & wstr)
            sw.WriteLine("")

            wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信者名") & ""
            sw.WriteLine("　　送信者名　　： " & wstr)
            sw.WriteLine("")

            ' A nonzero send flag prints する.
            wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メール送信")
            If wint <> 0 Then
                sw.WriteLine("　　メール送信　： する")
            Else
                sw.WriteLine("　　メール送信　： しない")
            End If
            sw.WriteLine("")


            ' A resend count of 0 prints しない instead of "0回".
            wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("再送信回数")
            If wint <> 0 Then
                sw.WriteLine("　　再送信回数　： " & wint & "回")
            Else
                sw.WriteLine("　　再送信回数　： しない")
            End If
            sw.WriteLine("")

            ' This call comes before the first pop3_smtp_trk read in this method. The wait time,
            ' SMTP authentication, ports and APOP lines below all use pop3_smtp_trk, so they must
            ' stay after it.
            f13.smtp_ini_file_read()
            ' The stored interval is divided by 10, and the Double result is converted to Integer
            ' with round-half-to-even. A stored 25 prints 2秒 and 35 prints 4秒, while 0 to 5 all
            ' give 0 and print なし.
            wint = pop3_smtp_trk.smtp_interval_time_ / 10
            If wint <> 0 Then
                sw.WriteLine("　　送信ウェイト時間 ： " & wint & "秒")
            Else
                sw.WriteLine("　　送信ウェイト時間 ： なし")
            End If
            sw.WriteLine("")

            wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("SMTP使用")
            If wint <> 0 Then
                sw.WriteLine("　　「ＰＯＰ before ＳＭＴＰ」認証 ： 使用する")
            Else
                sw.WriteLine("　　「ＰＯＰ before ＳＭＴＰ」認証 ： 使用しない")
            End If
            sw.WriteLine("")

            ' With splitting on, the max-count code maps 0 to 30, 1 to 50, and 2 to 9 to 100
            ' through 450 in steps of 50. Any other code prints 500, and code 4 prints 200件. The
            ' send interval follows in minutes.
            wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メール送信分割")
            If wint <> 0 Then
                sw.WriteLine("　　メール送信の分割 ： する")
                wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("最大送信件数")
                If wint = 0 Then
                    wint = 30
                ElseIf wint = 1 Then
                    wint = 50
                ElseIf wint = 2 Then
                    wint = 100
                ElseIf wint = 3 Then
                    wint = 150
                ElseIf wint = 4 Then
                    wint = 200
                ElseIf wint = 5 Then
                    wint = 250
                ElseIf wint = 6 Then
                    wint = 300
                ElseIf wint = 7 Then
                    wint = 350
                ElseIf wint = 8 Then
                    wint = 400
                ElseIf wint = 9 Then
                    wint = 450
                Else
                    wint = 500
                End If
                sw.WriteLine("　　最大送信件数　　 ： " & wint & "件")

                wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("送信間隔時間")
                sw.WriteLine("　　送信間隔時間　　 ： " & wint & "分")
            Else
                sw.WriteLine("　　メール送信の分割 ： しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("")


            ' The receive part reads the receive flag first, and only then the receive mode.
            sw.WriteLine("　  << メール受信 >>")
            sw.WriteLine("")

            ' With receiving on, a nonzero 受信方式 prints the per-answer address mode with four
            ' account and password pairs from メールアカウント１–４ and メールパスワード１–４. Zero prints the
            ' reply-body mode with no accounts.
            wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メール受信")
            If wint <> 0 Then
                wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("受信方式")
                If wint <> 0 Then
                    sw.WriteLine("　　メール受信　 　　： する")
                    sw.WriteLine("")

                    sw.WriteLine("　　受信方式 　　  　： 回答別アドレス方式")
                    sw.WriteLine("")

                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント１") & ""
                    sw.WriteLine("　　回答１アカウント ： " & wstr)

                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード１") & ""
                    sw.WriteLine("　　　　　パスワード ： " & wstr)
                    sw.WriteLine("")


                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント２") & ""
                    sw.WriteLine("　　回答２アカウント ： " & wstr)

                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード２") & ""
                    sw.WriteLine("　　　　　パスワード ： " & wstr)
                    sw.WriteLine("")


                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント３") & ""
                    sw.WriteLine("　　回答３アカウント ： " & wstr)

                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード３") & ""
                    sw.WriteLine("　　　　　パスワード ： " & wstr)
                    sw.WriteLine("")


                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールアカウント４") & ""
                    sw.WriteLine("　　回答４アカウント ： " & wstr)

                    wstr = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メールパスワード４") & ""
                    sw.WriteLine("　　　　　パスワード ： " & wstr)
                    sw.WriteLine("")
                Else
                    sw.WriteLine("　　メール受信　 　： する")
                    sw.WriteLine("")


                    sw.WriteLine("　　受信方式 　　　： 返信本文入力方式")
                    sw.WriteLine("")

                End If

                ' Stored-mail deletion and the receive interval print for both receive modes, but
                ' only while receiving is on.
                wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("蓄積メール削除")
                If wint <> 0 Then
                    sw.WriteLine("　　蓄積メール削除 ： する")
                Else
                    sw.WriteLine("　　蓄積メール削除 ： しない")
                End If
                sw.WriteLine("")

                wint = f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("受信間隔時間")
                sw.WriteLine("　　受信間隔時間　 ： " & wint & "分")
            Else
                sw.WriteLine("　　メール受信　 ： しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("")

            ' The SMTP authentication lines come from pop3_smtp_trk, not from the メール設定 row.
            sw.WriteLine("　  << ＳＭＴＰ認証 >>")
            sw.WriteLine("")
            If pop3_smtp_trk.smtp_ninshou_ari_ <> 0 Then
                sw.WriteLine("　　ＳＭＴＰ認証　 ： する")

                ' Type 0 prints LOGIN, 1 prints PLAIN and 2 prints CRAM_MD5. Any other value also
                ' prints LOGIN.
                If pop3_smtp_trk.smtp_ninshou_type_ = 0 Then
                    sw.WriteLine("　　　　　　種類 　： LOGIN")
                ElseIf pop3_smtp_trk.smtp_ninshou_type_ = 1 Then
                    sw.WriteLine("　　　　　　種類　 ： PLAIN")
                ElseIf pop3_smtp_trk.smtp_ninshou_type_ = 2 Then
                    sw.WriteLine("　　　　　　種類　 ： CRAM_MD5")
                Else
                    sw.WriteLine("　　　　　　種類　 ： LOGIN")
                End If
                sw.WriteLine("")

                ' A nonzero selection prints the separate SMTP account and its password as stored.
                ' Zero prints "same as POP3" and omits both.
                If pop3_smtp_trk.smtp_ninshou_sel_ <> 0 Then
                    sw.WriteLine("　　認証アカウント ： SMTP")
                    sw.WriteLine("　　　　アカウント ： " & pop3_smtp_trk.smtp_ninshou_uname_)
                    sw.WriteLine("　　　　パスワード ： " & pop3_smtp_trk.smtp_ninshou_password_)
                Else
                    sw.WriteLine("　　認証アカウント ： POP3 と同じ")
                End If

            Else
                sw.WriteLine("　　ＳＭＴＰ認証　 ： しない")
            End If
            sw.WriteLine("")
            ' The SMTP port, the APOP flag and the POP3 port print whether or not SMTP
            ' authentication is on.
            sw.WriteLine("　　ＳＭＴＰポート ： " & pop3_smtp_trk.smtp_port_no_)
            sw.WriteLine("")

            If pop3_smtp_trk.apop_ninshou_ari_ <> 0 Then
                sw.WriteLine("　　ＰＯＰ３　ＡＰＯＰ認証 ： する")
            Else
                sw.WriteLine("　　ＰＯＰ３　ＡＰＯＰ認証 ： しない")
            End If
            sw.WriteLine("")
            sw.WriteLine("　　ＰＯＰ３ポート ： " & pop3_smtp_trk.pop3_port_no_)

            sw.WriteLine("")
            sw.WriteLine("")

        End If

        ' Section 6 fills the パスワード table through f12. It prints ten 設定項目 flags as 設定する or 設定しない,
        ' then ten operate_ flags as 許可する or 許可しない, then three stored passwords as text.
        If (print_select_mode = 0) Or (print_select_mode = 6) Then
            f12.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f12.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(f12.Password_DataSet, "パスワード")

            sw.WriteLine("　【 パスワード設定 】")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("　　設定項目")
            sw.WriteLine("")

            ' Each of the ten setting flags uses the same rule: nonzero prints 設定する and zero
            ' prints 設定しない. They are printed in a fixed order from start-notification through
            ' system exit.
            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("通知起動")
            If wint <> 0 Then
                sw.WriteLine("　　　　通知起動操作　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　通知起動操作　　　　　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("メッセージ録音消去")
            If wint <> 0 Then
                sw.WriteLine("　　　　メッセージ録音・消去　　　： 設定する")
            Else
                sw.WriteLine("　　　　メッセージ録音・消去　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("メッセージ再生")
            If wint <> 0 Then
                sw.WriteLine("　　　　メッセージ再生　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　メッセージ再生　　　　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("通知結果確認")
            If wint <> 0 Then
                sw.WriteLine("　　　　通知結果確認　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　通知結果確認　　　　　　　： 設定しない")
            End If

            ' The items continue in the same order used by the operator block below, so both lists
            ' line up item by item.
            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("印刷")
            If wint <> 0 Then
                sw.WriteLine("　　　　印刷　　　　　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　印刷　　　　　　　　　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("カード読書")
            If wint <> 0 Then
                sw.WriteLine("　　　　メモリーカード読み・書き　： 設定する")
            Else
                sw.WriteLine("　　　　メモリーカード読み・書き　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("通知先内容確認")
            If wint <> 0 Then
                sw.WriteLine("　　　　通知先・内容確認　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　通知先・内容確認　　　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("初期設定確認")
            If wint <> 0 Then
                sw.WriteLine("　　　　初期設定確認　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　初期設定確認　　　　　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("本体初期登録")
            If wint <> 0 Then
                sw.WriteLine("　　　　本体初期登録　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　本体初期登録　　　　　　　： 設定しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("システム終了")
            If wint <> 0 Then
                sw.WriteLine("　　　　システム終了　　　　　　　： 設定する")
            Else
                sw.WriteLine("　　　　システム終了　　　　　　　： 設定しない")
            End If

            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("　　オペレータ　許可項目")
            sw.WriteLine("")

            ' The operator permission block mirrors the ten items above in the same order, reading
            ' the operate_ columns instead.
            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_起動")
            If wint <> 0 Then
                sw.WriteLine("　　　　通知起動操作　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　通知起動操作　　　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_録消")
            If wint <> 0 Then
                sw.WriteLine("　　　　メッセージ録音・消去　　　： 許可する")
            Else
                sw.WriteLine("　　　　メッセージ録音・消去　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_再生")
            If wint <> 0 Then
                sw.WriteLine("　　　　メッセージ再生　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　メッセージ再生　　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_結果")
            If wint <> 0 Then
                sw.WriteLine("　　　　通知結果確認　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　通知結果確認　　　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_印刷")
            If wint <> 0 Then
                sw.WriteLine("　　　　印刷　　　　　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　印刷　　　　　　　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_カード")
            If wint <> 0 Then
                sw.WriteLine("　　　　メモリーカード読み・書き　： 許可する")
            Else
                sw.WriteLine("　　　　メモリーカード読み・書き　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_通知先")
            If wint <> 0 Then
                sw.WriteLine("　　　　通知先・内容確認　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　通知先・内容確認　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_初期")
            If wint <> 0 Then
                sw.WriteLine("　　　　初期設定確認　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　初期設定確認　　　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_本体初期")
            If wint <> 0 Then
                sw.WriteLine("　　　　本体初期登録　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　本体初期登録　　　　　　　： 許可しない")
            End If

            wint = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("operate_システム")
            If wint <> 0 Then
                sw.WriteLine("　　　　システム終了　　　　　　　： 許可する")
            Else
                sw.WriteLine("　　　　システム終了　　　　　　　： 許可しない")
            End If

            sw.WriteLine("")
            sw.WriteLine("")
            ' The operator, master and login passwords are written exactly as stored, blank when
            ' Null.
            sw.WriteLine("　　パスワード")
            sw.WriteLine("")
            wstr = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("オペレータパスワード") & ""
            sw.WriteLine("　　　　オペレータ　パスワード： " & wstr)

            wstr = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("マスターパスワード") & ""
            sw.WriteLine("　　　　マスター　　パスワード： " & wstr)

            wstr = f12.Password_DataSet.Tables("パスワード").Rows(0).Item("ログインパスワード") & ""
            sw.WriteLine("　　　　ログイン　　パスワード： " & wstr)

            sw.WriteLine("")
            sw.WriteLine("")


        End If

        ' Section 7 fills テスト発信設定 through f15 with one row per line. Device 1 uses rows 0–11,
        ' device 2 rows 12–23 and device 3 rows 24–35. The table needs at least 36 rows, or the
        ' loop throws on the first missing row even if that row would have been skipped.
        If (print_select_mode = 0) Or (print_select_mode = 7) Then
            f15.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f15.テストAdapter1.Fill(f15.Test_DataSet, "テスト発信設定")

            sw.WriteLine("　【 テスト発信設定 】")
            sw.WriteLine("")

            sw.WriteLine("　　《 装置１ 》")
            sw.WriteLine("")

            ' Only rows with a non-empty phone number print. A Null or empty number skips the
            ' whole line, including its use flag, start time and weekdays.
            For w_cnt = 0 To 11
                moji2 = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("電話番号") & ""
                If moji2 <> "" Then
                    ' + binds tighter than &, so w_cnt + 1 is added before the concatenation. A
                    ' w_cnt of 0 prints "回線番号：1", not "01".
                    sw.WriteLine("　　回線番号：" & w_cnt + 1)
                    sw.WriteLine("")

                    ' A nonzero use flag prints する for test dialing on that line.
                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("テスト発信使用")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　発信設定 ： する")
                    Else
                        sw.WriteLine("　　　　発信設定 ： しない")
                    End If
                    sw.WriteLine("")

                    sw.WriteLine("　　　　電話番号 ： " & moji2)
                    moji2 = "　　　　開始時刻 ： "
                    moji = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("時刻（時）") & "時　"
                    moji3 = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("時刻（分）") & "分"
                    moji2 = moji2 & moji & moji3
                    sw.WriteLine(moji2)
                    sw.WriteLine("")

                    sw.WriteLine("　　　　曜日設定")

                    ' The seven weekday flags, Sunday through Saturday, each print する when nonzero
                    ' and しない when zero.
                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("日曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　日曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　日曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("月曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　月曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　月曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("火曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　火曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　火曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("水曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　水曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　水曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("木曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　木曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　木曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("金曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　金曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　金曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt).Item("土曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　土曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　土曜日 ： しない")
                    End If
                    sw.WriteLine("")
                End If
            Next w_cnt

            ' A blank line separates the devices, so each device heading appears even when none of
            ' its twelve rows has a number.
            sw.WriteLine("")
            sw.WriteLine("　　《 装置２ 》")
            sw.WriteLine("")

            ' Device 2 reads row w_cnt + 12 but prints w_cnt + 1, so row 15 appears as 回線番号 4.
            ' Numbering restarts at 1 for each device.
            For w_cnt = 0 To 11
                moji2 = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("電話番号") & ""
                If moji2 <> "" Then
                    sw.WriteLine("　　回線番号：" & w_cnt + 1)
                    sw.WriteLine("")
                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("テスト発信使用")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　発信設定 ： する")
                    Else
                        sw.WriteLine("　　　　発信設定 ： しない")
                    End If
                    sw.WriteLine("")

                    sw.WriteLine("　　　　電話番号 ： " & moji2)
                    ' The start-time line here is the same as for device 1, built in a single
                    ' concatenation.
                    moji = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("時刻（時）") & "時　"
                    moji3 = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("時刻（分）") & "分"
                    moji2 = "　　　　開始時刻 ： " & moji & moji3
                    sw.WriteLine(moji2)
                    sw.WriteLine("")

                    sw.WriteLine("　　　　曜日設定")

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("日曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　日曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　日曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("月曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　月曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　月曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("火曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　火曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　火曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("水曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　水曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　水曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("木曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　木曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　木曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("金曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　金曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　金曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(w_cnt + 12).Item("土曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　土曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　土曜日 ： しない")
                    End If
                    sw.WriteLine("")

                End If
            Next w_cnt

            sw.WriteLine("")
            sw.WriteLine("　　《 装置３ 》")
            sw.WriteLine("")
            For w_cnt = 0 To 11
                ' Device 3 reads row 12 + 12 + w_cnt, which covers rows 24–35, so row 30 prints as
                ' 回線番号 7.
                moji2 = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("電話番号") & ""
                If moji2 <> "" Then
                    sw.WriteLine("　　回線番号：" & w_cnt + 1)
                    sw.WriteLine("")

                    ' The use flag, phone number, start time and weekdays follow the same layout
                    ' as the other two devices.
                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("テスト発信使用")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　発信設定 ： する")
                    Else
                        sw.WriteLine("　　　　発信設定 ： しない")
                    End If
                    sw.WriteLine("")

                    sw.WriteLine("　　　　電話番号 ： " & moji2)
                    moji = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("時刻（時）") & "時　"
                    moji3 = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("時刻（分）") & "分"
                    moji2 = "　　　　開始時刻 ： " & moji & moji3
                    sw.WriteLine(moji2)
                    sw.WriteLine("")

                    sw.WriteLine("　　　　曜日設定")

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("日曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　日曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　日曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("月曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　月曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　月曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("火曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　火曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　火曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("水曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　水曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　水曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("木曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　木曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　木曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("金曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　金曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　金曜日 ： しない")
                    End If

                    wint = f15.Test_DataSet.Tables("テスト発信設定").Rows(12 + 12 + w_cnt).Item("土曜日")
                    If wint <> 0 Then
                        sw.WriteLine("　　　　　土曜日 ： する")
                    Else
                        sw.WriteLine("　　　　　土曜日 ： しない")
                    End If
                    sw.WriteLine("")
                End If
            Next w_cnt
            sw.WriteLine("")
            sw.WriteLine("")

        End If

        ' Section 8 fills リモート設定 through f14. It prints rows 0 to 9 as entries No.1 to No.10, each
        ' with its ID and name, blank when Null. The table needs ten rows, or the first missing
        ' Rows(n) throws.
        If (print_select_mode = 0) Or (print_select_mode = 8) Then
            f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")

            sw.WriteLine("　【 リモコンＩＤ設定 】")
            sw.WriteLine("")

            sw.WriteLine("　　 《 Ｎｏ．１ 》")
            ' Each entry reads the row whose index is its number minus one, so No.1 reads Rows(0)
            ' and No.5 reads Rows(4).
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(0).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(0).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．２ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(1).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(1).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．３ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(2).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(2).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．４ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(3).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(3).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．５ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(4).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(4).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．６ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(5).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(5).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．７ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(6).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(6).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．８ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(7).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(7).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．９ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(8).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(8).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            sw.WriteLine("")
            sw.WriteLine("　　 《 Ｎｏ．１０ 》")
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(9).Item("ＩＤ") & ""
            sw.WriteLine("　　　　ＩＤ　：　" & moji)
            moji = f14.Remote_DataSet.Tables("リモート設定").Rows(9).Item("名前") & ""
            sw.WriteLine("　　　　名前　：　" & moji)
            ' The closing two blank lines keep this last section's ending consistent with the
            ' others before the Finally closes the file.
            sw.WriteLine("")
            sw.WriteLine("")
        End If

        Finally
            'ファイルを閉じる
            sw.Close()
        End Try
    End Sub
End Class
