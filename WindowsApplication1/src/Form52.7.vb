' Builds the plain-text files in the application's print folder: recording times for each message
' category, pager and mail templates read from Access databases, a list of results read from an
' index file, and three combined history logs. Each method opens a StreamWriter that overwrites
' its target file using the system default encoding, writes a header block, and then adds one
' block per entry that passes its filter. Values shared with the rest of the program decide what
' is written: _Application_StartupPath, lan_mode and lan_log, the forms f16 and f17, and
' print_select_mode. rireki_txt also reports the file it produced through print_file_name.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cleared by shuukei_list_txt, but only after the result folder and its index file have both
    ''' been found.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    '/* メッセージリスト作成処理 */
    Public Sub message_txt()
        ' i indexes the slots, M holds a time in seconds, T holds whole minutes and ret holds the
        ' seconds left over.
        Dim i, T, M, ret As Integer
        Dim strTemp As String
        Dim ItemArray() As String
        Dim DailArray() As String
        Dim tmp As Object
        ' The writer is created before Try so that Finally can close it. If the constructor itself
        ' fails, no Try is entered and nothing is written.
        Dim fs As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\messg_.txt", False, System.Text.Encoding.Default)
        Try

        fs.WriteLine("<< 通知内容 >>　メッセージ")
        fs.WriteLine("")
        fs.WriteLine("")

        ' Each category keeps its data as two single-line comma-separated files whose fields line
        ' up by index: slot names in one and slot times in the other. If a file is empty, ReadLine
        ' returns Nothing and Split throws. Finally still closes the writer, but the exception
        ' propagates.
        Dim sr As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)
        strTemp = sr.ReadLine()
        sr.Close()
        ItemArray = strTemp.Split(","c)

        tmp = ItemArray.Length

        Dim sr2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        strTemp = sr2.ReadLine()
        sr2.Close()
        DailArray = strTemp.Split(","c)

        tmp = DailArray.Length

        fs.WriteLine(" 【 本人確認メッセージ 】")
        fs.WriteLine("")

        ' This category has five slots, so the times file must hold at least five fields or
        ' DailArray(i) throws IndexOutOfRangeException. A slot's name is read only when its time
        ' is non-zero.
        For i = 0 To 4
            ' Val returns 0 for an empty or non-numeric field, so such slots are skipped. The
            ' printed number is the 1-based slot position.
            If Val(DailArray(i)) <> 0 Then
                fs.WriteLine("　　　メッセージ番号　：　" & i + 1)
                fs.WriteLine("　　　メッセージ名　　：　" & ItemArray(i))
                ' Val returns a Double, and Option Strict Off lets it be assigned to an Integer,
                ' which rounds to the nearest even number on a tie. "12.5" becomes 12.
                M = Val(DailArray(i))
                ' When both lan_mode and lan_log are non-zero, the stored value is scaled by
                ' 1024/1000 with integer division. 100 becomes 102400 and then 102, and 500
                ' becomes 512.
                If lan_mode <> 0 And lan_log <> 0 Then
                    M = M * 1024
                    M = M \ 1000
                End If
                ' The split into minutes happens only above 60 seconds. 125 prints "2 分 5 秒",
                ' while exactly 60 prints "60 秒".
                If M > 60 Then
                    T = M \ 60
                    ret = M Mod 60
                    strTemp = T & " 分 " & ret & " 秒"
                Else
                    strTemp = M & " 秒"
                End If
                fs.WriteLine("　　　録音時間　　　　：　" & strTemp)

                fs.WriteLine("")

            End If
        Next

        fs.WriteLine("")

        Dim sr_1 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)
        strTemp = sr_1.ReadLine()
        sr_1.Close()
        ItemArray = strTemp.Split(","c)

        tmp = ItemArray.Length

        Dim sr2_1 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        strTemp = sr2_1.ReadLine()
        sr2_1.Close()
        DailArray = strTemp.Split(","c)

        tmp = DailArray.Length

        fs.WriteLine(" 【 情報メッセージ 】")
        fs.WriteLine("")

        ' This category has 70 slots. Slots 69 and 70 (i = 68, 69) print fixed names instead of
        ' names from the file, so the names file needs entries only up to index 67. The times file
        ' still needs all 70 fields.
        For i = 0 To 69
            If Val(DailArray(i)) <> 0 Then
                fs.WriteLine("　　　メッセージ番号　：　" & i + 1)
                If i = 68 Then
                    fs.WriteLine("　　　メッセージ名　　：　共通メッセージ用")
                ElseIf i = 69 Then
                    fs.WriteLine("　　　メッセージ名　　：　テレガイド用")
                Else
                    fs.WriteLine("　　　メッセージ名　　：　" & ItemArray(i))
                End If
                M = Val(DailArray(i))
                If lan_mode <> 0 And lan_log <> 0 Then
                    M = M * 1024
                    M = M \ 1000
                End If
                If M > 60 Then
                    T = M \ 60
                    ret = M Mod 60
                    strTemp = T & " 分 " & ret & " 秒"
                Else
                    strTemp = M & " 秒"
                End If
                fs.WriteLine("　　　録音時間　　　　：　" & strTemp)

                fs.WriteLine("")
            End If
        Next

        fs.WriteLine("")

        Dim sr_2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)
        strTemp = sr_2.ReadLine()
        sr_2.Close()
        ItemArray = strTemp.Split(","c)

        tmp = ItemArray.Length

        Dim sr2_2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)
        strTemp = sr2_2.ReadLine()
        sr2_2.Close()
        DailArray = strTemp.Split(","c)

        tmp = DailArray.Length

        fs.WriteLine(" 【 回答メッセージ 】")
        fs.WriteLine("")

        ' This category has six slots, and its times and names files are indexed up to 5.
        For i = 0 To 5
            If Val(DailArray(i)) <> 0 Then
                fs.WriteLine("　　　メッセージ番号　：　" & i + 1)
                fs.WriteLine("　　　メッセージ名　　：　" & ItemArray(i))
                M = Val(DailArray(i))
                If lan_mode <> 0 And lan_log <> 0 Then
                    M = M * 1024
                    M = M \ 1000
                End If
                If M > 60 Then
                    T = M \ 60
                    ret = M Mod 60
                    strTemp = T & " 分 " & ret & " 秒"
                Else
                    strTemp = M & " 秒"
                End If
                fs.WriteLine("　　　録音時間　　　　：　" & strTemp)

                fs.WriteLine("")
            End If
        Next

        fs.WriteLine("")

        Dim sr_3 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)
        strTemp = sr_3.ReadLine()
        sr_3.Close()
        ItemArray = strTemp.Split(","c)

        tmp = ItemArray.Length

        Dim sr2_3 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)
        strTemp = sr2_3.ReadLine()
        sr2_3.Close()
        DailArray = strTemp.Split(","c)

        tmp = DailArray.Length

        fs.WriteLine(" 【 ガイダンスメッセージ 】")
        fs.WriteLine("")

        ' This category has ten slots, indexed 0 to 9 in both files.
        For i = 0 To 9
            If Val(DailArray(i)) <> 0 Then
                fs.WriteLine("　　　メッセージ番号　：　" & i + 1)
                fs.WriteLine("　　　メッセージ名　　：　" & ItemArray(i))
                M = Val(DailArray(i))
                If lan_mode <> 0 And lan_log <> 0 Then
                    M = M * 1024
                    M = M \ 1000
                End If
                If M > 60 Then
                    T = M \ 60
                    ret = M Mod 60
                    strTemp = T & " 分 " & ret & " 秒"
                Else
                    strTemp = M & " 秒"
                End If
                fs.WriteLine("　　　録音時間　　　　：　" & strTemp)

                fs.WriteLine("")
            End If
        Next

        fs.WriteLine("")

        Dim sr_4 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)
        strTemp = sr_4.ReadLine()
        sr_4.Close()
        ItemArray = strTemp.Split(","c)

        tmp = ItemArray.Length

        Dim sr2_4 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)
        strTemp = sr2_4.ReadLine()
        sr2_4.Close()
        DailArray = strTemp.Split(","c)

        tmp = DailArray.Length

        fs.WriteLine(" 【 テスト発信メッセージ 】")
        fs.WriteLine("")

        ' This category has a single slot, so only the first field of each file is read.
        For i = 0 To 0
            If Val(DailArray(i)) <> 0 Then
                fs.WriteLine("　　　メッセージ番号　：　" & i + 1)
                fs.WriteLine("　　　メッセージ名　　：　" & ItemArray(i))
                M = Val(DailArray(i))
                If lan_mode <> 0 And lan_log <> 0 Then
                    M = M * 1024
                    M = M \ 1000
                End If
                If M > 60 Then
                    T = M \ 60
                    ret = M Mod 60
                    strTemp = T & " 分 " & ret & " 秒"
                Else
                    strTemp = M & " 秒"
                End If
                fs.WriteLine("　　　録音時間　　　　：　" & strTemp)

                fs.WriteLine("")
            End If
        Next

        fs.WriteLine("")
        fs.WriteLine("")
        fs.WriteLine("")

        ' Field 0 of rectime.txt is the total capacity and field 1 is the remaining capacity. Both
        ' are printed even when zero, as "0 秒", and both get the same LAN scaling and minute
        ' formatting as the slots.
        Dim sr_5 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\rectime.txt", System.Text.Encoding.Default)
        strTemp = sr_5.ReadLine()
        sr_5.Close()
        ItemArray = strTemp.Split(","c)


        M = Val(ItemArray(0))
        If lan_mode <> 0 And lan_log <> 0 Then
            M = M * 1024
            M = M \ 1000
        End If
        If M > 60 Then
            T = M \ 60
            ret = M Mod 60
            strTemp = T & " 分 " & ret & " 秒"
        Else
            strTemp = M & " 秒"
        End If
        fs.WriteLine("　録音容量時間　：　" & strTemp)
        fs.WriteLine("")

        M = Val(ItemArray(1))
        If lan_mode <> 0 And lan_log <> 0 Then
            M = M * 1024
            M = M \ 1000
        End If
        If M > 60 Then
            T = M \ 60
            ret = M Mod 60
            strTemp = T & " 分 " & ret & " 秒"
        Else
            strTemp = M & " 秒"
        End If
        fs.WriteLine("　録音残量時間　：　" & strTemp)
        fs.WriteLine("")

        Finally
        ' Closing here flushes whatever was written before any failure, so a partially filled
        ' messg_.txt can be left behind.
        fs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Points f16's connection at ポケベル.mdb in the startup directory, fills the "ポケベル" table of
    ''' f16's dataset, and then writes pbell_.txt from rows 0 to 99.
    ''' </summary>
    Public Sub pokebell_txt()

        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\ポケベル.mdb"

        ' Fill runs before the writer is created, so a database error leaves any existing
        ' pbell_.txt unchanged.
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")

        Dim line_1, line_2 As String
        Dim num As Integer
        Dim i As Integer

        Dim fs As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\pbell_.txt", False, System.Text.Encoding.Default)
        Try

        fs.WriteLine("<< 通知内容 >>　ポケベルデータ")
        fs.WriteLine("")
        fs.WriteLine("")

        ' The table is read by row position, so it must hold at least 100 rows or Rows(i) throws.
        For i = 0 To 99

            ' Concatenating with "" turns a DBNull field into an empty string, so CStr does not
            ' fail on a null column.
            line_1 = CStr(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i).Item("ポケベル名") & "")

            line_2 = CStr(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i).Item("ポケベル内容") & "")

            ' A row is printed when either its name or its content has a non-blank character after
            ' trimming. Rows where both are blank are omitted, so the output can skip numbers.
            If Trim(line_1) <> "" Or Trim(line_2) <> "" Then

                ' The printed number comes from the row's number column, not from the loop index,
                ' so it need not equal i + 1. CInt throws if that column is DBNull.
                num = CInt(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i).Item("ポケベル番号"))

                fs.WriteLine("　【 ポケベルデータ番号　：　" & CStr(num) & " 】")
                fs.WriteLine("")

                fs.WriteLine("　　ポケベルデータ名　　：　" & line_1)

                fs.WriteLine("　　ポケベルデータ内容　：　" & line_2)

                ' A non-zero attachment flag prints する and zero prints しない. The flag column must
                ' not be null for any printed row.
                num = CInt(f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i).Item("添付　発信時刻"))
                If num <> 0 Then
                    fs.WriteLine("　　添付　通知時刻　　　：　する")
                Else
                    fs.WriteLine("　　添付　通知時刻　　　：　しない")
                End If

                fs.WriteLine("")
            End If
        Next

        Finally
        fs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as pokebell_txt, but it uses f17 and メール.mdb and writes mails_.txt. A row is
    ''' included when its mail name or its first content column is non-blank.
    ''' </summary>
    Public Sub mail_txt()

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + _Application_StartupPath + "\メール.mdb"

        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")

        Dim line_1, line_2, line_3, line_4, line_5 As String
        Dim num As Integer
        Dim i As Integer

        Dim fs As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\mails_.txt", False, System.Text.Encoding.Default)
        Try

        fs.WriteLine("<< 通知内容 >>　メールデータ")
        fs.WriteLine("")
        fs.WriteLine("")

        For i = 0 To 99

            line_2 = CStr(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール名") & "")

            line_3 = CStr(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容") & "")

            If Trim(line_2) <> "" Or Trim(line_3) <> "" Then
                num = CInt(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール番号"))

                fs.WriteLine("　【 メールデータ番号　：　" & CStr(num) & " 】")
                fs.WriteLine("")

                fs.WriteLine("　　メールデータ名　：　" & line_2)

                ' Subject and the two extra content columns are read only for included rows, after
                ' the name line is written.
                line_1 = CStr(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("ＳＵＢＪＥＣＴ") & "")

                fs.WriteLine("　　ＳＵＢＪＥＣＴ　：　" & line_1)

                line_4 = CStr(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容２") & "")

                line_5 = CStr(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("メール内容３") & "")

                ' The three content columns are joined with no separator. "abc", "" and "de"
                ' produce "abcde", printed as one body line.
                line_3 = line_3 & line_4 & line_5

                fs.WriteLine("　　メール本文　　　：　" & line_3)

                fs.WriteLine("")

                ' As in the pager output, this column must hold a number for every printed row or
                ' CInt throws.
                num = CInt(f17.メール内容_DataSet.Tables("メール").Rows(i).Item("添付　発信時刻"))
                If num <> 0 Then
                    fs.WriteLine("　　添付　通知時刻　：　する")
                Else
                    fs.WriteLine("　　添付　通知時刻　：　しない")
                End If

                fs.WriteLine("")
            End If
        Next

        Finally
        fs.Close()
        End Try

    End Sub

    Public Sub shuukei_shuukei_txt()

    End Sub

    Public Sub shuukei_kojin_txt()

    End Sub

    '/* 集計リスト（ARS/LAN）出力処理(フォルダー内を参照する) */
    Public Sub shuukei_list_txt()
        Dim s_time32 As Integer
        Dim Fname As String
        Dim tbuff() As String
        Dim kbuff_1() As String
        Dim Sindoutype As String
        Dim kensuu As Integer
        Dim flag As Integer
        Dim folder_select_no As Integer
        Dim load_data As String
        Dim start_time As Date
        Dim end_time As Date
        Dim jushou_end_time As Date
        Dim sento_by_sento_count As Integer
        Dim beforeValue As Double

        ' Produces shk_list_.txt from kekka\index.txt. The method returns without creating or
        ' touching the output when either the folder or the index file is missing, so an earlier
        ' shk_list_.txt survives. folder_name is set to the folder path before the check.
        folder_name = _Application_StartupPath & "\Ars800V1\kekka"
        If Not System.IO.Directory.Exists(folder_name) Then Exit Sub

        ComboBox1.Items.Clear()

        Dim strWorkPath As String = _Application_StartupPath & "\Ars800V1\kekka\index.txt"
        If (System.IO.File.Exists(strWorkPath) = False) Then Exit Sub

        '/* 印刷用のファイルを出力する */
        Dim fs As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\shk_list_.txt", False, System.Text.Encoding.Default)
        ' Opening the writer has already truncated shk_list_.txt, so these header lines are
        ' written even if the index turns out to be invalid.
        fs.WriteLine("<< 通知結果 >>　全結果リスト")
        fs.WriteLine("")
        fs.WriteLine("")
        ' Finally closes both the reader and the writer whether the loop ends normally, by Exit
        ' While, or by an exception.
        Dim sr_get As New System.IO.StreamReader(strWorkPath, System.Text.Encoding.Default)
        Try
        load_data = sr_get.ReadLine()
        folder_select_no = 0
        ' A line exactly equal to this text ends the data. Any lines after it are ignored.
        Dim fin_code As String = "Fentebex Ars-800 file name : index.txt  end"
        flag = 0
        ' The first line must split into at least two fields, and the first two must match
        ' "ARS-800 " and "DATA_INDEX  " exactly, trailing spaces included. Otherwise the loop
        ' stops and the file holds only its header.
        While Not load_data Is Nothing
            tbuff = load_data.Split(","c)
            If flag = 0 Then
                If tbuff.Length > 1 Then
                    If tbuff(0) = "ARS-800 " And tbuff(1) = "DATA_INDEX  " Then
                        flag = 1
                    Else
                        Exit While
                    End If
                Else
                    Exit While
                End If
            Else
                If flag <> 0 Then
                    ' folder_select_no counts lines already read and is 0 only for the header
                    ' line, which goes through the flag = 0 branch. As a result, every later line
                    ' up to the end marker is treated as a record.
                    If folder_select_no <> 0 Then

                        If load_data = fin_code Then
                            Exit While
                        End If

                        ' A record needs at least seven fields: 0 number, 1 start, 2 end, 3
                        ' optional incoming end, 4 type code, and 6 total count. Field 5 is not
                        ' printed. A shorter line throws IndexOutOfRangeException.
                        fs.WriteLine("　通知結果番号：" + tbuff(0))
                        fs.WriteLine("")

                        ' Times are stored as seconds added to the base date literal, with no
                        ' time-zone adjustment. A value of 90061 prints one day, one hour, one
                        ' minute and one second after that base.
                        start_time = DateAdd(DateInterval.Second, Val(tbuff(1)), #1/1/1970#)
                        fs.WriteLine("　　通知開始時刻　：　" & start_time.ToString("yyyy/MM/dd HH:mm:ss"))

                        end_time = DateAdd(DateInterval.Second, Val(tbuff(2)), #1/1/1970#)
                        fs.WriteLine("　　通知終了時刻　：　" & end_time.ToString("yyyy/MM/dd HH:mm:ss"))

                        ' An empty field 3 omits the incoming end line entirely, rather than
                        ' printing the base date.
                        If tbuff(3) <> "" Then
                            jushou_end_time = DateAdd(DateInterval.Second, Val(tbuff(3)), #1/1/1970#)
                            fs.WriteLine("　　着信終了時刻　：　" & jushou_end_time.ToString("yyyy/MM/dd HH:mm:ss"))
                        End If
                        beforeValue = Val(tbuff(4))
                        ' Val makes the type code a Double, so "3" and "3.0" both select case 3.
                        ' Code 4, any code outside 1 to 17, and non-numeric text print an empty
                        ' type label.
                        Select Case beforeValue
                            Case 1
                                Fname = "ワンタッチ通知 (ARS)"

                            Case 2
                                Fname = "情報別通知 (LAN)"
                            Case 3
                                Fname = "タイマー通知 (ARS)"

                            Case 4 '予約
                                Fname = ""
                            Case 5
                                Fname = "マニュアル通知 (ARS)"
                            Case 6
                                Fname = "リモコン通知"
                            Case 7
                                Fname = "ワンタッチ通知 (ARS,ﾜﾝﾀｯﾁ録音)"

                            Case 8
                                Fname = "マニュアル通知 (ARS,ﾜﾝﾀｯﾁ録音)"

                            Case 9
                                Fname = "テスト発信"

                            Case 10
                                Fname = "ダイレクト通知"

                            Case 11
                                Fname = "リモコン通知 (ﾜﾝﾀｯﾁ録音)"

                            Case 12
                                Fname = "テレガイド通知"

                            Case 13
                                Fname = "ワンタッチ通知 (LAN)"
                            Case 14
                                Fname = "マニュアル通知 (LAN)"
                            Case 15
                                Fname = "ワンタッチ通知 (LAN,ﾜﾝﾀｯﾁ録音)"

                            Case 16
                                Fname = "マニュアル通知 (LAN,ﾜﾝﾀｯﾁ録音)"

                            Case 17
                                Fname = "情報別通知 (LAN,ﾜﾝﾀｯﾁ録音)"

                            Case Else
                                Fname = ""
                        End Select
                        fs.WriteLine("　　通知種別　　　：　" & Fname)
                        fs.WriteLine("　　通知総件数　　：　" & tbuff(6))
                        fs.WriteLine("")
                        fs.WriteLine("")
                    End If

                End If
            End If

            ' The counter advances on every line, including the header, which is what makes the
            ' folder_select_no check pass from the second line on.
            folder_select_no = folder_select_no + 1
            load_data = sr_get.ReadLine()
        End While
        Finally
        sr_get.Close()
        fs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' print_select_mode picks the history to build: 1 for the notification history, 2 for the mail
    ''' history, 3 for the operation history, and 0 for all three. Each output starts with a header,
    ''' then copies the suffix-1 source file, then the unsuffixed one, line by line, skipping any
    ''' source that does not exist.
    ''' </summary>
    Public Sub rireki_txt()
        Dim readFile As String
        Dim fs As System.IO.StreamWriter

        ' print_file_name records the last file built. In mode 0 it ends as arslog2.txt. Any other
        ' mode value builds nothing and leaves print_file_name as it was.
        If print_select_mode = 0 Or print_select_mode = 1 Then
            fs = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\heiko2.txt", False, System.Text.Encoding.Default)

            fs.WriteLine("<< 履歴 >>　通知履歴")
            fs.WriteLine("")
            fs.WriteLine("")
            'heiko1.txt
            readFile = _Application_StartupPath & "\Ars800V1\rireki\heiko1.txt"
            ' A missing source is skipped silently, so the output may contain only the header and
            ' the trailing blank line.
            If System.IO.File.Exists(readFile) Then
                Dim sr As New System.IO.StreamReader(readFile, System.Text.Encoding.Default)
                ' 読み込みたい方のファイル名を指定
                Dim linebuff As String
                linebuff = sr.ReadLine()
                ' ReadLine returns Nothing at end of file, which ends the copy. Each line is
                ' rewritten with WriteLine, so the output uses the writer's own line terminator.
                While (Not linebuff Is Nothing)
                    fs.WriteLine(linebuff)
                    linebuff = sr.ReadLine()
                End While

                sr.Close()
            End If
            'heiko.txt
            readFile = _Application_StartupPath & "\Ars800V1\rireki\heiko.txt"
            If System.IO.File.Exists(readFile) Then
                Dim sr As New System.IO.StreamReader(readFile, System.Text.Encoding.Default)
                ' 読み込みたい方のファイル名を指定
                Dim linebuff As String
                linebuff = sr.ReadLine()
                While (Not linebuff Is Nothing)
                    fs.WriteLine(linebuff)
                    linebuff = sr.ReadLine()
                End While

                sr.Close()
            End If
            fs.WriteLine("")
            fs.Close()
            print_file_name = "heiko2.txt"
        End If

        ' Uses the same copy pattern for the mail history. maillog1.txt is copied before
        ' maillog.txt into maillog2.txt.
        If print_select_mode = 0 Or print_select_mode = 2 Then
            fs = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\maillog2.txt", False, System.Text.Encoding.Default)

            fs.WriteLine("<< 履歴 >>　メール履歴")
            fs.WriteLine("")
            fs.WriteLine("")
            'maillog1.txt
            readFile = _Application_StartupPath & "\Ars800V1\rireki\maillog1.txt"
            If System.IO.File.Exists(readFile) Then
                Dim sr As New System.IO.StreamReader(readFile, System.Text.Encoding.Default)
                ' 読み込みたい方のファイル名を指定
                Dim linebuff As String
                linebuff = sr.ReadLine()
                While (Not linebuff Is Nothing)
                    fs.WriteLine(linebuff)
                    linebuff = sr.ReadLine()
                End While

                sr.Close()
            End If
            'maillog.txt
            readFile = _Application_StartupPath & "\Ars800V1\rireki\maillog.txt"
            If System.IO.File.Exists(readFile) Then
                Dim sr As New System.IO.StreamReader(readFile, System.Text.Encoding.Default)
                ' 読み込みたい方のファイル名を指定
                Dim linebuff As String
                linebuff = sr.ReadLine()
                While (Not linebuff Is Nothing)
                    fs.WriteLine(linebuff)
                    linebuff = sr.ReadLine()
                End While

                sr.Close()
            End If
            fs.WriteLine("")
            fs.Close()
            print_file_name = "maillog2.txt"
        End If

        ' Uses the same copy pattern for the operation history. arslog1.txt is copied before
        ' arslog.txt into arslog2.txt.
        If print_select_mode = 0 Or print_select_mode = 3 Then
            fs = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\arslog2.txt", False, System.Text.Encoding.Default)

            fs.WriteLine("<< 履歴 >>　動作履歴")
            fs.WriteLine("")
            fs.WriteLine("")
            'arslog1.txt
            readFile = _Application_StartupPath & "\Ars800V1\rireki\arslog1.txt"
            If System.IO.File.Exists(readFile) Then
                Dim sr As New System.IO.StreamReader(readFile, System.Text.Encoding.Default)
                ' 読み込みたい方のファイル名を指定
                Dim linebuff As String
                linebuff = sr.ReadLine()
                While (Not linebuff Is Nothing)
                    fs.WriteLine(linebuff)
                    linebuff = sr.ReadLine()
                End While

                sr.Close()
            End If
            'arslog.txt
            readFile = _Application_StartupPath & "\Ars800V1\rireki\arslog.txt"
            If System.IO.File.Exists(readFile) Then
                Dim sr As New System.IO.StreamReader(readFile, System.Text.Encoding.Default)
                ' 読み込みたい方のファイル名を指定
                Dim linebuff As String
                linebuff = sr.ReadLine()
                While (Not linebuff Is Nothing)
                    fs.WriteLine(linebuff)
                    linebuff = sr.ReadLine()
                End While

                sr.Close()
            End If

            fs.WriteLine("")
            fs.Close()
            print_file_name = "arslog2.txt"
        End If

    End Sub
End Class
