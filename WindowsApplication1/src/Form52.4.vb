Imports System.Text
Partial Public Class Form52
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites touch_.txt on each call and returns nothing. The connection strings must be set and
    ''' the Fill calls must run before any row is read, because every later lookup indexes rows by
    ''' position.
    ''' </summary>
    Public Sub onetouch_txt()
        ' Holds the comma-separated fields of whichever string was last split, either the
        ' notification flags or a group-number list.
        Dim s_group() As String
        Dim mojiretu As String
        ' Reused three ways: for the one-touch name, for the notification-target string, and for
        ' each group-information string.
        Dim c_group As String
        Dim wok As String

        ' i is the slot index. n is the slot's group count, t its number, o first a scratch column
        ' value and later the count of group lines written, and w the figure subtracted from the
        ' member total.
        Dim i As Integer
        Dim n As Integer
        Dim t As Integer
        Dim o As Integer
        Dim w As Integer

        'データセットにOLE DBデータプロバイダへの接続情報を設定
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        ' Fill opens and closes the connection itself when it is closed. Both tables are read by
        ' position later, so their row order decides which slot and which group row each index
        ' refers to.
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        'データセットにOLE DBデータプロバイダへの接続情報を設定
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"
        ' This table turns a group number into a name. Group number k is read from row k-1.
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        ' Passing False overwrites any existing file instead of appending. Encoding.Default writes
        ' in the system ANSI code page. The writer is created before the Try, so if opening the
        ' file fails there is nothing for the Finally to close.
        Dim t1 As New IO.StreamWriter(_Application_StartupPath & "\Ars800V1\print\touch_.txt", False, System.Text.Encoding.Default)
        Try
        '見出し行を書く
        t1.WriteLine("<< 通知先登録 >>　ワンタッチ登録")
        t1.WriteLine("")
        t1.WriteLine("")

        ' Slot i is numbered i+1 for print_select_mode. A mode of 0 prints all 60 slots, and a
        ' mode of 5, for example, prints only i=4.
        For i = 0 To 59
            If print_select_mode = 0 Or print_select_mode = i + 1 Then
                'グループ設定数が０でない場合のみ印刷
                n = Val(f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数"))
                If n <> 0 Then
                    t = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ番号")
                    t1.WriteLine("　【 ワンタッチ番号　：　" & t & " 】")
                    t1.WriteLine("")
                    ' Concatenating with "" yields a string even when the field holds a database
                    ' null, so the WriteLine below always gets text.
                    c_group = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ名") & ""
                    t1.WriteLine("　　ワンタッチ名　　　　：　" & c_group)
                    t1.WriteLine("　　グループ設定数　　　：　" & n)

                    o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数")
                    ' The figure from one_teisi_suu for this slot is taken off the total before
                    ' printing. For example, a total of 30 and a value of 2 print as 28人.
                    w = f42.one_teisi_suu(i)
                    t1.WriteLine("　　設定人数　　　　　　：　" & o - w & "人")

                    t1.WriteLine("")
                    ' The outgoing identity-message line is printed only while t_primsg_set_menu
                    ' is nonzero. The information, mail and pager lines below are always printed.
                    If t_primsg_set_menu <> 0 Then
                        o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　本人確認メッセージ")
                        t1.WriteLine("　　本人確認メッセージ　：　" & o & "CH")
                    End If
                    o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　情報メッセージ")
                    t1.WriteLine("　　情報メッセージ　　　：　" & o & "CH")

                    o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　メール")
                    t1.WriteLine("　　メールデータ番号　　：　" & o)

                    o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　ポケベル")
                    t1.WriteLine("　　ポケベルデータ番号　：　" & o)
                    t1.WriteLine("")
                    ' The whole incoming section depends on chakusin_set_menu. Inside it, the
                    ' identity line also requires c_primsg_set_menu.
                    If chakusin_set_menu <> 0 Then
                        o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　本人確認メッセージ")
                        If c_primsg_set_menu <> 0 Then
                            ' Values below 6 print as a channel number, for example 3CH. Any value
                            ' of 6 or more prints the fixed 通知CH text instead.
                            If o < 6 Then
                                t1.WriteLine("　　着信　本人確認メッセージ　：　" & o & "CH")
                            Else
                                t1.WriteLine("　　着信　本人確認メッセージ　：　通知CH")
                            End If
                        End If
                        o = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　情報メッセージ")
                        ' Uses the same pattern with a threshold of 71. For example, 70 prints
                        ' 70CH and 71 prints 通知CH.
                        If o < 71 Then
                            t1.WriteLine("　　着信　情報メッセージ　　　：　" & o & "CH")
                        Else
                            t1.WriteLine("　　着信　情報メッセージ　　　：　通知CH")
                        End If
                    End If
                    '通知対象
                    c_group = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("通知対象") & ""
                    ' Split runs before the emptiness test. An empty field gives a single empty
                    ' element, which is never read because of the check below.
                    s_group = c_group.Split(","c)
                    t1.WriteLine("")
                    ' Comparing a string with Nothing using <> treats Nothing as the empty string.
                    ' So only a non-empty target field prints the block, and an empty one leaves
                    ' just a blank line.
                    If c_group <> Nothing Then
                        t1.WriteLine("　　<通知対象>")
                        ' The fields are read in the order message, mail, pager. Any field whose
                        ' Val is nonzero prints する, and zero or non-numeric prints しない.
                        If Val(s_group(0)) <> 0 Then
                            t1.WriteLine("　　　　メッセージ　：　する")
                        Else
                            t1.WriteLine("　　　　メッセージ　：　しない")
                        End If
                        If Val(s_group(1)) <> 0 Then
                            t1.WriteLine("　　　　メール　　　：　する")
                        Else
                            t1.WriteLine("　　　　メール　　　：　しない")
                        End If
                        If Val(s_group(2)) <> 0 Then
                            t1.WriteLine("　　　　ポケベル　　：　する")
                        Else
                            t1.WriteLine("　　　　ポケベル　　：　しない")
                        End If
                    Else
                        t1.WriteLine("")
                    End If
                    'グループ設定
                    t1.WriteLine("")
                    t1.WriteLine("　　<グループ設定>")

                    'データセットからグループ情報を取り出す
                    o = 0
                    ' Each slot owns 20 consecutive rows in the assignment table, rows i*20
                    ' through i*20+19, and each row holds a comma list of group numbers. For
                    ' example, slot i=2 uses rows 40 to 59.
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        ' Every field must be a group number from 1 up to the group table's row
                        ' count, since it becomes the row index after subtracting 1.
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        ' The numeric label printed before each name comes from
                        ' f50.moji_string_henkan applied to the raw field.
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        ' The name is looked up before this test, so when the test fires, the n-th
                        ' group's name and label are already in mojiretu and wok for the jump
                        ' target to write. For example, with n=3, the first two entries print here
                        ' with o at 0 and 1. The third entry has o=2, which meets 2>=2, so it
                        ' jumps, and the label writes it. That gives three lines in total. With
                        ' n=1, the very first entry jumps.
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 1).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 2).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 3).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 4).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 5).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next


                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 6).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 7).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 8).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)
                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 9).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 10).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 11).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 12).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 13).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 14).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next

                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 15).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 16).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 17).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 18).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
                    'データセットからグループ情報を取り出す
                    c_group = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows((i * 20) + 19).Item("グループ情報") & ""
                    s_group = c_group.Split(","c)

                    For j = 0 To s_group.Length - 1
                        mojiretu = f27.グループ内容DataSet.グループ設定.Rows(Val(s_group(j)) - 1).Item("グループ名") & ""
                        wok = f50.moji_string_henkan(s_group(j), 4, 2)
                        If o >= n - 1 Then
                            GoTo jump
                        End If
                        t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)
                        o = o + 1
                    Next
' Reached either by GoTo when the n-th group has been looked up, or by falling through after row
' i*20+19. In both cases it writes the group most recently looked up into wok and mojiretu. A GoTo
' out of a For loop is allowed in Visual Basic and simply leaves the loop.
jump:
                    t1.WriteLine("　　　　" & wok & "　名前　：　" & mojiretu)

                    ' A blank line separates each printed slot from the next one.
                    t1.WriteLine("")
                End If
            End If
        Next i

        Finally
            ' Closing flushes buffered text and releases the file. Because it sits in Finally,
            ' this happens even when a row lookup or conversion throws partway through the report.
            t1.Close()
        End Try
    End Sub

End Class
