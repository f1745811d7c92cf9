Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Polling routine. Each call moves at most one step in each of four places: the 10204
    ''' exchange, the command in lan_rqcommand, the queue of unsolicited device messages, and the
    ''' voice stream. Except for the folder-deletion waits it never blocks for a reply, so it only
    ''' makes progress when it is called again and again.
    ''' </summary>
    Sub lan_shori_()

        ' The state block runs only while _joutai is not 10. _joutai is written further down by
        ' the 10201 reply, by the state checks inside 20406 and 30901, and by the unsolicited
        ' 10301 message. So this block reacts to whatever state was last reported, on every call,
        ' and not just once per change.
        If _joutai <> 10 Then

            If _joutai = 11 Then

                If lan_kousin_rq Then
                End If

                ' lan_time_cnt1 is loaded with 10 on every call for as long as the state stays 11,
                ' so the value is refreshed rather than counted down here. Nothing else in this
                ' routine reads or writes lan_time_cnt1.
                lan_time_cnt1 = 10
            ElseIf _joutai = 12 Then

                If lan_kousin_rq Then
                End If

                ' State 12 gets the same reload of 10 as state 11, so the two states are treated
                ' alike in this routine.
                lan_time_cnt1 = 10
            ElseIf _joutai = 13 Then

            ElseIf _joutai = 254 Then

            ElseIf _joutai = True Then

            ElseIf _joutai = 255 Then

            End If
        End If

        ' Second, independent request machine with its own command, step and timer variables. It
        ' shares Rev_cmd_Data with the main machine below, so whichever machine matches the
        ' reply's command field consumes it.
        If lan_rqcommand1 <> 0 Then

            ' Only 10204 has a case here. The main machine stores the plain number 10204, and with
            ' Option Strict Off the Select compares it with the string "10204" by converting. Any
            ' other nonzero value matches no case, so it would stay in lan_rqcommand1 and no step
            ' would run for it.
            Select Case lan_rqcommand1
                Case "10204"
                    ' lan_counts1 is set to 0 by the main machine just before it sets
                    ' lan_rqcommand1. Each hand-over therefore starts this exchange at step 0,
                    ' even when an earlier 10204 ended at 255.
                    Select Case lan_counts1

                        Case 0
                            ' dt_kansi_rq is a busy guard around the send. While it is nonzero,
                            ' step 0 is skipped and tried again on the next call.
                            If dt_kansi_rq Then
                                Exit Select
                            End If

                            ' The guard is raised and lowered within this one step, so on the call
                            ' that sends it is never left set. Within this routine dt_kansi_rq is
                            ' written only here, so a nonzero value seen at step 0 comes from
                            ' outside this routine.
                            dt_kansi_rq = 1

                            ' This machine builds and sends the packet itself with MakePacket_Send
                            ' and Send, passing 0 as Send's second argument. The main machine
                            ' sends through lan_sousin_cmd instead. The reply is still read
                            ' through the shared Rev_cmd_Data at the end of the routine.
                            Dim str As String = MakePacket_Send("10204")
                            Send(str, 0)

                            ' Step 1 relies on lan_timers1, which the main machine sets to 60 when
                            ' it hands 10204 over. Nothing in this routine counts it down or
                            ' re-arms it, so this machine has no retry and no shori_chuu_flg rule.
                            lan_counts1 = lan_counts1 + 1

                            dt_kansi_rq = 0
                        Case 1
                            ' lan_timers1 at 0 counts as a timeout. Step 255 then falls into Case
                            ' Else, which clears lan_rqcommand1. This machine sets no result
                            ' variable.
                            If lan_timers1 = 0 Then
                                lan_counts1 = 255
                                Exit Select
                            End If

                            ' Both machines read the same Rev_cmd_Data. This machine runs first in
                            ' every call, so a 10204 reply is taken here before the main machine
                            ' looks at it. A reply for the main machine's command is skipped here
                            ' and handled further down in the same call.
                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            ' Reply layout used throughout this routine, with Mid counting from 1.
                            ' Characters 25–29 echo the command number, 30–33 carry the result
                            ' code, and the payload starts at 34. A reply for some other command
                            ' is left in Rev_cmd_Data untouched.
                            If "10204" = Mid(Rev_cmd_Data, 25, 5) Then
                                ' A nonzero result code ends the exchange and leaves kousei_tokei
                                ' unchanged.
                                If CInt(Val(Mid(Rev_cmd_Data, 30, 4))) Then
                                    '失敗
                                    lan_counts1 = 255
                                Else
                                    ' Characters 34–43 are a ten-digit seconds count sent by the
                                    ' device.
                                    kousei_tokei = Val(Mid(Rev_cmd_Data, 34, 10))

                                    ' Now is local time and CDate gives a local date, so dt is
                                    ' local seconds since 1970/1/1. Subtracting makes kousei_tokei
                                    ' the device-minus-PC offset: a device count of 1000000100
                                    ' against a PC count of 1000000000 gives 100.
                                    Dim dt As Long = DateDiff(DateInterval.Second, CDate("1970/1/1"), Now)
                                    kousei_tokei = kousei_tokei - dt

                                    ' Step 2 has no case of its own, so the next call lands in
                                    ' Case Else and ends the exchange. kousei_tokei then keeps the
                                    ' offset computed above until the next successful 10204.
                                    lan_counts1 = lan_counts1 + 1
                                End If

                                ' Clearing the reply lets the receive section read the next one,
                                ' since it only reads while Rev_cmd_Data is empty.
                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            ' lan_counts1 and lan_timers1 keep their values here. The main machine
                            ' resets both the next time it hands a 10204 over, so this leftover
                            ' state is never reused.
                            lan_rqcommand1 = 0
                    End Select

            End Select

        End If

        ' Main command machine. Every case has the same shape: step 0 sends, the next step waits
        ' for the reply that echoes the command, and a step of 255 (or any step past the last)
        ' lands in Case Else. Case Else clears lan_rqcommand, and the block near the end of this
        ' routine then resets the step counter and timer for the next command.
        If lan_rqcommand <> 0 Then
            ' Each case compares against a five-digit string. lan_rqcommand is set to 0 to mean
            ' idle, and the voice sections at the end of this routine give it the string codes
            ' "20405" and "20423". The comparisons therefore depend on the Option Strict Off
            ' conversions between numbers and strings.
            Select Case lan_rqcommand
                ' 10102 is one of the commands that do not check shori_chuu_flg. Its first timeout
                ' is final and leaves 255, even when an earlier command has set the flag.
                Case "10102"
                    Select Case lan_count1

                        Case 0
                            ' lan_sousin_cmd takes the command code and 0. The 30703 handler
                            ' further down is the only caller in this routine that passes 1. Step
                            ' 0 advances at once and does not wait to learn whether the send
                            ' worked; any problem shows up as a timeout in step 1.
                            lan_sousin_cmd("10102", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            ' lan_timer1 at 0 is a timeout. lan_result 255 records it, and step
                            ' 255 ends the command.
                            If lan_timer1 = 0 Then
                                lan_result = 255
                                lan_count1 = 255
                                Exit Select
                            End If

                            ' No reply yet, so the step stays as it is and checks again on the
                            ' next call.
                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            ' Only a reply that echoes this command is handled. Any other reply
                            ' stays in Rev_cmd_Data, which also keeps the receive section from
                            ' reading a further one.
                            If "10102" = Mid(Rev_cmd_Data, 25, 5) Then
                                ' Val reads only leading digits, and a blank field gives 0. A
                                ' result of 0 is success; any other value ends the command with
                                ' that value left in lan_result.
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                ' lan_result is numeric and is used directly as a condition, so
                                ' any nonzero result code counts as failure. For example "0003"
                                ' gives 3 and takes the failure branch, while "0000" or a blank
                                ' field gives 0 and takes the success branch.
                                If lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Success clears lan_log. The unsolicited 20423 handler reads
                                    ' lan_log and picks 0x80 whenever it is 0.
                                    lan_log = 0
                                    lan_count1 = lan_count1 + 1
                                End If

                                ' The reply is cleared on both branches. The receive section near
                                ' the end of the routine runs after the command machines, so it
                                ' can read the next reply later in this same call.
                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 10103 has the same two steps as 10102 and likewise ends on its first timeout,
                ' without the shori_chuu_flg re-arm.
                Case "10103"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10103", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                lan_result = 255
                                lan_count1 = 255
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            ' A reply carrying another command code is left in Rev_cmd_Data. Until
                            ' something clears it, no newer reply can be read, so this step can
                            ' only end through the timeout branch once lan_timer1 reaches 0.
                            If "10103" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' The shutdown routine runs only after a zero result; a failed
                                    ' 10103 skips it.
                                    Call lan_shuuryou_shori()
                                    ' lan_shuuryou_shori runs inside this call, before the step
                                    ' advances. The command itself ends on the next call, after
                                    ' the routine has returned.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 10201 asks for the device state. Like 10102 it ignores shori_chuu_flg, so its
                ' first timeout sets 255. The same exchange is repeated as the first check inside
                ' 20406 and 30901.
                Case "10201"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10201", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                lan_result = 255
                                lan_count1 = 255
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10201" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Characters 34–35 hold the device state. The state checks at
                                    ' the top of this routine read _joutai on the next call.
                                    _joutai = Val(Mid(Rev_cmd_Data, 34, 2))

                                    ' _rnkts_joutai is read from 36–37 only when this length test
                                    ' passes. Otherwise it is set to 0.
                                    If Rev_cmd_Data.Length > 35 Then

                                        ' The length test passes at 36 characters or more. A reply
                                        ' of exactly 36 characters yields only the character at
                                        ' 36, which Val reads as a one-digit value.
                                        _rnkts_joutai = Val(Mid(Rev_cmd_Data, 36, 2))
                                    Else
                                        _rnkts_joutai = 0
                                    End If

                                    ' The step advances only after both state values are stored,
                                    ' so code that waits for lan_rqcommand to return to 0 sees the
                                    ' updated state.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 10202 downloads the message table. After a zero result, every name and seconds
                ' file under Ars800V1\message is rewritten field by field, and rectime.txt is
                ' replaced.
                Case "10202"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10202", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            ' Timeout rule used by most commands from here on. Once a reply with
                            ' result 1 has set shori_chuu_flg, a timeout re-arms lan_timer1 to 60
                            ' and the step keeps waiting. Without the flag, a timeout ends the
                            ' command with 255.
                            If lan_timer1 = 0 Then

                                If shori_chuu_flg Then
                                    ' 60 is written straight into lan_timer1. Within this routine,
                                    ' 60 in these re-arm branches is the only nonzero value ever
                                    ' written to lan_timer1; it is set back to 0 only by the idle
                                    ' reset further down.
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10202" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                ' Result 1 is not final. It sets shori_chuu_flg and the step keeps
                                ' waiting for a later reply. Only 0 advances the command, and any
                                ' other nonzero value ends it with that value in lan_result.
                                If lan_result = 1 Then
                                    ' shori_chuu_flg is set to 1 in many places in this routine
                                    ' and never cleared here. Once any command has received a
                                    ' result 1, every later wait that checks the flag re-arms on
                                    ' timeout instead of failing.
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' The success payload holds 93 records. Each record is a
                                    ' 4-character seconds field followed by a name that fills 18
                                    ' bytes in code page 932. j1 is the character offset of the
                                    ' current record, counted from position 34.
                                    Dim j As Integer
                                    ' j1 grows by a different amount for each record, because a
                                    ' name's character count depends on how many of its characters
                                    ' are full-width. A record's position can only be found by
                                    ' walking all the records before it.
                                    Dim j1 As Integer = 0
                                    ' nums collects the seconds of all 93 records plus the
                                    ' trailing field, giving the first value written to
                                    ' rectime.txt.
                                    Dim nums As Integer = 0

                                    ' Each pass parses one record and rewrites one or two files
                                    ' before the next record is read. So the 93 records cause up
                                    ' to 186 file rewrites inside a single call of this routine.
                                    For j = 1 To 93

                                        '秒数 4
                                        Dim str_time_buf As String = Mid(Rev_cmd_Data, 34 + j1, 4)
                                        '半角と全角混在時のバイト数を求める時のカウント
                                        Dim m As Integer = 0
                                        'ご案内名称用
                                        Dim str_messegae As String = ""
                                        'バイト数カウント用
                                        Dim let_cnt As Integer

                                        '名称 18バイト(9文字分)
                                        Do
                                            ' Names are measured in bytes, not characters, so
                                            ' characters are appended one at a time until the code
                                            ' page 932 byte count reaches 18. m ends as the number
                                            ' of characters used: nine full-width characters give
                                            ' m = 9, eighteen half-width characters give m = 18.
                                            str_messegae = str_messegae & Mid(Rev_cmd_Data, 38 + j1 + m, 1)
                                            '指定文字列のバイト数を取得
                                            let_cnt = System.Text.Encoding.GetEncoding(932).GetByteCount(str_messegae)
                                            ' m counts characters, not bytes. The loop stops at
                                            ' the first total of 18 or more. Seventeen half-width
                                            ' characters followed by a full-width one give 19
                                            ' bytes and m = 18, so j1 then moves on by 22
                                            ' characters.
                                            m += 1
                                        Loop Until let_cnt >= 18

                                        ' Padding spaces around the name are trimmed before it is
                                        ' stored.
                                        Dim str_buf As String = Trim(str_messegae)
                                        ' Records map onto the files by position: 1–5 go to hon_
                                        ' at indexes 0–4, 6–75 to jou_ at 0–69, 76 to one_time at
                                        ' 0 (seconds only, no name), 77 to tst_ at 0, 78–83 to
                                        ' kai_ at 0–5, and 84–93 to gad_ at 0–9.
                                        If j < 6 Then   '本人名前1～5
                                            ' Every branch repeats the same pattern for each file:
                                            ' read the single line, split it on commas, replace
                                            ' one field, join the fields again and write the line
                                            ' back. Only the folder, the file names and the index
                                            ' offset differ.
                                            Dim data_read As System.IO.StreamReader
                                            Dim data_write As System.IO.StreamWriter

                                            Dim so As String
                                            ' Each of these files holds a single comma-separated
                                            ' line. That line must already have a field at the
                                            ' index written below, otherwise the assignment throws
                                            ' IndexOutOfRangeException.
                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", System.Text.Encoding.Default)

                                            ' ReadLine returns Nothing on an empty file, and the
                                            ' Split call then throws. Each of these files must
                                            ' already hold at least one line with enough fields,
                                            ' or the whole reply handling stops with an exception.
                                            Dim tmp_list() As String = data_read.ReadLine().Split(","c)
                                            ' The reader is closed before a writer opens the same
                                            ' path. A StreamWriter on a file that is still open
                                            ' for reading would fail with a sharing error.
                                            data_read.Close()

                                            ' Only one field is replaced; the rest of the line is
                                            ' written back unchanged.
                                            tmp_list(j - 1) = str_buf

                                            ' Join puts the commas back between the same fields,
                                            ' so the number of fields on the line never changes.
                                            ' For example, "a,b,c" with field 1 replaced by "x"
                                            ' becomes "a,x,c".
                                            so = Join(tmp_list, ",")

                                            ' False overwrites the whole file with the rebuilt
                                            ' line. Files here are read and written with
                                            ' Encoding.Default, the system ANSI code page.
                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_name.txt", False, System.Text.Encoding.Default)

                                            ' WriteLine ends the rebuilt line with a line break,
                                            ' so the file again holds one line that the next
                                            ' ReadLine can read whole.
                                            data_write.WriteLine(so)
                                            data_write.Close()

                                            ' The seconds for the same record go to hon_time.txt
                                            ' at the same index as the name, so the two files stay
                                            ' aligned field by field.
                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)

                                            ' tmp_list is reused for the second file. The array
                                            ' built from the name file is no longer needed once
                                            ' that file has been written.
                                            tmp_list = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' Val drops leading zeros, so "0012" is stored as 12.
                                            tmp_list(j - 1) = Val(str_time_buf)

                                            ' nums adds up every record's seconds for rectime.txt.
                                            nums = nums + Val(str_time_buf)

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            ' Both files for a record are written before the next
                                            ' record is parsed. If a later record throws, the
                                            ' records before it have already been saved.
                                            data_write.Close()

                                        ElseIf j < 76 Then  '情報1～70
                                            Dim data_read As System.IO.StreamReader
                                            Dim data_write As System.IO.StreamWriter

                                            Dim so As String

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", System.Text.Encoding.Default)

                                            Dim tmp_list() As String = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' jou_name.txt and jou_time.txt each need at least 70
                                            ' comma-separated fields, so that record 75 can write
                                            ' index 69.
                                            tmp_list(j - 6) = str_buf

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_name.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)

                                            tmp_list = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' Val turns the four seconds characters into a number
                                            ' before it goes into the line, so "0120" is stored as
                                            ' 120 and "    " as 0.
                                            tmp_list(j - 6) = Val(str_time_buf)

                                            nums = nums + Val(str_time_buf)

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                        ElseIf j < 77 Then  'ワン？既読

                                            Dim data_read As System.IO.StreamReader
                                            Dim data_write As System.IO.StreamWriter

                                            Dim so As String

                                            ' Only field 0 of one_time.txt is touched. Any further
                                            ' fields on that line are written back unchanged.
                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\onerec\one_time.txt", System.Text.Encoding.Default)

                                            Dim tmp_list() As String = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' The one_time file takes only a seconds value, always
                                            ' at index 0; this record has no name file.
                                            tmp_list(j - 76) = Val(str_time_buf)

                                            nums = nums + Val(str_time_buf)

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\onerec\one_time.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                        ElseIf j < 78 Then  'テスト中音声

                                            Dim data_read As System.IO.StreamReader
                                            Dim data_write As System.IO.StreamWriter

                                            Dim so As String

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", System.Text.Encoding.Default)

                                            Dim tmp_list() As String = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' tst_name.txt and tst_time.txt need only one field
                                            ' each, because record 77 always maps to index 0.
                                            tmp_list(j - 77) = str_buf

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_name.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", System.Text.Encoding.Default)

                                            tmp_list = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            tmp_list(j - 77) = Val(str_time_buf)

                                            nums = nums + Val(str_time_buf)

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\test\tst_time.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                        ElseIf j < 84 Then  '3音声応答音声1～5

                                            Dim data_read As System.IO.StreamReader
                                            Dim data_write As System.IO.StreamWriter

                                            Dim so As String

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", System.Text.Encoding.Default)

                                            Dim tmp_list() As String = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' kai_name.txt and kai_time.txt need at least six
                                            ' fields for records 78 to 83.
                                            tmp_list(j - 78) = str_buf

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_name.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", System.Text.Encoding.Default)

                                            tmp_list = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            tmp_list(j - 78) = Val(str_time_buf)

                                            nums = nums + Val(str_time_buf)

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\kaitou\kai_time.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                        Else   'ガイダンス

                                            Dim data_read As System.IO.StreamReader
                                            Dim data_write As System.IO.StreamWriter

                                            Dim so As String

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", System.Text.Encoding.Default)

                                            Dim tmp_list() As String = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            ' gad_name.txt and gad_time.txt need at least ten
                                            ' fields for records 84 to 93.
                                            tmp_list(j - 84) = str_buf

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_name.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()

                                            data_read = New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", System.Text.Encoding.Default)

                                            tmp_list = data_read.ReadLine().Split(","c)
                                            data_read.Close()

                                            tmp_list(j - 84) = Val(str_time_buf)

                                            nums = nums + Val(str_time_buf)

                                            so = Join(tmp_list, ",")

                                            data_write = New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\gaidance\gad_time.txt", False, System.Text.Encoding.Default)

                                            data_write.WriteLine(so)
                                            data_write.Close()
                                        End If

                                        ' The next record starts after the 4 seconds characters
                                        ' and the m name characters. A record with nine full-width
                                        ' characters moves j1 on by 13.
                                        j1 = j1 + 4 + m
                                    Next

                                    ' After the 93 records comes one more 4-character seconds
                                    ' field.
                                    Dim str_msgrectime As String = Mid(Rev_cmd_Data, 34 + j1, 4)

                                    ' The trailing field is added to nums through Val, but it is
                                    ' written to rectime.txt as the raw four characters, with any
                                    ' leading zeros or spaces kept.
                                    nums = nums + Val(str_msgrectime)

                                    ' False opens rectime.txt for overwriting, so its previous
                                    ' contents are replaced and not appended to.
                                    Dim st As New System.IO.StreamWriter(_Application_StartupPath & "\Ars800V1\message\rectime.txt", False, System.Text.Encoding.Default)

                                    ' rectime.txt gets the total that includes this last field,
                                    ' then the last field as received. Records summing to 600
                                    ' seconds plus "0030" write "630,0030".
                                    st.WriteLine(CStr(nums) & "," & str_msgrectime)
                                    st.Close()

                                    ' The step advances only after every file has been written.
                                    ' The command then ends on the next call.
                                    lan_count1 = lan_count1 + 1
                                End If

                                ' The reply is cleared here on every branch, including result 1,
                                ' so the next reply can be read.
                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 10203 fills the 3 × 3 souchi_select_menu table from the reply, one single-digit
                ' flag per cell.
                Case "10203"

                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10203", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then

                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10203" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Nine single-digit flags at positions 34–42 are stored row by
                                    ' row: 34–36 make row 0, 37–39 row 1 and 40–42 row 2.
                                    souchi_select_menu(0, 0) = Val(Mid(Rev_cmd_Data, 34, 1))
                                    ' Val of a single character gives 0 for a space or any
                                    ' non-digit. A reply that is too short makes Mid return an
                                    ' empty string, and Val of that is also 0, so missing cells
                                    ' become 0.
                                    souchi_select_menu(0, 1) = Val(Mid(Rev_cmd_Data, 35, 1))
                                    souchi_select_menu(0, 2) = Val(Mid(Rev_cmd_Data, 36, 1))

                                    souchi_select_menu(1, 0) = Val(Mid(Rev_cmd_Data, 37, 1))
                                    souchi_select_menu(1, 1) = Val(Mid(Rev_cmd_Data, 38, 1))
                                    souchi_select_menu(1, 2) = Val(Mid(Rev_cmd_Data, 39, 1))

                                    souchi_select_menu(2, 0) = Val(Mid(Rev_cmd_Data, 40, 1))
                                    souchi_select_menu(2, 1) = Val(Mid(Rev_cmd_Data, 41, 1))
                                    souchi_select_menu(2, 2) = Val(Mid(Rev_cmd_Data, 42, 1))

                                    ' The step advances only after all nine cells are written, so
                                    ' readers see a complete table once the command is idle.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 10204 is handed to the second request machine above, which stores kousei_tokei.
                Case "10204"
                    ' The main machine does not run 10204 itself. It sets the second machine's
                    ' timer and step first, so the second machine never sees a nonzero code with
                    ' counters left over from an earlier exchange.
                    lan_timers1 = 60
                    lan_counts1 = 0
                    lan_rqcommand1 = 10204
                    ' Clearing lan_rqcommand frees the main machine in this same call. Another
                    ' command can then start while the 10204 exchange is still waiting, and the
                    ' two machines share Rev_cmd_Data.
                    lan_rqcommand = 0

                ' 10205 uses the short timeout rule. Without the shori_chuu_flg check, its first
                ' timeout is final and leaves 255.
                Case "10205"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10205", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                lan_result = 255
                                lan_count1 = 255
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10205" = Mid(Rev_cmd_Data, 25, 5) Then
                                ' 10205 keeps whatever result code arrives and finishes. There is
                                ' no failure branch, so callers must read lan_result.
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                ' The step advances whatever the result code is, so a nonzero
                                ' result still ends the command through step 2. The other commands
                                ' jump to 255 on failure instead.
                                lan_count1 = lan_count1 + 1

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 10401, 10402 and 10403 are bare exchanges. Their replies are used only for the
                ' result code, and each follows the re-arm rule through shori_chuu_flg.
                Case "10401"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10401", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10401" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' Same shape as 10401, with 10402 as the code sent and matched.
                Case "10402"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10402", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10402" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' Same shape again, with 10403 as the code sent and matched.
                Case "10403"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("10403", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10403" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20102 runs through eleven steps, 0 to 10. Steps 0 and 1 prepare the archive
                ' locally, steps 2 and 3 announce it, steps 4 to 8 use two FTP sessions, and steps
                ' 9 and 10 close with 20500. A failure at any step jumps to 255.
                Case "20102"
                    Select Case lan_count1

                        Case 0

                            ' Export sequence: rebuild the export tree, compress it, announce it
                            ' with 20102, and upload it over FTP. ars800.ini is then uploaded in a
                            ' second session, and 20500 closes the exchange.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") Then
                                ' If the folder cannot be deleted within the configured retry
                                ' count and interval, End stops the whole application at once.
                                If form1_dsp.delete_directory((_Application_StartupPath + "\Ars800V1\file\ars"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                ' The loop spins until the folder is reported gone, so the
                                ' CreateDirectory below starts from an empty tree.
                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") = True
                            End If

                            ' CreateDirectory also creates any missing parent folders on the way.
                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\ars\shoki_a")
                            ' lan_shoki_exp writes the export files into shoki_a. The version file
                            ' is copied beside them afterwards, so the archive holds both.
                            Call lan_shoki_exp(_Application_StartupPath + "\Ars800V1\file\ars\shoki_a")

                            ' The version file is included only when a local copy exists.
                            If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\app_version_file.txt") = True Then
                                ' True allows the copy to overwrite. Because the folder was just
                                ' recreated empty, there is nothing older to replace here.
                                System.IO.File.Copy(_Application_StartupPath + "\Ars800V1\app_version_file.txt", _Application_StartupPath + "\Ars800V1\file\ars\shoki_a\app_version_file.txt", True)
                            End If

                            ' The work folder, where step 1 writes shoki_a.lzh, gets the same
                            ' delete-and-wait handling, so no archive from an earlier run is left
                            ' in it.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            ' All of the folder work happens in this one call. The archive is
                            ' built on the next call, so the folder reset and the compression
                            ' never share a call.
                            lan_count1 = lan_count1 + 1

                        Case 1
                            ' The archive is built in the work folder from the whole file\ars
                            ' tree. A false return is a local failure and is recorded as 255.
                            If f18.file_compress(_Application_StartupPath + "\work\shoki_a.lzh", _Application_StartupPath + "\Ars800V1\file\ars") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 2

                            ' The device is told about the export only after the archive exists
                            ' locally, so a failed compression never reaches the device.
                            lan_sousin_cmd("20102", 0)

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then

                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20102" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        ' FTPConnectStart reports through lan_result. A nonzero value ends the
                        ' command without reaching FTPConnectEnd.
                        Case 4
                            ' The first FTP session carries only the archive. Its result is taken
                            ' from lan_result as soon as FTPConnectStart returns.
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 5
                            ' A failed upload closes the session right here, because the success
                            ' path closes it in step 6 instead.
                            Call FileUpload(_Application_StartupPath + "\work\shoki_a.lzh")

                            If lan_result Then
                                Call FTPConnectEnd()
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 6

                            ' The session is closed in its own step after a successful upload, so
                            ' each FTP session in this command carries exactly one file.
                            Call FTPConnectEnd()

                            lan_count1 = lan_count1 + 1

                        Case 7

                            ' A second session is opened for ars800.ini instead of reusing the
                            ' first one.
                            Call FTPConnectStart()

                            ' A failed second connect ends the command with no ini upload and no
                            ' closing 20500.
                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 8

                            ' ars800.ini is optional. Without it, the second session opens and
                            ' closes with no upload.
                            If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\ars800.ini") = True Then
                                Call FileUpload(_Application_StartupPath + "\Ars800V1\ars800.ini")

                                ' A failed ini upload sets step 255. The increment below then
                                ' makes it 256, which still lands in Case Else and ends the
                                ' command after the session is closed.
                                If lan_result Then
                                    lan_count1 = 255
                                End If
                            End If

                            ' FTPConnectEnd runs whether the ini file was missing, uploaded, or
                            ' failed to upload.
                            Call FTPConnectEnd()

                            lan_count1 = lan_count1 + 1

                        Case 9

                            ' Every FTP transfer in this routine ends with a 20500 exchange,
                            ' handled like any other reply.
                            lan_sousin_cmd("20500", 0)

                            ' The 20500 send is the last outgoing request of the export. Step 10
                            ' waits for its echo under the usual re-arm rule.
                            lan_count1 = lan_count1 + 1

                        Case 10
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20101 runs steps 0 to 9. Step 3 can jump straight to step 8, which skips the
                ' second FTP session, the unpacking and the import.
                Case "20101"

                    Select Case lan_count1
                        Case 0

                            ' Import sequence: clear work, request 20101, download and unpack
                            ' shoki_a.lzh and import it, fetch ars800.ini, then send 20500.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            ' Unlike the export commands, the request goes out in the same call as
                            ' the work-folder reset, so step 1 can start waiting at once.
                            lan_sousin_cmd("20101", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20101" = Mid(Rev_cmd_Data, 25, 5) Then

                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result = 9500 Then
                                    ' 9500 ends the command before any download and leaves
                                    ' lan_result at 0. That is the same value a complete import
                                    ' leaves, so the result code alone does not tell the two
                                    ' outcomes apart.
                                    lan_result = 0
                                    lan_count1 = 255
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2

                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                ' A failed connect at this point ends the command with no download
                                ' and no 20500. A successful one leaves the session open for step
                                ' 3.
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 3
                            ' FileDownload reports through lan_result. A result of 0 continues to
                            ' unpacking, 1 takes the shortcut below, and any other value ends the
                            ' command. Whichever branch runs, the session is closed at the end of
                            ' this step.
                            Call FileDownload("shoki_a.lzh", _Application_StartupPath + "\work")
                            ' Download result 1 skips unpacking. The folder work\shoki_a is
                            ' imported as it stands, the update data is cleared, and the machine
                            ' jumps to step 8 for the closing 20500.
                            If lan_result = 1 Then

                                ' work was recreated empty in step 0, so this import reads only
                                ' what this command's own download placed there.
                                Call lan_shoki_inp(_Application_StartupPath + "\work\shoki_a")

                                Call f18.kousin_file_clear()

                                ' Step 8 is the 20500 send, so steps 4 to 7 are skipped on this
                                ' path.
                                lan_count1 = 8
                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            ' The FTP session is closed after every download attempt, whichever
                            ' branch ran.
                            Call FTPConnectEnd()
                        Case 4

                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If
                        Case 5

                            ' For the ars800.ini download, results 1 and 0 both go on; only other
                            ' values end the command.
                            Call FileDownload("ars800.ini", _Application_StartupPath + "\Ars800V1")
                            ' Result 1 and result 0 take the same branch here, unlike the archive
                            ' download in step 3. Only other codes end the command.
                            If lan_result = 1 Then

                                lan_count1 = lan_count1 + 1
                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            ' The second session is closed in the same step as its download, so
                            ' steps 6 and 7 run with no FTP session open.
                            Call FTPConnectEnd()

                        Case 6
                            ' The archive unpacks into work and produces work\shoki_a, which step
                            ' 7 imports.
                            If f18.file_Decompress(_Application_StartupPath + "\work\shoki_a.lzh", _Application_StartupPath + "\work") Then
                                ' The archive is unpacked into work after both downloads have
                                ' finished, so a failed decompression ends the command after the
                                ' ini file has already been replaced.
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 7

                            ' The import runs first, and the version file is handled only
                            ' afterwards. So the update routine always runs after the imported
                            ' data is in place.
                            Call lan_shoki_inp(_Application_StartupPath + "\work\shoki_a")
                            ' The version file decides which update routine runs: when present it
                            ' is copied and read, when absent the update data is cleared.
                            If System.IO.File.Exists(_Application_StartupPath + "\work\shoki_a\app_version_file.txt") = True Then
                                System.IO.File.Copy(_Application_StartupPath + "\work\shoki_a\app_version_file.txt", _Application_StartupPath + "\Ars800V1\app_version_file.txt", True)
                                ' The copy overwrites any earlier app_version_file.txt in Ars800V1
                                ' before kousin_file_read is called.
                                Call f18.kousin_file_read()
                            Else
                                Call f18.kousin_file_clear()
                            End If

                            ' Step 8 then sends the closing 20500, the same step the download
                            ' shortcut jumps to.
                            lan_count1 = lan_count1 + 1
                        Case 8
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1
                        Case 9
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then

                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20201 imports contact data in steps 0 to 13. The six import routines each get a
                ' call of their own in steps 6 to 11.
                Case "20201"
                    Select Case lan_count1
                        Case 0

                            ' Same work-folder reset as 20101, done before the request goes out.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            ' The request is sent in the same call as the folder reset, as in
                            ' 20101.
                            lan_sousin_cmd("20201", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20201" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1
                                ElseIf lan_result = 9500 Then
                                    ' 9500 ends 20201 with lan_result 0, just as in 20101, and the
                                    ' existing contact data is left as it was.
                                    lan_result = 0
                                    lan_count1 = 255
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2

                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 3
                            ' tuuch_a.lzh goes into work. Step 4 unpacks it there, and steps 6 to
                            ' 11 read the resulting work\tuuch_a folder.
                            Call FileDownload("tuuch_a.lzh", _Application_StartupPath + "\work")
                            ' Result 1 skips unpacking and importing. Contact data is reset to its
                            ' initial values, and step 12 sends the closing 20500.
                            If lan_result = 1 Then
                                Call f18.tsuuchisaki_data_initial()

                                ' Step 12 is the 20500 send, so steps 4 to 11 are skipped on this
                                ' path.
                                lan_count1 = 12

                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            ' The session is closed after the download whatever its result, so no
                            ' later step of 20201 uses FTP.
                            Call FTPConnectEnd()

                        Case 4
                            ' A false return from file_Decompress ends the command with 255 before
                            ' the contact data is reset in step 5.
                            If f18.file_Decompress(_Application_StartupPath + "\work\tuuch_a.lzh", _Application_StartupPath + "\work") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 5
                            ' Existing contact data is reset first. The six import parts then run
                            ' in steps 6–11, one per call, in this fixed order.
                            Call f18.tsuuchisaki_data_initial()
                            ' The reset gets a call of its own before the first import routine
                            ' runs, so the six imports always start from initial data.
                            lan_count1 = lan_count1 + 1

                        Case 6
                            ' Because each import runs in its own call of this routine, no single
                            ' call does more than one of the six. All six receive the same folder.
                            Call lan_tsuchisaki_inp(_Application_StartupPath + "\work\tuuch_a")
                            lan_count1 = lan_count1 + 1

                        Case 7
                            Call lan_tsuchisaki2_inp(_Application_StartupPath + "\work\tuuch_a")
                            lan_count1 = lan_count1 + 1
                        Case 8
                            Call lan_tsuchisaki3_inp(_Application_StartupPath + "\work\tuuch_a")
                            lan_count1 = lan_count1 + 1
                        Case 9
                            Call lan_tsuchisaki4_inp(_Application_StartupPath + "\work\tuuch_a")
                            lan_count1 = lan_count1 + 1
                        Case 10
                            Call lan_tsuchisaki5_inp(_Application_StartupPath + "\work\tuuch_a")
                            lan_count1 = lan_count1 + 1
                        Case 11
                            Call lan_tsuchisaki6_inp(_Application_StartupPath + "\work\tuuch_a")
                            lan_count1 = lan_count1 + 1

                        Case 12

                            ' The closing 20500 is sent only after all six imports have run.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 13
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20202 exports contacts in steps 0 to 8, using a single FTP session for
                ' tuuch_a.lzh.
                Case "20202"

                    Select Case lan_count1

                        Case 0
                            ' Contact export follows the same order as the 20102 export: rebuild
                            ' the tree, compress, announce, upload, then 20500.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\Ars800V1\file\ars"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\ars\tuuch_a")
                            ' lan_tsuchisaki_exp fills tuuch_a, the only folder created under
                            ' file\ars for this export.
                            Call lan_tsuchisaki_exp(_Application_StartupPath + "\Ars800V1\file\ars\tuuch_a")

                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            lan_count1 = lan_count1 + 1

                        Case 1
                            ' The whole file\ars tree is compressed, and in this command that tree
                            ' holds only tuuch_a.
                            If f18.file_compress(_Application_StartupPath + "\work\tuuch_a.lzh", _Application_StartupPath + "\Ars800V1\file\ars") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 2
                            ' The device is told about the archive only after the compression has
                            ' succeeded.
                            lan_sousin_cmd("20202", 0)

                            lan_count1 = lan_count1 + 1
                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20202" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4
                            ' The session opened here is used only for the upload in step 5.
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 5
                            ' A failed upload closes the session here; step 6 closes it on
                            ' success.
                            Call FileUpload(_Application_StartupPath + "\work\tuuch_a.lzh")

                            If lan_result Then
                                lan_count1 = 255
                                Call FTPConnectEnd()
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 6
                            ' After a successful upload the session is closed in its own step
                            ' before 20500 is sent.
                            Call FTPConnectEnd()
                            lan_count1 = lan_count1 + 1

                        Case 7
                            ' 20500 is sent with no FTP session open.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 8
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20301 imports pager and mail data in steps 0 to 7.
                Case "20301"

                    Select Case lan_count1
                        Case 0
                            ' Same work-folder reset as 20101, before the request is sent.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            lan_sousin_cmd("20301", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20301" = Mid(Rev_cmd_Data, 25, 5) Then

                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result = 9500 Then
                                    ' 9500 ends 20301 with lan_result 0, and the pager and mail
                                    ' data are not reset on this path.
                                    lan_result = 0
                                    lan_count1 = 255
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2

                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 3
                            ' mailpb_a.lzh goes into work, and step 4 unpacks it there.
                            Call FileDownload("mailpb_a.lzh", _Application_StartupPath + "\work")
                            If lan_result = 1 Then
                                ' Result 1 resets pager and mail data and jumps to step 6 without
                                ' importing anything.
                                Call f18.pokebell_initial_set()
                                Call f18.mails_initial_set()

                                ' Step 6 is the 20500 send, so unpacking and import are skipped.
                                lan_count1 = 6
                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            Call FTPConnectEnd()

                        Case 4
                            ' A false return ends the command before the reset in step 5, so the
                            ' existing pager and mail data stay as they were.
                            If f18.file_Decompress(_Application_StartupPath + "\work\mailpb_a.lzh", _Application_StartupPath + "\work") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 5
                            ' Pager and mail data are reset before the import. shomei_.txt is
                            ' copied back only when the archive contains it.
                            Call f18.pokebell_initial_set()
                            Call f18.mails_initial_set()

                            If System.IO.File.Exists(_Application_StartupPath + "\work\mailpb_a\shomei_.txt") = True Then
                                System.IO.File.Copy(_Application_StartupPath + "\work\mailpb_a\shomei_.txt", _Application_StartupPath + "\Ars800V1\shomei_.txt", True)
                            End If

                            ' lan_pok_mail_inp runs after the reset and after the optional
                            ' shomei_.txt copy, reading the unpacked work\mailpb_a.
                            Call lan_pok_mail_inp(_Application_StartupPath + "\work\mailpb_a")
                            lan_count1 = lan_count1 + 1
                        Case 6

                            ' The closing 20500 goes out on the call after the import.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 7
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20302 exports pager and mail data in steps 0 to 8.
                Case "20302"

                    Select Case lan_count1

                        Case 0
                            ' Pager and mail export: rebuild the tree, compress, announce with
                            ' 20302, upload, then 20500.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\Ars800V1\file\ars"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\ars\mailpb_a")
                            ' lan_pok_mail_exp fills mailpb_a in the freshly created export tree.
                            Call lan_pok_mail_exp(_Application_StartupPath + "\Ars800V1\file\ars\mailpb_a")

                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            lan_count1 = lan_count1 + 1

                        Case 1

                            ' shomei_.txt is added to the export folder only when a local copy
                            ' exists.
                            If System.IO.File.Exists(_Application_StartupPath + "\Ars800V1\shomei_.txt") = True Then
                                ' The copy happens in step 1, after step 0 has built mailpb_a and
                                ' before compression, so the file ends up inside the archive.
                                System.IO.File.Copy(_Application_StartupPath + "\Ars800V1\shomei_.txt", _Application_StartupPath + "\Ars800V1\file\ars\mailpb_a\shomei_.txt", True)
                            End If

                            ' Compression covers the whole file\ars tree, which here holds only
                            ' mailpb_a.
                            If f18.file_compress(_Application_StartupPath + "\work\mailpb_a.lzh", _Application_StartupPath + "\Ars800V1\file\ars") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 2

                            ' The announcement goes out only after the archive exists.
                            lan_sousin_cmd("20302", 0)

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20302" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 5
                            ' The archive uploaded here is the one step 1 wrote into work.
                            Call FileUpload(_Application_StartupPath + "\work\mailpb_a.lzh")

                            If lan_result Then
                                Call FTPConnectEnd()
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 6
                            ' The session is closed in its own step after a successful upload.
                            Call FTPConnectEnd()
                            lan_count1 = lan_count1 + 1

                        Case 7
                            ' 20500 is sent after the session is closed.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 8
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20411 imports messages in steps 0 to 7.
                Case "20411"

                    Select Case lan_count1
                        Case 0
                            ' Same work-folder reset as 20101, before the request is sent.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            lan_sousin_cmd("20411", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20411" = Mid(Rev_cmd_Data, 25, 5) Then

                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result = 9500 Then
                                    ' 9500 ends 20411 with lan_result 0. Message data has not been
                                    ' reset yet on this path, because that happens in step 2.
                                    lan_result = 0
                                    lan_count1 = 255
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2
                            ' Message data is reset before the FTP session opens, so it stays
                            ' reset even if the download then fails.
                            Call f18.message_initial_set()
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 3
                            ' ongen_a.lzh goes into work, and step 4 unpacks it there.
                            Call FileDownload("ongen_a.lzh", _Application_StartupPath + "\work")
                            ' Download result 1 jumps straight to the closing 20500 in step 6
                            ' without unpacking.
                            If lan_result = 1 Then
                                lan_count1 = 6
                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            Call FTPConnectEnd()

                        Case 4
                            ' A false return ends the command after message_initial_set has
                            ' already run in step 2.
                            If f18.file_Decompress(_Application_StartupPath + "\work\ongen_a.lzh", _Application_StartupPath + "\work") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If
                        Case 5
                            ' lan_message_inp reads the unpacked work\ongen_a.
                            Call lan_message_inp(_Application_StartupPath + "\work\ongen_a")

                            lan_count1 = lan_count1 + 1
                        Case 6
                            ' The closing 20500 goes out on the call after the import.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 7

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20412 exports messages in steps 0 to 7. Its final wait follows a rule of its
                ' own, not the shori_chuu_flg rule.
                Case "20412"
                    Select Case lan_count1

                        Case 0
                            ' Message export follows the same order as the other exports.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\Ars800V1\file\ars"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\file\ars") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\file\ars\ongen_a")
                            ' lan_msg_sel is handed to the export routine unchanged.
                            Call lan_message_exp(_Application_StartupPath + "\Ars800V1\file\ars\ongen_a", lan_msg_sel)

                            If System.IO.Directory.Exists(_Application_StartupPath + "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath + "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath + "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath + "\work")

                            lan_count1 = lan_count1 + 1

                        Case 1
                            ' Compression covers the whole file\ars tree, which here holds only
                            ' ongen_a.
                            If f18.file_compress(_Application_StartupPath + "\work\ongen_a.lzh", _Application_StartupPath + "\Ars800V1\file\ars") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If

                        Case 2

                            ' The announcement goes out only after the archive exists.
                            lan_sousin_cmd("20412", 0)

                            lan_count1 = lan_count1 + 1
                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20412" = Mid(Rev_cmd_Data, 25, 5) Then

                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4
                            ' The session is opened in its own step before the upload.
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 5

                            ' Unlike 20102, 20202 and 20302, this command has no separate close
                            ' step after the upload.
                            Call FileUpload(_Application_StartupPath + "\work\ongen_a.lzh")
                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            ' Here the session is closed after every upload attempt, whether it
                            ' succeeded or failed.
                            Call FTPConnectEnd()

                        Case 6

                            ' 20500 goes out on the call after the session is closed.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 7
                            If lan_timer1 = 0 Then
                                ' Unlike the other waits, this timeout re-arms only when the last
                                ' lan_result was 1. A result 1 reply here sets no flag; the step
                                ' simply keeps waiting.
                                If lan_result = 1 Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                Else
                                    If lan_result Then
                                        '失敗
                                        lan_count1 = 255
                                    Else
                                        lan_count1 = lan_count1 + 1

                                    End If

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' These three commands send nothing. Step 0 discards any pending reply, and the
                ' next call ends them.
                Case "20431", "20432", "20433"
                    ' 20431, 20432 and 20433 share one case. Step 0 advances and the next call
                    ' ends them, so each finishes in two calls and leaves lan_result as it was.
                    Select Case lan_count1

                        Case 0

                            lan_count1 = lan_count1 + 1
                            Rev_cmd_Data = ""

                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20404 is a bare exchange with the usual re-arm rule. Only its result code is
                ' used.
                Case "20404"
                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("20404", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20404" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 20421 prepares voice send mode. The chunks themselves go out later through the
                ' mode 1 section at the end of this routine, which runs only after this command
                ' has set lan_onsei_sel to 1.
                Case "20421"
                    Select Case lan_count1

                        Case 0
                            ' Send-side pointers, the chunk step, the end request and the hold
                            ' flag are reset before send mode is requested. Step 1 switches the
                            ' voice section to mode 1 only after a zero result.
                            lan_wr_p = 0
                            lan_rd_p = 0
                            ' Mode 0 keeps the voice sections idle until the reply arrives, so no
                            ' chunk can go out before the device accepts send mode.
                            lan_onsei_sel = 0
                            ' Any pending reply and voice data are dropped, so the 20421 reply is
                            ' the next one read.
                            Rev_cmd_Data = ""
                            Rev_Onsei_Data = ""
                            ' lan_count3 0 makes mode 1 begin by checking whether a chunk is
                            ' ready.
                            lan_count3 = 0

                            ' message_end_rq must not still hold 5 from an earlier message.
                            ' Otherwise mode 1 would treat the new message as finished and flush
                            ' it at once.
                            message_end_rq = 0
                            lan_kinsi_rq = 0

                            lan_sousin_cmd("20421", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20421" = Mid(Rev_cmd_Data, 25, 5) Then

                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Mode 1 takes effect in the voice section later in this same
                                    ' call, because that section runs after the command machine.
                                    lan_onsei_sel = 1

                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 20422 prepares voice receive mode, which records into bytBuff and bytBuff1.
                Case "20422"
                    Select Case lan_count1

                        Case 0
                            ' Both pointers return to 0, so decoding starts at the beginning of
                            ' page 0.
                            lan_wr_p = 0
                            lan_rd_p = 0
                            lan_onsei_sel = 0
                            Rev_cmd_Data = ""
                            Rev_Onsei_Data = ""
                            ' Both flags start at 0. Mode 2 skips decoding while msg_lan_kinsi_rq
                            ' is nonzero.
                            msg_lan_kinsi_rq = 0
                            msg_lan_kinsi_rq1 = 0
                            ' The buffers go back to two elements. The receive path treats a
                            ' bytBuff of Length 2 as empty and allocates a fresh buffer for the
                            ' first chunk.
                            ReDim bytBuff(1)
                            ReDim bytBuff1(1)
                            ' After these three lines bytBuff2 is a new two-element array of
                            ' zeros.
                            ReDim bytBuff2(8191)
                            Array.Clear(bytBuff2, 0, 8191)
                            ReDim bytBuff2(1)

                            ' Recording restarts on page 0 with no page change pending.
                            buff_page = 0
                            buff_pagehenkou_rq = 0

                            message_end_rq = 0
                            ' msg_count_dt is also reset at each page change in mode 2.
                            msg_count_dt = 0

                            ' The request goes out only after every buffer has been reset, so no
                            ' chunk from an earlier message can be mixed in.
                            lan_sousin_cmd("20422", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20422" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Mode 2 enables the receive-and-decode path at the end of
                                    ' this routine.
                                    lan_onsei_sel = 2

                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 20423 is also queued by the mode 1 send section once the last chunk has gone.
                ' The lan_result it leaves then decides message_end_rq.
                Case "20423"
                    Select Case lan_count1

                        Case 0

                            ' lan_sousin_cmd sends 20423 with the usual 0 argument.
                            lan_sousin_cmd("20423", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20423" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Advancing lets the next call end the command. That is the
                                    ' moment the mode 1 section waits for in its step 4.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 20406 runs in steps 0 to 3: a 10201 state check first, then the 20406 exchange
                ' itself.
                Case "20406"
                    Select Case lan_count1

                        Case 0
                            ' 20406 first checks the device state with a 10201 exchange.
                            lan_sousin_cmd("10201", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            ' The state check uses the short timeout, with no re-arm.
                            If lan_timer1 = 0 Then
                                lan_result = 255
                                lan_count1 = 255
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10201" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' The state check updates _joutai just as a 10201 command
                                    ' does, but it leaves _rnkts_joutai unchanged.
                                    _joutai = Val(Mid(Rev_cmd_Data, 34, 2))

                                    ' 20406 is sent only when the state is 1, 10 or 11.
                                    If _joutai = 1 Or _joutai = 10 Or _joutai = 11 Then

                                        lan_count1 = lan_count1 + 1
                                    Else
                                        ' Any other state ends the command with lan_result 1, and
                                        ' 20406 is never sent.
                                        lan_result = 1
                                        lan_count1 = 255
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2

                            ' 20406 goes out only on the call after an accepted state.
                            lan_sousin_cmd("20406", 0)

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            ' The second wait uses the usual re-arm rule.
                            If "20406" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 30101 sends the one-touch settings list: first 30101, then one 30102 per list
                ' item, then one more.
                Case "30101"
                    Select Case lan_count1

                        Case 0

                            ' The list of setting numbers comes from the first database row. The
                            ' second column is appended after a comma only when it is not empty.
                            ' The connection is closed and the DataSet cleared before the command
                            ' is sent.
                            f7.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ通知.mdb"
                            ' DataAdapter.Fill opens a closed connection and closes it again
                            ' afterwards. Rows(0) must exist, or reading the first row throws.
                            f7.ワンタッチ通知Adapter1.Fill(f7.ワンタッチ通知DataSet, "ワンタッチ通知")

                            settei_no = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item("ワンタッチ設定１")

                            num_str = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item("ワンタッチ設定２")
                            ' An empty second column leaves settei_no as the first column alone,
                            ' so the later Split gives a single item.
                            If num_str <> "" Then
                                settei_no = settei_no & "," & num_str
                            End If

                            f7.OleDbConnection1.Close()
                            ' Clearing the DataSet lets the next Fill start from an empty table
                            ' instead of adding the same rows again.
                            f7.ワンタッチ通知DataSet.Clear()

                            ' settei_no is ready before the send, so it is in place when the reply
                            ' arrives.
                            lan_sousin_cmd("30101", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30101" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' On success the list is split into str, and s_buf_suu counts
                                    ' the follow-up sends from 0.
                                    s_buf_suu = 0

                                    ' str is replaced by this Split only after a zero result, so a
                                    ' failed 30101 leaves the previous list in str.
                                    str = settei_no.Split(",")

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2

                            ' Each pass through steps 2–3 sends one 30102 and adds one to
                            ' s_buf_suu.
                            lan_sousin_cmd("30102", 0)

                            ' The counter rises on each send in step 2. Step 3 compares it with
                            ' the item count to decide whether to loop back.
                            s_buf_suu = s_buf_suu + 1

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30102" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' The machine loops back to step 2 while s_buf_suu is below
                                    ' the number of list items. Steps 4–5 then send one more
                                    ' 30102, so a list of n items gives n + 1 sends; "3,7" gives
                                    ' three. An empty settei_no still splits into one empty item,
                                    ' so it gives two sends.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back by one returns to the send step, which
                                        ' raises s_buf_suu again.
                                        lan_count1 = lan_count1 - 1

                                    Else

                                        lan_count1 = lan_count1 + 1

                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 4

                            ' Step 4 sends 30102 without changing s_buf_suu.
                            lan_sousin_cmd("30102", 0)

                            lan_count1 = lan_count1 + 1

                        Case 5

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30102" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' After the extra send, the command ends on the next call.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30201 is the manual-settings counterpart of 30101, with 30202 as the per-item
                ' code.
                Case "30201"

                    Select Case lan_count1

                        Case 0

                            f8.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
                            f8.マニュアルAdapter1.Fill(f8.マニュアルDataSet, "マニュアル通知内容")

                            ' settei_no is built up from empty here, not read from one fixed
                            ' column.
                            settei_no = ""
                            'モード10～19 add by 97.08.08
                            For i As Integer = 0 To 19
                                ' Item(9 + i) reads columns by position, the tenth through the
                                ' twenty-ninth. The list stops at the first empty column.
                                num_str = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item(9 + i)
                                If num_str = "" Then
                                    Exit For
                                Else
                                    ' The first item goes in without a comma, and later items are
                                    ' added after one. Columns "4" and "9" give "4,9".
                                    If settei_no <> "" Then
                                        settei_no = settei_no & "," & num_str
                                    Else
                                        settei_no = num_str
                                    End If
                                End If
                            Next
                            ' The list is complete before the send, as in 30101.
                            f8.マニュアルDataSet.Clear()
                            f8.OleDbConnection1.Close()

                            ' The request goes out only after the list has been read.
                            lan_sousin_cmd("30201", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30201" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Same split and counter reset as 30101; steps 2–5 send list
                                    ' items + 1 copies of 30202.
                                    s_buf_suu = 0

                                    str = settei_no.Split(",")

                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2

                            ' 30202 is the per-item code for this command.
                            lan_sousin_cmd("30202", 0)

                            ' s_buf_suu counts the 30202 sends made in step 2.
                            s_buf_suu = s_buf_suu + 1

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30202" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 2 while s_buf_suu is below the item
                                    ' count, as in 30101.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 2 for the next send.
                                        lan_count1 = lan_count1 - 1

                                    Else
                                        lan_count1 = lan_count1 + 1
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4
                            ' The extra 30202 is sent after the loop.
                            lan_sousin_cmd("30202", 0)

                            lan_count1 = lan_count1 + 1
                        Case 5

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30202" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30301 sends the group list, with 30302 as the per-item code.
                Case "30301"

                    Select Case lan_count1

                        Case 0

                            ' The list comes from the two group columns of the first row, joined
                            ' the same way as in 30101.
                            f60.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"

                            f60.情報別通知Adapter1.Fill(f60.情報別通知DataSet, "情報別通知")

                            ' The group list is taken from the first row only.
                            settei_no = f60.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("グループ設定１")

                            num_str = f60.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("グループ設定２")
                            If num_str <> "" Then
                                settei_no = settei_no & "," & num_str
                            End If

                            f60.情報別通知DataSet.Clear()
                            f60.OleDbConnection1.Close()

                            lan_sousin_cmd("30301", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30301" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    s_buf_suu = 0

                                    ' As in 30101, a failed exchange leaves the previous str in
                                    ' place.
                                    str = settei_no.Split(",")

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2

                            ' 30302 is the per-item code for this command.
                            lan_sousin_cmd("30302", 0)

                            s_buf_suu = s_buf_suu + 1

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30302" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 2 while s_buf_suu is below the item
                                    ' count; steps 4–5 add the final send.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 2 for the next send.
                                        lan_count1 = lan_count1 - 1

                                    Else

                                        lan_count1 = lan_count1 + 1

                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 4

                            ' The extra 30302 is sent after the loop.
                            lan_sousin_cmd("30302", 0)

                            lan_count1 = lan_count1 + 1

                        Case 5

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30302" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 30401 and 30402 are bare exchanges. No payload is read, and only the result code
                ' is kept.
                Case "30401"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("30401", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30401" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' Same shape as 30401, with 30402 as the code sent and matched.
                Case "30402"

                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("30402", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30402" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30511 optionally exchanges 30503, then sends 30511 and loops on 30521 for each
                ' list item.
                Case "30511"
                    Select Case lan_count1

                        Case 0

                            ' With one_rec_mail_sel set, 30503 is sent and step 1 waits for its
                            ' reply. Otherwise the extra increment moves the step from 0 straight
                            ' to 2, with no 30503 exchange at all.
                            If one_rec_mail_sel Then
                                ' The code sent here is 30503, and step 1 waits for an echo of
                                ' 30503, not of 30511.
                                Call lan_sousin_cmd("30503", 0)
                            Else
                                ' This extra increment jumps over step 1, so no reply is awaited
                                ' on this path.
                                lan_count1 = lan_count1 + 1
                            End If

                            ' With the flag set the step becomes 1. Without it, the extra
                            ' increment above makes it 2.
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30503" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2

                            ' Same one-touch list as 30101, read here only after the optional
                            ' 30503 exchange.
                            f7.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ通知.mdb"
                            ' The one-touch list is read only now, after the optional 30503
                            ' exchange.
                            f7.ワンタッチ通知Adapter1.Fill(f7.ワンタッチ通知DataSet, "ワンタッチ通知")

                            settei_no = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item("ワンタッチ設定１")

                            num_str = f7.ワンタッチ通知DataSet.Tables("ワンタッチ通知").Rows(0).Item("ワンタッチ設定２")
                            If num_str <> "" Then
                                settei_no = settei_no & "," & num_str
                            End If

                            f7.OleDbConnection1.Close()
                            f7.ワンタッチ通知DataSet.Clear()
                            ' The request goes out in the same call as the database read.
                            lan_sousin_cmd("30511", 0)
                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30511" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    s_buf_suu = 0
                                    ' str is replaced only after a zero result, as in 30101.
                                    str = settei_no.Split(",")

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4
                            ' In this case s_buf_suu is bumped after the step advances, but within
                            ' the same call, so the loop count matches the other list commands.
                            lan_sousin_cmd("30521", 0)

                            ' 30521, not 30511, is the per-item code.
                            lan_count1 = lan_count1 + 1

                            s_buf_suu = s_buf_suu + 1

                        Case 5
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30521" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 4 while s_buf_suu is below the item
                                    ' count; steps 6–7 then send one more 30521.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 4, which sends again and
                                        ' raises s_buf_suu.
                                        lan_count1 = lan_count1 - 1

                                    Else
                                        lan_count1 = lan_count1 + 1
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 6
                            ' The extra 30521 is sent after the loop.
                            lan_sousin_cmd("30521", 0)

                            lan_count1 = lan_count1 + 1

                        Case 7
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30521" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30512 pairs the optional 30503 exchange with the manual list, and uses 30522 for
                ' each item.
                Case "30512"
                    Select Case lan_count1

                        Case 0

                            ' Same optional 30503 exchange as 30511, decided by one_rec_mail_sel.
                            If one_rec_mail_sel Then
                                ' Step 1 waits for an echo of 30503, as in 30511.
                                Call lan_sousin_cmd("30503", 0)
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30503" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2
                            f8.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
                            ' The manual list is read only after the optional 30503 exchange.
                            f8.マニュアルAdapter1.Fill(f8.マニュアルDataSet, "マニュアル通知内容")

                            settei_no = ""
                            'モード10～19 add by 97.08.08
                            For i As Integer = 0 To 19
                                ' Columns are read by position, as in 30201, stopping at the first
                                ' empty column.
                                num_str = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item(9 + i)
                                If num_str = "" Then
                                    Exit For
                                Else
                                    If settei_no <> "" Then
                                        settei_no = settei_no & "," & num_str
                                    Else
                                        settei_no = num_str
                                    End If
                                End If
                            Next
                            f8.マニュアルDataSet.Clear()
                            f8.OleDbConnection1.Close()

                            ' The request goes out in the same call as the list is built.
                            lan_sousin_cmd("30512", 0)
                            lan_count1 = lan_count1 + 1
                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30512" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    s_buf_suu = 0
                                    str = settei_no.Split(",")

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4

                            ' 30522 is the per-item code for this command.
                            lan_sousin_cmd("30522", 0)

                            s_buf_suu = s_buf_suu + 1

                            lan_count1 = lan_count1 + 1

                        Case 5
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30522" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 4 while s_buf_suu is below the item
                                    ' count; steps 6–7 add the last 30522.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 4 for the next send.
                                        lan_count1 = lan_count1 - 1

                                    Else
                                        lan_count1 = lan_count1 + 1
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 6
                            ' The extra 30522 is sent after the loop.
                            lan_sousin_cmd("30522", 0)

                            lan_count1 = lan_count1 + 1

                        Case 7
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30522" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 30513 pairs the optional 30503 exchange with the group list, and uses 30523 for
                ' each item.
                Case "30513"

                    Select Case lan_count1

                        Case 0

                            ' Same optional 30503 exchange as 30511.
                            If one_rec_mail_sel Then
                                ' Step 1 waits for an echo of 30503, as in 30511.
                                Call lan_sousin_cmd("30503", 0)
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30503" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2

                            f60.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"

                            ' The group list is read only after the optional 30503 exchange.
                            f60.情報別通知Adapter1.Fill(f60.情報別通知DataSet, "情報別通知")

                            settei_no = f60.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("グループ設定１")
                            num_str = f60.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("グループ設定２")
                            If num_str <> "" Then
                                settei_no = settei_no & "," & num_str
                            End If
                            f60.情報別通知DataSet.Clear()

                            f60.OleDbConnection1.Close()

                            ' The request goes out in the same call as the list is read.
                            lan_sousin_cmd("30513", 0)
                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30513" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    s_buf_suu = 0
                                    str = settei_no.Split(",")

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 4

                            ' 30523 is the per-item code for this command.
                            lan_sousin_cmd("30523", 0)

                            s_buf_suu = s_buf_suu + 1

                            lan_count1 = lan_count1 + 1

                        Case 5
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30523" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 4 while s_buf_suu is below the item
                                    ' count; steps 6–7 add the last 30523.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 4 for the next send.
                                        lan_count1 = lan_count1 - 1

                                    Else
                                        lan_count1 = lan_count1 + 1
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 6
                            ' The extra 30523 is sent after the loop.
                            lan_sousin_cmd("30523", 0)

                            lan_count1 = lan_count1 + 1

                        Case 7

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30523" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30601 takes its list from one_tuika_1 and loops on 30602.
                Case "30601"
                    Select Case lan_count1
                        Case 0

                            ' The list for 30601 comes from one_tuika_1 rather than from a
                            ' database.
                            settei_no = one_tuika_1
                            ' The request goes out in the same call as the list is copied.
                            lan_sousin_cmd("30601", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30601" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    s_buf_suu = 0
                                    ' settei_no keeps the value one_tuika_1 had when step 0 ran,
                                    ' even if one_tuika_1 changes before the reply arrives.
                                    str = settei_no.Split(",")
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2
                            ' 30602 is the per-item code for this command.
                            lan_sousin_cmd("30602", 0)
                            s_buf_suu = s_buf_suu + 1
                            lan_count1 = lan_count1 + 1

                        Case 3

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30602" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 2 while s_buf_suu is below the item
                                    ' count; steps 4–5 add the final 30602.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 2 for the next send.
                                        lan_count1 = lan_count1 - 1

                                    Else
                                        lan_count1 = lan_count1 + 1
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 4
                            ' The extra 30602 is sent after the loop.
                            lan_sousin_cmd("30602", 0)

                            lan_count1 = lan_count1 + 1

                        Case 5
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30602" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 30603 reads the group list and loops on 30604. Its step 1 has timeout rules of
                ' its own.
                Case "30603"

                    Select Case lan_count1
                        Case 0
                            ' The group list is read from the same database and columns as in
                            ' 30301.
                            f60.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"
                            f60.情報別通知Adapter1.Fill(f60.情報別通知DataSet, "情報別通知")

                            settei_no = f60.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("グループ設定１")
                            num_str = f60.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("グループ設定２")
                            If num_str <> "" Then
                                settei_no = settei_no & "," & num_str
                            End If
                            f60.OleDbConnection1.Close()
                            f60.情報別通知DataSet.Clear()

                            ' The request goes out in the same call as the list is read.
                            lan_sousin_cmd("30603", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            ' For 30603 a timeout ends the command with lan_result 1, not 255.
                            If lan_timer1 = 0 Then
                                lan_result = 1
                                lan_count1 = 255
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30603" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                ' Result 1 re-arms the timer to 60 directly, without setting
                                ' shori_chuu_flg.
                                If lan_result = 1 Then
                                    ' Each result 1 reply gives the wait another 60 on lan_timer1.
                                    ' lan_result stays 1 until a later reply replaces it.
                                    lan_timer1 = 60
                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    s_buf_suu = 0
                                    ' str is replaced only after a zero result.
                                    str = settei_no.Split(",")
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2

                            ' 30604 is the per-item code for this command.
                            lan_sousin_cmd("30604", 0)

                            s_buf_suu = s_buf_suu + 1

                            lan_count1 = lan_count1 + 1

                        Case 3
                            ' From step 3 on, the usual shori_chuu_flg rule applies again.
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30604" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' Loops back to step 2 while s_buf_suu is below the item
                                    ' count; steps 4–5 add the final 30604.
                                    If s_buf_suu < str.Length Then
                                        ' Stepping back returns to step 2 for the next send.
                                        lan_count1 = lan_count1 - 1

                                    Else

                                        lan_count1 = lan_count1 + 1
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 4

                            ' The extra 30604 is sent after the loop.
                            lan_sousin_cmd("30604", 0)

                            lan_count1 = lan_count1 + 1
                        Case 5
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30604" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30801, 30802 and 30803 are bare exchanges with the usual re-arm rule, and only
                ' their result code is kept.
                Case "30801"

                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("30801", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30801" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' Same shape as 30801, with 30802 as the code sent and matched.
                Case "30802"
                    Select Case lan_count1
                        Case 0
                            lan_sousin_cmd("30802", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30802" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' Same shape again, with 30803 as the code sent and matched.
                Case "30803"
                    Select Case lan_count1

                        Case 0
                            lan_sousin_cmd("30803", 0)
                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30803" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 30901 runs in four steps: a 10201 state check, the 30901 send, and a step that
                ' does not wait for the reply.
                Case "30901"

                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("10201", 0)

                            lan_count1 = lan_count1 + 1

                        Case 1

                            ' The state check uses the short timeout, with no re-arm.
                            If lan_timer1 = 0 Then
                                lan_result = 255
                                lan_count1 = 255
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "10201" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))
                                If lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    ' As in 20406, the check updates _joutai but leaves
                                    ' _rnkts_joutai unchanged.
                                    _joutai = Val(Mid(Rev_cmd_Data, 34, 2))

                                    ' 30901 is sent only when the device state is 1 or 8. State 0
                                    ' ends the command with lan_result 2, and any other state with
                                    ' 1.
                                    If _joutai = 1 Or _joutai = 8 Then

                                        lan_count1 = lan_count1 + 1

                                    ElseIf _joutai = 0 Then
                                        ' State 0 and the other refused states leave different
                                        ' codes, 2 and 1, so the two outcomes can be told apart
                                        ' from lan_result.
                                        lan_result = 2
                                        lan_count1 = 255

                                    Else
                                        lan_result = 1
                                        lan_count1 = 255
                                    End If
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 2

                            ' 30901 goes out only on the call after an accepted state.
                            lan_sousin_cmd("30901", 0)

                            lan_count1 = lan_count1 + 1

                        Case 3

                            ' 30901 does not wait for its reply. A matching reply already present
                            ' is cleared, and either way the command ends on the next call.
                            If "30901" = Mid(Rev_cmd_Data, 25, 5) Then
                                Rev_cmd_Data = ""
                            End If

                            lan_count1 = lan_count1 + 1

                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 30701, 30704 and 30702 are bare exchanges with the usual re-arm rule.
                Case "30701"

                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("30701", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30701" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' Same shape as 30701, with 30704 as the code sent and matched.
                Case "30704"

                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("30704", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30704" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' Same shape again, with 30702 as the code sent and matched.
                Case "30702"

                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("30702", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "30702" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 40401 prepares receive mode 3, which plays chunks without recording them.
                Case "40401"
                    Select Case lan_count1

                        Case 0

                            ' Same reset as 20422, this time before asking for mode 3, the receive
                            ' path that plays chunks without recording them.
                            lan_wr_p = 0
                            lan_rd_p = 0
                            Rev_cmd_Data = ""
                            Rev_Onsei_Data = ""
                            msg_lan_kinsi_rq = 0
                            msg_lan_kinsi_rq1 = 0
                            ReDim bytBuff(1)
                            ReDim bytBuff1(1)
                            ReDim bytBuff2(8191)
                            Array.Clear(bytBuff2, 0, 8191)
                            ReDim bytBuff2(1)
                            buff_page = 0
                            buff_pagehenkou_rq = 0

                            message_end_rq = 0
                            msg_count_dt = 0
                            ' Mode 0 keeps the voice sections idle until the reply arrives.
                            lan_onsei_sel = 0
                            ' The request goes out only after every buffer has been reset.
                            lan_sousin_cmd("40401", 0)

                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40401" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Mode 3 starts reading NStream3 later in this same call,
                                    ' because the voice sections run after the command machine.
                                    lan_onsei_sel = 3
                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0

                    End Select

                ' 40402 is a bare exchange. It does not change lan_onsei_sel.
                Case "40402"
                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("40402", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40402" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 50100 imports results in steps 0 to 9, with a step of its own for the request.
                Case "50100"

                    Select Case lan_count1

                        Case 0
                            ' Step 0 only prepares the work folder; the request goes out on the
                            ' next call.
                            If System.IO.Directory.Exists(_Application_StartupPath & "\work") Then
                                If form1_dsp.delete_directory((_Application_StartupPath & "\work"), g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                    End
                                End If

                                Do
                                Loop While System.IO.Directory.Exists(_Application_StartupPath & "\work") = True
                            End If

                            System.IO.Directory.CreateDirectory(_Application_StartupPath & "\work")

                            lan_count1 = lan_count1 + 1
                        Case 1

                            ' The request is sent on the call after the folder reset.
                            lan_sousin_cmd("50100", 0)
                            lan_count1 = lan_count1 + 1

                        Case 2

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "50100" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result = 9500 Then
                                    ' 9500 ends 50100 with lan_result still 9500. 20101, 20201,
                                    ' 20301 and 20411 turn it into 0 instead.
                                    lan_count1 = 255

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case 3

                            ' Result data is reset before FTP opens, so it stays reset if the
                            ' download fails.
                            f18.kekka_pc_initial_set()

                            ' The reset gets its own call, before FTP opens in step 4.
                            lan_count1 = lan_count1 + 1

                        Case 4

                            ' A failed connect ends the command with the result data already
                            ' reset.
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                        Case 5
                            ' kekka_a.lzh goes into work, and step 6 unpacks it there.
                            Call FileDownload("kekka_a.lzh", _Application_StartupPath + "\work")
                            ' Download result 1 jumps to the closing 20500 in step 8 without
                            ' unpacking or importing.
                            If lan_result = 1 Then
                                lan_count1 = 8
                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            ' The session is closed after every download attempt.
                            Call FTPConnectEnd()

                        Case 6
                            ' A false return ends the command with the result data still reset.
                            If f18.file_Decompress(_Application_StartupPath + "\work\kekka_a.lzh", _Application_StartupPath + "\work") Then
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If
                        Case 7
                            ' lan_kekka_inp reads the unpacked work\kekka_a.
                            Call lan_kekka_inp(_Application_StartupPath + "\work\kekka_a")

                            lan_count1 = lan_count1 + 1
                        Case 8
                            ' The closing 20500 goes out on the call after the import.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 9
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 50200 imports history in steps 0 to 9.
                Case "50200"

                    Select Case lan_count1

                        Case 0

                            ' Old history files are deleted, with any errors ignored, or the
                            ' folder is created when it is missing.
                            If System.IO.Directory.Exists(_Application_StartupPath + "\Ars800V1\rireki") Then
                                Try
                                    ' Kill with *.* removes the files in rireki but not its
                                    ' subfolders. The empty Catch also hides the error Kill raises
                                    ' when no file matches.
                                    Kill(_Application_StartupPath + "\Ars800V1\rireki\*.*")
                                Catch

                                End Try
                            Else
                                ' A missing folder is created so that the later unpacking has a
                                ' target.
                                System.IO.Directory.CreateDirectory(_Application_StartupPath + "\Ars800V1\rireki")
                            End If

                            lan_count1 = lan_count1 + 1
                        Case 1
                            ' The request goes out on the call after the folder is prepared.
                            lan_sousin_cmd("50200", 0)

                            lan_count1 = lan_count1 + 1

                        Case 2
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "50200" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result = 9500 Then
                                    ' 9500 ends 50200 with lan_result 9500, as in 50100. The
                                    ' history files deleted in step 0 are not restored.
                                    lan_count1 = 255

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else

                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 3
                            ' A failed connect ends the command after the history files have
                            ' already been deleted.
                            Call FTPConnectStart()

                            If lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If
                        Case 4

                            ' rireki_a.lzh goes into work, while the unpacking in step 6 writes
                            ' into Ars800V1\rireki.
                            Call FileDownload("rireki_a.lzh", _Application_StartupPath + "\work")
                            ' Step 0 has already deleted the old history files, so on the result 1
                            ' path rireki is left without them.
                            If lan_result = 1 Then
                                ' Download result 1 jumps to the closing 20500 in step 8, skipping
                                ' the history reset, the unpacking and the import.
                                lan_count1 = 8
                            ElseIf lan_result Then
                                lan_count1 = 255
                            Else
                                lan_count1 = lan_count1 + 1
                            End If

                            ' The session is closed after every download attempt.
                            Call FTPConnectEnd()
                        Case 5

                            ' rireki_initial_set runs only after a successful download, just
                            ' before unpacking.
                            f18.rireki_initial_set()
                            lan_count1 = lan_count1 + 1
                        Case 6
                            ' History unpacks straight into Ars800V1\rireki, not into work.
                            If f18.file_Decompress(_Application_StartupPath + "\work\rireki_a.lzh", _Application_StartupPath + "\Ars800V1\rireki") Then
                                ' A successful unpack is followed by the copy in step 7.
                                lan_count1 = lan_count1 + 1
                            Else
                                lan_count1 = 255
                                lan_result = 255
                            End If
                        Case 7
                            ' The folder passed in is the one the unpacking created inside rireki,
                            ' so the copied files land in its parent.
                            Call lan_rireki_inp(_Application_StartupPath + "\Ars800V1\rireki\rireki_a")

                            lan_count1 = lan_count1 + 1
                        Case 8
                            ' The closing 20500 goes out on the call after the copy.
                            lan_sousin_cmd("20500", 0)

                            lan_count1 = lan_count1 + 1

                        Case 9
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "20500" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 40100 reads the notification summary: fixed fields, three flags and four answer
                ' names.
                Case "40100"

                    Select Case lan_count1

                        Case 0

                            ' The request is a plain send with the usual 0 argument.
                            lan_sousin_cmd("40100", 0)

                            lan_count1 = lan_count1 + 1

                        Case 1

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40100" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Four answer names follow the three flags at 66–68 and start
                                    ' at 69 (66 + 3). Each takes 8 bytes in code page 932, so four
                                    ' full-width or eight half-width characters. count carries on
                                    ' from one name to the next.
                                    Dim str As String

                                    ' count starts at 3, so the first name begins at 69, just past
                                    ' the three flags at 66 to 68.
                                    Dim count As Integer = 3
                                    Dim j As Integer
                                    str = ""
                                    Do
                                        ' Characters are taken one at a time until 8 bytes are
                                        ' reached. Seven half-width characters followed by a
                                        ' full-width one make 9 bytes, and the next name starts
                                        ' right after them.
                                        str = str & Mid(Rev_cmd_Data, 66 + count, 1)
                                        'バイト数をセットする
                                        j = System.Text.Encoding.GetEncoding(932).GetByteCount(str)
                                        count = count + 1
                                    Loop While j < 8
                                    ' The names are stored untrimmed, so any padding spaces are
                                    ' kept.
                                    kekka_ans1_name = str  '1つ目の回答名称

                                    ' count is not reset, so the second name starts where the
                                    ' first one ended.
                                    str = ""
                                    Do
                                        str = str & Mid(Rev_cmd_Data, 66 + count, 1)
                                        'バイト数をセットする
                                        j = System.Text.Encoding.GetEncoding(932).GetByteCount(str)
                                        count = count + 1
                                    Loop While j < 8
                                    ' The second name ends where the third begins.
                                    kekka_ans2_name = str  '2つめの回答名称

                                    str = ""
                                    Do
                                        str = str & Mid(Rev_cmd_Data, 66 + count, 1)
                                        'バイト数をセットする
                                        j = System.Text.Encoding.GetEncoding(932).GetByteCount(str)
                                        count = count + 1
                                    Loop While j < 8
                                    ' The third name ends where the fourth begins.
                                    kekka_ans3_name = str  '3つめの回答名称

                                    str = ""
                                    Do
                                        str = str & Mid(Rev_cmd_Data, 66 + count, 1)
                                        'バイト数をセットする
                                        j = System.Text.Encoding.GetEncoding(932).GetByteCount(str)
                                        count = count + 1
                                    Loop While j < 8
                                    ' The fourth name is the last one read from the reply.
                                    kekka_ans4_name = str  '4つめの回答名称

                                    ' Fixed fields: mode at 34–35, total at 36–40, count at 41–45,
                                    ' start time at 46–55, end time at 56–65.
                                    tsuuchi_mode = Val(Mid(Rev_cmd_Data, 34, 2))  '通知設定モード
                                    ' The total is five characters long, at 36 to 40.
                                    tsuuchi_soukensuu = Val(Mid(Rev_cmd_Data, 36, 5))  '総件数

                                    Dim tmp_1 As String = Mid(Rev_cmd_Data, 41, 5)
                                    ' Mid returns an empty string past the end of the text, so a
                                    ' short reply gives 0 here instead of an error.
                                    If tmp_1 <> "" Then
                                        ' Val of a partial field reads its leading digits.
                                        ninzu_kensuu = Val(tmp_1)
                                    Else
                                        ninzu_kensuu = 0
                                    End If

                                    ' The start time is taken without a blank check. Val of a
                                    ' blank field gives 0 anyway.
                                    kekka_tsuuch_start_jikoku = Val(Mid(Rev_cmd_Data, 46, 10))  '通知開始時刻

                                    tmp_1 = Mid(Rev_cmd_Data, 56, 10)
                                    ' A blank end time is stored as 0.
                                    If Trim(tmp_1) <> "" Then
                                        kekka_tsuuch_end_jikoku = Val(tmp_1)  '通知終了時刻
                                    Else
                                        kekka_tsuuch_end_jikoku = 0
                                    End If

                                    '通知設定モード
                                    Select Case tsuuchi_mode
                                        ' Modes other than 1, 6, 13, 7, 11 and 15 leave both
                                        ' settei_koumoku and the one_rec values as they were.
                                        Case 1, 6, 13
                                            ' With one_settei_menu other than 1, the flags are
                                            ' read but not stored.
                                            If one_settei_menu = 1 Then
                                                ' Flags at 66–68 go to indexes 0, 2 and 1, in that
                                                ' order, and only while one_settei_menu is 1.
                                                settei_koumoku(0) = Val(Mid(Rev_cmd_Data, 66, 1))
                                                settei_koumoku(2) = Val(Mid(Rev_cmd_Data, 67, 1))
                                                settei_koumoku(1) = Val(Mid(Rev_cmd_Data, 68, 1))
                                            End If

                                        Case 7, 11, 15
                                            ' For these modes the same three flags set the
                                            ' one-touch targets. one_rec_mail_sel then decides
                                            ' whether 30511–30513 send 30503.
                                            one_rec_honnin_sel = Val(Mid(Rev_cmd_Data, 66, 1))
                                            one_rec_poke_sel = Val(Mid(Rev_cmd_Data, 67, 1))
                                            one_rec_mail_sel = Val(Mid(Rev_cmd_Data, 68, 1))
                                    End Select

                                    ' The step advances only after the names, fields and flags are
                                    ' all stored.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select
                ' 40503 reads the one-touch entries into one_tuika_data.
                Case "40503"

                    Select Case lan_count1
                        Case 0
                            lan_sousin_cmd("40503", 0)

                            lan_count1 = lan_count1 + 1

                        Case 1

                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40503" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    Dim j As Integer
                                    Dim i As Integer
                                    ' The count is at 34–35, then one 2-character number per entry
                                    ' from 36. The first 50 entries go to one_tuika_data(0) and
                                    ' the rest to one_tuika_data(1), each as a comma list. Count 3
                                    ' with "010203" gives "1,2,3", since Val drops leading zeros.
                                    j = Val(Mid(Rev_cmd_Data, 34, 2))
                                    ' one_set_suu keeps the count as received, even when entries
                                    ' are missing from the text.
                                    one_set_suu = j

                                    ' Both slots are emptied first, so a count of 0 leaves them
                                    ' empty.
                                    one_tuika_data(0) = ""
                                    one_tuika_data(1) = ""
                                    Dim temp As Integer
                                    Dim buf As String
                                    Dim i1 As Integer
                                    i1 = 0
                                    ' With a count of 52, entries 0 to 49 go to slot 0 and entries
                                    ' 50 and 51 to slot 1. Every entry from 50 on goes to slot 1,
                                    ' because there is no third slot.
                                    For i = 0 To j - 1
                                        temp = Val(Mid(Rev_cmd_Data, 36 + i1, 2))

                                        If i < 50 Then
                                            If i = 0 Then
                                                one_tuika_data(0) = CStr(temp)
                                            Else
                                                buf = one_tuika_data(0)
                                                one_tuika_data(0) = buf & "," & CStr(temp)
                                            End If

                                        Else
                                            If i = 50 Then
                                                one_tuika_data(1) = CStr(temp)
                                            Else
                                                buf = one_tuika_data(1)
                                                one_tuika_data(1) = buf & "," & CStr(temp)
                                            End If
                                        End If

                                        ' Each entry takes two characters, so entry i starts at 36
                                        ' + 2i.
                                        i1 = i1 + 2
                                    Next

                                    ' The step advances after both slots are built.
                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 40504 reads group numbers into manual_grp_data.
                Case "40504"

                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("40504", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40504" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' The count is at 34–37, then one 4-character group number per
                                    ' entry from 38. Each slot of manual_grp_data holds up to 50
                                    ' numbers, and entries that would need a slot past the end of
                                    ' the array are dropped. 120 entries fill slots 0 and 1 with
                                    ' 50 each and slot 2 with 20.
                                    manual_grp_suu = Val(Mid(Rev_cmd_Data, 34, 4))

                                    Dim i As Integer
                                    Dim buf As String
                                    Dim group_no_buf As Integer
                                    Dim work_group_no As Integer
                                    Dim kensuu As Integer
                                    Dim i1 As Integer

                                    ' Every slot is cleared first, so slots that are not reached
                                    ' keep no old numbers.
                                    For i = 0 To manual_grp_data.Length - 1
                                        ' Every slot is cleared, whatever the length of the array.
                                        manual_grp_data(i) = ""
                                    Next
                                    work_group_no = 0
                                    kensuu = 0
                                    i1 = 0
                                    For i = 0 To manual_grp_suu - 1
                                        ' The slot changes once 50 numbers are in the current one,
                                        ' before the next number is read.
                                        If kensuu = 50 Then
                                            kensuu = 0
                                            work_group_no = work_group_no + 1
                                        End If

                                        ' Entries that would need a slot past the end of the array
                                        ' are dropped.
                                        If work_group_no > manual_grp_data.Length - 1 Then
                                            Exit For
                                        End If

                                        ' Entry i starts at 38 + 4i.
                                        group_no_buf = Val(Mid(Rev_cmd_Data, 38 + i1, 4))

                                        ' kensuu is 0 at the start of each slot, so the first
                                        ' number begins the slot and later ones are appended after
                                        ' a comma.
                                        If kensuu Then
                                            buf = manual_grp_data(work_group_no)
                                            manual_grp_data(work_group_no) = buf & "," & group_no_buf
                                        Else
                                            manual_grp_data(work_group_no) = CStr(group_no_buf)
                                        End If

                                        kensuu = kensuu + 1
                                        i1 = i1 + 4
                                    Next

                                    ' The step advances after the slots are built.
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 40505 reads a single two-digit timer_no from the reply.
                Case "40505"
                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("40505", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40505" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Val gives 0 for a blank field.
                                    timer_no = Val(Mid(Rev_cmd_Data, 34, 2))

                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' 40506 runs two exchanges: 40506 for jouhou1_ and jouhou2_(0), then 40504 for the
                ' group list.
                Case "40506"
                    Select Case lan_count1

                        Case 0

                            lan_sousin_cmd("40506", 0)
                            lan_count1 = lan_count1 + 1

                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40506" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' A one-digit value at 34 and a two-digit value at 35–36 are
                                    ' each copied into both the value and its _step copy.
                                    jouhou1_ = Val(Mid(Rev_cmd_Data, 34, 1))
                                    ' The _step copy starts equal to the received value.
                                    jouhou_step = jouhou1_
                                    jouhou2_(0) = Val(Mid(Rev_cmd_Data, 35, 2))
                                    jouhou2_step(0) = jouhou2_(0)

                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case 2
                            ' This 40504 reply is stored in jouhou_grp_data, not in
                            ' manual_grp_data as a standalone 40504 command does.
                            lan_sousin_cmd("40504", 0)

                            lan_count1 = lan_count1 + 1

                        Case 3
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If
                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "40504" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    ' Same layout as the 40504 reply above, but with exactly two
                                    ' slots: entries 0–49 and entries 50 onward.
                                    jouhou_grp_suu = Val(Mid(Rev_cmd_Data, 34, 4))

                                    Dim j As Integer
                                    Dim i As Integer
                                    Dim buf As String
                                    Dim group_no_buf As Integer

                                    ' Both slots are emptied first, so a count of 0 leaves them
                                    ' empty.
                                    jouhou_grp_data(0) = ""
                                    jouhou_grp_data(1) = ""
                                    j = 0
                                    ' Every entry from 50 on goes to jouhou_grp_data(1), however
                                    ' many there are.
                                    For i = 0 To jouhou_grp_suu - 1
                                        ' Entry i starts at 38 + 4i.
                                        group_no_buf = Val(Mid(Rev_cmd_Data, 38 + j, 4))

                                        If i < 50 Then
                                            If i = 0 Then
                                                jouhou_grp_data(0) = CStr(group_no_buf)
                                            Else
                                                buf = jouhou_grp_data(0)
                                                jouhou_grp_data(0) = buf & "," & CStr(group_no_buf)
                                            End If
                                        Else
                                            If i = 50 Then
                                                jouhou_grp_data(1) = CStr(group_no_buf)
                                            Else
                                                buf = jouhou_grp_data(1)
                                                jouhou_grp_data(1) = buf & "," & CStr(group_no_buf)
                                            End If
                                        End If

                                        j = j + 4
                                    Next

                                    ' The step advances after both slots are built.
                                    lan_count1 = lan_count1 + 1

                                End If

                                Rev_cmd_Data = ""
                            End If
                        Case Else
                            lan_rqcommand = 0
                    End Select

                ' The voice receive sections set this code after each chunk, and this case clears
                ' it in the same call. Once lan_rqcommand is back to 0, the next chunk can be
                ' read.
                Case "20405"

                    ' In mode 1 nothing is sent; modes 2 and 3 acknowledge the last voice chunk
                    ' with 20405. This command always ends in the same call and waits for no
                    ' reply.
                    If lan_onsei_sel = 1 Then    '送信モード
                    ElseIf lan_onsei_sel = 2 Then    '受信モード
                        ' Modes 2 and 3 send the same acknowledgment.
                        Call lan_sousin_cmd("20405", 0)
                    ElseIf lan_onsei_sel = 3 Then    '受信モード 録音無し
                        Call lan_sousin_cmd("20405", 0)
                    End If

                    ' lan_count1 is not changed here, and the reset block below sets it to 0
                    ' anyway.
                    lan_rqcommand = 0

                ' 99999 is a bare exchange with the usual re-arm rule.
                Case "99999"
                    Select Case lan_count1
                        Case 0
                            ' The request is a plain send with the usual 0 argument.
                            lan_sousin_cmd("99999", 0)

                            lan_count1 = lan_count1 + 1
                        Case 1
                            If lan_timer1 = 0 Then
                                If shori_chuu_flg Then
                                    lan_timer1 = 60
                                    Exit Select
                                Else
                                    lan_result = 255
                                    lan_count1 = 255
                                End If

                                Exit Select
                            End If

                            If Rev_cmd_Data = "" Then
                                Exit Select
                            End If

                            If "99999" = Mid(Rev_cmd_Data, 25, 5) Then
                                lan_result = Val(Mid(Rev_cmd_Data, 30, 4))

                                If lan_result = 1 Then
                                    shori_chuu_flg = 1

                                ElseIf lan_result Then
                                    '失敗
                                    lan_count1 = 255
                                Else
                                    lan_count1 = lan_count1 + 1
                                End If

                                Rev_cmd_Data = ""
                            End If

                        Case Else
                            lan_rqcommand = 0
                    End Select

                Case "90000"
                    ' 90000 ends at once and discards any pending reply.
                    lan_rqcommand = 0
                    Rev_cmd_Data = ""

                ' 88888 does nothing and leaves lan_rqcommand set, so the machine stays on it
                ' until other code changes it.
                Case "88888"

                ' Unknown commands are dropped together with any pending reply.
                Case Else
                    lan_rqcommand = 0
                    Rev_cmd_Data = ""
            End Select

        End If

        ' With no command active, a stale reply is discarded and the step and timer go back to 0,
        ' so the next command starts cleanly at step 0.
        If lan_rqcommand = 0 Then
            Rev_cmd_Data = ""
            ' Most exchanges treat lan_timer1 = 0 in their wait step as a timeout. Within this
            ' routine, the only nonzero value ever written to lan_timer1 is the 60 of the re-arm
            ' branches.
            lan_count1 = 0
            lan_timer1 = 0
        End If

        'データ受信
        Try
            ' A new reply is read only after the previous one has been consumed, because
            ' Rev_cmd_Data must be empty first. Read errors are swallowed, and the read is tried
            ' again on the next call.
            If Not IsNothing(NStream1) Then
                ' Receive is called only when the stream reports bytes waiting.
                If NStream1.Available > 0 Then
                    ' A reply that arrives while Rev_cmd_Data is still full stays in the stream
                    ' until a later call.
                    If Rev_cmd_Data = "" Then Rev_cmd_Data = Receive(0)
                End If
            End If
        Catch ex As Exception

        End Try

        'ars受信
        Try
            If Not IsNothing(NStream2) Then
                ' Device messages are read only while Rev_Ars_Data is empty.
                If NStream2.Available > 0 Then
                    ' Unsolicited device messages arrive on the second stream and are queued
                    ' below, at most one per call.
                    If Rev_Ars_Data = "" Then Rev_Ars_Data = Receive(1)
                End If
            End If
        Catch ex As Exception

        End Try

        '受信したデータを記録
        If Rev_Ars_Data <> "" Then
            ' ReceivedData is a ring with indexes 0 to 1000, so 1001 entries; the write index
            ' wraps to 0 after 1000.
            ReceivedData(lan_c_wr_p) = Rev_Ars_Data
            ' At 999 the write index moves to 1000. At 1000 it wraps to 0.
            If lan_c_wr_p < 1000 Then
                lan_c_wr_p = lan_c_wr_p + 1
            Else
                lan_c_wr_p = 0
            End If
            ' Clearing Rev_Ars_Data lets the next device message be read on the following call.
            Rev_Ars_Data = ""
        End If

        'データ動作の処理
        If lan_c_wr_p <> lan_c_rd_p Then
            ' A queued message is copied into jusin_data on one call and handled from the next
            ' call on. lan_rqjusin stays 1 until its handler releases the entry.
            If lan_rqjusin = 0 Then
                ' jusin_data holds a copy of the entry. The slot in the ring is not cleared; the
                ' read index simply moves past it.
                jusin_data = ReceivedData(lan_c_rd_p)
                ' lan_count2 is 0 at this point, because it is reset whenever the read index moves
                ' and whenever the queue is empty.
                lan_rqjusin = 1
            Else

                ' Same layout as replies: command number at 25–29, payload from 30.
                Select Case Mid(jusin_data, 25, 5)

                    Case "10101"  '停電
                        Select Case lan_count2
                            ' One-step handler: the next call reaches Case Else and releases the
                            ' entry. 10101 gets no acknowledgment.
                            Case 0

                                ' 10101 carries a result code at 30 to 33, and its only effect is
                                ' on lan_ars_log: 99 for a nonzero code, 1 for zero.
                                lan_result2 = Val(Mid(jusin_data, 30, 4))

                                If lan_result2 Then
                                    lan_ars_log = 99
                                Else
                                    lan_ars_log = 1
                                End If
                                ' Moving to step 1 lets the next call reach Case Else and release
                                ' the entry.
                                lan_count2 = lan_count2 + 1

                            Case Else
                                lan_rqjusin = 0
                        End Select

                    ' 40201 is handled and acknowledged in a single call, with no lan_count2
                    ' steps.
                    Case "40201"  '電話回線通知
                        Dim number2 As String
                        ' The number field is trimmed, so a field made only of spaces counts as
                        ' blank.
                        number2 = Trim(Mid(jusin_data, 30, 9))

                        ' A blank number at 30–38 stores nothing, but the message is still
                        ' acknowledged below.
                        If number2 <> "" Then
                            ' tsuuchi_kensuu is not changed in this routine, so its value at the
                            ' time of the message decides kojin_no_.
                            tsuuchi_buf(tsuuchi_buffer_write).kojin_no_ = tsuuchi_kensuu + 1
                            ' kanri_no_ stores the trimmed number.
                            tsuuchi_buf(tsuuchi_buffer_write).kanri_no_ = number2

                            ' The channel digit at 39 chooses the fields: 5 and 6 carry mail
                            ' fields, any other value carries telephone fields. The unused half of
                            ' the record is blanked, so nothing carries over from the entry last
                            ' written at this index.
                            If Val(Mid(jusin_data, 39, 1)) <> 5 And Val(Mid(jusin_data, 39, 1)) <> 6 Then
                                ' Telephone number at 40 to 59, result at 188 and 189, retries at
                                ' 190 and 191, and times at 192 to 201 and 212 to 215.
                                tsuuchi_buf(tsuuchi_buffer_write).tel_ = Trim(Mid(jusin_data, 40, 20))
                                ' The channel digit itself is stored in both branches.
                                tsuuchi_buf(tsuuchi_buffer_write).tel1_numb_ = Val(Mid(jusin_data, 39, 1))
                                ' The result is two hex digits read with the &h prefix, so "1A"
                                ' gives 26.
                                tsuuchi_buf(tsuuchi_buffer_write).tel_result_ = Val("&h" & Mid(jusin_data, 188, 2))
                                tsuuchi_buf(tsuuchi_buffer_write).tel_t_jikoku_ = Trim(Mid(jusin_data, 192, 10))
                                tsuuchi_buf(tsuuchi_buffer_write).tel_y_jikoku_ = Trim(Mid(jusin_data, 212, 4))
                                tsuuchi_buf(tsuuchi_buffer_write).tel_retrysuu_ = Val(Mid(jusin_data, 190, 2))

                                tsuuchi_buf(tsuuchi_buffer_write).mail_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).mail1_s_jikoku_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).mail_j_jikoku_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).mail_result_ = 0
                                tsuuchi_buf(tsuuchi_buffer_write).mail_retrysuu_ = 0
                                tsuuchi_buf(tsuuchi_buffer_write).mail_y_jikoku_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).mail_naiyou_ = ""

                            Else
                                tsuuchi_buf(tsuuchi_buffer_write).tel_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).tel1_numb_ = Val(Mid(jusin_data, 39, 1))
                                tsuuchi_buf(tsuuchi_buffer_write).tel_result_ = 0
                                tsuuchi_buf(tsuuchi_buffer_write).tel_t_jikoku_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).tel_y_jikoku_ = ""
                                tsuuchi_buf(tsuuchi_buffer_write).tel_retrysuu_ = 0

                                ' The mail address is at 60 to 187, 128 characters. This branch
                                ' also reads a second time field at 202 to 211.
                                tsuuchi_buf(tsuuchi_buffer_write).mail_ = Trim(Mid(jusin_data, 60, 128))
                                tsuuchi_buf(tsuuchi_buffer_write).mail_result_ = Val("&h" & Mid(jusin_data, 188, 2))
                                tsuuchi_buf(tsuuchi_buffer_write).mail_retrysuu_ = Val(Mid(jusin_data, 190, 2))
                                tsuuchi_buf(tsuuchi_buffer_write).mail1_s_jikoku_ = Trim(Mid(jusin_data, 192, 10))
                                tsuuchi_buf(tsuuchi_buffer_write).mail_j_jikoku_ = Trim(Mid(jusin_data, 202, 10))
                                tsuuchi_buf(tsuuchi_buffer_write).mail_y_jikoku_ = Trim(Mid(jusin_data, 212, 4))
                                Dim len1 As Integer = jusin_data.Length
                                ' This takes Length − 222 characters starting at position 222; a
                                ' 230-character message gives positions 222–229.
                                tsuuchi_buf(tsuuchi_buffer_write).mail_naiyou_ = Trim(Mid(jusin_data, 222, len1 - 222))
                            End If
                            ' The group at 216 to 219 and the one-touch number at 220 and 221 are
                            ' stored for both channel types.
                            tsuuchi_buf(tsuuchi_buffer_write).group_ = Val(Mid(jusin_data, 216, 4))
                            tsuuchi_buf(tsuuchi_buffer_write).one_tch_ = Val(Mid(jusin_data, 220, 2))

                            ' tsuuchi_buf is a ring with indexes 0 to 3000 and wraps to 0 after
                            ' 3000.
                            If tsuuchi_buffer_write < 3000 Then
                                tsuuchi_buffer_write = tsuuchi_buffer_write + 1
                            Else
                                tsuuchi_buffer_write = 0
                            End If
                        End If

                        ' lan_count2 must be nonzero for the release test below to move the read
                        ' index. Without this increment, the same entry would be loaded and
                        ' handled again on the next call.
                        lan_count2 = lan_count2 + 1
                        ' Handled in a single call: the message is acknowledged and the entry
                        ' released at once.
                        Call lan_ars_sousin_cmd("40201")

                        ' lan_rqjusin 0 releases the entry, so the read index moves later in this
                        ' same call.
                        lan_rqjusin = 0

                    Case "40202"  '通知失敗集計
                        ' Twenty 5-character counts run from 30 to 129. Fields that start with a
                        ' space are stored as empty, so a blank count stays distinct from "0".
                        tsuuchi_shuukei_dsp(0, 0, 0) = Mid(jusin_data, 30, 5)
                        tsuuchi_shuukei_dsp(0, 0, 1) = Mid(jusin_data, 35, 5)
                        tsuuchi_shuukei_dsp(0, 0, 2) = Mid(jusin_data, 40, 5)
                        tsuuchi_shuukei_dsp(0, 0, 3) = Mid(jusin_data, 45, 5)
                        tsuuchi_shuukei_dsp(0, 0, 4) = Mid(jusin_data, 50, 5)
                        tsuuchi_shuukei_dsp(0, 0, 5) = Mid(jusin_data, 55, 5)
                        ' Counts 6, 7, 11 and 14 to 19 are blanked when their first character is a
                        ' space. Counts 0 to 5, 8 to 10, 12 and 13 are copied as they are, spaces
                        ' included.
                        If Mid(jusin_data, 60, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 6) = Mid(jusin_data, 60, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 6) = ""
                        End If
                        If Mid(jusin_data, 65, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 7) = Mid(jusin_data, 65, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 7) = ""
                        End If
                        tsuuchi_shuukei_dsp(0, 0, 8) = Mid(jusin_data, 70, 5)
                        tsuuchi_shuukei_dsp(0, 0, 9) = Mid(jusin_data, 75, 5)
                        tsuuchi_shuukei_dsp(0, 0, 10) = Mid(jusin_data, 80, 5)
                        If Mid(jusin_data, 85, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 11) = Mid(jusin_data, 85, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 11) = ""
                        End If
                        tsuuchi_shuukei_dsp(0, 0, 12) = Mid(jusin_data, 90, 5)
                        tsuuchi_shuukei_dsp(0, 0, 13) = Mid(jusin_data, 95, 5)
                        If Mid(jusin_data, 100, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 14) = Mid(jusin_data, 100, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 14) = ""
                        End If
                        If Mid(jusin_data, 105, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 15) = Mid(jusin_data, 105, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 15) = ""
                        End If
                        If Mid(jusin_data, 110, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 16) = Mid(jusin_data, 110, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 16) = ""
                        End If
                        If Mid(jusin_data, 115, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 17) = Mid(jusin_data, 115, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 17) = ""
                        End If
                        If Mid(jusin_data, 120, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 18) = Mid(jusin_data, 120, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 18) = ""
                        End If
                        If Mid(jusin_data, 125, 1) <> " " Then
                            tsuuchi_shuukei_dsp(0, 0, 19) = Mid(jusin_data, 125, 5)
                        Else
                            tsuuchi_shuukei_dsp(0, 0, 19) = ""
                        End If

                        ' The next eight counts, at 130–169, fill indexes 0, 2, 1, 3, 4, 5, 6, 7
                        ' in that order; indexes 1 and 2 are swapped relative to position.
                        If Mid(jusin_data, 130, 1) <> " " Then
                            ' All eight counts in this block use the blank check.
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 0) = Mid(jusin_data, 130, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 0) = ""
                        End If
                        If Mid(jusin_data, 135, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 2) = Mid(jusin_data, 135, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 2) = ""
                        End If
                        If Mid(jusin_data, 140, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 1) = Mid(jusin_data, 140, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 1) = ""
                        End If
                        If Mid(jusin_data, 145, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 3) = Mid(jusin_data, 145, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 3) = ""
                        End If
                        If Mid(jusin_data, 150, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 4) = Mid(jusin_data, 150, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 4) = ""
                        End If
                        If Mid(jusin_data, 155, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 5) = Mid(jusin_data, 155, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 5) = ""
                        End If
                        If Mid(jusin_data, 160, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 6) = Mid(jusin_data, 160, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 6) = ""
                        End If
                        If Mid(jusin_data, 165, 1) <> " " Then
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 7) = Mid(jusin_data, 165, 5)
                        Else
                            tsuuchi_mikakunin_shuukei_dsp(0, 0, 7) = ""
                        End If
                        ' A second block at 170–209 appears only in longer messages. A shorter
                        ' message empties all eight entries, so no earlier values remain.
                        If jusin_data.Length > 170 Then
                            ' A 171-character message gives a two-character field at 170. Mid
                            ' returns empty strings for the positions after it, which differ from
                            ' " " and so are stored as empty.
                            If Mid(jusin_data, 170, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 0) = Mid(jusin_data, 170, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 0) = ""
                            End If
                            If Mid(jusin_data, 175, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 2) = Mid(jusin_data, 175, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 2) = ""
                            End If
                            If Mid(jusin_data, 180, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 1) = Mid(jusin_data, 180, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 1) = ""
                            End If
                            If Mid(jusin_data, 185, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 3) = Mid(jusin_data, 185, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 3) = ""
                            End If
                            If Mid(jusin_data, 190, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 4) = Mid(jusin_data, 190, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 4) = ""
                            End If
                            If Mid(jusin_data, 195, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 5) = Mid(jusin_data, 195, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 5) = ""
                            End If
                            If Mid(jusin_data, 200, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 6) = Mid(jusin_data, 200, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 6) = ""
                            End If
                            If Mid(jusin_data, 205, 1) <> " " Then
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 7) = Mid(jusin_data, 205, 5)
                            Else
                                tsuuchi_mikakunin_shuukei_dsp(1, 0, 7) = ""
                            End If
                        Else

                            ' All eight entries are cleared when the second block is absent.
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 0) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 1) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 2) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 3) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 4) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 5) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 6) = ""
                            tsuuchi_mikakunin_shuukei_dsp(1, 0, 7) = ""
                        End If

                        ' 40202 finishes in a single call.
                        lan_count2 = lan_count2 + 1
                        ' The acknowledgment goes out after every field has been stored.
                        Call lan_ars_sousin_cmd("40202")
                        ' The entry is released in the same call.
                        lan_rqjusin = 0

                    Case "30804"
                        ' 30804 is handled in one call: the table is filled, filtered by the
                        ' number at 30 to 38, cleared, and the message acknowledged.
                        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"

                        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

                        Dim search_no As String
                        ' The nine characters are used untrimmed, so any padding spaces are part
                        ' of the value compared.
                        search_no = Mid(jusin_data, 30, 9)
                        ' Single quotes are doubled so the number stays inside the quoted filter
                        ' literal.
                        f2.個人情報DataSet.個人情報.Select("管理番号 = '" & search_no.Replace("'", "''") & "'")
                        ' The DataSet is cleared before the connection is closed.
                        f2.個人情報DataSet.Clear()
                        f2.OleDbConnection1.Close()

                        lan_count2 = lan_count2 + 1
                        ' The acknowledgment goes out after the database work.
                        Call lan_ars_sousin_cmd("30804")

                        lan_rqjusin = 0

                    Case "40300"  '回線状態集中表示

                        Dim giofn As Integer
                        ' The line number at 30–31 counts from 1. A value of 0, or one past the
                        ' end of any of these arrays, leaves everything unchanged, but the message
                        ' is still acknowledged.
                        giofn = Val(Mid(jusin_data, 30, 2))
                        ' Each array is checked separately, so the number must fit the shortest of
                        ' the seven. A line number of 3 writes index 2 in every array.
                        If giofn > 0 AndAlso giofn <= kaisen_joutai.Length AndAlso giofn <= kaisen_sirialno.Length AndAlso giofn <= kaisen_shubetsu.Length AndAlso giofn <= kaisen_oneno.Length AndAlso giofn <= kaisen_grpno.Length AndAlso giofn <= kaisen_tsuuchsuu.Length AndAlso giofn <= kaisen_result.Length Then
                            ' Fields: type at 32, state at 33, serial at 34 to 38, group at 39 to
                            ' 42, one-touch number at 43 and 44, and count at 45 and 46.
                            kaisen_joutai(giofn - 1) = Val(Mid(jusin_data, 33, 1))
                            kaisen_sirialno(giofn - 1) = Val(Mid(jusin_data, 34, 5))
                            kaisen_shubetsu(giofn - 1) = Val(Mid(jusin_data, 32, 1))
                            kaisen_oneno(giofn - 1) = Val(Mid(jusin_data, 43, 2))
                            If kaisen_oneno(giofn - 1) = 0 And kaisen_joutai(giofn - 1) = 3 Then  'ワンタッチ準備中
                            End If
                            kaisen_grpno(giofn - 1) = Val(Mid(jusin_data, 39, 4))
                            kaisen_tsuuchsuu(giofn - 1) = Val(Mid(jusin_data, 45, 2))
                            ' kaisen_result is set to 1 for each accepted update.
                            kaisen_result(giofn - 1) = 1
                            ' Counts each line update that was accepted.
                            tsuuchi_kaisen_Pk_wr += 1
                        End If

                        ' The entry is released whether the line number was accepted or not.
                        lan_count2 = lan_count2 + 1
                        ' The acknowledgment goes out in the same call.
                        Call lan_ars_sousin_cmd("40300")

                        lan_rqjusin = 0

                    Case "30902"

                        Select Case lan_count2
                            ' Two-step pattern: step 0 does the work, step 1 acknowledges, and the
                            ' next call releases the entry. For 30902, step 0 does nothing more
                            ' than advance.
                            Case 0

                                lan_count2 = lan_count2 + 1
                            Case 1
                                ' The acknowledgment goes out on the second call for this entry,
                                ' and the entry is released on the third.
                                Call lan_ars_sousin_cmd("30902")

                                lan_count2 = lan_count2 + 1
                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "30703"
                        Select Case lan_count2
                            Case 0

                                ' The device's 30703 is answered by sending 30703 through
                                ' lan_sousin_cmd with 1 as the second argument. tsuchi_end is
                                ' reset, which lets the 40501 handler set one_tuika_rq again.
                                Call lan_sousin_cmd("30703", 1)

                                lan_count2 = lan_count2 + 1
                                tsuchi_end = 0
                            Case 1
                                ' This acknowledges the device message. It is a separate send from
                                ' the 30703 sent in step 0.
                                Call lan_ars_sousin_cmd("30703")

                                lan_count2 = lan_count2 + 1
                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "10301"  '状態通知
                        Select Case lan_count2
                            Case 0
                                ' Same state fields as the 10201 reply, moved to 30–31 and 32–33
                                ' because unsolicited payloads start at 30.
                                _joutai = Val(Mid(jusin_data, 30, 2))

                                ' A 32-character message yields only the character at 32 for
                                ' _rnkts_joutai.
                                If jusin_data.Length > 31 Then

                                    _rnkts_joutai = Val(Mid(jusin_data, 32, 2))
                                Else
                                    _rnkts_joutai = 0
                                End If

                                ' The acknowledgment goes out on the next call.
                                lan_count2 = lan_count2 + 1
                            Case 1
                                ' The entry is released on the call after the acknowledgment.
                                Call lan_ars_sousin_cmd("10301")

                                lan_count2 = lan_count2 + 1
                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "20405"
                        Select Case lan_count2
                            Case 0

                                ' Sets the ack flag that step 2 of voice send mode waits for.
                                ' 20405 itself is not acknowledged.
                                lan_jusin_kakunin = 1  '// 20405受信確認フラグ

                                ' The entry is released on the next call.
                                lan_count2 = lan_count2 + 1

                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "20423"

                        Select Case lan_count2

                            Case 0
                                ' lan_jusin_kakunin is set here and also by 20405, 90201 and
                                ' 10302, so any of them lets step 2 of mode 1 move on.
                                lan_jusin_kakunin = 1

                                ' message_end_rq becomes 0xFF only when lan_log, msg_housiki_sel
                                ' and message_mode = 1 all hold; every other combination gives
                                ' 0x80.
                                If lan_log Then
                                    If msg_housiki_sel Then
                                        If message_mode = 1 Then
                                            ' 0xFF is chosen only when all three conditions hold.
                                            message_end_rq = &HFF
                                        Else
                                            message_end_rq = &H80

                                        End If
                                    Else
                                        message_end_rq = &H80

                                    End If
                                Else
                                    message_end_rq = &H80  '停電メッセージ 128
                                End If

                                ' The acknowledgment goes out on the next call.
                                lan_count2 = lan_count2 + 1

                            Case 1
                                ' The entry is released on the call after the acknowledgment.
                                Call lan_ars_sousin_cmd("20423")
                                lan_count2 = lan_count2 + 1

                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "90201"
                        Select Case lan_count2

                            Case 0
                                ' The ack flag is set here as well, as in 20423.
                                lan_jusin_kakunin = 1

                                ' 90201 always sets 0xFF.
                                message_end_rq = &HFF

                                lan_count2 = lan_count2 + 1

                            Case 1
                                ' The entry is released on the call after the acknowledgment.
                                Call lan_ars_sousin_cmd("90201")

                                lan_count2 = lan_count2 + 1

                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "40501"
                        Select Case lan_count2

                            Case 0

                                Dim k, j As Integer
                                Dim buf As String
                                Dim i1 As Integer
                                Dim one_set_buf As Integer
                                ' The count is at 30 and 31, and the entries start at 32, two
                                ' characters each.
                                j = Val(Mid(jusin_data, 30, 2))

                                ' one_set_suu keeps the count as received.
                                one_set_suu = j

                                'ﾜﾝﾀｯﾁ設定表示
                                one_tuika_data(0) = ""
                                one_tuika_data(1) = ""
                                i1 = 0
                                ' Same 2-character layout as the 40503 reply, starting at 32, with
                                ' 50 entries per slot.
                                For k = 0 To j - 1
                                    one_set_buf = Val(Mid(jusin_data, 32 + i1, 2))
                                    If k < 50 Then
                                        If k = 0 Then
                                            one_tuika_data(0) = CStr(one_set_buf)
                                        Else
                                            buf = one_tuika_data(0)
                                            one_tuika_data(0) = buf & "," & CStr(one_set_buf)
                                        End If
                                    Else
                                        If k = 50 Then
                                            one_tuika_data(1) = CStr(one_set_buf)
                                        Else
                                            buf = one_tuika_data(1)
                                            one_tuika_data(1) = buf & "," & CStr(one_set_buf)
                                        End If
                                    End If
                                    i1 = i1 + 2
                                Next

                                ' Errors from the display refresh are ignored, so the message is
                                ' still acknowledged.
                                Try
                                    ' The display refresh is called after both slots are filled.
                                    fform51.tsuuchi_settei_dsp_set()
                                Catch ex As Exception

                                End Try
                                lan_count2 = lan_count2 + 1

                            Case 1

                                ' The acknowledgment is held back while one_tuika_rq is set and
                                ' goes out only after other code clears it.
                                If one_tuika_rq Then
                                Else
                                    ' While step 1 holds, the entry stays in place, so every
                                    ' message queued behind it waits too.
                                    lan_count2 = lan_count2 + 1
                                End If

                            Case 2
                                ' The acknowledgment goes out only after one_tuika_rq has been
                                ' cleared.
                                Call lan_ars_sousin_cmd("40501")

                                ' After the acknowledgment, one_tuika_rq is set again unless
                                ' tsuchi_end is nonzero.
                                If tsuchi_end = 0 Then
                                    ' With one_tuika_rq set again, the next 40501 waits in step 1
                                    ' until it is cleared.
                                    one_tuika_rq = 1
                                End If

                                ' The entry is released on the next call.
                                lan_count2 = lan_count2 + 1

                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "40502"
                        Select Case lan_count2

                            Case 0
                                Dim j As Integer
                                Dim i As Integer
                                Dim one_no_buf As Integer

                                ' The count is at 30 to 33.
                                j = Val(Mid(jusin_data, 30, 4))

                                'ﾜﾝﾀｯﾁ通知番号
                                For i = 0 To j - 1
                                    one_no_buf = Val(Mid(jusin_data, 34 + i, 4))
                                    If i < 50 Then

                                        If i Then
                                        Else
                                        End If
                                    Else
                                    End If
                                Next

                                ' The handler sets one_tuika_rq on step 0, and step 1
                                ' acknowledges.
                                lan_count2 = lan_count2 + 1
                                one_tuika_rq = 1
                            Case 1
                                ' The entry is released on the call after the acknowledgment.
                                Call lan_ars_sousin_cmd("40502")

                                lan_count2 = lan_count2 + 1

                            Case Else
                                lan_rqjusin = 0
                        End Select

                    Case "10302"
                        Select Case lan_count2

                            Case 0
                                lan_jusin_kakunin = 1
                                ' Sets lan_kousin_rq to 55 along with the ack flag. 10302 gets no
                                ' acknowledgment.
                                lan_kousin_rq = 55

                                ' The entry is released on the next call.
                                lan_count2 = lan_count2 + 1
                            Case Else
                                lan_rqjusin = 0

                        End Select

                    ' An unknown message gets lan_count2 set to 1, so the release test below drops
                    ' it on this same call.
                    Case Else  '不明なコマンド

                        lan_rqjusin = 0
                        ' lan_count2 1 together with lan_rqjusin 0 meets the release test.
                        lan_count2 = 1
                End Select

                ' The read index moves only after a handler has run at least one step and has
                ' released the entry. It wraps after 1000, the same way as the write index.
                If lan_count2 <> 0 And lan_rqjusin = 0 Then

                    ' The read index wraps after 1000, the same way as the write index.
                    If lan_c_rd_p < 1000 Then
                        lan_c_rd_p = lan_c_rd_p + 1
                    Else
                        lan_c_rd_p = 0
                    End If

                    ' lan_count2 and lan_timer2 go back to 0 so that the next entry's handler
                    ' starts at step 0.
                    lan_count2 = 0
                    lan_timer2 = 0

                End If

            End If
        Else
            ' With nothing queued, the handler step stays at 0.
            lan_count2 = 0
        End If

        ' Mode 1 sends the bytes in bytBuff from lan_rd_p up to lan_wr_p, chunk by chunk. lan_wr_p
        ' is not advanced anywhere in mode 1 in this routine.
        If lan_onsei_sel = 1 Then    '送信モード
            Select Case lan_count3
                Case 0
                    ' A full 4096-byte chunk is sent only while strictly more than 4096 bytes are
                    ' pending; exactly 4096 waits. With 10000 bytes pending, two chunks go out and
                    ' the last 1808 bytes wait for message_end_rq = 5. Sending is held back while
                    ' lan_kinsi_rq is set or a command is active.
                    If lan_wr_p - lan_rd_p > 4096 Then
                        If lan_kinsi_rq = 0 And lan_rqcommand = 0 Then
                            ' ReDim gives 4096 elements, with indexes 0 to 4095.
                            ReDim bytSend(4095)
                            Array.Copy(bytBuff, lan_rd_p, bytSend, 0, 4096)
                            ' The read pointer moves by the size of the chunk just copied.
                            lan_rd_p = lan_rd_p + 4096

                            ' Step 1 sends the chunk on the next call.
                            lan_count3 = 1
                        End If

                    ElseIf message_end_rq = 5 Then
                        ' With message_end_rq at 5 and nothing left to send, the step goes to 3 to
                        ' end the message.
                        If lan_wr_p - lan_rd_p > 0 Then
                            If lan_kinsi_rq = 0 And lan_rqcommand = 0 Then
                                ' The last chunk is exactly the remainder, so 1808 pending bytes
                                ' give a bytSend of 1808 bytes.
                                ReDim bytSend(lan_wr_p - lan_rd_p - 1)
                                Array.Copy(bytBuff, lan_rd_p, bytSend, 0, lan_wr_p - lan_rd_p)
                                ' lan_rd_p then equals lan_wr_p, so the next pass finds nothing
                                ' pending.
                                lan_rd_p = lan_rd_p + (lan_wr_p - lan_rd_p)

                                lan_count3 = 1
                            End If

                        Else
                            ' Step 3 queues 20423 once the command machine is idle.
                            lan_count3 = 3
                        End If
                    End If
                Case 1
                    ' The ack flag is cleared before sending, so step 2 only sees an
                    ' acknowledgment that arrived after this chunk.
                    lan_jusin_kakunin = 0

                    Call onseiSend()

                    lan_timer3 = 60
                    ' Step 2 waits for the acknowledgment.
                    lan_count3 = 2
                Case 2
                    ' The next chunk waits for the device's 20405 acknowledgment. It goes on
                    ' without one once message_end_rq is 5. lan_timer3 is armed in step 1 but is
                    ' not checked here.
                    If lan_jusin_kakunin Then

                        lan_count3 = 0
                    Else
                        If message_end_rq = 5 Then

                            lan_count3 = 0
                        End If
                    End If
                Case 3
                    ' 20423 is queued through the main command machine, and only when that machine
                    ' is idle.
                    If lan_rqcommand = 0 Then
                        ' The voice section writes the code as a string. The main machine's Select
                        ' picks it up on the next call, because it runs before this section.
                        lan_rqcommand = "20423"

                        lan_count3 = 4
                    End If
                Case 4
                    ' After that command has ended, its lan_result picks the end request: 240 on
                    ' failure, 0xFF on success. Mode 1 then ends.
                    If lan_rqcommand = 0 Then
                        ' A timeout in 20423 leaves 255 and a failed reply leaves its code, and
                        ' both count as nonzero here.
                        If lan_result Then
                            message_end_rq = 240  '停電メッセージ 240
                        Else
                            message_end_rq = &HFF
                        End If
                        ' Mode 0 stops the send section.
                        lan_onsei_sel = 0
                        ' lan_count3 0 is ready for the next 20421.
                        lan_count3 = 0
                    End If

            End Select

        ElseIf lan_onsei_sel = 2 Then    '受信モード
            ' Receive only while no command runs, so the 20405 acknowledgment for the previous
            ' chunk goes out first.
            If lan_rqcommand = 0 Then
                'データ受信
                Try
                    If Not IsNothing(NStream3) Then
                        If NStream3.Available > 0 Then
                            ' The decode below reads bytBuff2. Rev_Onsei_Data only signals that a
                            ' chunk has arrived.
                            If Rev_Onsei_Data = "" Then Rev_Onsei_Data = onsei_Receive()
                        End If
                    End If
                Catch ex As Exception

                End Try

                Dim p, i As Integer
                Dim temp2 As Short
                Dim length As Integer

                ' Each μ-law byte becomes a 16-bit linear sample, so a chunk doubles in size: 4096
                ' received bytes add 8192 bytes to the page.
                length = bytBuff2.Length * 2

                ' A page holds 1024000 bytes. When a page is full, recording moves to the other
                ' page only after buff_pagehenkou_rq is set. Until then the routine returns early,
                ' and the pending chunk waits in place.
                If lan_wr_p >= 1024000 Then
                    If buff_pagehenkou_rq Then

                        ' Recording restarts at offset 0 of the other page.
                        lan_wr_p = 0
                        buff_pagehenkou_rq = 0
                        ' msg_count_dt is reset together with the page change.
                        msg_count_dt = 0

                        ' Pages alternate between bytBuff and bytBuff1. The page being switched to
                        ' is reset to two elements, so it is allocated fresh.
                        If buff_page = 0 Then
                            ' Page 0 becomes page 1.
                            ReDim bytBuff1(1)
                            buff_page = 1
                        Else
                            ' Page 1 becomes page 0.
                            ReDim bytBuff(1)
                            buff_page = 0
                        End If

                    Else
                        ' This block is the last part of the routine, so Exit Sub skips only the
                        ' decoding.
                        Exit Sub
                    End If
                End If

                'デコード
                If Rev_Onsei_Data <> "" Then
                    ' While msg_lan_kinsi_rq is nonzero, the chunk stays in bytBuff2 and
                    ' Rev_Onsei_Data stays set, so no new chunk is read either.
                    If msg_lan_kinsi_rq = 0 Then
                        ' msg_lan_kinsi_rq1 stays at 2 only while this chunk is decoded and is set
                        ' back to 0 at the end.
                        msg_lan_kinsi_rq1 = 2
                        If buff_page = 0 Then
                            Try
                                ' Length 2 marks an empty page. The first chunk allocates a new
                                ' buffer, and later chunks grow it with Preserve so earlier
                                ' samples are kept.
                                If bytBuff.Length = 2 Then
                                    ' After these three lines bytBuff is a zeroed array exactly
                                    ' one decoded chunk long.
                                    ReDim bytBuff(length - 1)
                                    Array.Clear(bytBuff, 0, length - 1)
                                    ReDim bytBuff(length - 1)
                                Else
                                    ' A page of 8192 bytes grows to 16384 after a second 4096-byte
                                    ' chunk.
                                    ReDim Preserve bytBuff(bytBuff.Length + length - 1)
                                End If

                            Catch ex As Exception
                                ' If growing fails, the page is replaced by a fresh array one
                                ' chunk long.
                                ReDim bytBuff(length - 1)
                            End Try

                            ' p is the offset within this chunk, so the sample for input byte i
                            ' lands at lan_wr_p + 2i.
                            p = 0

                            For i = 0 To bytBuff2.Length - 1
                                ' ulaw2linear maps each byte to a 16-bit Short.
                                temp2 = ulaw2linear(bytBuff2(i))

                                ' The samples are written in little-endian order, so a sample of
                                ' −2 is stored as 254 followed by 255.
                                bytBuff(lan_wr_p + p) = CByte(temp2 And &HFF)
                                bytBuff(lan_wr_p + p + 1) = CByte((temp2 >> 8) And &HFF)

                                p = p + 2
                            Next
                        Else

                            Try
                                ' Same allocation and decoding as above, for the second page.
                                If bytBuff1.Length = 2 Then
                                    ReDim bytBuff1(length - 1)
                                    Array.Clear(bytBuff1, 0, length - 1)
                                    ReDim bytBuff1(length - 1)
                                Else
                                    ReDim Preserve bytBuff1(bytBuff1.Length + length - 1)
                                End If
                            Catch ex As Exception
                                ReDim bytBuff1(length - 1)
                            End Try

                            p = 0

                            For i = 0 To bytBuff2.Length - 1
                                temp2 = ulaw2linear(bytBuff2(i))

                                ' Same little-endian order as on page 0.
                                bytBuff1(lan_wr_p + p) = CByte(temp2 And &HFF)
                                bytBuff1(lan_wr_p + p + 1) = CByte((temp2 >> 8) And &HFF)

                                p = p + 2
                            Next
                        End If

                        ' The write position moves by the decoded size. The 20405 that
                        ' acknowledges the chunk is sent by the command machine on a later call.
                        lan_wr_p = lan_wr_p + length
                        lan_rqcommand = "20405"
                        msg_lan_kinsi_rq1 = 0
                        ' Clearing Rev_Onsei_Data lets the next chunk be read once 20405 has gone
                        ' out.
                        Rev_Onsei_Data = ""
                    End If
                Else
                    If lan_wr_p <> 0 And message_end_rq = &H80 Then
                    End If
                End If

            End If

        ElseIf lan_onsei_sel = 3 Then    '受信モード 録音無し
            'データ受信
            Try
                ' Unlike mode 2, mode 3 reads NStream3 even while a command is active. The chunk
                ' then waits until playback is allowed.
                If Not IsNothing(NStream3) Then
                    If NStream3.Available > 0 Then
                        If Rev_Onsei_Data = "" Then Rev_Onsei_Data = onsei_Receive()
                    End If
                End If
            Catch ex As Exception

            End Try

            If Rev_Onsei_Data <> "" Then

                ' Mode 3 plays chunks without keeping them. It waits while a command runs or
                ' tsuuchi_kaisen_onoff is nonzero.
                If lan_rqcommand = 0 And tsuuchi_kaisen_onoff = 0 Then
                    msg_lan_kinsi_rq1 = 2
                    ' A chunk of exactly 4096 bytes passes straight through.
                    If bytBuff2.Length <> 4096 Then
                        ' Short chunks are padded to 4096 bytes with 255; longer chunks are passed
                        ' on unchanged.
                        If bytBuff2.Length < 4096 Then  '半端な場合 4096バイトに満たない場合サイレンス(255)をつめてデータを4096バイトにする
                            Dim data_cnt As Integer = bytBuff2.Length
                            ' ReDim Preserve keeps the received bytes and extends the array to
                            ' 4096.
                            ReDim Preserve bytBuff2(4095)
                            Dim i As Integer
                            ' 1000 received bytes are followed by 3096 bytes of 255.
                            For i = 0 To 4096 - data_cnt - 1
                                bytBuff2(data_cnt + i) = CByte(255)
                            Next
                        End If
                    End If

                    ' SetData gets the padded chunk. Nothing is written to bytBuff or bytBuff1 in
                    ' mode 3.
                    SetData(bytBuff2)

                    ' Exit Sub ends the call here, and the 20405 acknowledgment goes out on the
                    ' next call.
                    lan_rqcommand = "20405"
                    ' Clearing Rev_Onsei_Data lets the next chunk be read.
                    Rev_Onsei_Data = ""
                    msg_lan_kinsi_rq1 = 0
                    '// ベル  1024000 / 4096 = 250回
                    Exit Sub
                End If

            End If

        Else
            ' Outside the voice modes, lan_timer3 is held at 0.
            lan_timer3 = 0
        End If

    End Sub

End Class
