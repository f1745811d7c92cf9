Partial Public Class Form5
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns 0 when a line of ボード１ to ボード３ is set to リモコン (code 6) while no row of リモート設定
    ''' holds a remote-control ID, otherwise 1.
    ''' </summary>
    Public Function remote_id_chk() As Integer
        'リモコンＩＤチェック
        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")
        Dim line_set() As String
        Dim board As String
        Dim i As Integer
        Dim remote_kaisen As Integer
        Dim ret As Integer
        remote_kaisen = 0
        For Each board In New String() {"ボード１", "ボード２", "ボード３"}
            ' Only row 0 of 回線設定 is read, and each board column holds comma-separated line codes;
            ' the loop reads the first twelve entries, so "6,0,6,0,…" adds 2 to remote_kaisen.
            line_set = (f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item(board) & "").Split(","c)
            For i = 0 To 11
                ' Val returns 0 for blank or non-numeric entries, so those never count as リモコン
                ' lines.
                If Val(line_set(i)) = 6 Then
                    remote_kaisen = remote_kaisen + 1
                End If
            Next i
        Next
        ' Fill adds rows to whatever the table already holds, so clearing it here lets the next
        ' check that fills Kaisen_DataSet start from an empty table.
        f4.Kaisen_DataSet.Clear()
        f4.OleDbConnection1.Close()

        ' ret defaults to 1, so リモート設定 is only read when at least one board line is a remote line.
        ret = 1
        If remote_kaisen <> 0 Then
            f14.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f14.リモートAdapter1.Fill(f14.Remote_DataSet, "リモート設定")
            ' Assume failure until a row is found whose trimmed ＩＤ is non-blank; the first such
            ' row ends the search.
            ret = 0
            For i = 0 To f14.Remote_DataSet.Tables("リモート設定").Rows.Count - 1
                If Trim(f14.Remote_DataSet.Tables("リモート設定").Rows(i).Item("ＩＤ") & "") <> "" Then
                    ret = 1
                    Exit For
                End If
            Next i
            f14.Remote_DataSet.Clear()
            f14.OleDbConnection1.Close()
        End If
        remote_id_chk = ret
    End Function

    ''' <summary>
    ''' Returns 0 when a person uses a phone or pager number set to 内線 (内外指定 other than 1) while
    ''' no line of ボード１ to ボード３ is an extension line (内線ＰＢ code 3 or 内線ＤＰ code 7),
    ''' otherwise 1.
    ''' </summary>
    Public Function kojin_naisen_sitei_chk() As Integer
        '個人情報　内線指定チェック
        f2.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        Dim i As Integer
        Dim naisen_siyou As Integer
        Dim ret As Integer
        ' Counts every phone or pager entry that needs an extension line, over all rows of 個人情報.
        naisen_siyou = 0
        For i = 0 To f2.個人情報DataSet.個人情報.Rows.Count - 1
            With f2.個人情報DataSet.個人情報.Rows(i)
                For Each no As String In New String() {"１", "２", "３"}
                    ' An entry counts only if its 使用 flag is nonzero, its number is non-empty and
                    ' its 内外指定 is not 1; for example, 使用=1, number "123" and 内外指定=0 adds 1.
                    If Val(.Item("電話番号" & no & "　使用") & "") <> 0 And (.Item("電話番号" & no) & "") <> "" Then
                        If Val(.Item("電話番号" & no & "　内外指定") & "") <> 1 Then
                            naisen_siyou = naisen_siyou + 1
                        End If
                    End If
                Next no
                ' Only ポケベル番号１ is checked for the pager, under the single ポケベル使用 flag.
                If Val(.Item("ポケベル使用") & "") <> 0 And (.Item("ポケベル番号１") & "") <> "" Then
                    If Val(.Item("ポケベル番号１　内外指定") & "") <> 1 Then
                        naisen_siyou = naisen_siyou + 1
                    End If
                End If
            End With
        Next i
        f2.個人情報DataSet.Clear()
        f2.OleDbConnection1.Close()

        ret = 1
        If naisen_siyou <> 0 Then
            Dim line_set() As String
            Dim board As String
            f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
            f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")
            ' ret stays 0 unless some board line carries code 3 or 7; the scan does not stop
            ' early, but any single match is enough.
            ret = 0
            For Each board In New String() {"ボード１", "ボード２", "ボード３"}
                line_set = (f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item(board) & "").Split(","c)
                For i = 0 To 11
                    If Val(line_set(i)) = 3 Or Val(line_set(i)) = 7 Then
                        ret = 1
                    End If
                Next i
            Next
            f4.Kaisen_DataSet.Clear()
            f4.OleDbConnection1.Close()
        End If
        kojin_naisen_sitei_chk = ret
    End Function

    ''' <summary>
    ''' Returns 1 when メール送信 in row 0 of メール設定 is nonzero (mail sending is set up), else 0.
    ''' </summary>
    Public Function mail_settei_chk() As Integer
        'メール設定チェック
        f13.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")
        ' Only row 0 is read; a null メール送信 becomes "" and Val gives 0, so it counts as not set up.
        If Val(f13.Mail_DataSet.Tables("メール設定").Rows(0).Item("メール送信") & "") <> 0 Then
            mail_settei_chk = 1
        Else
            mail_settei_chk = 0
        End If
        ' The table is cleared and the connection closed in both branches, after the result has
        ' already been assigned.
        f13.Mail_DataSet.Clear()
        f13.OleDbConnection1.Close()
    End Function
End Class
