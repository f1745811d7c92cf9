' Turns a comma-separated test-result file into an aligned plain-text report. Rows go into three
' device blocks of twelve by their first field, and a block label appears only on the first row of
' each block. The form also has code-to-label tables for line types and wait times, and the two
' wait-time tables are inverses for the codes they list. The combo box and radio button handlers
' set the shared print_select_mode and print_string_data from print_mode and the current
' selection.
Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key presses on this box are swallowed, so only list selections reach koumoku_select_set.
    ''' </summary>
    Friend WithEvents ComboBox2 As ComboBox

    ''' <summary>
    ''' Overwrites tst_k_.txt on each call (append is False), using the system default encoding for
    ''' both files, and writes one report row per valid input line.
    ''' </summary>
    Sub test_kekka_txt()
        '#### test kekka ####
        '------------------------------------
        '|<装置１>　１　yyyy/mm/dd hh:mm  YYYY/MM/DD HH:mm      　外線ＤＰ   3.50秒   11－ホアチアチアチ置
        Dim w_msg As String

        Dim st_time, en_time As DateTime
        Dim FNo As Integer
        ' Indexes 0 to 2 record whether a device block's label has been written yet, so the label
        ' appears once and later rows in that block get blank padding.
        Dim title(3) As Integer
        Dim cp() As String
        Dim kaitou_m As String

        Using fs2 As New System.IO.StreamWriter(Module1._Application_StartupPath & "\Ars800V1\print\tst_k_.txt", False, System.Text.Encoding.Default)
        fs2.WriteLine("<< 結果 >>　テスト発信結果")
        fs2.WriteLine("")
        fs2.WriteLine("")

        Dim fn As String = Module1._Application_StartupPath & "\Ars800V1\kekka\test_a.txt"
        Dim objReader As New System.IO.StreamReader(fn, System.Text.Encoding.Default)
        Dim sBuffer As String

        ' The first ReadLine discards the input's first line and the second fetches the first data
        ' line; on a file with at most one line, sBuffer is Nothing and the loop body never runs.
        sBuffer = objReader.ReadLine()
        sBuffer = objReader.ReadLine()
        fs2.WriteLine("　　　　回線番号　　 　開始日時　　　　　　 終了日時　       　結果")

        fs2.WriteLine("")

        Do Until sBuffer Is Nothing

            cp = sBuffer.Split(","c)

            ' Lines that do not split into exactly four fields are skipped without writing
            ' anything.
            If cp.Length = 4 Then

                ' Val reads the leading number of the first field, so a non-numeric field gives 0
                ' and lands in the first block. Values below 13 keep their number, for example "7"
                ' is shown as 7 under the first device.
                If Val(cp(0)) < 13 Then
                    FNo = Val(cp(0))
                    If title(0) <> 0 Then
                        ' A single-digit number gets one extra space so that one- and two-digit
                        ' numbers end in the same column.
                        If FNo < 10 Then
                            w_msg = "　　　　 　" & CStr(FNo) & " 　　　"
                        Else
                            w_msg = "　　　　　" & CStr(FNo) & " 　　　"
                        End If

                    Else
                        If FNo < 10 Then
                            w_msg = "<装置１> 　" & CStr(FNo) & " 　　　"
                        Else
                            w_msg = "<装置１>　" & CStr(FNo) & " 　　　"
                        End If

                        ' Set after the labelled row so every later first-block row uses blank
                        ' padding instead of the label.
                        title(0) = 1
                    End If

                ElseIf Val(cp(0)) < 25 Then
                    ' Values 13 to 24 are renumbered within the second block, for example 14
                    ' becomes 2.
                    FNo = Val(cp(0)) - 12
                    If title(1) <> 0 Then
                        If FNo < 10 Then
                            w_msg = "　　　 　　" & CStr(FNo) & " 　　　"
                        Else
                            w_msg = "　　　　　" & CStr(FNo) & " 　　　"
                        End If

                    Else
                        If FNo < 10 Then
                            w_msg = "<装置２> 　" & CStr(FNo) & " 　　　"
                        Else
                            w_msg = "<装置２>　" & CStr(FNo) & " 　　　"
                        End If

                        title(1) = 1
                    End If

                Else
                    ' Every value of 25 and above goes to the third block with 24 subtracted, for
                    ' example 30 becomes 6; there is no upper limit check.
                    FNo = Val(cp(0)) - 12 - 12
                    If title(2) <> 0 Then
                        If FNo < 10 Then
                            w_msg = "　　　 　　" & CStr(FNo) & " 　　　"
                        Else
                            w_msg = "　　　　　" & CStr(FNo) & " 　　　"
                        End If

                    Else
                        If FNo < 10 Then
                            w_msg = "<装置３> 　" & CStr(FNo) & " 　　　"
                        Else
                            w_msg = "<装置３>　" & CStr(FNo) & " 　　　"
                        End If

                        title(2) = 1
                    End If

                End If

                ' When the result field is empty, the row still prints, but only with the line
                ' label and number and no times or result.
                If cp(3) <> "" Then

                    ' The second and third fields are seconds added to the base date literal and
                    ' formatted to the minute, so 3600 gives one o'clock on that day; seconds are
                    ' dropped from the output.
                    st_time = DateAdd(DateInterval.Second, Val(cp(1)), #1/1/1970#)
                    w_msg = w_msg & st_time.ToString("yyyy/MM/dd HH:mm") & "　 　"

                    en_time = DateAdd(DateInterval.Second, Val(cp(2)), #1/1/1970#)
                    w_msg = w_msg & en_time.ToString("yyyy/MM/dd HH:mm") & "　 　"
                    ' The numeric result code is turned into text by f54 and then passed through
                    ' f50's formatter with 8 and 0 before being appended after the end time.
                    kaitou_m = f54.test_kaitou_set(Val(cp(3)))
                    kaitou_m = f50.moji_string_henkan(kaitou_m, 8, 0)
                    w_msg = w_msg & kaitou_m
                End If
                fs2.WriteLine(w_msg)

            End If
            '次の行を読み込む
            sBuffer = objReader.ReadLine()
        Loop
        objReader.Close()

        fs2.WriteLine("")

        fs2.Close()
        End Using


    End Sub


    ''' <summary>
    ''' Maps line-type codes 0 to 7 to display labels; any other code, including negatives, yields
    ''' an empty string.
    ''' </summary>
    Public Function kaisen_moji_set(sel As Integer) As String

        Select Case sel
            Case 0
                kaisen_moji_set = "未"
            Case 1
                kaisen_moji_set = "外線ＤＰ"
            Case 2
                kaisen_moji_set = "外線ＰＢ"
            Case 3
                kaisen_moji_set = "内線ＰＢ"
            Case 4
                kaisen_moji_set = "着信"
            Case 5
                kaisen_moji_set = "着信ＮＤ"
            Case 6
                kaisen_moji_set = "リモコン"
            Case 7
                kaisen_moji_set = "内線ＤＰ"
            Case Else
                kaisen_moji_set = ""
        End Select

    End Function

    ''' <summary>
    ''' Codes count tenths of a second: 1 to 20 in steps of one, then 25 to 50 in steps of five. Any
    ''' unlisted code such as 21 yields the same "なし" as 0.
    ''' </summary>
    Public Function mail_waitmoji_set(sel As Integer) As String

        Select Case sel
            Case 0
                mail_waitmoji_set = "なし"
            Case 1
                mail_waitmoji_set = "0.1秒"
            Case 2
                mail_waitmoji_set = "0.2秒"
            Case 3
                mail_waitmoji_set = "0.3秒"
            Case 4
                mail_waitmoji_set = "0.4秒"
            Case 5
                mail_waitmoji_set = "0.5秒"
            Case 6
                mail_waitmoji_set = "0.6秒"
            Case 7
                mail_waitmoji_set = "0.7秒"
            Case 8
                mail_waitmoji_set = "0.8秒"
            Case 9
                mail_waitmoji_set = "0.9秒"
            Case 10
                mail_waitmoji_set = "1秒"
            Case 11
                mail_waitmoji_set = "1.1秒"
            Case 12
                mail_waitmoji_set = "1.2秒"
            Case 13
                mail_waitmoji_set = "1.3秒"
            Case 14
                mail_waitmoji_set = "1.4秒"
            Case 15
                mail_waitmoji_set = "1.5秒"
            Case 16
                mail_waitmoji_set = "1.6秒"
            Case 17
                mail_waitmoji_set = "1.7秒"
            Case 18
                mail_waitmoji_set = "1.8秒"
            Case 19
                mail_waitmoji_set = "1.9秒"
            Case 20
                mail_waitmoji_set = "2秒"
            Case 25
                mail_waitmoji_set = "2.5秒"
            Case 30
                mail_waitmoji_set = "3秒"
            Case 35
                mail_waitmoji_set = "3.5秒"
            Case 40
                mail_waitmoji_set = "4秒"
            Case 45
                mail_waitmoji_set = "4.5秒"
            Case 50
                mail_waitmoji_set = "5秒"
            Case Else
                mail_waitmoji_set = "なし"
        End Select

    End Function
    ''' <summary>
    ''' Reverses mail_waitmoji_set, so "1.5秒" gives 15. Any unmatched text, including an empty
    ''' string, gives 0, so a code like 21 turned into text and back comes out as 0.
    ''' </summary>
    Public Function mail_waitsec_set(sel As String) As Integer

        Select Case sel
            Case "なし"
                mail_waitsec_set = 0
            Case "0.1秒"
                mail_waitsec_set = 1
            Case "0.2秒"
                mail_waitsec_set = 2
            Case "0.3秒"
                mail_waitsec_set = 3
            Case "0.4秒"
                mail_waitsec_set = 4
            Case "0.5秒"
                mail_waitsec_set = 5
            Case "0.6秒"
                mail_waitsec_set = 6
            Case "0.7秒"
                mail_waitsec_set = 7
            Case "0.8秒"
                mail_waitsec_set = 8
            Case "0.9秒"
                mail_waitsec_set = 9
            Case "1秒"
                mail_waitsec_set = 10
            Case "1.1秒"
                mail_waitsec_set = 11
            Case "1.2秒"
                mail_waitsec_set = 12
            Case "1.3秒"
                mail_waitsec_set = 13
            Case "1.4秒"
                mail_waitsec_set = 14
            Case "1.5秒"
                mail_waitsec_set = 15
            Case "1.6秒"
                mail_waitsec_set = 16
            Case "1.7秒"
                mail_waitsec_set = 17
            Case "1.8秒"
                mail_waitsec_set = 18
            Case "1.9秒"
                mail_waitsec_set = 19
            Case "2秒"
                mail_waitsec_set = 20
            Case "2.5秒"
                mail_waitsec_set = 25
            Case "3秒"
                mail_waitsec_set = 30
            Case "3.5秒"
                mail_waitsec_set = 35
            Case "4秒"
                mail_waitsec_set = 40
            Case "4.5秒"
                mail_waitsec_set = 45
            Case "5秒"
                mail_waitsec_set = 50
            Case Else
                mail_waitsec_set = 0
        End Select

    End Function


    Private Sub ComboBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox2.KeyPress
        ' Marking every key press as handled stops typed characters from reaching the box.
        e.Handled = True

    End Sub

    ''' <summary>
    ''' Recomputes the print selection only when the user commits a choice, not while the highlight
    ''' moves through the list.
    ''' </summary>
    Private Sub ComboBox2_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles ComboBox2.SelectionChangeCommitted

        koumoku_select_set()

    End Sub

    ''' <summary>
    ''' Selecting this option switches back to a non-filtered print: the combo is disabled,
    ''' print_select_mode is 0 and any prepared print text is cleared.
    ''' </summary>
    Private Sub RadioButton1_Click(sender As Object, e As EventArgs) Handles RadioButton1.Click
        ComboBox2.Enabled = False

        print_select_mode = 0

        print_string_data = ""
    End Sub

    ''' <summary>
    ''' Clears prepared text before recomputing, so the selection takes effect from the combo's
    ''' current state.
    ''' </summary>
    Private Sub RadioButton2_Click(sender As Object, e As EventArgs) Handles RadioButton2.Click

        ComboBox2.Enabled = True
        print_string_data = ""
        koumoku_select_set()

    End Sub

    ''' <summary>
    ''' Derives print_select_mode from print_mode. Modes 1, 2, 8 and 15 use the one-based list
    ''' index, so no selection gives 0. Modes 3, 7 and 9 to 13 always give 0, and any mode not
    ''' listed leaves the value unchanged.
    ''' </summary>
    Sub koumoku_select_set()

        Dim d_moji, dlen As Integer

        Select Case print_mode

            Case 1
                print_select_mode = ComboBox2.SelectedIndex + 1
            Case 2
                print_select_mode = ComboBox2.SelectedIndex + 1
            Case 3
                print_select_mode = 0

            Case 4

                ' For modes 4 and 5, the number is read from the item text after a fixed
                ' 10-character prefix. For example, a 13-character item passes its last three
                ' characters to Val, which stops at the first non-digit.
                If ComboBox2.SelectedIndex >= 0 Then
                    dlen = ComboBox2.Text.Length
                    d_moji = 10
                    print_select_mode = Val(Mid(ComboBox2.Text, d_moji + 1, dlen - d_moji))
                Else
                    ' With no selection, SelectedIndex is -1, so this branch gives 0.
                    print_select_mode = ComboBox2.SelectedIndex + 1
                End If

            Case 5

                If ComboBox2.SelectedIndex >= 0 Then
                    dlen = ComboBox2.Text.Length
                    d_moji = 10
                    print_select_mode = Val(Mid(ComboBox2.Text, d_moji + 1, dlen - d_moji))
                Else
                    print_select_mode = ComboBox2.SelectedIndex + 1
                End If

            Case 6

                If ComboBox2.SelectedIndex >= 0 Then
                    dlen = ComboBox2.Text.Length
                    ' Mode 6 uses an 11-character prefix before the number, otherwise matching
                    ' modes 4 and 5.
                    d_moji = 11
                    print_select_mode = Val(Mid(ComboBox2.Text, d_moji + 1, dlen - d_moji))
                Else
                    print_select_mode = ComboBox2.SelectedIndex + 1
                End If

            Case 7
                print_select_mode = 0

            Case 8
                print_select_mode = ComboBox2.SelectedIndex + 1
            Case 9

                print_select_mode = 0

            Case 10

                print_select_mode = 0

            Case 11
                print_select_mode = 0

            Case 12
                print_select_mode = 0
            Case 13
                print_select_mode = 0

            Case 14

                ' Mode 14 lets the user choose only when both display flags are 0. If only
                ' dsp_kekka_set is 0 it forces 1, and if only dsp_test_set is 0 it forces 2. When
                ' both are nonzero the combo is disabled and print_select_mode keeps its previous
                ' value.
                If dsp_kekka_set = 0 And dsp_test_set = 0 Then
                    print_select_mode = ComboBox2.SelectedIndex + 1
                ElseIf dsp_kekka_set = 0 Then
                    print_select_mode = 1
                ElseIf dsp_test_set = 0 Then
                    print_select_mode = 2
                Else
                    ComboBox2.Enabled = False
                End If

            Case 15
                print_select_mode = ComboBox2.SelectedIndex + 1

        End Select

    End Sub

End Class
