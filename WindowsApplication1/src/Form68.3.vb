' Builds and sends one LAN command packet, chosen by a five-character packet id. Callers are
' serialized first: a shared lock guards the check-and-set of the dt_kansi_rq flag, and a Finally
' releases the flag. The method then empties the eleven Lan_Sousin_Packet slots and fills some of
' them for the given id. Values come from form state, from the first row of Access tables loaded
' through the f8, f11 and f9 adapters, or from a text file. Only after every slot is set does it
' call MakePacket_Send and Send.
Imports System.IO
Imports System.Text
Imports System.Threading
Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared, so every Form68 instance uses the same lock. While one caller sleeps in the poll
    ''' below, it still holds this lock, so other callers queue on the lock itself.
    ''' </summary>
    Private Shared ReadOnly lan_sousin_lock As New Object()

    ''' <summary>
    ''' Only paket_id_ affects what is built. Unlisted ids fall through the Select without a Case
    ''' Else and are sent with all slots empty.
    ''' </summary>
    Public Sub lan_sousin_cmd(ByVal paket_id_ As String, ByVal strm_no As Integer)
        ' Blocks the calling thread, polling every 100 ms, until no other command holds
        ' dt_kansi_rq. The flag is cleared in the Finally at the end of this method, so a path
        ' that leaves early also releases it.
        SyncLock lan_sousin_lock
            While dt_kansi_rq <> 0
                Thread.Sleep(100)
            End While
            ' The test and the set happen under the same lock, so two callers of this method
            ' cannot both see 0 and both take the flag.
            dt_kansi_rq = 1
        End SyncLock
        ' The Try opens only after the flag is taken, so the Finally never clears a flag this call
        ' does not own.
        Try

        ' All eleven slots are reset so that nothing from the previous command reaches this
        ' packet. Slots an id does not fill stay as empty strings.
        Lan_Sousin_Packet(0) = ""                               '発信パケット
        Lan_Sousin_Packet(1) = ""                               '発信パケット
        Lan_Sousin_Packet(2) = ""                               '発信パケット
        Lan_Sousin_Packet(3) = ""                               '発信パケット
        Lan_Sousin_Packet(4) = ""                               '発信パケット
        Lan_Sousin_Packet(5) = ""                               '発信パケット
        Lan_Sousin_Packet(6) = ""                               '発信パケット
        Lan_Sousin_Packet(7) = ""                               '発信パケット
        Lan_Sousin_Packet(8) = ""                               '発信パケット
        Lan_Sousin_Packet(9) = ""                               '発信パケット
        Lan_Sousin_Packet(10) = ""                               '発信パケット

        Dim wit As String = paket_id_
        Select Case wit
            Case "10102"
                Lan_Sousin_Packet(0) = moji_string_henkan(lan_password, 20, 1)
                Lan_Sousin_Packet(1) = "A"
                Lan_Sousin_Packet(2) = "01"
            ' An empty Case here, and in the other empty Cases below, sends the packet with no
            ' slot filled.
            Case "10103"
            Case "10201"
            Case "10202"
            Case "10203"
            Case "10204"
            Case "10205"
                Dim time_second As Long
                Dim now_time As Date
                now_time = Now
                ' Counts whole seconds from 1970/1/1 to the local Now, with no time-zone
                ' conversion. A moment exactly one day later gives 86400.
                time_second = DateDiff(DateInterval.Second, CDate("1970/1/1"), now_time)
                Lan_Sousin_Packet(0) = moji_string_henkan(time_second.ToString, 10, 1)
            Case "10401"
                Lan_Sousin_Packet(0) = suuji_string_henkan(CStr(sousa_key_menu), 2, 2)
            Case "10402"
            Case "10403"
            Case "88888"
            Case "20101"
            Case "20102"
            Case "20201"
            Case "20202"
            Case "20301"
            Case "20302"
            Case "20411"
            Case "20412"
            ' These four ids share one slot layout. Width 3 is passed here, while 20406 below
            ' passes 2 for the same channel value.
            Case "20431", "20432", "20421", "20422"
                Lan_Sousin_Packet(0) = suuji_string_henkan(lan_ch_no, 3, 2)
            Case "20433"
            Case "20423"
            Case "20405"
            Case "20404"
                Lan_Sousin_Packet(0) = suuji_string_henkan(lan_ch_no, 3, 2)
            Case "20406"
                Lan_Sousin_Packet(0) = suuji_string_henkan(lan_ch_no, 2, 2)
                Lan_Sousin_Packet(1) = moji_string_henkan(message_name, 18, 1)
            Case "20500"
            Case "30101"
                ' Chooses the count to send: ninzu_kensuu only when ninzuu_set_menu is nonzero and
                ' ninzuu_naiyou_menu is 0, otherwise tsuuchi_soukensuu. Ids 30201, 30301,
                ' 30511/30512 and 30513 repeat this same three-way choice.
                If (ninzuu_set_menu = 0) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                Else
                    If (ninzuu_naiyou_menu = 0) Then
                        Lan_Sousin_Packet(0) = suuji_string_henkan(ninzu_kensuu.ToString, 5, 2)
                    Else
                        Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                    End If
                End If
            Case "30102"
                ' The index guard keeps an s_buf_suu at or past the end of str from being read. In
                ' that case a literal zero goes out instead, with as many characters as the width
                ' argument.
                If (s_buf_suu < str.Length) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(str(s_buf_suu), 2, 2)
                Else
                    Lan_Sousin_Packet(0) = "00"
                End If

            Case "30201"
                'マニュアル
                f8.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
                f8.マニュアルAdapter1.Fill(f8.マニュアルDataSet, "マニュアル通知内容")

                If (ninzuu_set_menu = 0) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                Else
                    If (ninzuu_naiyou_menu = 0) Then
                        Lan_Sousin_Packet(0) = suuji_string_henkan(ninzu_kensuu.ToString, 5, 2)
                    Else
                        Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                    End If
                End If

                Dim tuuti_taisyou() As String
                Dim tmp_honnin, tmp_jyouhou As Integer


                ' The field must split on commas into at least three parts, or the reads of index
                ' 1 and 2 throw. With "1,0,1", parts 0 and 2 are nonzero, so slots 1, 2 and 6 come
                ' from the row and slot 5 becomes "000". Val turns any non-numeric part into 0, so
                ' that part counts as off.
                tuuti_taisyou = CStr(f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("通知対象")).Split(","c)
                If (Val(tuuti_taisyou(0)) <> 0) Then
                    ' The column value goes through an implicit Integer conversion, and slot 1 is
                    ' the plain ToString with no width helper. A DBNull here would fail that
                    ' conversion.
                    tmp_honnin = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　本人確認メッセージ")
                    Lan_Sousin_Packet(1) = tmp_honnin.ToString
                    tmp_jyouhou = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　情報メッセージ")
                    Lan_Sousin_Packet(2) = suuji_string_henkan(tmp_jyouhou.ToString, 2, 2)
                Else
                    Lan_Sousin_Packet(1) = "0"
                    Lan_Sousin_Packet(2) = "00"
                End If

                ' Slot 4 is read from the row whenever chakusin_set_menu is nonzero. Slot 3 also
                ' needs c_primsg_set_menu to be nonzero, otherwise it is "0".
                If (chakusin_set_menu <> 0) Then
                    If (c_primsg_set_menu <> 0) Then
                        tmp_honnin = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　本人確認メッセージ")
                        Lan_Sousin_Packet(3) = tmp_honnin.ToString
                    Else
                        Lan_Sousin_Packet(3) = "0"
                    End If

                    tmp_jyouhou = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("着信　情報メッセージ")
                    Lan_Sousin_Packet(4) = suuji_string_henkan(tmp_jyouhou.ToString, 2, 2)
                Else
                    Lan_Sousin_Packet(3) = "0"
                    Lan_Sousin_Packet(4) = "00"
                End If

                ' Same rule as part 0: each enabled target gets its number padded with width 3,
                ' and each disabled one gets the three-character "000".
                If (Val(tuuti_taisyou(1)) <> 0) Then
                    tmp_honnin = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　メール番号")
                    Lan_Sousin_Packet(5) = suuji_string_henkan(tmp_honnin.ToString, 3, 2)
                Else
                    Lan_Sousin_Packet(5) = "000"
                End If
                If (Val(tuuti_taisyou(2)) <> 0) Then
                    tmp_honnin = f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0).Item("発信　ポケベル番号")
                    Lan_Sousin_Packet(6) = suuji_string_henkan(tmp_honnin.ToString, 3, 2)
                Else
                    Lan_Sousin_Packet(6) = "000"
                End If

                ' Clearing the DataSet makes the next Fill into it start from an empty table, so
                ' Rows(0) on the next call holds freshly loaded data, not rows kept from this
                ' call.
                f8.マニュアルDataSet.Clear()
                f8.OleDbConnection1.Close()

            Case "30301"
                f11.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"
                f11.情報別通知Adapter1.Fill(f11.情報別通知DataSet, "情報別通知")

                If (ninzuu_set_menu = 0) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                Else
                    If (ninzuu_naiyou_menu = 0) Then
                        Lan_Sousin_Packet(0) = suuji_string_henkan(ninzu_kensuu.ToString, 5, 2)
                    Else
                        Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                    End If
                End If

                Dim tuuti_taisyou_s As String
                Dim tuuti_taisyou_sa() As String
                Dim tmp_honnin_s, tmp_jyouhou_s As Integer


                ' The same layout and slot rules as 30201, read from a different table. Slots 7 to
                ' 10 are filled in addition.
                tuuti_taisyou_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知対象")
                tuuti_taisyou_sa = tuuti_taisyou_s.Split(","c)
                If (Val(tuuti_taisyou_sa(0)) <> 0) Then
                    tmp_honnin_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("発信　本人確認メッセージ")
                    Lan_Sousin_Packet(1) = tmp_honnin_s.ToString
                    tmp_jyouhou_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("発信　情報メッセージ")
                    Lan_Sousin_Packet(2) = suuji_string_henkan(tmp_jyouhou_s.ToString, 2, 2)
                Else
                    Lan_Sousin_Packet(1) = "0"
                    Lan_Sousin_Packet(2) = "00"
                End If

                If (chakusin_set_menu <> 0) Then
                    If (c_primsg_set_menu <> 0) Then
                        tmp_honnin_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("着信　本人確認メッセージ")
                        Lan_Sousin_Packet(3) = tmp_honnin_s.ToString
                    Else
                        Lan_Sousin_Packet(3) = "0"
                    End If
                    tmp_jyouhou_s = (f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("着信　情報メッセージ"))
                    Lan_Sousin_Packet(4) = suuji_string_henkan(tmp_jyouhou_s.ToString, 2, 2)
                Else
                    Lan_Sousin_Packet(3) = "0"
                    Lan_Sousin_Packet(4) = "00"
                End If

                If (Val(tuuti_taisyou_sa(1)) <> 0) Then
                    tmp_honnin_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("発信　メール番号")
                    Lan_Sousin_Packet(5) = suuji_string_henkan(tmp_honnin_s.ToString, 3, 2)
                Else
                    Lan_Sousin_Packet(5) = "000"
                End If
                If (Val(tuuti_taisyou_sa(2)) <> 0) Then
                    tmp_honnin_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("発信　ポケベル番号")
                    Lan_Sousin_Packet(6) = suuji_string_henkan(tmp_honnin_s.ToString, 3, 2)
                Else
                    Lan_Sousin_Packet(6) = "000"
                End If

                ' Slots 7 to 10 are always taken from row 0, whatever the split field holds. Slot
                ' 7 is unpadded, while the names get width 18 and the destination number width 2.
                Dim info_ban_s As Integer
                tmp_honnin_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("情報番号")
                Lan_Sousin_Packet(7) = tmp_honnin_s.ToString
                Dim info_name_s As String
                info_name_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("情報名")
                Lan_Sousin_Packet(8) = moji_string_henkan(info_name_s, 18, 1)
                info_ban_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知先番号")
                Lan_Sousin_Packet(9) = suuji_string_henkan(info_ban_s.ToString, 2, 2)
                info_name_s = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知先名")
                Lan_Sousin_Packet(10) = moji_string_henkan(info_name_s, 18, 1)

                f11.情報別通知DataSet.Clear()
                f11.OleDbConnection1.Close()

            Case "30202", "30302"
                ' These ids send the str entry with width 4, so the fallback is the four-character
                ' "0000".
                If (s_buf_suu < str.Length) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(str(s_buf_suu), 4, 2)
                Else
                    Lan_Sousin_Packet(0) = "0000"
                End If
            Case "30401"
                ' Only values up to 10 are sent. For example, 7 goes out through the width-2
                ' helper, and 12 is replaced by "00".
                If (timer_kakutei_no <= 10) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(timer_kakutei_no.ToString, 2, 2)
                Else
                    Lan_Sousin_Packet(0) = "00"
                End If
            Case "30402"
            Case "30511", "30512"

                If (ninzuu_set_menu = 0) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                Else
                    If (ninzuu_naiyou_menu = 0) Then
                        Lan_Sousin_Packet(0) = suuji_string_henkan(ninzu_kensuu.ToString, 5, 2)
                    Else
                        Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                    End If
                End If

                ' Only the first line is read, and the reader is closed before that value is used.
                ' If the file is missing, the constructor throws and nothing is sent.
                Dim one_sr As StreamReader = New StreamReader(message_folder & "\one_time.txt", Encoding.Default)
                Dim s As String = one_sr.ReadLine
                one_sr.Close()

                ' Slot 1 is "1" only when the first line's Val is nonzero and one_rec_honnin_sel
                ' is nonzero. Slot 2 depends on one_rec_mail_sel alone.
                Select Case Val(s)
                    Case 0
                        Lan_Sousin_Packet(1) = "0"
                    Case Else
                        If (one_rec_honnin_sel <> 0) Then
                            Lan_Sousin_Packet(1) = "1"
                        Else
                            Lan_Sousin_Packet(1) = "0"
                        End If
                End Select

                If (one_rec_mail_sel <> 0) Then
                    Lan_Sousin_Packet(2) = "1"
                Else
                    Lan_Sousin_Packet(2) = "0"
                End If
            Case "30521"
                If (s_buf_suu < str.Length) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(str(s_buf_suu), 2, 2)
                Else
                    Lan_Sousin_Packet(0) = "00"
                End If
            Case "30522", "30523"
                If (s_buf_suu < str.Length) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(str(s_buf_suu), 4, 2)
                Else
                    Lan_Sousin_Packet(0) = "0000"
                End If
            Case "30513"

                If (ninzuu_set_menu = 0) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                Else
                    If (ninzuu_naiyou_menu = 0) Then
                        Lan_Sousin_Packet(0) = suuji_string_henkan(ninzu_kensuu.ToString, 5, 2)
                    Else
                        Lan_Sousin_Packet(0) = suuji_string_henkan(tsuuchi_soukensuu.ToString, 5, 2)
                    End If
                End If

                ' Unlike 30511/30512, this case only checks that the file exists at a path under
                ' the startup folder and never reads its content.
                If (File.Exists(_Application_StartupPath & "\Ars800V1\message\onerec" & "\one_time.txt")) Then
                    If (one_rec_honnin_sel <> 0) Then
                        Lan_Sousin_Packet(1) = "1"
                    Else
                        Lan_Sousin_Packet(1) = "0"
                    End If
                Else
                    Lan_Sousin_Packet(1) = "0"
                End If
                If (one_rec_mail_sel <> 0) Then
                    Lan_Sousin_Packet(2) = "1"
                Else
                    Lan_Sousin_Packet(2) = "0"
                End If

                f11.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別通知.mdb"
                f11.情報別通知Adapter1.Fill(f11.情報別通知DataSet, "情報別通知")

                Dim info_ban As Integer
                Dim info_name, info_data As String
                ' info_ban later picks the row in the settings table, and tuuti_saki_ban picks the
                ' column.
                info_ban = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("情報番号")
                Lan_Sousin_Packet(3) = info_ban.ToString

                info_name = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("情報名")
                Lan_Sousin_Packet(4) = moji_string_henkan(info_name, 18, 1)

                Dim tuuti_saki_ban As Integer
                tuuti_saki_ban = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知先番号")
                Lan_Sousin_Packet(5) = suuji_string_henkan(tuuti_saki_ban.ToString, 2, 2)

                info_name = f11.情報別通知DataSet.Tables("情報別通知").Rows(0).Item("通知先名")
                Lan_Sousin_Packet(6) = moji_string_henkan(info_name, 18, 1)


                f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
                f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
                ' Row info_ban - 1 is used, with the column taken by ordinal tuuti_saki_ban. For
                ' info_ban 3 and tuuti_saki_ban 2, that is row index 2, column index 2. An
                ' info_ban of 0 gives row -1 and throws.
                info_data = f9.情報別設定DataSet.Tables("情報別設定").Rows(info_ban - 1).Item(tuuti_saki_ban)
                Dim j() As String
                j = info_data.Split(","c)

                ' The split must yield at least seven parts. Parts are joined in the order 4, 6,
                ' 5, so "a,b,c,d,E,F,G" gives "EGF".
                Lan_Sousin_Packet(7) = j(4) & j(6) & j(5)

                ' Both datasets are cleared here, because this case filled one through f9 and one
                ' through f11.
                f9.情報別設定DataSet.Clear()
                f9.OleDbConnection1.Close()
                f11.情報別通知DataSet.Clear()
                f11.OleDbConnection1.Close()

            Case "30601", "30603"
            Case "30503"
                Lan_Sousin_Packet(0) = moji_string_henkan(one_rec_mail_subject.ToString, 18, 1)
                If (one_rec_mail_jikoku = True) Then
                    Lan_Sousin_Packet(1) = "1"
                Else
                    Lan_Sousin_Packet(1) = "0"
                End If

                If (one_rec_mail_naiyou <> "") Then
                    Dim len As Integer
                    ' Code page 932 counts bytes, not characters. "abc" gives 3, and two
                    ' full-width characters give 4, so the length field and the width passed for
                    ' slot 3 are byte counts.
                    len = Encoding.GetEncoding(932).GetByteCount(one_rec_mail_naiyou)
                    Lan_Sousin_Packet(2) = suuji_string_henkan(len.ToString, 3, 2)
                    Lan_Sousin_Packet(3) = moji_string_henkan(one_rec_mail_naiyou.ToString, len, 1)
                Else
                    ' The empty-content branch writes "0" plus two spaces, which is three
                    ' characters wide, and slot 3 stays an empty string.
                    Lan_Sousin_Packet(2) = "0  "
                End If
            Case "30602"
                If (s_buf_suu < str.Length) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(str(s_buf_suu), 2, 2)
                Else
                    Lan_Sousin_Packet(0) = "00"
                End If

            Case "30604"
                If (s_buf_suu < str.Length) Then
                    Lan_Sousin_Packet(0) = suuji_string_henkan(str(s_buf_suu), 4, 2)
                Else
                    Lan_Sousin_Packet(0) = "0000"
                End If
            ' These ids, like the other empty Cases, send no slot data.
            Case "30803", "30801", "30802", "30901"
            Case "30701", "30702"
            Case "40401"
                '回線選択
                Lan_Sousin_Packet(0) = suuji_string_henkan(kaisen_select.ToString, 2, 2)
            Case "40402"
                'データ種別
            Case "40503", "40504"

            Case "50100"
            Case "50200"
            Case "90000"
            Case "99999"
        End Select

        Dim sousin_data As String
        ' This call comes after the Select, so every slot written above is already in place. It
        ' receives only the id.
        sousin_data = MakePacket_Send(paket_id_)
        Send(sousin_data, 0)
        ' These two assignments run only when Send returns normally. If any step throws, they keep
        ' their old values, while the Finally still clears dt_kansi_rq.
        lan_timer1 = 60
        shori_chuu_flg = 0
        Finally
            ' Runs on normal return and on any exception, including a missing database row or
            ' file, so a failed command does not leave later callers polling forever.
            dt_kansi_rq = 0
        End Try
    End Sub

End Class
