' Imports a set of comma-separated export files from a given folder into local Access databases,
' one table family per method, through the connections, adapters and DataSets that belong to other
' forms (f2, f45, f27, f42, f41, f9). Each method opens its file with the system default encoding
' and skips the first line when its first two fields match a fixed tag. It then points the other
' form's OleDb connection at a .mdb under the startup path and fills the DataSet. Next it either
' appends new rows or overwrites existing rows found by position or by an index read from the
' line. Finally it calls Update, clears the DataSet and closes the connection. Long member lists
' are split into chunks of at most 50 comma-joined entries in the shared one_group_field array,
' and those chunks go into consecutive rows or columns.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text


Partial Public Class Form68
    Inherits System.Windows.Forms.Form

#Region " lan_tsuchisaki_inp 読出 "
    ''' <summary>
    ''' 個人情報
    ''' </summary>
    ''' <param name="folder_name"></param>
    ''' <remarks></remarks>
    Public Sub lan_tsuchisaki_inp(ByVal folder_name As String)

        Dim dri As System.Data.DataRow
        Dim read_line As String
        Dim del_data(), i, j, m, x, num As Integer
        Dim data(,) As String
        Dim data1() As String
        Dim array_data As Array
        Dim Str As String

        ' Reads kojin_a.txt and appends one new row per data line to the 個人情報 table. Rows already
        ' loaded by Fill are left untouched, so the import adds records rather than replacing
        ' them.
        Using sr As New System.IO.StreamReader(folder_name & "\kojin_a.txt", System.Text.Encoding.Default)
        Dim line As String = sr.ReadLine()
        data1 = line.Split(","c)
        ' The tag fields are compared exactly, including their trailing spaces. If they do not
        ' match, the first line is kept and processed as data.
        If data1(0) = "ARS-800 " And data1(1) = "DATA_KOJIN  " Then
            line = sr.ReadLine()
        End If

        'データベース接続文字列 
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"

        ' Fill loads the existing rows as Unchanged. Only the rows added below are in the Added
        ' state, so Update inserts just those.
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        'コンボボックス項目リスト初期化
        ComboBox1.Items.Clear()

        ' m counts accepted data lines only and gives each new row its offset value m + 1. The
        ' first imported line gets 1, the second 2, whatever the table already held.
        m = 0
        While Not line Is Nothing
            data1 = line.Split(","c)
            ' A blank line splits into a single empty field and is skipped without advancing m.
            If data1.Length > 1 Then
                dri = f2.個人情報DataSet.Tables("個人情報").NewRow
                dri.Item("オフセット値") = m + 1
                dri.Item("管理番号") = data1(1) & ""
                dri.Item("名前") = data1(2) & ""
                dri.Item("ＩＤ(認証番号)") = data1(3) & ""
                ' Val returns 0 for empty or non-numeric text, so a blank rank, 0 and 6 are all
                ' stored as 6. For example "3" stays 3 and "" becomes 6.
                If Val(data1(4)) = 0 Or Val(data1(4)) = 6 Then
                    dri.Item("呼出ランク") = 6
                Else
                    dri.Item("呼出ランク") = Val(data1(4))
                End If
                dri.Item("所属名") = data1(5) & ""

                ' Department names are trimmed and deduplicated into ComboBox1. New names are
                ' inserted at index 0, except the first, which is added to the empty list. For the
                ' names A, B, A, C the list ends as C, B, A.
                Str = Trim(data1(5) & "")
                If Str <> "" Then
                    ' 当該文字列があるかどうか検索.
                    i = 0
                    If ComboBox1.Items.Count <> 0 Then
                        For j = 0 To ComboBox1.Items.Count - 1
                            ' This is a linear scan. i works as a found flag, so a name already
                            ' present is not inserted again.
                            If ComboBox1.Items(j) = Str Then
                                i = 1
                                Exit For
                            End If
                        Next
                        If i = 0 Then
                            ComboBox1.Items.Insert(0, Str)
                        End If
                    Else
                        ComboBox1.Items.Add(Str)
                    End If
                End If

                dri.Item("電話番号１") = data1(6) & ""
                dri.Item("電話番号２") = data1(7) & ""
                dri.Item("電話番号３") = data1(8) & ""
                ' The usage flags and the later numeric fields go through Val, so non-numeric text
                ' is stored as 0.
                dri.Item("電話番号１　使用") = Val(data1(9))
                dri.Item("電話番号２　使用") = Val(data1(10))
                dri.Item("電話番号３　使用") = Val(data1(11))
                dri.Item("電話番号１　内外指定") = Val(data1(12))
                dri.Item("電話番号２　内外指定") = Val(data1(13))
                dri.Item("電話番号３　内外指定") = Val(data1(14))
                dri.Item("メールアドレス１") = data1(15) & ""
                dri.Item("メールアドレス２") = data1(16) & ""
                dri.Item("メールアドレス　選択") = Val(data1(17))
                dri.Item("ポケベル番号１") = data1(18) & ""
                dri.Item("ポケベル使用") = Val(data1(19))
                dri.Item("ポケベル番号１　内外指定") = Val(data1(20))
                dri.Item("ポケベル番号１　最大送信桁数") = Val(data1(21))
                dri.Item("個人別停止") = Val(data1(22))
                dri.Item("住所") = data1(23) & ""
                dri.Item("メモ") = data1(24) & ""
                f2.個人情報DataSet.個人情報.Rows.Add(dri)
                m += 1
            End If
            line = sr.ReadLine()
        End While

        ' Update inserts every Added row into the .mdb. Clear then empties the form-owned DataSet,
        ' so a later Fill of the same DataSet starts from an empty table. f18's initialization
        ' runs only after the connection is closed.
        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()
        f18.kojin_database_initial_set()
        sr.Close()
        End Using
        ' Overwrites shozoku_.txt (append is False) in the Ars800V1 folder under the startup path.
        ' It writes one department per line in ComboBox1 order, using the default encoding.
        Dim sw As New StreamWriter(_Application_StartupPath & "\Ars800V1\shozoku_.txt", False, Encoding.Default)
        For i = 0 To ComboBox1.Items.Count - 1
            sw.WriteLine(CStr(ComboBox1.Items(i)))
        Next i


        sw.Close()
    End Sub
#End Region

#Region " lan_tsuchisaki2_inp 読出 "
    ''' <summary>
    ''' 個人グループ
    ''' </summary>
    ''' <param name="folder_name"></param>
    ''' <remarks></remarks>
    Public Sub lan_tsuchisaki2_inp(ByVal folder_name As String)

        Dim dri As System.Data.DataRow
        Dim read_line As String
        Dim i, m, n As Integer
        Dim data() As String
        Dim array_data As Array
        ' Holds per-group counters indexed by group number minus 1, which give each new row a
        ' serial number within its group starting at 1. Only rows from this file are counted.
        Dim Group_No(1000) As Integer

        ' Reads kogrp_a.txt and appends one row per valid line to the 個人_グループ table. Unlike the
        ' personal-info import, the DataSet is cleared before Fill.
        Using sr As New System.IO.StreamReader(folder_name & "\kogrp_a.txt", System.Text.Encoding.Default)
        Dim line As String = sr.ReadLine()
        data = line.Split(","c)
        If data(0) = "ARS-800 " And data(1) = "DATA_KO_GRP " Then
            line = sr.ReadLine()
        End If

        'データベース接続文字列 
        f45.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人グループ.mdb"

        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
        Array.Clear(Group_No, 0, Group_No.Length)
        m = 0
        While Not line Is Nothing
            data = line.Split(","c)
            ' Only lines with exactly 10 fields are imported. Any other line is skipped silently.
            If data.Length = 10 Then
                ' The group number in field 1 selects the counter. For lines with groups 3, 3, 5
                ' the serial numbers are 1, 2, 1, because Group_No(2) goes 0→1→2 and Group_No(4)
                ' goes 0→1.
                n = CInt(Val(data(1)))
                dri = f45.個人_グループDataSet.個人_グループ.NewRow
                dri.Item("シリアル番号") = Group_No(n - 1) + 1
                dri.Item("グループ番号") = data(1)
                dri.Item("個人情報") = data(2)
                'SQL3
                Dim sb As New StringBuilder(data(3) & ",")
                sb.Append(data(4) & ",")
                sb.Append(data(5) & ",")
                sb.Append(data(6) & ",")
                sb.Append(data(7) & ",")
                sb.Append(data(8) & ",")
                sb.Append(data(9))
                dri.Item("個人設定") = sb.ToString

                f45.個人_グループDataSet.個人_グループ.Rows.Add(dri)
                Group_No(n - 1) += 1
            End If
            m += 1
            line = sr.ReadLine()
        End While

        ' This uses the table overload of Update, which sends the Added rows of 個人_グループ to the
        ' database.
        f45.個人_グループAdapter.Update(f45.個人_グループDataSet.個人_グループ)
        f45.個人_グループDataSet.Clear()
        f45.OleDbConnection1.Close()
        f18.ko_grp_database_initial_set()
        sr.Close()
        End Using

    End Sub
