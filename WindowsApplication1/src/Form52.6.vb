Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Text
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports JpnKanaConvHelper.KanjiConversionHelper
Imports JpnKanaConvHelper.HiraKataConversionHelper
Imports JpnKanaConvHelper.ZenHanConversionHelper
Partial Public Class Form52
    Inherits System.Windows.Forms.Form

#Region "印刷処理_情報出力"
    ''' <summary>
    ''' Output is built only from sequential WriteLine calls, so the order of statements below is
    ''' the layout of the file. The ten recipient blocks share one shape and differ only in column
    ''' names and in the recipient number passed to jouhou_group_teisi_ld.
    ''' </summary>
    Sub jouhou_txt()
        ' sheet_nme and oji_str are scratch strings reused many times: first for field values,
        ' then for the joined group number list and for each looked-up group name.
        Dim sheet_nme, txtstr, oji_str As String
        ' i is the zero-based entry index and j the current recipient's group count. k is reused
        ' both for the registered-person count and as the group loop counter, so the count must be
        ' printed before the loop overwrites it.
        Dim i, j, k As Integer
        ' dote holds the split pieces of either a recipient setting string or a group number list,
        ' depending on the step reached.
        Dim dote() As String
        ' The writer is created before the Try, so if the file cannot be created the exception
        ' leaves nothing open and the Finally never runs. False overwrites any earlier report, and
        ' Encoding.Default writes in the system ANSI code page rather than UTF-8.
        Dim sw As New StreamWriter(_Application_StartupPath & "\Ars800V1\print\jouho_.txt", False, System.Text.Encoding.Default)
        Try

        ' The connection string must be set before the Fill calls below so that all three adapters
        ' read from 情報別.mdb in the application folder.
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"            '情報別名 /設定 /グループ を読み込み
        ' Rows of these tables are matched only by position: row i of each is treated as
        ' information entry i + 1, so every printed index must exist in each table.
        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")  '呼び出す
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
        ' The filter keeps only group rows whose serial number is nonzero and sorts them ascending
        ' by that number. Rows_jig(i) is then paired by position with Rows(i) of the unfiltered
        ' name and setting tables, so for each printed entry Rows_jig must hold at least i + 1
        ' rows or the indexer throws.
        Dim Rows_jig() As DataRow = f9.情報別グループDataSet.Tables("情報別グループ").Select("シリアル番号<>0", "シリアル番号") 'Select内にWhere句を記述する

        ' f27 is pointed at グループ設定.mdb so that the group numbers stored in the group rows can be
        ' turned into group names later on.
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"            'グループ情報を読み込む
        ' Group rows are later read by position Val(number) - 1, so group number n has to sit at
        ' row n - 1 of this table.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")          'グループのデータ数を読み込む

        sw.WriteLine("<< 通知先登録 >>　情報別設定")
        sw.WriteLine("")
        sw.WriteLine("")
        ' Entries are numbered 0 to 5 internally and printed as 1 to 6.
        i = 0
        Do
            ' print_select_mode 0 prints all six entries; any other value prints only the entry
            ' whose number equals it. For example, 3 prints only i = 2, under 情報番号 3, and a value
            ' above 6 leaves the file with just the three header lines.
            If (print_select_mode = 0) Or (print_select_mode = i + 1) Then
                sw.WriteLine("　【 情報番号　：　" & i + 1 & " 】")
                sw.WriteLine("")
                ''計時情報名データを読み込む
                sw.WriteLine("　　-- 名称 --")
                ' Appending an empty string turns a null database field into an empty string, so a
                ' blank name prints as nothing after the colon instead of failing.
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("情報名") & ""
                sw.WriteLine("　　　情報名　　　：　" & sheet_nme)
                ' The ten recipient names come from fixed columns 通知先１名 to 通知先１０名 of the same row;
                ' the recipient 10 label carries one full-width space less so its colon lines up
                ' with the others.
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１名") & ""
                sw.WriteLine("　　　通知先１名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先２名") & ""
                sw.WriteLine("　　　通知先２名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先３名") & ""
                sw.WriteLine("　　　通知先３名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先４名") & ""
                sw.WriteLine("　　　通知先４名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先５名") & ""
                sw.WriteLine("　　　通知先５名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先６名") & ""
                sw.WriteLine("　　　通知先６名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先７名") & ""
                sw.WriteLine("　　　通知先７名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先８名") & ""
                sw.WriteLine("　　　通知先８名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先９名") & ""
                sw.WriteLine("　　　通知先９名　：　" & sheet_nme)
                sheet_nme = f9.情報別名DataSet.Tables("情報別名").Rows(i).Item("通知先１０名") & ""
                sw.WriteLine("　　　通知先１０名：　" & sheet_nme)
                sw.WriteLine("")
                ' The section below repeats once for each recipient from 1 to 10. A block's
                ' settings are printed only when the group row records a nonzero group count for
                ' that recipient.
                sw.WriteLine("　　-- 通知先ごとの設定 --")
                sw.WriteLine("")
                ''計時情報設定データを読み込む
                sw.WriteLine("　　＜通知先１の設定＞")
                ' A zero group count marks the recipient as unused: the whole block becomes 設定なし
                ' and the setting string is never parsed.
                j = Rows_jig(i).Item("通知先１　グループ設定数")
                If j <> 0 Then
                    ' The setting string is a comma-separated list read by position: 0
                    ' identity-check message channel, 1 information message channel, 2 mail data
                    ' number, 3 pager data number, 4 to 6 the message, mail and pager on/off
                    ' flags, 9 and 10 the arrival channels. Items 7 and 8 are not read here.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１設定") & ""
                    ' Split keeps empty items, so "1,,3" gives three pieces. At least seven pieces
                    ' are needed for the items always printed, and eleven when the arrival lines
                    ' run; fewer makes the indexing throw, and the Finally then only closes the
                    ' file.
                    dote = sheet_nme.Split(",")
                    ' The identity-check channel line appears only when t_primsg_set_menu is
                    ' nonzero; the information channel, mail and pager lines always print.
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    ' Two flags control the arrival lines: chakusin_set_menu gates both of them,
                    ' and c_primsg_set_menu also has to be nonzero for the identity-check arrival
                    ' line.
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            ' Val reads the leading number, so "3" prints 3CH while 6 or more
                            ' prints the fixed text 通知CH; an empty item gives Val 0 and prints
                            ' just CH.
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        ' The information arrival channel uses a wider limit than the
                        ' identity-check one: "70" prints 70CH and "71" prints 通知CH.
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' jouhou_group_teisi_ld receives the one-based entry number and the recipient
                    ' number, and its result is printed as a person count. For entry i = 0,
                    ' recipient 1 is requested as (1, 1).
                    k = f9.jouhou_group_teisi_ld(i + 1, 1)  '1番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    ' Each target flag prints する when Val of its item is nonzero and しない
                    ' otherwise, so "0", an empty item and non-numeric text all give しない.
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")

                    ' j is printed exactly as stored. The names listed below come from the two
                    ' field strings, not from j, so the count shown and the number of names listed
                    ' can differ.
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")
                    ' Group numbers are stored across two fields. Field 2 is appended after a
                    ' comma only when it is non-empty, so "1,4" and "7" join to "1,4,7".
                    sheet_nme = Rows_jig(i)("通知先１　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先１　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    ' After this split dote no longer holds the setting items, so every setting
                    ' item has to be read before this line.
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    ' k now counts groups, overwriting the person count already written above.
                    For k = 0 To dote.Length - 1
                        ' Group number n reads row n - 1 of the group table, so "4" reads Rows(3).
                        ' A piece whose Val is 0, such as an empty field 1, asks for Rows(-1) and
                        ' throws.
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        ' f50.moji_string_henkan gets the raw group number text with arguments 4
                        ' and 2; its result is written as the leading label of the group line.
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    ' An unused recipient prints a blank line and 設定なし in place of the settings,
                    ' the person count and the group list.
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If
                sw.WriteLine("")
                ' Recipient 2 repeats the recipient 1 layout using the 通知先２ columns; only the
                ' column names and the second argument to jouhou_group_teisi_ld change.
                sw.WriteLine("　　＜通知先２の設定＞")
                j = Rows_jig(i).Item("通知先２　グループ設定数")    '2番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' The setting is read from the same row index i as recipient 1, but from
                    ' column 通知先２設定.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先２設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            ' Same threshold as recipient 1: "5" prints 5CH, while "6" or higher
                            ' prints 通知CH.
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The count is requested as (i + 1, 2); for entry 3 that is (3, 2).
                    k = f9.jouhou_group_teisi_ld(i + 1, 2)  '2番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    ' With the setting "1,2,3,4,1,0,1,0,0,2,10", items 4 to 6 are 1, 0 and 1, so
                    ' this block prints メッセージ する, メール しない and ポケベル する, and the arrival lines show
                    ' 2CH and 10CH when enabled.
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' When field 2 is empty, field 1 is used alone: "2" lists only group 2, read
                    ' from Rows(1).
                    sheet_nme = Rows_jig(i)("通知先２　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先２　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    ' The loop runs over every piece, so a trailing comma in a field yields an
                    ' empty piece whose Val is 0 and whose lookup throws.
                    For k = 0 To dote.Length - 1
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If
                sw.WriteLine("")
                sw.WriteLine("　　＜通知先３の設定＞")
                ' Any nonzero count, including a negative one, enters the settings branch for
                ' recipient 3.
                j = Rows_jig(i).Item("通知先３　グループ設定数")    '３番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' The recipient 3 setting string comes from column 通知先３設定 of row i and uses
                    ' the same item positions as recipient 1.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先３設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            ' Item 9 is compared after Val, so "4abc" is read as 4 and prints the
                            ' raw text "4abc" followed by CH.
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' (i + 1, 3) asks for the persons registered for recipient 3 of this entry.
                    k = f9.jouhou_group_teisi_ld(i + 1, 3)  '3番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' The group list for recipient 3 is built from the 通知先３ field pair in the same
                    ' way as for recipient 1.
                    sheet_nme = Rows_jig(i)("通知先３　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先３　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        ' Names are looked up in the group table loaded from グループ設定.mdb, not in
                        ' the 情報別 tables.
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                sw.WriteLine("")
                sw.WriteLine("　　＜通知先４の設定＞")
                ' The recipient 4 block follows the same steps, keyed on 通知先４ columns.
                j = Rows_jig(i).Item("通知先４　グループ設定数")    '4番目の通知先に登録された数を調べる
                If j <> 0 Then
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先４設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            ' For recipient 4, an item 9 of "6" already counts as out of range and
                            ' prints 通知CH.
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 4 is requested as (i + 1, 4).
                    k = f9.jouhou_group_teisi_ld(i + 1, 4)  '4番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' Field 1 of recipient 4 is always used; field 2 only extends the list when it
                    ' has text.
                    sheet_nme = Rows_jig(i)("通知先４　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先４　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        ' Group number "1" reads the first row of the group table, Rows(0).
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                sw.WriteLine("")
                ' Recipient 5 follows the same layout with 通知先５ columns.
                sw.WriteLine("　　＜通知先５の設定＞")
                j = Rows_jig(i).Item("通知先５　グループ設定数")    '5番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' Setting items for recipient 5 are read from 通知先５設定 of the same row i.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先５設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            ' The identity-check arrival line appears only when both arrival flags
                            ' are nonzero.
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        ' The information arrival line needs only chakusin_set_menu, independent
                        ' of c_primsg_set_menu.
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 5 is requested as (i + 1, 5).
                    k = f9.jouhou_group_teisi_ld(i + 1, 5)  '5番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' Recipient 5's group numbers come from its own pair of fields in Rows_jig(i).
                    sheet_nme = Rows_jig(i)("通知先５　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先５　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        ' A group number larger than the group table's row count also throws,
                        ' since the row index is taken directly from the number.
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If


                sw.WriteLine("")
                ' Recipient 6 repeats the same block with 通知先６ columns.
                sw.WriteLine("　　＜通知先６の設定＞")
                j = Rows_jig(i).Item("通知先６　グループ設定数")    '6番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' Setting string for recipient 6, split into the positional items described
                    ' for recipient 1.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先６設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        ' Item 10 for recipient 6: values up to 70 print as channel numbers,
                        ' anything higher prints 通知CH.
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 6 is requested as (i + 1, 6).
                    k = f9.jouhou_group_teisi_ld(i + 1, 6)  '6番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' Joining the fields with a comma lets one Split handle numbers coming from
                    ' both fields.
                    sheet_nme = Rows_jig(i)("通知先６　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先６　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    ' Each piece of the joined list produces exactly one name line, in the order
                    ' stored.
                    For k = 0 To dote.Length - 1
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                sw.WriteLine("")
                ' Recipient 7 uses the 通知先７ columns in the same layout.
                sw.WriteLine("　　＜通知先７の設定＞")
                j = Rows_jig(i).Item("通知先７　グループ設定数")    '7番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' Setting items for recipient 7 come from 通知先７設定 of row i.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先７設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    ' When chakusin_set_menu is 0, items 9 and 10 are never read, so a seven-piece
                    ' setting string is enough.
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 7 is requested as (i + 1, 7).
                    k = f9.jouhou_group_teisi_ld(i + 1, 7)  '7番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' The group field pair for recipient 7 is read from the same filtered,
                    ' serial-sorted row as the group count above.
                    sheet_nme = Rows_jig(i)("通知先７　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先７　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                sw.WriteLine("")
                ' Recipient 8 uses the 通知先８ columns in the same layout.
                sw.WriteLine("　　＜通知先８の設定＞")
                j = Rows_jig(i).Item("通知先８　グループ設定数")    '8番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' Setting string for recipient 8, read by the same item positions.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先８設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            ' For recipient 8, "0" as well as an empty item prints the channel
                            ' number form, since both give Val 0.
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 8 is requested as (i + 1, 8).
                    k = f9.jouhou_group_teisi_ld(i + 1, 8)  '8番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' The group fields for recipient 8 are joined and split as for the other
                    ' recipients.
                    sheet_nme = Rows_jig(i)("通知先８　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先８　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        ' The row index comes from Val of the piece minus one, so a piece such as
                        ' "03" reads Rows(2), the same row as "3".
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                sw.WriteLine("")
                ' Recipient 9 uses the 通知先９ columns in the same layout.
                sw.WriteLine("　　＜通知先９の設定＞")
                j = Rows_jig(i).Item("通知先９　グループ設定数")    '9番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' Setting items for recipient 9 come from 通知先９設定 of row i.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先９設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        ' Item 10 for recipient 9 follows the limit of 71 used by every recipient.
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 9 is requested as (i + 1, 9).
                    k = f9.jouhou_group_teisi_ld(i + 1, 9)  '9番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' The group fields for recipient 9 are taken from Rows_jig(i), the
                    ' serial-sorted group row for this entry.
                    sheet_nme = Rows_jig(i)("通知先９　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先９　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        ' Each name lookup reads the group table's グループ名 column, with an empty
                        ' string appended so a null name prints blank.
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                sw.WriteLine("")
                ' Recipient 10 is the last block per entry and uses the 通知先１０ columns.
                sw.WriteLine("　　＜通知先１０の設定＞")
                ' The column name carries the two-character full-width "１０", matching the naming
                ' of the other recipient columns.
                j = Rows_jig(i).Item("通知先１０　グループ設定数")    '10番目の通知先に登録された数を調べる
                If j <> 0 Then
                    ' Setting string for recipient 10, parsed by the same item positions as the
                    ' other nine.
                    sheet_nme = f9.情報別設定DataSet.Tables("情報別設定").Rows(i).Item("通知先１０設定") & ""   '設定の内容を読み込む
                    dote = sheet_nme.Split(",")
                    If t_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                        sw.WriteLine("　　　本人確認メッセージ　：　" & dote(0) & "CH")
                    End If
                    sw.WriteLine("　　　情報メッセージ　　　：　" & dote(1) & "CH")
                    sw.WriteLine("　　　メールデータ番号　　：　" & dote(2))
                    sw.WriteLine("　　　ポケベルデータ番号　：　" & dote(3))
                    If chakusin_set_menu <> 0 Then       '着信するの時
                        If c_primsg_set_menu <> 0 Then        '本人確認メッセージ　する　の時
                            If Val(dote(9)) < 6 Then
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & dote(9) & "CH")
                            Else
                                sw.WriteLine("　　　着信　本人確認メッセージ　：　" & "通知CH")
                            End If
                        End If
                        If Val(dote(10)) < 71 Then
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & dote(10) & "CH")
                        Else
                            sw.WriteLine("　　　着信　情報メッセージ　　　：　" & "通知CH")
                        End If
                    End If

                    sw.WriteLine("")
                    ' The person count for recipient 10 is requested as (i + 1, 10).
                    k = f9.jouhou_group_teisi_ld(i + 1, 10)  '10番目の通知先に登録された数
                    sw.WriteLine("　　　個人情報登録数　　　　　　： " & k & "人")

                    sw.WriteLine("")
                    sw.WriteLine("　　<通知対象>")
                    sw.WriteLine("")
                    If Val(dote(4)) <> 0 Then
                        sw.WriteLine("　　　メッセージ　：　する")
                    Else
                        sw.WriteLine("　　　メッセージ　：　しない")
                    End If
                    If Val(dote(5)) <> 0 Then
                        sw.WriteLine("　　　メール　　　：　する")
                    Else
                        sw.WriteLine("　　　メール　　　：　しない")
                    End If
                    If Val(dote(6)) <> 0 Then
                        sw.WriteLine("　　　ポケベル　　：　する")
                    Else
                        sw.WriteLine("　　　ポケベル　　：　しない")
                    End If

                    sw.WriteLine("")
                    sw.WriteLine("　　<グループ設定>")
                    sw.WriteLine("")
                    sw.WriteLine("　　　グループ設定数　：　" & j)
                    sw.WriteLine("")

                    ' The group list for recipient 10 is built from its own pair of fields.
                    sheet_nme = Rows_jig(i)("通知先１０　フィールド１")    '１番目のフィールドのデータがあるか
                    oji_str = Rows_jig(i)("通知先１０　フィールド２")     '２番目のフィールドのデータがあるか
                    If oji_str <> "" Then
                        sheet_nme = sheet_nme & "," & oji_str
                    End If
                    dote = sheet_nme.Split(",")           'フィールドを番号ごとの配列に分割
                    For k = 0 To dote.Length - 1
                        ' As in every block, the group row index is the number minus one.
                        oji_str = f27.グループ内容DataSet.グループ設定.Rows(Val(dote(k)) - 1).Item("グループ名") & ""    'グループ名から表記されているグループエリア番号に一致するグループ名称を作る
                        txtstr = f50.moji_string_henkan(dote(k), 4, 2)
                        sw.WriteLine("　　　　" & txtstr & "　名前　：　" & oji_str)
                    Next
                Else
                    ' The closing 設定なし of recipient 10 is followed by the entry's trailing blank
                    ' line below.
                    sw.WriteLine("")
                    sw.WriteLine("　　　設定なし")
                End If

                ' A blank line separates one printed entry from the next.
                sw.WriteLine("")
            End If
            ' i advances whether or not the entry was printed, so the selection test sees every
            ' index from 0 to 5 and the loop ends after six passes.
            i = i + 1
        Loop Until i = 6
        Finally
            ' Closing in Finally flushes whatever has been written, so a partial report stays on
            ' disk if any lookup above throws, and that exception still reaches the caller because
            ' there is no Catch.
            sw.Close()
        End Try
    End Sub

#End Region
End Class
