' Form6 fills summary text boxes from two shared string arrays and builds a per-person printed
' report from a dataset row. kekka_shuukei_dsp reads slice (0, 0, n) of tsuuchi_shuukei_dsp and
' tsuuchi_mikakunin_shuukei_dsp. It shows each value through Val and hides the box and label of
' any optional slot that holds an empty string. kojin_kekka_prt_form formats one person's row into
' fixed columns and appends each line to the shared buffer kojin_n. After every appended line it
' calls heikou_prt_jikou, which counts lines in print_dt_cnt; once a batch of heikou_inji_gyou
' lines is reached, the buffer goes to f57.heikou_print. Buffer and counter live outside these
' methods, so lines from several calls build up until a batch is due.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Label54 As System.Windows.Forms.Label

	''' <summary>
	''' Reads only the first slice of each array for the boxes, but the later label checks also look
	''' at slice (1, 0, n).
	''' </summary>
	Sub kekka_shuukei_dsp()
		' Val turns the stored string into a number, so an empty slot shows "0" in the
		' always-visible boxes and "12" shows as "12".
		TextBox1.Text = Val(tsuuchi_shuukei_dsp(0, 0, 0))
		TextBox2.Text = Val(tsuuchi_shuukei_dsp(0, 0, 1))
		TextBox3.Text = Val(tsuuchi_shuukei_dsp(0, 0, 2))
        TextBox4.Text = Val(tsuuchi_shuukei_dsp(0, 0, 3))
        TextBox5.Text = Val(tsuuchi_shuukei_dsp(0, 0, 4))
        TextBox6.Text = Val(tsuuchi_shuukei_dsp(0, 0, 5))
        ' Optional slot: an empty string hides the box together with its label, so no stale value
        ' or caption stays on screen.
        If tsuuchi_shuukei_dsp(0, 0, 6) <> "" Then
            TextBox7.Text = Val(tsuuchi_shuukei_dsp(0, 0, 6))
            TextBox7.Visible = True
            Label31.Visible = True
        Else
            TextBox7.Visible = False
            Label31.Visible = False
        End If
        If tsuuchi_shuukei_dsp(0, 0, 7) <> "" Then
            TextBox8.Text = Val(tsuuchi_shuukei_dsp(0, 0, 7))
            TextBox8.Visible = True
            Label32.Visible = True
        Else
            TextBox8.Visible = False
            Label32.Visible = False
        End If
        ' Slot order does not follow box numbers: slot 8 goes to TextBox11, slot 9 to TextBox12
        ' and slot 10 to TextBox9.
        TextBox11.Text = Val(tsuuchi_shuukei_dsp(0, 0, 8))
        TextBox12.Text = Val(tsuuchi_shuukei_dsp(0, 0, 9))
        TextBox9.Text = Val(tsuuchi_shuukei_dsp(0, 0, 10))
        If tsuuchi_shuukei_dsp(0, 0, 11) <> "" Then
            TextBox10.Text = Val(tsuuchi_shuukei_dsp(0, 0, 11))
            TextBox10.Visible = True
            Label34.Visible = True
        Else
            TextBox10.Visible = False
            Label34.Visible = False
        End If
        TextBox13.Text = Val(tsuuchi_shuukei_dsp(0, 0, 12))
        TextBox14.Text = Val(tsuuchi_shuukei_dsp(0, 0, 13))
        If tsuuchi_shuukei_dsp(0, 0, 14) <> "" Then
            TextBox27.Text = Val(tsuuchi_shuukei_dsp(0, 0, 14))
            TextBox27.Visible = True
            Label54.Visible = True
        Else
            TextBox27.Visible = False
            Label54.Visible = False
        End If
        ' Slots 15 to 18 fill boxes in falling order, TextBox18 down to TextBox15, each paired
        ' with Label44 down to Label41.
        If tsuuchi_shuukei_dsp(0, 0, 15) <> "" Then
            TextBox18.Text = Val(tsuuchi_shuukei_dsp(0, 0, 15))
            TextBox18.Visible = True
            Label44.Visible = True
        Else
            TextBox18.Visible = False
            Label44.Visible = False
        End If
        If tsuuchi_shuukei_dsp(0, 0, 16) <> "" Then
            TextBox17.Text = Val(tsuuchi_shuukei_dsp(0, 0, 16))
            TextBox17.Visible = True
            Label43.Visible = True
        Else
            TextBox17.Visible = False
            Label43.Visible = False
        End If
        If tsuuchi_shuukei_dsp(0, 0, 17) <> "" Then
            TextBox16.Text = Val(tsuuchi_shuukei_dsp(0, 0, 17))
            TextBox16.Visible = True
            Label42.Visible = True
        Else
            TextBox16.Visible = False
            Label42.Visible = False
        End If
        If tsuuchi_shuukei_dsp(0, 0, 18) <> "" Then
            TextBox15.Text = Val(tsuuchi_shuukei_dsp(0, 0, 18))
            TextBox15.Visible = True
            Label41.Visible = True
        Else
            TextBox15.Visible = False
            Label41.Visible = False
        End If
        If tsuuchi_shuukei_dsp(0, 0, 19) <> "" Then
            TextBox19.Text = Val(tsuuchi_shuukei_dsp(0, 0, 19))
            TextBox19.Visible = True
            Label45.Visible = True
        Else
            TextBox19.Visible = False
            Label45.Visible = False
        End If
        ' Slots 0 to 7 of the second array fill TextBox26 down to TextBox20; only TextBox26
        ' toggles its label here, and the other captions are set after these blocks.
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 0) <> "" Then
            TextBox26.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 0))
            TextBox26.Visible = True
            Label46.Visible = True
        Else
            TextBox26.Visible = False
            Label46.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 1) <> "" Then
            TextBox25.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 1))
            TextBox25.Visible = True
        Else
            TextBox25.Visible = False
        End If
        ' TextBox24 shows slot 2 when it is filled and otherwise falls back to slot 3; slot 2 ""
        ' and slot 3 "4" give "4".
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 2) <> "" Then
            TextBox24.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 2))
            TextBox24.Visible = True
        ElseIf tsuuchi_mikakunin_shuukei_dsp(0, 0, 3) <> "" Then
            TextBox24.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 3))
            TextBox24.Visible = True
        Else
            TextBox24.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 4) <> "" Then
            TextBox23.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 4))
            TextBox23.Visible = True
        Else
            TextBox23.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 5) <> "" Then
            TextBox22.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 5))
            TextBox22.Visible = True
        Else
            TextBox22.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 6) <> "" Then
            TextBox21.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 6))
            TextBox21.Visible = True
        Else
            TextBox21.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 7) <> "" Then
            TextBox20.Text = Val(tsuuchi_mikakunin_shuukei_dsp(0, 0, 7))
            TextBox20.Visible = True
        Else
            TextBox20.Visible = False
        End If

        ' Captions are shown when slice 0 or slice 1 holds data, so a caption can stay visible
        ' while its box is hidden because only slice 1 is filled.
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 0) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 0) <> "" Then
            Label53.Visible = True
        Else
            Label53.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 1) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 1) <> "" Then
            Label52.Visible = True
        Else
            Label52.Visible = False
        End If
        ' Same precedence as TextBox24: slot 2 sets the literal caption, and only when slot 2 is
        ' empty in both slices does slot 3 set the trimmed kekka_ans1_name.
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 2) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 2) <> "" Then
            Label51.Text = "応答"
            Label51.Visible = True
        ElseIf tsuuchi_mikakunin_shuukei_dsp(0, 0, 3) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 3) <> "" Then
            Label51.Text = Trim(kekka_ans1_name)
            Label51.Visible = True
        Else
            Label51.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 4) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 4) <> "" Then
            Label50.Visible = True
        Else
            Label50.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 5) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 5) <> "" Then
            Label49.Visible = True
        Else
            Label49.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 6) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 6) <> "" Then
            Label48.Visible = True
        Else
            Label48.Visible = False
        End If
        If tsuuchi_mikakunin_shuukei_dsp(0, 0, 7) <> "" Or tsuuchi_mikakunin_shuukei_dsp(1, 0, 7) <> "" Then
            Label47.Visible = True
        Else
            Label47.Visible = False
        End If


    End Sub

	''' <summary>
	''' Builds the report lines for one person and appends them to kojin_n; it returns early,
	''' appending nothing, when no row can be found.
	''' </summary>
	Sub kojin_kekka_prt_form(ByVal kojin_ichi As Integer)
		Dim hairetsu As DataRow()
		Dim s As String
		Dim sen As Integer, i As Integer
		Dim s_r As String
		Dim tsuchi_time As DateTime
		Dim j As Integer, k As Integer

		Try
			' The serial number is one-based, so kojin_ichi 0 builds the filter "シリアル番号 = '1'"; +
			' binds before &, so the sum is worked out before it is joined into the string. If
			' Select throws, the method exits silently.
			hairetsu = 通知中結果DataSet.通知中個人結果.Select("シリアル番号 = '" & kojin_ichi + 1 & "'")
		Catch
			Exit Sub
		End Try

		' Only the first matching row, hairetsu(0), is read from here on.
		If hairetsu.Length = 0 Then Exit Sub
		kojin_n = kojin_n & "<管理番号>  <ID番号>                <名 前>              <ﾗﾝｸ>     <所属名>" & vbCrLf
		' Flush rule repeated after every line: a result of 0 from f57.heikou_print clears
		' kojin_n, any other result keeps the text so it is passed again with the next batch, and
		' the counter resets either way. heikou_prt_jikou must be called exactly once per appended
		' line or the batch size drifts.
		If heikou_prt_jikou() = True Then
			If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
			print_dt_cnt = 0
		End If
		' Each field is passed through f50.moji_string_henkan with a length argument (9, 9, 36,
		' 18) so the values line up under the header columns.
		s = f50.moji_string_henkan(hairetsu(0)("管理番号"), 9, 0)
		s_r = s & "  "
		s = f50.moji_string_henkan(hairetsu(0)("ID番号"), 9, 0)
		s_r = s_r & s & "  "
		s = f50.moji_string_henkan(hairetsu(0)("名前"), 36, 1)
		s_r = s_r & s & " "
		sen = hairetsu(0)("ランク")
		' Only ranks 1 to 5 are printed; any other value becomes one space so the column width
		' stays the same.
		If sen > 0 And sen < 6 Then
			s = sen
		Else
			s = " "
		End If
		s_r = s_r & s & "  "
		s = f50.moji_string_henkan(hairetsu(0)("所属名"), 18, 0)
		s_r = s_r & s

		kojin_n = kojin_n & s_r & vbCrLf

		If heikou_prt_jikou() = True Then
			If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
			print_dt_cnt = 0
		End If
		' The blank line is counted like any other line.
		kojin_n = kojin_n & vbCrLf

		If heikou_prt_jikou() = True Then
			If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
			print_dt_cnt = 0
		End If

		' Val makes an empty 通知結果 read as 0; a nonzero result selects the phone layout and zero
		' selects the mail layout.
		sen = Val(hairetsu(0)("通知結果"))
		If sen <> 0 Then
			kojin_n = kojin_n & "     電話番号(種別)             結果        通知時刻　予定時刻　回  ｸﾞﾙｰﾌﾟ ﾜﾝﾀｯﾁ" & vbCrLf
			If heikou_prt_jikou() = True Then
				If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
				print_dt_cnt = 0
			End If
			s_r = f50.moji_string_henkan(hairetsu(0)("電話番号"), 20, 1)
			' An empty formatted number is replaced by 20 spaces so the later columns keep their
			' place.
			If s_r = "" Then s_r = "                    "
			i = hairetsu(0)("電話種別")
			' Types 1 to 3 print as "(1)" to "(3)", 7 prints as "(P)" and anything else prints as
			' three spaces, so every case is three characters wide.
			If i >= 1 And i <= 3 Then
				s = "(" & i.ToString & ")"
			ElseIf i = 7 Then
				s = "(P)"
			Else
				s = "   "
			End If
			s_r = s_r & s & "   "
			' The result code is turned into text by f54.kaitou_set and then fitted with length
			' 16.
			s = f54.kaitou_set(sen)
			s = f50.moji_string_henkan(s, 16, 0)
			s_r = s_r & s & "  "
			i = hairetsu(0)("通知時刻")
			' The stored value is seconds added to the fixed base date with no time-zone shift;
			' 3723 gives hour 1 and minute 2, printed "01時02分".
			tsuchi_time = DateAdd(DateInterval.Second, i, #1/1/1970#)
			j = Hour(tsuchi_time)
			' Single digits get a leading zero, so 7 becomes "07".
			If j < 10 Then
				s = "0" & j
			Else
				s = j
			End If
			s_r = s_r & s & "時"
			k = Minute(tsuchi_time)
			If k < 10 Then
				s = "0" & k
			Else
				s = k
			End If
			s_r = s_r & s & "分  "
			' 予定時刻 is read as text whose first two characters are the hour and last two the
			' minute: "0930" gives "09時30分". An empty value prints eight spaces.
			s = hairetsu(0)("予定時刻") & ""
			If s <> "" Then
				s_r = s_r & Strings.Left(s, 2)
				s_r = s_r & "時"
				s_r = s_r & Strings.Right(s, 2)
				s_r = s_r & "分"
			Else
				s_r = s_r & "        "
			End If
			s_r = s_r & "   "
			' A retry count of 0 prints one space instead of a digit.
			i = hairetsu(0)("リトライ回数")
			If i <> 0 Then
				s = i.ToString
			Else
				s = " "
			End If
			s_r = s_r & s & "   "
			' The group number is always printed, while a one-touch number of 0 becomes two
			' spaces.
			i = hairetsu(0)("グループ番号")
			s = f50.moji_string_henkan(i, 4, 2)
			s_r = s_r & s & "   "
			i = hairetsu(0)("ワンタッチ番号")
			If i <> 0 Then
				s = f50.moji_string_henkan(i, 2, 2)
			Else
				s = "  "
			End If
			s_r = s_r & s
			kojin_n = kojin_n & s_r & vbCrLf
			If heikou_prt_jikou() = True Then
				If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
				print_dt_cnt = 0
			End If

		Else
			' Mail layout, used when 通知結果 is 0.
			kojin_n = kojin_n & "    メールアドレス       受信結果     送信時刻 受信時刻 予定時刻 ｸﾞﾙｰﾌﾟ ﾜﾝﾀｯﾁ" & vbCrLf
			If heikou_prt_jikou() = True Then
				If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
				print_dt_cnt = 0
			End If
			' The address is cut to 20 characters before formatting and goes straight into
			' kojin_n; the rest of this line is built in s_r and joined at the end.
			s = hairetsu(0)("メールアドレス") & ""
			If s.Length > 20 Then s = Strings.Left(s, 20)
			s = f50.moji_string_henkan(s, 20, 1)
			kojin_n = kojin_n & s & " "

			sen = hairetsu(0)("受信結果")
			s = f54.kaitou_mailes_set(sen)
			s_r = f50.moji_string_henkan(s, 16, 0)
			s_r = s_r & " "

			' A send time of 0 prints eight spaces instead of a time, which keeps the following
			' columns in place.
			i = hairetsu(0)("送信時刻")
			If i <> 0 Then
				tsuchi_time = DateAdd(DateInterval.Second, i, #1/1/1970#)
				j = Hour(tsuchi_time)
				If j < 10 Then
					s = "0" & j
				Else
					s = j
				End If
				s_r = s_r & s & "時"
				k = Minute(tsuchi_time)
				If k < 10 Then
					s = "0" & k
				Else
					s = k
				End If
				s_r = s_r & s & "分  "
			Else
				s_r = s_r & "        "
			End If
			s_r = s_r & " "

			' Same zero rule for the receive time.
			i = hairetsu(0)("受信時刻")
			If i <> 0 Then
				tsuchi_time = DateAdd(DateInterval.Second, i, #1/1/1970#)
				j = Hour(tsuchi_time)
				If j < 10 Then
					s = "0" & j
				Else
					s = j
				End If
				s_r = s_r & s & "時"
				k = Minute(tsuchi_time)
				If k < 10 Then
					s = "0" & k
				Else
					s = k
				End If
				s_r = s_r & s & "分  "
			Else
				s_r = s_r & "        "
			End If
			s_r = s_r & " "
			s = hairetsu(0)("予定時刻") & ""
			If s <> "" Then
				s_r = s_r & Strings.Left(s, 2)
				s_r = s_r & "時"
				s_r = s_r & Strings.Right(s, 2)
				s_r = s_r & "分"
			Else
				s_r = s_r & "        "
			End If
			s_r = s_r & "  "

			i = hairetsu(0)("グループ番号")
			s = f50.moji_string_henkan(i, 4, 2)
			s_r = s_r & s & "   "
			i = hairetsu(0)("ワンタッチ番号")
			If i <> 0 Then
				s = f50.moji_string_henkan(i, 2, 2)
			Else
				s = "  "
			End If
			s_r = s_r & s

			kojin_n = kojin_n & s_r & vbCrLf
			If heikou_prt_jikou() = True Then
				If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
				print_dt_cnt = 0
			End If

		End If
		' A blank line after each person also counts toward the batch.
		kojin_n = kojin_n & vbCrLf
		If heikou_prt_jikou() = True Then
			If f57.heikou_print(kojin_n, 0) = 0 Then kojin_n = ""
			print_dt_cnt = 0
		End If
	End Sub
	''' <summary>
	''' Raises print_dt_cnt on every call and returns True once it reaches heikou_inji_gyou. With
	''' heikou_inji_gyou = 3, three calls return False, False, True. Callers reset the counter to 0;
	''' when heikou_inji_gyou is 1 or less, every call returns True.
	''' </summary>
	Function heikou_prt_jikou() As Boolean
		print_dt_cnt += 1
		If print_dt_cnt >= heikou_inji_gyou Then
			heikou_prt_jikou = True
		Else
			heikou_prt_jikou = False
		End If

	End Function

End Class