#End Region

#Region " lan_tsuchisaki3_inp 読出 "
    ''' <summary>
    ''' グループ情報
    ''' </summary>
    ''' <param name="folder_name"></param>
    ''' <remarks></remarks>
    Public Sub lan_tsuchisaki3_inp(ByVal folder_name As String)

        Dim read_line As String
        Dim m, i As Integer
        Dim data() As String
        Dim array_data As Array

        ' Reads group_a.txt and overwrites existing rows of the グループ設定 table. It adds no rows, so
        ' each target row must already have been loaded by Fill.
        Using sr As New System.IO.StreamReader(folder_name & "\group_a.txt", System.Text.Encoding.Default)
        Dim line As String = sr.ReadLine()
        data = line.Split(","c)
        If data(0) = "ARS-800 " And data(1) = "DATA_GROUP  " Then
            line = sr.ReadLine()
        End If

        'データベース接続文字列 
        f27.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\グループ設定.mdb"

        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")

        While Not line Is Nothing
            data = line.Split(","c)
            If data.Length > 1 Then
                ' The row index is the first field minus 1. A line starting with "5" writes
                ' Rows(4).
                i = CInt(Val(data(0)) - 1)
                ' The line's fields map onto the row's columns in order, so field 0 lands in the
                ' first column. The DataColumns convert the text values to their types.
                f27.グループ内容DataSet.グループ設定.Rows(i).ItemArray = data
            End If
            line = sr.ReadLine()
        End While
        sr.Close()
        End Using
        f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
        f27.グループ内容DataSet.Clear()
        f27.OleDbConnection1.Close()

    End Sub
#End Region

#Region " lan_tsuchisaki4_inp 読出 "
    ''' <summary>
    ''' ワンタッチ情報
    ''' </summary>
    ''' <param name="folder_name"></param>
    ''' <remarks></remarks>
    Public Sub lan_tsuchisaki4_inp(ByVal folder_name As String)

        Dim read_line As String
        Dim i, k, m, num, num1, j As Integer
        Dim data() As String
        Dim array_data As Array

        ' Reads touch_a.txt and updates existing rows in two tables. One row holds the entry's
        ' settings, and a block of 20 rows holds its member list.
        Using sr As New System.IO.StreamReader(folder_name & "\touch_a.txt", System.Text.Encoding.Default)
        Dim line As String = sr.ReadLine()
        data = line.Split(","c)
        If data(0) = "ARS-800 " And data(1) = "DATA_WANTACH" Then
            line = sr.ReadLine()
        End If

        'データベース接続文字列 
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"

        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")

        While Not line Is Nothing
            data = line.Split(","c)
            ' A line needs at least 14 fields, 0 to 13, before the member list. Shorter lines are
            ' skipped.
            If data.Length > 13 Then
                i = CInt(Val(data(0)) - 1)
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("ワンタッチ名") = data(1) & ""
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("グループ設定数") = Val(data(2))
                ' k is the member count. The members follow in fields 14 to 14 + k - 1.
                k = CInt(Val(data(2)))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　本人確認メッセージ") = Val(data(3))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　情報メッセージ") = Val(data(4))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　メール") = Val(data(5))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("発信　ポケベル") = Val(data(6))
                ' Fields 7 to 9 are stored together as one comma-joined text.
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("通知対象") = data(7) + "," + data(8) + "," + data(9)
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　本人確認メッセージ") = Val(data(10))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("着信　情報メッセージ") = Val(data(11))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限RQ") = Val(data(12))
                f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(i).Item("人数制限全数") = Val(data(13))

                ' Members are joined into chunks of at most 50 in one_group_field. The check runs
                ' before each append, so a new chunk starts only when the 51st item arrives. With
                ' k = 120, slots 0 to 2 hold 50, 50 and 20 members and slots 3 to 19 are blanked.
                ' With k = 0, slot 0 is "".
                num = 0
                num1 = 0
                read_line = ""
                For j = 0 To k - 1
                    If num1 = 50 Then
                        one_group_field(num) = read_line
                        num1 = 0
                        read_line = ""
                        num += 1
                    End If
                    If num1 = 0 Then
                        read_line &= data(14 + j)
                    Else
                        read_line &= "," & data(14 + j)
                    End If
                    num1 += 1
                Next
                one_group_field(num) = read_line
                num += 1
                ' Blanks the remaining slots up to 20, so stale chunks from a longer earlier entry
                ' are never written for this one.
                While num < 20
                    one_group_field(num) = ""
                    num += 1
                End While
                num1 = 0
                ' Each entry owns 20 consecutive group rows starting at i * 20. Entry 3 (i = 2)
                ' writes rows 40 to 59, so one entry can hold at most 20 × 50 = 1000 members.
                While num1 <= 19
                    f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(i * 20 + num1).Item("グループ情報") = one_group_field(num1)
                    num1 += 1
                End While
            End If
            line = sr.ReadLine()
        End While
        sr.Close()
        End Using

        ' Both adapters share f42's connection. Each table is updated from its own DataSet, and
        ' both are cleared afterwards.
        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()
        f42.OleDbConnection1.Close()

    End Sub
