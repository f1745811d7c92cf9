' Builds the result output for one notification target in two ways: as fixed-column print text
' added to the shared kojin_n buffer, and as a ListView row for the newest row of the 通知中個人結果
' table. The print routine reads one tsuuchi_buf entry and, after each line it adds, hands the
' buffer to f57.heikou_print when heikou_prt_jikou() is True. The display routine fills a
' ListViewItem, passes it through the shared thread_listview field, and makes every form change
' through Invoke(thread_form_dlg, thread_id). Each thread_id picks an action, and some actions
' return a number in thread_int1, so each shared field must be set just before its Invoke and read
' just after.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the value that thread_id 33 leaves in thread_int1, and decides whether the list is
    ''' scrolled after a new row is added.
    ''' </summary>
    Private thread_select_index As Integer
    ''' <summary>
    ''' Holds the top-item index returned by thread_id 15 or 25, used to test whether the newest row
    ''' sits in the last four visible rows.
    ''' </summary>
    Private thread_listview_topitem_index As Integer

    ''' <summary>
    ''' Adds a header line, a target line, a blank line, a column-header line, a detail line and a
    ''' closing blank line to kojin_n for the tsuuchi_buf entry at kojin_ichi. After each step the
    ''' buffer is flushed if heikou_prt_jikou() allows it.
    ''' </summary>
    Public Sub kojin_kekka_prt_form_2(ByVal kojin_ichi As Integer)

        Dim str1 As String

        kojin_n = kojin_n & "<管理番号>  <ID番号>                <名 前>              <ﾗﾝｸ>     <所属名>" & vbCrLf

        ' Flush step, repeated after every line: kojin_n is cleared only when heikou_print returns
        ' 0. On any other return the text stays and the next line is added to it, but print_dt_cnt
        ' is reset to 0 either way.
        If heikou_prt_jikou() = True Then
            If f57.heikou_print(kojin_n, 0) = 0 Then
                kojin_n = ""
            End If
            print_dt_cnt = 0
        End If

        ' Each Nothing field becomes "" before formatting, so the moji_string_henkan calls and
        ' string joins never get a null.
        Dim buffer1 As String = tsuuchi_buf(kojin_ichi).kanri_no_
        If buffer1 Is Nothing Then
            buffer1 = ""
        End If
        str1 = f50.moji_string_henkan(buffer1, 9, 0) & "  "
        buffer1 = tsuuchi_buf(kojin_ichi).id_
        If buffer1 Is Nothing Then
            buffer1 = ""
        End If
        str1 = str1 & f50.moji_string_henkan(buffer1, 9, 0) & "  "
        buffer1 = tsuuchi_buf(kojin_ichi).name_
        If buffer1 Is Nothing Then
            buffer1 = ""
        End If
        str1 = str1 & f50.moji_string_henkan(buffer1, 36, 1) & " "
        ' Val turns a missing or non-numeric rank into 0. Only 1 to 5 are printed; anything else
        ' leaves a one-character blank so the columns after it stay aligned.
        Dim rank_1 As Integer = Val(tsuuchi_buf(kojin_ichi).rank_)
        If rank_1 > 0 And rank_1 < 6 Then
            str1 = str1 & rank_1 & "  "
        Else
            str1 = str1 & " " & "  "
        End If
        buffer1 = tsuuchi_buf(kojin_ichi).shozoku_
        If buffer1 Is Nothing Then
            buffer1 = ""
        End If
        str1 = str1 & f50.moji_string_henkan(buffer1, 18, 0)

        kojin_n = kojin_n & str1 & vbCrLf

        If heikou_prt_jikou() = True Then
            If f57.heikou_print(kojin_n, 0) = 0 Then
                kojin_n = ""
            End If
            print_dt_cnt = 0
        End If

        kojin_n = kojin_n & vbCrLf

        If heikou_prt_jikou() = True Then
            If f57.heikou_print(kojin_n, 0) = 0 Then
                kojin_n = ""
            End If
            print_dt_cnt = 0
        End If

        buffer1 = tsuuchi_buf(kojin_ichi).tel_result_
        If buffer1 Is Nothing Then
            buffer1 = ""
        End If
        ' A non-zero tel_result_ selects the phone layout. A zero or non-numeric value, which Val
        ' reads as 0, selects the mail layout.
        Dim tel_no_int As Integer = Val(buffer1)

        If tel_no_int <> 0 Then
            kojin_n = kojin_n & "     電話番号(種別)             結果        通知時刻　予定時刻　回  ｸﾞﾙｰﾌﾟ ﾜﾝﾀｯﾁ" & vbCrLf

            If heikou_prt_jikou() = True Then
                If f57.heikou_print(kojin_n, 0) = 0 Then
                    kojin_n = ""
                End If
                print_dt_cnt = 0
            End If

            buffer1 = tsuuchi_buf(kojin_ichi).tel_
            If buffer1 Is Nothing Then
                buffer1 = ""
            End If
            str1 = f50.moji_string_henkan(buffer1, 20, 1)
            buffer1 = tsuuchi_buf(kojin_ichi).tel1_numb_
            If buffer1 Is Nothing Then
                buffer1 = ""
            End If
            ' Phone type suffix: 1 to 3 print as "(1)" to "(3)", 7 as "(P)", and any other value
            ' as three spaces, so the column width is the same in every case.
            Dim tel_no_numb_int As Integer = Val(buffer1)
            If tel_no_numb_int >= 1 And tel_no_numb_int <= 3 Then
                buffer1 = "(" & tel_no_numb_int.ToString & ")"
            ElseIf tel_no_numb_int = 7 Then
                buffer1 = "(P)"
            Else
                buffer1 = "   "
            End If
            str1 = str1 & buffer1 & "   "
            ' kaitou_set is given the same numeric tel_result_ value that chose this branch.
            buffer1 = f54.kaitou_set(tel_no_int)
            buffer1 = f50.moji_string_henkan(buffer1, 16, 0)
            str1 = str1 & buffer1 & "  "

            buffer1 = tsuuchi_buf(kojin_ichi).tel_t_jikoku_
            If buffer1 Is Nothing Then
                buffer1 = ""
            End If
            tel_no_int = Val(buffer1)
            ' The notify time is stored as seconds after 1970/1/1 and added to that date with no
            ' time-zone shift. For example, 3600 gives 01:00 and prints as "01時00分".
            Dim tsuchi_time As DateTime = DateAdd(DateInterval.Second, tel_no_int, CDate("1970/1/1"))
            Dim tsu_time1 As Integer = Hour(tsuchi_time)

            ' Hours below 10 get a leading zero so the field is always two digits; 9 becomes "09".
            ' Assigning the Integer to buffer1 turns it into a string.
            If tsu_time1 < 10 Then
                buffer1 = "0" & tsu_time1
            Else
                buffer1 = tsu_time1
            End If
            str1 = str1 & buffer1 & "時"

            tsu_time1 = Minute(tsuchi_time)

            If tsu_time1 < 10 Then
                buffer1 = "0" & tsu_time1
            Else
                buffer1 = tsu_time1
            End If
            str1 = str1 & buffer1 & "分  "

            buffer1 = tsuuchi_buf(kojin_ichi).tel_y_jikoku_
            If buffer1 Is Nothing Then
                buffer1 = ""
            End If
            ' The scheduled time is taken as a four-character HHMM string: the first two
            ' characters are the hour and the last two the minute, so "0930" prints as "09時30分".
            ' An empty value is replaced by eight spaces.
            If buffer1 <> "" Then
                str1 = str1 & Strings.Left(buffer1, 2)
                str1 = str1 & "時"
                str1 = str1 & Strings.Right(buffer1, 2)
                str1 = str1 & "分"
            Else
                str1 = str1 & "        "
            End If
            str1 = str1 & "   "

            tel_no_int = Val(tsuuchi_buf(kojin_ichi).tel_retrysuu_)
            ' A retry count of 0 prints as a single space instead of "0".
            If tel_no_int <> 0 Then
                buffer1 = tel_no_int.ToString
            Else
                buffer1 = " "
            End If
            str1 = str1 & buffer1 & "   "

            tel_no_int = Val(tsuuchi_buf(kojin_ichi).group_)
            buffer1 = f50.moji_string_henkan(tel_no_int, 4, 2)
            str1 = str1 & buffer1 & "   "

            tel_no_int = Val(tsuuchi_buf(kojin_ichi).one_tch_)
            ' A one-touch number of 0 prints as two spaces. Non-zero values go through
            ' moji_string_henkan with 2 and mode 2.
            If tel_no_int <> 0 Then
                buffer1 = f50.moji_string_henkan(tel_no_int, 2, 2)
            Else
                buffer1 = "  "
            End If
            str1 = str1 & buffer1

            kojin_n = kojin_n & str1 & vbCrLf

            If heikou_prt_jikou() = True Then
                If f57.heikou_print(kojin_n, 0) = 0 Then
                    kojin_n = ""
                End If
                print_dt_cnt = 0
            End If

        Else
            ' Mail layout, used when tel_result_ is 0.
            kojin_n = kojin_n & "    メールアドレス       受信結果     送信時刻 受信時刻 予定時刻 ｸﾞﾙｰﾌﾟ ﾜﾝﾀｯﾁ" & vbCrLf

            If heikou_prt_jikou() = True Then
                If f57.heikou_print(kojin_n, 0) = 0 Then
                    kojin_n = ""
                End If
                print_dt_cnt = 0
            End If

            buffer1 = tsuuchi_buf(kojin_ichi).mail_
            If buffer1 Is Nothing Then
                buffer1 = ""
            End If
            ' The address is cut to 20 characters before formatting to a width of 20, so a long
            ' address cannot widen the line.
            If Len(buffer1) > 20 Then
                buffer1 = Strings.Left(buffer1, 20)
            End If
            str1 = f50.moji_string_henkan(buffer1, 20, 1)
            ' The address column goes straight into kojin_n, and str1 starts again from the
            ' receive result. The rest of the line is joined to kojin_n after the scheduled-time
            ' and group columns.
            kojin_n = kojin_n & str1 & " "

            ' mail_result_ is assigned directly to an Integer and is not passed through Val.
            tel_no_int = tsuuchi_buf(kojin_ichi).mail_result_
            buffer1 = f54.kaitou_mailes_set(tel_no_int)
            str1 = f50.moji_string_henkan(buffer1, 16, 0)
            str1 = str1 & " "

            buffer1 = tsuuchi_buf(kojin_ichi).mail1_s_jikoku_
            ' Send time uses the same seconds-after-1970 conversion as the phone branch, but a 0
            ' value prints eight spaces instead of 00時00分.
            tel_no_int = Val(buffer1)
            If tel_no_int <> 0 Then
                Dim tsuchi_time As DateTime = DateAdd(DateInterval.Second, tel_no_int, CDate("1970/1/1"))
                Dim tsu_time1 As Integer = Hour(tsuchi_time)
                If tsu_time1 < 10 Then
                    buffer1 = "0" & tsu_time1
                Else
                    buffer1 = tsu_time1
                End If
                str1 = str1 & buffer1 & "時"

                tsu_time1 = Minute(tsuchi_time)
                If tsu_time1 < 10 Then
                    buffer1 = "0" & tsu_time1
                Else
                    buffer1 = tsu_time1
                End If
                str1 = str1 & buffer1 & "分"
            Else
                str1 = str1 & "        "
            End If
            str1 = str1 & " "

            buffer1 = tsuuchi_buf(kojin_ichi).mail_j_jikoku_
            ' Receive time follows the same rule as send time: 0 means not received yet and prints
            ' as blank.
            tel_no_int = Val(buffer1)
            If tel_no_int <> 0 Then
                Dim tsuchi_time As DateTime = DateAdd(DateInterval.Second, tel_no_int, CDate("1970/1/1"))
                Dim tsu_time1 As Integer = Hour(tsuchi_time)
                If tsu_time1 < 10 Then
                    buffer1 = "0" & tsu_time1
                Else
                    buffer1 = tsu_time1
                End If
                str1 = str1 & buffer1 & "時"

                tsu_time1 = Minute(tsuchi_time)
                If tsu_time1 < 10 Then
                    buffer1 = "0" & tsu_time1
                Else
                    buffer1 = tsu_time1
                End If
                str1 = str1 & buffer1 & "分"
            Else
                str1 = str1 & "        "
            End If
            str1 = str1 & " "

            buffer1 = tsuuchi_buf(kojin_ichi).mail_y_jikoku_
            If buffer1 Is Nothing Then
                buffer1 = ""
            End If
            ' Same HHMM split as the phone branch's scheduled time. For example, "1405" prints as
            ' "14時05分".
            If buffer1 <> "" Then
                str1 = str1 & Strings.Left(buffer1, 2)
                str1 = str1 & "時"
                str1 = str1 & Strings.Right(buffer1, 2)
                str1 = str1 & "分"
            Else
                str1 = str1 & "        "
            End If
            str1 = str1 & "  "

            tel_no_int = Val(tsuuchi_buf(kojin_ichi).group_)
            buffer1 = f50.moji_string_henkan(tel_no_int, 4, 2)
            str1 = str1 & buffer1 & "   "

            tel_no_int = Val(tsuuchi_buf(kojin_ichi).one_tch_)
            If tel_no_int <> 0 Then
                buffer1 = f50.moji_string_henkan(tel_no_int, 2, 2)
            Else
                buffer1 = "  "
            End If
            str1 = str1 & buffer1

            kojin_n = kojin_n & str1 & vbCrLf

            If heikou_prt_jikou() = True Then
                If f57.heikou_print(kojin_n, 0) = 0 Then
                    kojin_n = ""
                End If
                print_dt_cnt = 0
            End If
        End If

        ' The closing blank line separates this target from the next one in the print buffer, and
        ' is followed by one last flush check.
        kojin_n = kojin_n & vbCrLf

        If heikou_prt_jikou() = True Then
            If f57.heikou_print(kojin_n, 0) = 0 Then
                kojin_n = ""
            End If
            print_dt_cnt = 0
        End If
    End Sub

    ''' <summary>
    ''' Shows the newest result row in the mail list or the phone list, selected by 電話種別. It then
    ''' stripes the row, updates the item count, widens the list and may scroll it, all through
    ''' Invoke calls.
    ''' </summary>
    Public Sub kekka_kojin_dsp()
        Dim TextBoxes() As DataRow
        Dim tel_no_int As Integer
        Dim buffer1 As String
        Dim tel_only_numb As String
        Dim list_item As ListViewItem

        ' Rows with serial number 0 are left out and the rest are sorted ascending, so the last
        ' array element is the row with the highest serial number. Every field below is read from
        ' that one row.
        TextBoxes = 通知中結果DataSet.通知中個人結果.Select("シリアル番号 <> 0", "シリアル番号 ASC")

        ' With no matching rows, nothing is added and no counter changes.
        If TextBoxes.Length = 0 Then
            Exit Sub
        End If

        tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("電話種別")

        ' Types 5 and above, other than 7, go to the mail list. Types below 5, and 7, go to the
        ' phone list.
        If tel_no_int >= 5 And tel_no_int <> 7 Then
            ' item_mail_no is incremented before the row is built, so its new value becomes the
            ' row's first-column number and the 1-based count used below.
            item_mail_no += 1
            thread_id = 11
            Invoke(thread_form_dlg, thread_id)

            list_item = New ListViewItem(item_mail_no.ToString)

            With list_item.SubItems
                .Add(TextBoxes(TextBoxes.Length - 1).Item("管理番号"))
                .Add(TextBoxes(TextBoxes.Length - 1).Item("名前") & "")
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("メールアドレス") & ""
                .Add(buffer1)
                tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("送信時刻")

                ' A 0 timestamp gives an empty cell. A non-zero one is seconds after 1970/1/1,
                ' shown as a full date and time such as "1970/01/01 01:00:00" for 3600.
                If tel_no_int <> 0 Then
                    Dim tsuchi_time As DateTime = DateAdd(DateInterval.Second, tel_no_int, CDate("1970/1/1"))
                    buffer1 = tsuchi_time.ToString("yyyy/MM/dd HH:mm:ss")
                Else
                    buffer1 = ""
                End If

                .Add(buffer1)
                tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("受信時刻")

                If tel_no_int <> 0 Then
                    Dim tsuchi_time As DateTime = DateAdd(DateInterval.Second, tel_no_int, CDate("1970/1/1"))
                    buffer1 = tsuchi_time.ToString("yyyy/MM/dd HH:mm:ss")
                Else
                    buffer1 = ""
                End If

                .Add(buffer1)
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("受信結果")
                ' 受信結果 is turned into a number with Val before kaitou_mailes_set, so a non-numeric
                ' value is passed as 0.
                .Add(f54.kaitou_mailes_set(Val(buffer1)))
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("メール内容") & ""
                .Add(buffer1)
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("予定時刻") & ""
                ' Scheduled time "0930" is shown as "09:30". An empty value gives an empty cell.
                If buffer1 <> "" Then
                    Dim tel_no_h As String = Strings.Left(buffer1, 2)
                    Dim tel_no_m As String = Strings.Right(buffer1, 2)

                    buffer1 = tel_no_h & ":" & tel_no_m
                Else
                    buffer1 = ""
                End If
                .Add(buffer1)
                tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("ランク")
                ' Rank 0 and rank 6 both show as an empty cell. Every other rank shows as its
                ' number.
                If tel_no_int = 6 Or tel_no_int = 0 Then
                    .Add("")
                Else
                    .Add(tel_no_int.ToString)
                End If
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("グループ番号")
                .Add(buffer1)
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("ワンタッチ番号")
                ' For the mail list, one-touch values "" and "0" both give an empty cell.
                If buffer1 <> "" And buffer1 <> "0" Then
                    .Add(buffer1)
                Else
                    .Add("")
                End If
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("所属名") & ""
                .Add(buffer1)
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("住所") & ""
                .Add(buffer1)
                buffer1 = TextBoxes(TextBoxes.Length - 1).Item("メモ") & ""
                .Add(buffer1)

                ' The serial number is stored as the last subitem, which ties the row back to its
                ' DataSet row.
                tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("シリアル番号")
                .Add(tel_no_int.ToString)
            End With

            ' The finished item is passed to the action for thread_id 10 through the shared
            ' thread_listview field. It must be assigned before that Invoke.
            thread_listview = list_item

            thread_id = 10
            Invoke(thread_form_dlg, thread_id)

            ' Stripes by zero-based row index: odd indexes use action 13 and even indexes use
            ' action 14. For example, the third row has index 2 and uses 14.
            If (item_mail_no - 1) And 1 Then
                thread_int1 = item_mail_no - 1
                thread_id = 13
                Invoke(thread_form_dlg, thread_id)
            Else
                thread_int1 = item_mail_no - 1
                thread_id = 14
                Invoke(thread_form_dlg, thread_id)
            End If

            thread_id = 12
            Invoke(thread_form_dlg, thread_id)

            ' Action 8 returns a value in thread_int1, which is saved as the list width straight
            ' after the call.
            thread_id = 8
            Invoke(thread_form_dlg, thread_id)

            thread_listview_width = thread_int1

            ' When the width is below 936 and kekka_kensuu is above 24, the width is increased by
            ' 18. For example, 900 becomes 918 through action 7.
            If thread_listview_width < 936 Then
                If kekka_kensuu > 24 Then
                    thread_int1 = thread_listview_width + 18
                    thread_id = 7
                    Invoke(thread_form_dlg, thread_id)
                End If
            End If

            ' The scroll check only starts after more than 23 rows. The value returned by action
            ' 33 must be 1 on the mail path.
            If item_mail_no > 23 Then
                thread_id = 33
                Invoke(thread_form_dlg, thread_id)

                thread_select_index = thread_int1

                If thread_select_index = 1 Then
                    thread_id = 15
                    Invoke(thread_form_dlg, thread_id)

                    thread_listview_topitem_index = thread_int1
                    ' Scrolls only when the second-to-last row index lies in the range from top+20
                    ' up to but not including top+24. For example, with top 10 and 34 rows, index
                    ' 32 lies in 30 to 33, so action 16 is called with 32.
                    If item_mail_no - 2 < (thread_listview_topitem_index + 24) And (item_mail_no - 2) >= (thread_listview_topitem_index + 24) - 4 Then
                        thread_int1 = item_mail_no - 2
                        thread_id = 16
                        Invoke(thread_form_dlg, thread_id)
                    End If
                End If
            End If
        Else
            ' Phone list path. It mirrors the mail path but uses its own counter, item_tel_no, and
            ' its own action numbers.
            If tel_no_int < 5 Or tel_no_int = 7 Then
                item_tel_no += 1
                thread_id = 21
                Invoke(thread_form_dlg, thread_id)

                list_item = New ListViewItem(item_tel_no.ToString)

                With list_item.SubItems

                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("通知結果")

                    ' Bit &H40 of the 通知結果 value marks the call as 着; otherwise it is 発. For
                    ' example, 65 (&H41) shows 着 and 1 shows 発.
                    If (Val(buffer1) And &H40) <> 0 Then
                        .Add("着")
                    Else
                        .Add("発")
                    End If
                    .Add(TextBoxes(TextBoxes.Length - 1).Item("管理番号"))
                    .Add(TextBoxes(TextBoxes.Length - 1).Item("ID番号"))
                    .Add(TextBoxes(TextBoxes.Length - 1).Item("名前") & "")
                    tel_only_numb = TextBoxes(TextBoxes.Length - 1).Item("電話番号")

                    ' Types 1 to 3 add "(n)" to the number, 7 adds "(P)", and 4 shows the bare
                    ' number. Any other type on this path, such as 0, gives an empty cell.
                    If tel_no_int >= 1 And tel_no_int <= 3 Then
                        .Add(tel_only_numb & "(" & tel_no_int.ToString & ")")
                    ElseIf tel_no_int = 7 Then
                        .Add(tel_only_numb & "(P)")
                    ElseIf tel_no_int = 4 Then
                        .Add(tel_only_numb)
                    Else
                        .Add("")
                    End If

                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("通知結果")

                    ' The full 通知結果 value, including bit &H40, is passed to kaitou_set.
                    .Add(f54.kaitou_set(Val(buffer1)))

                    tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("通知時刻")

                    If tel_no_int <> 0 Then
                        Dim tsuchi_time As DateTime = DateAdd(DateInterval.Second, tel_no_int, CDate("1970/1/1"))
                        buffer1 = tsuchi_time.ToString("yyyy/MM/dd HH:mm:ss")
                    Else
                        buffer1 = ""
                    End If

                    .Add(buffer1)
                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("予定時刻") & ""
                    If buffer1 <> "" Then
                        Dim tel_no_h As String = Strings.Left(buffer1, 2)
                        Dim tel_no_m As String = Strings.Right(buffer1, 2)

                        buffer1 = tel_no_h & ":" & tel_no_m
                    Else
                        buffer1 = ""
                    End If
                    .Add(buffer1)
                    tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("リトライ回数")
                    ' A retry count of 0 gives an empty cell.
                    If tel_no_int <> 0 Then
                        .Add(tel_no_int.ToString)
                    Else
                        .Add("")
                    End If
                    tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("ランク")
                    If tel_no_int = 6 Or tel_no_int = 0 Then
                        .Add("")
                    Else
                        .Add(tel_no_int.ToString)
                    End If
                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("グループ番号")
                    .Add(buffer1)
                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("ワンタッチ番号")
                    ' Unlike the mail list, only an empty one-touch value is blanked here; "0" is
                    ' shown as it is.
                    If buffer1 <> "" Then
                        .Add(buffer1)
                    Else
                        .Add("")
                    End If
                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("所属名") & ""
                    .Add(buffer1)
                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("住所") & ""
                    .Add(buffer1)
                    buffer1 = TextBoxes(TextBoxes.Length - 1).Item("メモ") & ""
                    .Add(buffer1)
                    tel_no_int = TextBoxes(TextBoxes.Length - 1).Item("シリアル番号")
                    .Add(tel_no_int.ToString)

                End With

                thread_listview = list_item

                thread_id = 20
                Invoke(thread_form_dlg, thread_id)

                ' Striping for the phone list: odd zero-based indexes use action 24 and even
                ' indexes use action 23.
                If (item_tel_no - 1) And 1 Then
                    thread_int1 = item_tel_no - 1
                    thread_id = 24
                    Invoke(thread_form_dlg, thread_id)
                Else
                    thread_int1 = item_tel_no - 1
                    thread_id = 23
                    Invoke(thread_form_dlg, thread_id)
                End If

                thread_id = 22
                Invoke(thread_form_dlg, thread_id)

                ' Action 18 returns the phone list width in thread_int1. The same 936 and +18 rule
                ' as the mail list is applied through action 17.
                thread_id = 18
                Invoke(thread_form_dlg, thread_id)

                thread_listview_width = thread_int1

                If thread_listview_width < 936 Then
                    If kekka_kensuu > 24 Then
                        thread_int1 = thread_listview_width + 18
                        thread_id = 17
                        Invoke(thread_form_dlg, thread_id)
                    End If
                End If

                If item_tel_no > 23 Then
                    thread_id = 33
                    Invoke(thread_form_dlg, thread_id)

                    thread_select_index = thread_int1

                    ' On the phone path, scrolling only goes ahead when action 33 returns 0. After
                    ' that, action 25 returns the top index, and action 26 is given item_tel_no -
                    ' 2 when that row is within the last four visible rows.
                    If thread_select_index = 0 Then
                        thread_id = 25
                        Invoke(thread_form_dlg, thread_id)

                        thread_listview_topitem_index = thread_int1
                        If item_tel_no - 2 < (thread_listview_topitem_index + 24) And (item_tel_no - 2) >= (thread_listview_topitem_index + 24) - 4 Then
                            thread_int1 = item_tel_no - 2
                            thread_id = 26
                            Invoke(thread_form_dlg, thread_id)
                        End If
                    End If
                End If
            End If
        End If

    End Sub
End Class
