' Writes a plain-text report that lists, group by group, every person registered to a notification
' group, with each person's details and per-group contact settings. Group links come from the
' 個人_グループ table on f45, and the person details come from the 個人情報 table on f2.
' f50.moji_string_henkan pads the fixed-width fields. f2.bar_set reformats internal phone numbers.
' The module-level values print_select_mode, teisi_set_menu and teisi_naiyou_menu must be set
' before the call, because they pick which groups are printed and how the stop line is decided.
Imports JpnKanaConvHelper
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class Form52
    Inherits Form

    Public Sub group_kojin_txt()
        Dim myString As String
        Dim myString2 As String
        Dim myString4 As String
        Dim f1 As StreamWriter
        Dim yobi_rank As Integer
        Dim denwa_uti_soto As Integer
        Dim kojin_def_array() As String
        Dim kojin_bangou As Integer
        Dim kojin_def As String

        Dim gr_num As Integer
        Dim kojin_kyok As Integer
        Dim j As Integer
        Dim r() As DataRow

        ' The file is overwritten on each run (append is False) and is written in the system's
        ' default ANSI code page.
        f1 = New StreamWriter(_Application_StartupPath + "\Ars800V1\print\kogrp_.txt", False, System.Text.Encoding.Default)
        Try

        myString = "<< 通知先登録 >>" & "　グループごとの個人情報"
        f1.WriteLine(myString)
        f1.WriteLine("")
        f1.WriteLine("")

        ' Group numbers are 1-based in the data, so the loop index is offset by one and covers
        ' groups 1 through 1000.
        For gr_num = 0 To 999

            ' A mode of 0 prints every group; any other value prints just that group, e.g. mode 3
            ' matches only when gr_num is 2.
            If print_select_mode = 0 Or print_select_mode = gr_num + 1 Then
                'select_rows に代入
                r = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 = '" & gr_num + 1 & "'", "シリアル番号 ASC")
                ' The rows come back in serial-number order, so people are listed in registration
                ' order, and groups with no rows are skipped entirely.
                kojin_kyok = r.Length



                If kojin_kyok <> 0 Then

                    myString = "【グループ番号： " & gr_num + 1 & "】"
                    f1.WriteLine(myString)
                    f1.WriteLine("")
                    myString = "　個人情報登録数： " & kojin_kyok & " 人"
                    f1.WriteLine(myString)
                    f1.WriteLine("")

                    For j = 0 To kojin_kyok - 1
                        ' The 個人情報 column holds a 1-based position in f2's person table, hence
                        ' every lookup below uses Rows(kojin_bangou - 1); a value of 0 or past the
                        ' table's end would throw.
                        kojin_bangou = CInt(r(j)("個人情報"))
                        myString2 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("管理番号") & ""
                        ' The widths used here and below (9, 36, 18, 9) are the fixed field
                        ' lengths passed to f50.moji_string_henkan for the report columns.
                        myString2 = f50.moji_string_henkan(myString2, 9, 1)
                        f1.WriteLine(" " & "[管理番号]：" & myString2)
                        myString2 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("名前") & ""
                        myString2 = f50.moji_string_henkan(myString2, 36, 1)
                        f1.WriteLine(" " & "[名前]" & "　　：" & myString2)
                        myString2 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("所属名") & ""
                        myString2 = f50.moji_string_henkan(myString2, 18, 1)
                        f1.WriteLine(" " & "[所属名]" & "　：" & myString2)


                        yobi_rank = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("呼出ランク")
                        ' Only ranks 1 through 5 are printed; 0, negative or larger values show a
                        ' blank.
                        If yobi_rank > 0 And yobi_rank < 6 Then
                            myString2 = yobi_rank
                        Else
                            myString2 = " "
                        End If
                        f1.WriteLine(" " & "[ランク]" & "　：" & myString2)


                        myString2 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("ＩＤ(認証番号)") & ""
                        myString2 = f50.moji_string_henkan(myString2, 9, 1)

                        f1.WriteLine(" " & "[ＩＤ番号]：" & myString2)
                        myString2 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("住所") & ""
                        f1.WriteLine(" " & "[住所]" & "　　：" & myString2)
                        myString2 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("メモ") & ""
                        f1.WriteLine(" " & "[メモ]" & "　　：" & myString2)

                        f1.WriteLine("")
                        f1.WriteLine("　《個人別設定》")

                        kojin_def = r(j)("個人設定")
                        ' The setting is a comma-separated list of flags read by position: 0 to 2
                        ' select phones 1 to 3, 3 and 4 the two mail addresses, 5 the pager and 6
                        ' the stop flag, so a non-empty value needs at least six fields, or seven
                        ' when field 6 is read.
                        kojin_def_array = kojin_def.Split(",")
                        ' An empty setting prints the heading with no entries, and the guard keeps
                        ' the indexed reads below from running on the single empty element that
                        ' Split returns.
                        If kojin_def <> "" Then
                            ' Val turns non-numeric text into 0, so such a flag counts as off.
                            If Val(kojin_def_array(0)) <> 0 Then
                                myString4 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("電話番号１") & ""
                                If myString4 <> "" Then
                                    denwa_uti_soto = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("電話番号１　内外指定")
                                    ' An inside/outside value of 1 sends the number through
                                    ' f2.bar_set before printing; any other value prints it
                                    ' unchanged.
                                    If denwa_uti_soto = 1 Then
                                        myString4 = f2.bar_set(myString4)
                                    End If
                                    f1.WriteLine("　　　[電話１]　　：　" & myString4)
                                End If
                            End If

                            If Val(kojin_def_array(1)) <> 0 Then
                                myString4 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("電話番号２") & ""
                                If myString4 <> "" Then
                                    denwa_uti_soto = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("電話番号２　内外指定")
                                    If denwa_uti_soto = 1 Then
                                        myString4 = f2.bar_set(myString4)
                                    End If

                                    f1.WriteLine("　　　[電話２]　　：　" & myString4)
                                End If
                            End If

                            If Val(kojin_def_array(2)) <> 0 Then
                                myString4 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("電話番号３") & ""
                                If myString4 <> "" Then
                                    denwa_uti_soto = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("電話番号３　内外指定")
                                    If denwa_uti_soto = 1 Then
                                        myString4 = f2.bar_set(myString4)
                                    End If

                                    f1.WriteLine("　　　[電話３]　　：　" & myString4)
                                End If
                            End If

                            If Val(kojin_def_array(3)) <> 0 Then
                                myString4 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("メールアドレス１") & ""
                                ' Unlike the phone entries, mail and pager lines are written even
                                ' when the stored value is empty.
                                f1.WriteLine("　　　[メール１]　：　" & myString4)
                            End If

                            If Val(kojin_def_array(4)) <> 0 Then
                                myString4 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("メールアドレス２") & ""
                                f1.WriteLine("　　　[メール２]　：　" & myString4)
                            End If

                            If Val(kojin_def_array(5)) <> 0 Then
                                myString4 = f2.個人情報DataSet.個人情報.Rows(kojin_bangou - 1)("ポケベル番号１") & ""
                                f1.WriteLine("　　　[ポケベル]　：　" & myString4)
                            End If

                            ' The stop line appears only when teisi_set_menu is non-zero;
                            ' teisi_naiyou_menu then picks the source.
                            If teisi_set_menu <> 0 Then
                                If teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then
                                    ' With teisi_naiyou_menu at 0 the person's own 個人別停止 field
                                    ' decides the stop line; otherwise flag 6 of this group's
                                    ' setting decides it.
                                    If CInt(f2.個人情報DataSet.Tables("個人情報").Rows(kojin_bangou - 1)("個人別停止")) <> 0 Then
                                        f1.WriteLine("　　通知停止　：　する")
                                    Else
                                        f1.WriteLine("　　通知停止　：　しない")
                                    End If
                                Else
                                    If Val(kojin_def_array(6)) <> 0 Then
                                        f1.WriteLine("　　通知停止　：　する")
                                    Else
                                        f1.WriteLine("　　通知停止　：　しない")
                                    End If
                                End If
                            End If
                        End If

                        f1.WriteLine("")
                        f1.WriteLine("")
                    Next
                    f1.WriteLine("")
                    f1.WriteLine("")

                End If
            End If
        Next
        Finally
            ' The writer is closed in Finally, so the file handle is released even if a lookup or
            ' conversion above throws.
            f1.Close()
        End Try
    End Sub
End Class
