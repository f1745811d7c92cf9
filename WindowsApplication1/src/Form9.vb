' Loads two result files from the kekka folder under the startup path: the notification index into
' ListView1 and the test-call results into ListView2. While loading the index, Form9_Load keeps
' per-result times, mode and counts in arrays indexed by result number minus one. ListView1_Click
' later copies them into shared variables and opens Form121, so Load must run first. Both
' click-time lookups list the folder's .txt files into ComboBox1 and match the result number
' against them to pick the per-result file names. The dsp_kekka_set and dsp_test_set flags record
' whether each file gave rows, and Button6 checks them before opening Form52.
Imports System.Text
Imports System.IO
Imports System.Data.SqlClient
Imports AxWAVEINTERFACELib
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Data.OleDb

Public Class Form9
    Dim kaitou1(20) As String
    Dim kaitou2(20) As String
    Dim kaitou3(20) As String
    Dim kaitou4(20) As String
    ''' <summary>
    ''' ninzu holds field 5 and souninzu field 6 of each index record, at slot record number minus
    ''' one, so the 21 slots cover record numbers 1 to 21.
    ''' </summary>
    Dim ninzu(20) As Integer
    Dim souninzu(20) As Integer
    ''' <summary>
    ''' t_st, t_end and c_end hold the raw seconds-since-1970 values from fields 1, 2 and 3 of each
    ''' index record; c_end is 0 when field 3 is blank.
    ''' </summary>
    Dim t_st(20) As Integer
    Dim t_end(20) As Integer
    Dim c_end(20) As Integer
    ''' <summary>
    ''' Raw mode code from field 4 of each index record; ListView1_Click copies it into kekka_mode.
    ''' </summary>
    Dim k_mode(20) As Integer


    ''' <summary>
    ''' Reads index.txt and then test_a.txt. Each file must start with an exact header line whose
    ''' fields, trailing spaces included, are compared literally. Data lines are read until the
    ''' end-marker line.
    ''' </summary>
    Private Sub Form9_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i, j, k As Integer
        Dim wk_kaisen(3) As Integer


        ' Shared state is reset on every load, so flags from an earlier opening of the form do not
        ' carry over.
        file_cancel = 0


        ' 0 means the file gave rows; 1 means the file is missing or its end marker comes straight
        ' after the header.
        dsp_kekka_set = 0
        dsp_test_set = 0

        Dim f_name As String


        f_name = _Application_StartupPath & "\Ars800V1\kekka\index.txt"

        ' Built up as a sum: +1 when index.txt exists and +2 when test_a.txt exists, so 3 means
        ' both were read.
        print_select_mode = 0


        If System.IO.File.Exists(f_name) Then
            '結果ファイル作成されていた

            Using cr As System.IO.StreamReader = New System.IO.StreamReader(f_name, System.Text.Encoding.Default)
            Dim inputstring As String = cr.ReadLine()

            Dim name() As String
            Dim name1 As String
            Dim string1 As String
            Dim string_time As String
            Dim wk_date As Date
            Dim item As ListViewItem


            ListView1.Items.Clear()
            i = 0
            string1 = "Fentebex Ars-800 file name : index.txt  end"
            k = 0
            ' k turns 1 once the header matches on the first line, and i counts every line read,
            ' the header included. A mismatched header stops reading at once with no rows and the
            ' flag left at 0.
            While Not inputstring Is Nothing
                name = inputstring.Split(",")
                If k = 0 Then
                    If name(0) = "ARS-800 " And name(1) = "DATA_INDEX  " Then
                        k = 1
                    Else
                        Exit While
                    End If
                Else
                    If k <> 0 And i <> 0 Then
                        ' A record needs exactly 7 comma-separated fields. Any other line, the end
                        ' marker included, is treated like the end: on the line right after the
                        ' header it marks the file as having no results, and later it stops
                        ' reading.
                        If inputstring <> string1 And name.Length = 7 Then
                            ' The record number in field 0 is both the row text and the array
                            ' slot. For example, "3" - 1 converts to 2, so its values go to slot
                            ' 2.
                            item = New ListViewItem(name(0))
                            '通知開始時刻をドット間隔に知らせるために保持

                            t_st(Val(name(0) - 1)) = Val(name(1))
                            ' Seconds are added to midnight 1 January 1970 with no time-zone
                            ' conversion. For example, 86400 shows as 1970/01/02 00:00:00.
                            wk_date = DateAdd(DateInterval.Second, Val(name(1)), #1/1/1970#)
                            string_time = wk_date.ToString("yyyy/MM/dd HH:mm:ss")
                            item.SubItems.Add(string_time)


                            '通知終了時刻をドット間隔に知らせるために保持
                            t_end(Val(name(0) - 1)) = Val(name(2))

                            wk_date = DateAdd(DateInterval.Second, Val(name(2)), #1/1/1970#)
                            string_time = wk_date.ToString("yyyy/MM/dd HH:mm:ss")
                            item.SubItems.Add(string_time)

                            '着信終了時刻

                            If name(3) <> "" Then
                                'ドット通知結果用。  着信終了時刻をドット間隔に知らせるために保持
                                c_end(Val(name(0) - 1)) = Val(name(3))
                                wk_date = DateAdd(DateInterval.Second, Val(name(3)), #1/1/1970#)
                                string_time = wk_date.ToString("yyyy/MM/dd HH:mm:ss")
                                item.SubItems.Add(string_time)
                            Else
                                ' A blank field 3 leaves the end-of-incoming column empty and
                                ' stores 0.
                                c_end(Val(name(0) - 1)) = 0
                                item.SubItems.Add("")
                            End If


                            k_mode(Val(name(0) - 1)) = Val(name(4))

                            ' Maps the mode code to its display label. Code 4 and any code outside
                            ' 1 to 17 show an empty label.
                            Select Case Val(name(4))
                                Case 1
                                    name1 = "ワンタッチ通知 (ARS)"
                                Case 2
                                    name1 = "情報別通知 (LAN)"
                                Case 3
                                    name1 = "タイマー通知 (ARS)"
                                Case 4
                                    name1 = ""
                                Case 5
                                    name1 = "マニュアル通知 (ARS)"
                                Case 6
                                    name1 = "リモコン通知"
                                Case 7
                                    name1 = "ワンタッチ通知 (ARS,ﾜﾝﾀｯﾁ録音)"
                                Case 8
                                    name1 = "マニュアル通知 (ARS,ﾜﾝﾀｯﾁ録音)"
                                Case 9
                                    name1 = "テスト発信"
                                Case 10
                                    name1 = "ダイレクト通知"
                                Case 11
                                    name1 = "リモコン通知 (ﾜﾝﾀｯﾁ録音)"
                                Case 12
                                    name1 = "テレガイド通知"
                                Case 13
                                    name1 = "ワンタッチ通知 (LAN)"
                                Case 14
                                    name1 = "マニュアル通知 (LAN)"
                                Case 15
                                    name1 = "ワンタッチ通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                Case 16
                                    name1 = "マニュアル通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                Case 17
                                    name1 = "情報別通知 (LAN,ﾜﾝﾀｯﾁ録音)"
                                Case Else
                                    name1 = ""
                            End Select

                            item.SubItems.Add(name1)

                            ninzu(Val(name(0) - 1)) = Val(name(5))
                            souninzu(Val(name(0) - 1)) = Val(name(6))

                            ' Field 6 is shown as its original text, while souninzu keeps its
                            ' numeric value.
                            name1 = name(6)

                            item.SubItems.Add(name1)


                            ListView1.Items.AddRange(New ListViewItem() {item})
                        Else
                            If i = 1 Then
                                dsp_kekka_set = 1
                            Else
                                Exit While
                            End If
                        End If
                    End If
                End If
                i = i + 1
                inputstring = cr.ReadLine()
            End While

            cr.Close()
            End Using

            ' The index file's bit is added even if its header did not match.
            print_select_mode = print_select_mode + 1
        Else
            dsp_kekka_set = 1
        End If


        f_name = _Application_StartupPath & "\Ars800V1\kekka\test_a.txt"


        If System.IO.File.Exists(f_name) Then
            Using cr As System.IO.StreamReader = New System.IO.StreamReader(f_name, System.Text.Encoding.Default)
            Dim inputstring As String = cr.ReadLine()


            Dim name() As String
            Dim name1 As String
            Dim string1 As String
            Dim string_time As String
            Dim wk_date As Date
            Dim item As ListViewItem


            i = 0
            string1 = "Fentebex Ars-800 file name : test_a.txt  end"
            k = 0
            ' One flag per device group, so the device label appears only on the first row of each
            ' group.
            Array.Clear(wk_kaisen, 0, wk_kaisen.Length)
            While Not inputstring Is Nothing
                name = inputstring.Split(",")
                If k = 0 Then
                    If name(0) = "ARS-800 " And name(1) = "TEST_KEKKA  " Then
                        k = 1
                    Else
                        Exit While
                    End If
                Else
                    If k <> 0 And i <> 0 Then
                        ' Unlike the index, test lines are not checked for field count; only the
                        ' end marker is excluded.
                        If inputstring <> string1 Then

                            name1 = name(0)

                            ' Line numbers 1 to 12 belong to device 1, 13 to 24 to device 2, and
                            ' anything higher to device 3, renumbered from 1. For example, 14
                            ' gives j = 2 under device 2.
                            If Val(name(0)) < 13 Then
                                j = Val(name(0))
                                If wk_kaisen(0) <> 0 Then
                                    ' Single-digit numbers get one extra space so the digits line
                                    ' up with two-digit ones. Rows after the first in a group use
                                    ' full-width spaces in place of the label.
                                    If j < 10 Then
                                        name1 = "　　　　 　" & j
                                    Else
                                        name1 = "　　　　　" & j
                                    End If
                                Else
                                    If j < 10 Then
                                        name1 = "<装置１> 　" & j
                                    Else
                                        name1 = "<装置１>　" & j
                                    End If
                                    wk_kaisen(0) = 1
                                End If
                            Else
                                If Val(name(0)) < 25 Then
                                    j = Val(name(0)) - 12
                                    If wk_kaisen(1) <> 0 Then
                                        If j < 10 Then
                                            name1 = "　　　 　　" & j
                                        Else
                                            name1 = "　　　　　" & j
                                        End If
                                    Else
                                        If j < 10 Then
                                            name1 = "<装置２> 　" & j
                                        Else
                                            name1 = "<装置２>　" & j
                                        End If
                                        wk_kaisen(1) = 1
                                    End If
                                Else
                                    j = Val(name(0)) - 12 - 12
                                    If wk_kaisen(2) <> 0 Then
                                        If j < 10 Then
                                            name1 = "　　　 　　" & j
                                        Else
                                            name1 = "　　　　　" & j
                                        End If
                                    Else
                                        If j < 10 Then
                                            name1 = "<装置３> 　" & j
                                        Else
                                            name1 = "<装置３>　" & j
                                        End If
                                        wk_kaisen(2) = 1
                                    End If
                                End If
                            End If
                            item = New ListViewItem(name1)

                            ' A non-zero result code in field 3 means the test has times and an
                            ' answer. Times are shown to the minute, and the code is turned into
                            ' text by f54.test_kaitou_set. A zero code leaves all three columns
                            ' blank.
                            If Val(name(3)) <> 0 Then
                                wk_date = DateAdd(DateInterval.Second, Val(name(1)), #1/1/1970#)
                                string_time = wk_date.ToString("yyyy/MM/dd HH:mm")
                                item.SubItems.Add(string_time)


                                wk_date = DateAdd(DateInterval.Second, Val(name(2)), #1/1/1970#)
                                string_time = wk_date.ToString("yyyy/MM/dd HH:mm")
                                item.SubItems.Add(string_time)
                                name1 = f54.test_kaitou_set(Val(name(3)))
                                item.SubItems.Add(name1)
                            Else
                                item.SubItems.Add("")
                                item.SubItems.Add("")
                                item.SubItems.Add("")
                            End If

                            ListView2.Items.AddRange(New ListViewItem() {item})
                        Else
                            ' Same end-marker rule as the index: an end marker directly after the
                            ' header sets dsp_test_set.
                            If i = 1 Then
                                dsp_test_set = 1
                            Else
                                Exit While
                            End If
                        End If
                    End If
                End If
                i = i + 1
                inputstring = cr.ReadLine()
            End While

            cr.Close()
            End Using

            print_select_mode = print_select_mode + 2

        Else
            dsp_test_set = 1
        End If

        Label2.Visible = True

    End Sub


    ''' <summary>
    ''' Returns 1 when index.txt has a matching header followed by a line other than the end marker,
    ''' meaning it holds at least one record. It returns 0 for a wrong header, a header directly
    ''' followed by the end marker, or an empty file. It opens the file without checking that it
    ''' exists, so callers must make sure it does.
    ''' </summary>
    Function kekka_file_chk() As Integer

        Dim ret As Integer
        Dim f_num As Integer
        Dim f As String
        Dim name() As String
        Dim string1 As String


        ret = 0
        f_num = FreeFile()


        FileOpen(f_num, _Application_StartupPath & "\Ars800V1\kekka\index.txt", OpenMode.Input)

        string1 = "Fentebex Ars-800 file name : index.txt  end"

        ret = 0

        While EOF(f_num) = False

            f = LineInput(f_num)
            name = f.Split(",")

            If name(0) = "ARS-800 " And name(1) = "DATA_INDEX  " Then
                f = LineInput(f_num)
                name = f.Split(",")
                If f = string1 Then
                    '　正常
                Else
                    ret = 1
                    Exit While
                End If
            Else
                '　異常
                Exit While
            End If
            ' The loop body runs at most once; only the first two lines are ever inspected.
            Exit While
        End While
        FileClose(f_num)

        kekka_file_chk = ret

    End Function

    ''' <summary>
    ''' Same check as kekka_file_chk, applied to test_a.txt with its own header and end marker.
    ''' </summary>
    Function test_kekka_file_chk() As Integer

        Dim ret As Integer
        Dim f_num As Integer
        Dim f As String
        Dim name() As String
        Dim string1 As String


        ret = 0
        f_num = FreeFile()


        FileOpen(f_num, _Application_StartupPath & "\Ars800V1\kekka\test_a.txt", OpenMode.Input)

        string1 = "Fentebex Ars-800 file name : test_a.txt  end"

        ret = 0

        While EOF(f_num) = False

            f = LineInput(f_num)
            name = f.Split(",")

            If name(0) = "ARS-800 " And name(1) = "TEST_KEKKA  " Then
                f = LineInput(f_num)
                name = f.Split(",")
                If f = string1 Then
                    '　正常
                Else
                    ret = 1
                    Exit While
                End If
            Else
                '　異常
                Exit While
            End If
            Exit While
        End While
        FileClose(f_num)

        test_kekka_file_chk = ret

    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' Closes the MDI parent window, taking this child form with it.
        MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Looks up the per-result files for the clicked index row, copies that row's stored values
    ''' into shared variables, and shows Form121 modally.
    ''' </summary>
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click

        Dim d As DialogResult, idx As Integer
        Dim kn As Integer, j, k As Integer
        Dim fn As String
        Dim fname As String
        Dim file_j_chk As String
        Dim file_s_chk As String
        Dim file_k_chk As String
        Dim file_n_chk As String
        Dim file_sn_chk As String
        Dim file_kn_chk As String
        Dim file_p_chk As String
        Dim file_e_chk As String
        Dim file_z_chk As String


        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\kekka\index.txt") Then


            ComboBox1.Items.Clear()
            folder_name = _Application_StartupPath & "\Ars800V1\kekka"
            Dim fileEntries() As String = System.IO.Directory.GetFiles(folder_name, "*.txt")
            For Each fn In fileEntries
                ' Strips the folder and its backslash from the full path. For example, folder
                ' length 10 and path length 21 leave the last 10 characters, "kojin3.txt".
                k = Len(fn)
                k = k - folder_name.Length - 1
                fname = Microsoft.VisualBasic.Right(fn, k)
                ComboBox1.Items.Add(fname)
            Next

            Try
                ' With nothing selected this throws, and the empty Catch makes the click do
                ' nothing. Errors from Form121 are swallowed the same way.
                idx = ListView1.SelectedIndices.Item(0) '選択項目を得る 
                fname = ListView1.Items.Item(idx).SubItems(0).Text
                kn = Val(fname)

                ' Val then CStr normalises the row text, so "03" becomes "3" when building file
                ' names.
                fname = CStr(kn)

                file_j_chk = "kojin" & fname & ".txt"
                file_s_chk = "syukei" & fname & ".txt"
                file_k_chk = "koke" & fname & ".txt"
                file_n_chk = "kojin" & fname & ".TXT"
                file_sn_chk = "syukei" & fname & ".TXT"
                file_kn_chk = "koke" & fname & ".TXT"

                file_p_chk = "KOJIN" & fname & ".TXT"
                file_e_chk = "SYUKEI" & fname & ".TXT"
                file_z_chk = "KOKE" & fname & ".TXT"

                ' Cleared first so that names from an earlier selection do not remain when a file
                ' is absent. If several variants match, the last one listed wins.
                file_j_name = ""
                file_s_name = ""
                file_k_name = ""
                For j = 0 To ComboBox1.Items.Count - 1
                    fname = ComboBox1.Items(j)

                    If fname = file_j_chk Or fname = file_n_chk Or fname = file_p_chk Then
                        file_j_name = fname
                    Else
                        If fname = file_s_chk Or fname = file_sn_chk Or fname = file_e_chk Then
                            file_s_name = fname
                        Else
                            If fname = file_k_chk Or fname = file_kn_chk Or fname = file_z_chk Then
                                file_k_name = fname
                            End If
                        End If
                    End If
                Next
                ' The stored slot for this record number is copied into shared variables before
                ' Form121 is shown.
                kekka_mode = k_mode(kn - 1)

                kekka_tsuuch_start_jikoku = t_st(kn - 1)
                kekka_tsuuch_end_jikoku = t_end(kn - 1)
                kekka_chakusin_end_jikoku = c_end(kn - 1)
                kekka_ninzuu_mode = ninzu(kn - 1)
                kekka_tsuuch_soukensuu = souninzu(kn - 1)

                Dim frm_kakunin As Form121 = New Form121
                frm_kakunin.ShowDialog()
                frm_kakunin.Dispose()

            Catch ex As Exception
            End Try
        Else
            d = MessageBox.Show("通知結果はありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Does the same file-name lookup as ListView1_Click for a given result number, without opening
    ''' a form. It accepts only the lower-case name with a .txt or .TXT extension, not the
    ''' all-upper-case variant. The three names are cleared even when index.txt is missing.
    ''' </summary>
    Sub kekka_file_kensaku(ByVal kekka_no As Integer)
        Dim i As Integer
        Dim kfname As String
        Dim fn As String
        Dim fname As String
        Dim file_j_chk As String
        Dim file_s_chk As String
        Dim file_k_chk As String
        Dim file_n_chk As String
        Dim file_sn_chk As String
        Dim file_kn_chk As String


        file_j_name = ""
        file_s_name = ""
        file_k_name = ""
        If System.IO.File.Exists(_Application_StartupPath & "\Ars800V1\kekka\index.txt") Then

            ComboBox1.Items.Clear()
            folder_name = _Application_StartupPath & "\Ars800V1\kekka"
            Dim fileEntries() As String = System.IO.Directory.GetFiles(folder_name, "*.txt")
            For Each fn In fileEntries
                i = Len(fn)
                i = i - folder_name.Length - 1
                fname = Microsoft.VisualBasic.Right(fn, i)
                ComboBox1.Items.Add(fname)
            Next


            kfname = CStr(kekka_no)

            file_j_chk = "kojin" & kfname & ".txt"
            file_s_chk = "syukei" & kfname & ".txt"
            file_k_chk = "koke" & kfname & ".txt"
            file_n_chk = "kojin" & kfname & ".TXT"
            file_sn_chk = "syukei" & kfname & ".TXT"
            file_kn_chk = "koke" & kfname & ".TXT"

            For i = 0 To ComboBox1.Items.Count - 1
                fname = ComboBox1.Items(i)

                If fname = file_j_chk Or fname = file_n_chk Then
                    file_j_name = fname
                Else
                    If fname = file_s_chk Or fname = file_sn_chk Then
                        file_s_name = fname
                    Else
                        If fname = file_k_chk Or fname = file_kn_chk Then
                            file_k_name = fname
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        Dim d As DialogResult

        ' Printing is refused only when neither file produced rows; otherwise Form52 opens with
        ' print_mode 14.
        If dsp_kekka_set <> 0 And dsp_test_set <> 0 Then

            d = MessageBox.Show("結果はありません", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else

            print_mode = 14
            Dim frm52 As Form52 = New Form52
            frm52.ShowDialog()
            frm52.Dispose()
        End If
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        ' Opens the help PDF stored in the help folder under the startup path.
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")

    End Sub
End Class