#End Region

#Region " lan_tsuchisaki5_inp 読出 "
    ''' <summary>
    ''' タイマー情報
    ''' </summary>
    ''' <param name="folder_name"></param>
    ''' <remarks></remarks>
    Public Sub lan_tsuchisaki5_inp(ByVal folder_name As String)

        Dim read_line As String
        Dim num, num1, i, j, m, k As Integer
        Dim data() As String
        Dim array_data As Array

        ' Reads timer_a.txt and overwrites the timer rows in file order. Row m is the m-th line
        ' after the header.
        Using sr As New System.IO.StreamReader(folder_name & "\timer_a.txt", System.Text.Encoding.Default)
        Dim line As String = sr.ReadLine() '１行読出
        data = line.Split(","c)
        If data(0) = "ARS-800 " And data(1) = "DATA_TIMER  " Then
            line = sr.ReadLine() '１行読出
        End If

        'データベース接続文字列 
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"

        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        m = 0
        While Not line Is Nothing
            data = line.Split(","c)
            ' Lines need at least 16 fields, 0 to 15, before the one-touch list.
            If data.Length > 15 Then
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("タイマー番号") = Val(data(0))
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("タイマー名") = data(1)
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("ワンタッチ設定数") = Val(data(2))
                k = CInt(Val(data(2)))
                'SQL3
                Dim sb As New StringBuilder(data(3) & ",")
                sb.Append(data(4) & ",")
                sb.Append(data(5) & ",")
                sb.Append(data(6) & ",")
                sb.Append(data(7) & ",")
                sb.Append(data(8) & ",")
                sb.Append(data(9))
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("曜日指定") = sb.ToString
                ' Start time is stored as "field10,field11" only when field 10 is non-empty.
                ' Otherwise it is empty, even if field 11 has text. The end time follows the same
                ' rule.
                If data(10) <> "" Then
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("開始時刻") = data(10) & "," & data(11)
                Else
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("開始時刻") = ""
                End If

                If data(12) <> "" Then
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("終了時刻") = data(12) & "," & data(13)
                Else
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("終了時刻") = ""
                End If

                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("人数制限　RQ") = Val(data(14))
                f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item("設定人数") = Val(data(15))
                ' Uses the same 50-per-chunk packing as the one-touch import, but with only two
                ' slots, which allows up to 100 entries. With k = 70, slot 0 holds 50 entries and
                ' slot 1 holds 20.
                num = 0
                num1 = 0
                read_line = ""
                For j = 0 To k - 1

                    If num1 = 50 Then
                        one_group_field(num) = read_line
                        num1 = 0
                        read_line = ""
                        num += 1
                    End If
                    If num1 = 0 Then
                        read_line &= data(16 + j)
                    Else
                        read_line &= "," & data(16 + j)
                    End If
                    num1 += 1
                Next
                one_group_field(num) = read_line
                num += 1
                While num < 2
                    one_group_field(num) = ""
                    num += 1
                End While
                num1 = 0
                While num1 <= 1
                    ' The chunks go to the columns at ordinal positions 8 and 9, not to named
                    ' columns.
                    f41.タイマー内容DataSet.Tables("タイマー内容").Rows(m).Item(8 + num1) = one_group_field(num1)
                    num1 += 1
                End While
            End If
            ' m advances for every line, including lines skipped for having 15 fields or fewer, so
            ' the timer row written always matches the line's position after the header.
            m += 1
            line = sr.ReadLine() '１行読出
        End While

        sr.Close() 'ファイルﾘｰﾄﾞｸﾛｰｽﾞ
        End Using
        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
        f41.タイマー内容DataSet.Clear()
        f41.OleDbConnection1.Close()

    End Sub
#End Region

#Region " lan_tsuchisaki6_inp 読出 "
    ''' <summary>
    ''' 情報名設定
    ''' </summary>
    ''' <param name="folder_name"></param>
    ''' <remarks></remarks>
    Public Sub lan_tsuchisaki6_inp(ByVal folder_name As String)

        Dim read_line As String
        Dim j, k, h, m, n, large_num1, l, i As Integer
        Dim data() As String
        Dim array_data As Array

        ' Reads jouho_a.txt, where one record spans 12 lines: a name line, a settings line and ten
        ' group lines. Record m overwrites row m in each of the three existing tables.
        Using sr As New System.IO.StreamReader(folder_name & "\jouho_a.txt", System.Text.Encoding.Default)
        Dim line As String = sr.ReadLine()
        data = line.Split(","c)
        If data(0) = "ARS-800 " And data(1) = "DATA_JOUHOU " Then
            line = sr.ReadLine()
        End If

        'データベース接続文字列 
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"

        f9.情報別名Adapter1.Fill(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")

        m = 0
        While Not line Is Nothing
            data = line.Split(","c)
            ' A name line with a single field is skipped on its own. It does not consume the
            ' following settings or group lines, and m is not advanced.
            If data.Length > 1 Then
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("情報名") = data(0)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先１名") = data(1)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先２名") = data(2)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先３名") = data(3)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先４名") = data(4)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先５名") = data(5)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先６名") = data(6)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先７名") = data(7)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先８名") = data(8)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先９名") = data(9)
                f9.情報別名DataSet.Tables("情報別名").Rows(m).Item("通知先１０名") = data(10)

                ' The settings line is read right after the name line. It carries 110 fields, 11
                ' for each of the ten destinations.
                line = sr.ReadLine()
                data = line.Split(","c)
                'SQL3
                Dim sb As New StringBuilder(data(0) & ",")
                sb.Append(data(1) & ",")
                sb.Append(data(2) & ",")
                sb.Append(data(3) & ",")
                sb.Append(data(4) & ",")
                sb.Append(data(5) & ",")
                sb.Append(data(6) & ",")
                sb.Append(data(7) & ",")
                sb.Append(data(8) & ",")
                sb.Append(data(9) & ",")
                sb.Append(data(10))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先１設定") = sb.ToString

                'SQL3
                Dim sb2 As New StringBuilder(data(11) & ",")
                sb2.Append(data(12) & ",")
                sb2.Append(data(13) & ",")
                sb2.Append(data(14) & ",")
                sb2.Append(data(15) & ",")
                sb2.Append(data(16) & ",")
                sb2.Append(data(17) & ",")
                sb2.Append(data(18) & ",")
                sb2.Append(data(19) & ",")
                sb2.Append(data(20) & ",")
                sb2.Append(data(21))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先２設定") = sb2.ToString

                'SQL3
                Dim sb3 As New StringBuilder(data(22) & ",")
                sb3.Append(data(23) & ",")
                sb3.Append(data(24) & ",")
                sb3.Append(data(25) & ",")
                sb3.Append(data(26) & ",")
                sb3.Append(data(27) & ",")
                sb3.Append(data(28) & ",")
                sb3.Append(data(29) & ",")
                sb3.Append(data(30) & ",")
                sb3.Append(data(31) & ",")
                sb3.Append(data(32))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先３設定") = sb3.ToString

                'SQL3
                Dim sb4 As New StringBuilder(data(33) & ",")
                sb4.Append(data(34) & ",")
                sb4.Append(data(35) & ",")
                sb4.Append(data(36) & ",")
                sb4.Append(data(37) & ",")
                sb4.Append(data(38) & ",")
                sb4.Append(data(39) & ",")
                sb4.Append(data(40) & ",")
                sb4.Append(data(41) & ",")
                sb4.Append(data(42) & ",")
                sb4.Append(data(43))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先４設定") = sb4.ToString

                'SQL3
                Dim sb5 As New StringBuilder(data(44) & ",")
                sb5.Append(data(45) & ",")
                sb5.Append(data(46) & ",")
                sb5.Append(data(47) & ",")
                sb5.Append(data(48) & ",")
                sb5.Append(data(49) & ",")
                sb5.Append(data(50) & ",")
                sb5.Append(data(51) & ",")
                sb5.Append(data(52) & ",")
                sb5.Append(data(53) & ",")
                sb5.Append(data(54))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先５設定") = sb5.ToString

                'SQL3
                Dim sb6 As New StringBuilder(data(55) & ",")
                sb6.Append(data(56) & ",")
                sb6.Append(data(57) & ",")
                sb6.Append(data(58) & ",")
                sb6.Append(data(59) & ",")
                sb6.Append(data(60) & ",")
                sb6.Append(data(61) & ",")
                sb6.Append(data(62) & ",")
                sb6.Append(data(63) & ",")
                sb6.Append(data(64) & ",")
                sb6.Append(data(65))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先６設定") = sb6.ToString

                'SQL3
                Dim sb7 As New StringBuilder(data(66) & ",")
                sb7.Append(data(67) & ",")
                sb7.Append(data(68) & ",")
                sb7.Append(data(69) & ",")
                sb7.Append(data(70) & ",")
                sb7.Append(data(71) & ",")
                sb7.Append(data(72) & ",")
                sb7.Append(data(73) & ",")
                sb7.Append(data(74) & ",")
                sb7.Append(data(75) & ",")
                sb7.Append(data(76))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先７設定") = sb7.ToString

                'SQL3
                Dim sb8 As New StringBuilder(data(77) & ",")
                sb8.Append(data(78) & ",")
                sb8.Append(data(79) & ",")
                sb8.Append(data(80) & ",")
                sb8.Append(data(81) & ",")
                sb8.Append(data(82) & ",")
                sb8.Append(data(83) & ",")
                sb8.Append(data(84) & ",")
                sb8.Append(data(85) & ",")
                sb8.Append(data(86) & ",")
                sb8.Append(data(87))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先８設定") = sb8.ToString

                'SQL3
                Dim sb9 As New StringBuilder(data(88) & ",")
                sb9.Append(data(89) & ",")
                sb9.Append(data(90) & ",")
                sb9.Append(data(91) & ",")
                sb9.Append(data(92) & ",")
                sb9.Append(data(93) & ",")
                sb9.Append(data(94) & ",")
                sb9.Append(data(95) & ",")
                sb9.Append(data(96) & ",")
                sb9.Append(data(97) & ",")
                sb9.Append(data(98))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先９設定") = sb9.ToString

                'SQL3
                Dim sb10 As New StringBuilder(data(99) & ",")
                sb10.Append(data(100) & ",")
                sb10.Append(data(101) & ",")
                sb10.Append(data(102) & ",")
                sb10.Append(data(103) & ",")
                sb10.Append(data(104) & ",")
                sb10.Append(data(105) & ",")
                sb10.Append(data(106) & ",")
                sb10.Append(data(107) & ",")
                sb10.Append(data(108) & ",")
                sb10.Append(data(109))
                f9.情報別設定DataSet.Tables("情報別設定").Rows(m).Item("通知先１０設定") = sb10.ToString


                '情報別ｸﾞﾙｰﾌﾟ設定
                For j = 0 To 9
                    line = sr.ReadLine() '１行読出
                    data = line.Split(","c)

                    ' A group line with a single field leaves that destination's three columns
                    ' with the values loaded by Fill.
                    If data.Length > 1 Then


                        k = 0
                        h = 0
                        read_line = ""
                        l = 0
                        ' The member count is stored as its raw text.
                        f9.情報別グループDataSet.Tables("情報別グループ").Rows(m).Item(1 + j * 3) = data(0)
                        ' CInt is used here instead of Val, so a non-numeric count raises an
                        ' exception rather than becoming 0. Members are read from fields 1 onward.
                        For i = 0 To CInt(data(0)) - 1 '個人＋グループ数
                            If h = 50 Then
                                one_group_field(k) = read_line
                                h = 0
                                read_line = ""
                                k += 1
                            End If
                            If h = 0 Then
                                read_line &= data(1 + i)
                            Else
                                read_line &= "," & data(1 + i)
                            End If
                            h += 1
                        Next
                        one_group_field(k) = read_line

                        k += 1
                        ' Blanks slot 1 when all members fit in one chunk, so a value left from an
                        ' earlier record is never written.
                        While k < 2
                            one_group_field(k) = ""
                            k += 1
                        End While

                        h = 0
                        While h <= 1
                            f9.情報別グループDataSet.Tables("情報別グループ").Rows(m).Item(2 + j * 3 + h) = one_group_field(h)
                            h += 1
                        End While

                    End If
                Next
                ' m advances once per complete 12-line record, keeping the three tables aligned on
                ' the same row index.
                m += 1
            End If

            line = sr.ReadLine() '１行読出

        End While

        sr.Close() 'ファイルﾘｰﾄﾞｸﾛｰｽﾞ
        End Using

        ' All three tables are written back and cleared. They share f9's single connection, which
        ' is closed last.
        f9.情報別名Adapter1.Update(f9.情報別名DataSet, "情報別名")
        f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
        f9.情報別名DataSet.Clear()
        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()
        f9.OleDbConnection1.Close()

    End Sub
#End Region

End Class
