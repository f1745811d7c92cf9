' Checks the notification settings and returns an integer code: 0 means nothing was found, and a
' nonzero value names the first failed check. The checks cover the 60 one-touch rows, the 6×10
' grid of 情報別 entries and single-row settings tables. Each check sets the ConnectionString of
' another object's OleDbConnection to an Access file in the startup folder, then fills that
' object's DataSet. It scans rows in order and stops at the first match. A common exit then clears
' the DataSet and closes the connection. Inside its loop a scan calls pokebell_check, mail_check,
' chakuin_settei_chk or mail_settei_chk, and the helpers shown here fill and clear DataSets other
' than the one being scanned.
Option Strict Off
Option Explicit On
Partial Public Class Form5
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns 1 at the first one-touch row that meets all of these: it has groups, it has a
    ''' nonzero pager number, that number's pager entry has neither a name nor content, and the
    ''' third 通知対象 field is nonzero. Otherwise it returns 0.
    ''' </summary>
    Public Function one_pokebell_chk() As Integer
        'ワンタッチポケベル項目チェック

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        ' Rows are read by position 0 through 59, so the table must hold at least 60 rows, or
        ' Rows(no) throws.
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        Dim rec_c As Integer
        Dim port As Double
        Dim pokebell_no As Integer
        Dim no As Integer
        Dim ret As Integer
        Dim txt As String
        Dim temp() As String
        ret = 0
        no = 0
        Do
            'グループ設定⇒あり
            If CInt(f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("グループ設定数")) <> 0 Then
                pokebell_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("発信　ポケベル")
                'ポケベル設定有
                If pokebell_no <> 0 Then
                    ' pokebell_check fills and clears the f16 DataSet, so the f42 rows under scan
                    ' stay loaded between iterations.
                    rec_c = pokebell_check(pokebell_no)
                    'ポケベル内容登録なし
                    If rec_c = 0 Then
                        txt = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("通知対象")
                        If txt <> "" Then
                            ' 通知対象 is a comma list. With Option Strict Off the string temp(2)
                            ' converts to Double, so "1,0,2" gives port 2 and returns 1. A
                            ' non-numeric field throws, and so does a list with fewer than three
                            ' fields.
                            temp = txt.Split(",")
                            port = temp(2)
                            If port <> 0 Then
                                ret = 1
                                ' Exit Do skips the remaining rows but still reaches the Clear and
                                ' Close below.
                                Exit Do
                            End If
                        End If
                    End If
                End If
            End If
            no = no + 1
        Loop While no <= 59
        ' Clearing stops the next Fill into this DataSet from adding to rows left over from this
        ' scan.
        f42.ワンタッチ内容DataSet.Clear()
        f42.OleDbConnection1.Close()
        one_pokebell_chk = ret
    End Function
    Public Function one_jouhou_chk() As Integer
        'ワンタッチ情報チェック

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        Dim rec_c As Integer
        Dim port As Double
        Dim chaku_no As Object
        Dim ret As Integer
        Dim txt As String
        Dim temp() As String
        Dim no As Integer
        ret = 0
        no = 0
        Do
            'グループ設定⇒あり
            If f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("グループ設定数") <> 0 Then
                txt = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("通知対象")
                If txt <> "" Then
                    temp = txt.Split(",")
                    ' Here the first comma field decides, while the pager and mail checks use the
                    ' third and second fields; the comparison is to 0, not nonzero.
                    port = temp(0)
                    'ポート⇒通常接続
                    If port = 0 Then
                        ' chakuin_settei_chk reloads and clears the f6 table on every row that
                        ' reaches this point, although its result does not depend on no.
                        rec_c = chakuin_settei_chk()
                        'ポート⇒着信
                        If rec_c <> 0 Then
                            chaku_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("着信　情報メッセージ")
                            If chaku_no = 71 Then
                                ret = 1
                                Exit Do
                            End If
                        End If
                    End If
                End If
            End If
            no = no + 1
        Loop While no <= 59
        f42.ワンタッチ内容DataSet.Clear()
        f42.OleDbConnection1.Close()
        one_jouhou_chk = ret
    End Function
    ''' <summary>
    ''' Scans 60 情報別 entries as 6 outer by 10 inner positions and passes 1-based numbers (i + 1, j +
    ''' 1) to the f51 calls. It returns 1 at the first entry that meets four tests: a nonzero group
    ''' result, target field 0 returning 0, incoming setting on, and content field 5 equal to 71.
    ''' </summary>
    Public Function jouhou_jouhou_chk() As Integer
        '情報通知⇒通知あり…チェック
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        Dim chk_c As Integer
        Dim i, j As Integer
        Dim rec_c As Integer
        Dim chaku_no As Integer
        Dim ret As Integer
        ret = 0
        For i = 0 To 5
            'グループ数
            For j = 0 To 9
                chk_c = f51.jouhou_tsuuchisaki_group_suu_chk(i + 1, j + 1)
                If chk_c <> 0 Then
                    '通知対象…通常接続
                    If f51.jouhou_tsuuch_taishou_chk(i + 1, j + 1, 0) = 0 Then
                        rec_c = chakuin_settei_chk()
                        '着信設定
                        If rec_c <> 0 Then
                            chaku_no = f51.jouhou_tsuuch_naiyou_chk(i + 1, j + 1, 5)
                            '情報
                            If chaku_no = 71 Then
                                ret = 1
                                ' GoTo leaves both For loops at once and lands on the shared
                                ' cleanup, playing the part Exit Do plays in the one-touch scans.
                                GoTo re_turn
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
' Reached both after an early match and after all 60 entries, so the DataSet is cleared and the
' connection closed on either path.
re_turn:
        f9.情報別設定DataSet.Clear()
        f9.OleDbConnection1.Close()
        jouhou_jouhou_chk = ret
    End Function
    ''' <summary>
    ''' Returns 1 when a referenced mail entry has neither a name nor content. It returns 3 when the
    ''' entry exists but mail_settei_chk returns 0. The first one-touch row meeting either case
    ''' decides the result, and 0 means none did.
    ''' </summary>
    Public Function one_mail_chk() As Integer
        'ワンタッチメール項目チェック

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        Dim rec_c As Integer
        Dim port As Double
        Dim mail_no As Integer
        Dim no As Integer
        Dim ret As Integer
        Dim txt As String
        Dim temp() As String
        ret = 0
        no = 0
        Do
            'グループ設定⇒あり
            If f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("グループ設定数") <> 0 Then
                mail_no = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("発信　メール")
                'メール設定有
                If mail_no <> 0 Then
                    txt = f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("通知対象")
                    If txt <> "" Then
                        temp = txt.Split(",")
                        ' The second 通知対象 field governs mail, converted from string to Double as
                        ' in the pager check.
                        port = temp(1)
                        If port <> 0 Then
                            ' mail_no is nonzero here, so the row index mail_no - 1 that
                            ' mail_check reads is at least 0.
                            rec_c = mail_check(mail_no)
                            'メール内容登録なし
                            If rec_c = 0 Then
                                ret = 1
                                Exit Do
                            Else
                                ' mail_settei_chk is only consulted once the mail entry is known
                                ' to be filled in, so code 1 takes precedence over code 3 for the
                                ' same row.
                                rec_c = mail_settei_chk()
                                'メール設定⇒あり
                                If rec_c = 0 Then
                                    ret = 3
                                    Exit Do
                                End If
                            End If
                        End If
                    End If
                End If
            End If
            no = no + 1
        Loop While no <= 59
        f42.ワンタッチ内容DataSet.Clear()
        f42.OleDbConnection1.Close()
        one_mail_chk = ret
    End Function
    ''' <summary>
    ''' Returns 1 when the row for the 1-based mail number has a non-empty name or content,
    ''' otherwise 0. For example, mail_no 3 reads row index 2, and mail_no 0 would ask for row -1
    ''' and throw.
    ''' </summary>
    Public Function mail_check(ByVal mail_no As Integer) As Integer
        'メールチェック

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
        Dim title As String
        Dim naiyou As String

        ' Appending "" makes a DBNull field behave as an empty string, so null and blank fields
        ' both count as not registered.
        title = f17.メール内容_DataSet.Tables("メール").Rows(mail_no - 1).Item("メール名") & ""
        naiyou = f17.メール内容_DataSet.Tables("メール").Rows(mail_no - 1).Item("メール内容") & ""
        If title <> "" Or naiyou <> "" Then
            mail_check = 1
        Else
            mail_check = 0
        End If
        ' Only this DataSet is cleared; the caller's connection and DataSet are left as they were.
        f17.メール内容_DataSet.Clear()

    End Function
    ''' <summary>
    ''' Scans the same 60 情報別 entries. Content field 3 gives the pager number and target field 2
    ''' must be nonzero. The result is 1 at the first entry whose pager entry is blank, otherwise 0.
    ''' </summary>
    Public Function jouhou_pokebell_chk() As Integer
        'ポケベルチェック
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        Dim chk_c As Integer
        Dim i, j As Integer
        Dim rec_c As Integer
        Dim no As Integer
        Dim ret As Integer
        ret = 0
        For i = 0 To 5
            'グループ数
            For j = 0 To 9
                chk_c = f51.jouhou_tsuuchisaki_group_suu_chk(i + 1, j + 1)
                If chk_c <> 0 Then
                    ' The pager number is fetched before the target test, and a zero number skips
                    ' the entry, so pokebell_check never gets 0.
                    no = f51.jouhou_tsuuch_naiyou_chk(i + 1, j + 1, 3)
                    'ポケベルNO
                    If no <> 0 Then
                        '通知対象…ポケベル
                        If f51.jouhou_tsuuch_taishou_chk(i + 1, j + 1, 2) <> 0 Then
                            rec_c = pokebell_check(no)
                            'ポケベル内容登録なし
                            If rec_c = 0 Then
                                ret = 1
                                GoTo re_turn
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
re_turn:
        f9.情報別設定DataSet.Clear()
        f9.OleDbConnection1.Close()
        jouhou_pokebell_chk = ret
    End Function
    ''' <summary>
    ''' Mail version of the 情報別 scan: content field 2 gives the mail number and target field 1 must
    ''' be nonzero. It returns 1 for an unregistered mail entry and 3 when mail_settei_chk returns
    ''' 0, matching the codes of one_mail_chk.
    ''' </summary>
    Public Function jouhou_mail_chk() As Integer
        'メールチェック
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        Dim chk_c As Integer
        Dim i, j As Integer
        Dim rec_c As Integer
        Dim no As Integer
        Dim ret As Integer
        ret = 0
        For i = 0 To 5
            'グループ数
            For j = 0 To 9
                chk_c = f51.jouhou_tsuuchisaki_group_suu_chk(i + 1, j + 1)
                If chk_c <> 0 Then
                    no = f51.jouhou_tsuuch_naiyou_chk(i + 1, j + 1, 2)
                    'メールNO
                    If no <> 0 Then
                        '通知対象…メール
                        If f51.jouhou_tsuuch_taishou_chk(i + 1, j + 1, 1) <> 0 Then
                            rec_c = mail_check(no)
                            'メール内容登録なし
                            If rec_c = 0 Then
                                ret = 1
                                GoTo re_turn
                            Else
                                rec_c = mail_settei_chk()
                                'メール設定⇒あり
                                If rec_c = 0 Then
                                    ret = 3
                                    GoTo re_turn
                                End If
                            End If
                        End If
                    End If
                End If
            Next j
        Next i
re_turn:
        f9.情報別設定DataSet.Clear()
        f9.OleDbConnection1.Close()
        jouhou_mail_chk = ret
    End Function
    ''' <summary>
    ''' Returns 1 at the first 情報別 entry that has groups, a nonzero target field 0 and content field
    ''' 4 equal to 6. Otherwise it returns 0.
    ''' </summary>
    Public Function jouhou_msg_chk() As Integer
        '情報通知⇒通知あり…チェック
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        Dim chk_c As Integer
        Dim i, j As Integer
        Dim no As Integer
        Dim ret As Integer
        ret = 0
        For i = 0 To 5
            'グループ数
            For j = 0 To 9
                chk_c = f51.jouhou_tsuuchisaki_group_suu_chk(i + 1, j + 1)
                If chk_c <> 0 Then
                    '通知対象…ポート
                    If f51.jouhou_tsuuch_taishou_chk(i + 1, j + 1, 0) <> 0 Then
                        no = f51.jouhou_tsuuch_naiyou_chk(i + 1, j + 1, 4)
                        'メッセージ
                        If no = 6 Then
                            ret = 1
                            GoTo re_turn
                        End If
                    End If
                End If
            Next j
        Next i
re_turn:
        f9.情報別設定DataSet.Clear()
        f9.OleDbConnection1.Close()
        jouhou_msg_chk = ret
    End Function
    Public Function one_msg_chk() As Integer
        'ワンタッチメッセージチェック

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        Dim line_no As Object
        Dim ret As Integer
        Dim dataline As String()
        Dim no As Integer
        ret = 0
        no = 0
        Do
            If f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("グループ設定数") <> 0 Then
                ' CStr throws on DBNull, so every row with groups must hold text in 通知対象.
                dataline = CStr(f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("通知対象")).Split(",")
                'ポート⇒通常接続
                If dataline(0) <> 0 Then
                    line_no = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(no).Item("着信　本人確認メッセージ")
                    'ポート⇒着信
                    If line_no = 6 Then
                        ret = 1
                        Exit Do
                    End If
                End If
            End If
            no = no + 1
        Loop While no <= 59
        f42.ワンタッチ内容DataSet.Clear()
        f42.OleDbConnection1.Close()
        one_msg_chk = ret
    End Function
    ''' <summary>
    ''' Checks each active 情報別 entry's message numbers against two comma lists read from text files.
    ''' It returns 1 or 2 for an outgoing 本人確認 or 情報 message, and 3 or 4 for an incoming one. The
    ''' code comes from the first entry whose referenced list slot is 0, and 0 means none was found.
    ''' </summary>
    Public Function tsuuch_jouhou_message_chk() As Integer
        '情報通知メッセージフレーム

        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        Dim ret As Integer
        Dim no1 As Integer
        Dim no2 As Integer
        Dim line_no As Double
        Dim dataline As String()
        Dim txt As String
        Dim honnin_msg_rec() As String
        Dim jouhou_msg_rec() As String

        ' Only the first line of each file is used. Message number n reads list index n - 1. An
        ' empty file makes ReadLine return Nothing, and Split then throws.
        Dim file As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        honnin_msg_rec = file.ReadLine.Split(",")
        file.Close()
        Dim file2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        jouhou_msg_rec = file2.ReadLine.Split(",")
        file2.Close()

        ret = 0
        '情報別設定
        For no1 = 0 To 5
            '通知先の回線数
            jouhou_step = no1
            ' jouhou_step is set to the row index before that row's 10 columns are scanned. After
            ' an early return it holds the failing row, and after a full scan it holds 5.
            For no2 = 0 To 9
                ' Columns 1 through 10 are read and column 0 is skipped. Each holds one
                ' comma-separated entry, which needs at least 11 fields because index 10 is read.
                dataline = CStr(f9.情報別設定DataSet.Tables("情報別設定").Rows(no1).Item(no2 + 1)).Split(",")
                ' Val returns 0 for blank or non-numeric text instead of throwing, so such entries
                ' are skipped. The txt test below uses implicit conversion, which throws on
                ' non-numeric text.
                If Val(dataline(8)) <> 0 Then
                    txt = dataline(4)
                    If txt <> 0 Then
                        line_no = Val(dataline(0))
                        '発信　本人確認メッセージ
                        If line_no <> 0 And t_primsg_set_menu <> 0 Then
                            ' line_no is a Double used as an index. For example, field 0 holding
                            ' "2" checks the second value of the first line in hon_time.txt, and a
                            ' 0 there returns 1.
                            If honnin_msg_rec(line_no - 1) = 0 Then
                                ret = 1
                                GoTo re_turn
                            End If
                        End If
                        line_no = Val(dataline(1))
                        '発信　情報メッセージ
                        If line_no <> 0 Then
                            If jouhou_msg_rec(line_no - 1) = 0 Then
                                ret = 2
                                GoTo re_turn
                            End If
                        End If
                        '着信設定
                        If chakusin_set_menu <> 0 Then
                            ' The incoming checks run only when chakusin_set_menu is nonzero.
                            ' Incoming numbers are capped, 本人確認 at 5 and 情報 at 70, and larger
                            ' values are not looked up. Outgoing numbers have no cap.
                            line_no = Val(dataline(9))
                            '着信　本人確認メッセージ
                            If line_no <> 0 And line_no <= 5 And c_primsg_set_menu <> 0 Then
                                If honnin_msg_rec(line_no - 1) = 0 Then
                                    ret = 3
                                    GoTo re_turn
                                End If
                            End If
                            line_no = Val(dataline(10))
                            '着信　情報メッセージ
                            If line_no <> 0 And line_no <= 70 Then
                                If jouhou_msg_rec(line_no - 1) = 0 Then
                                    ret = 4
                                    GoTo re_turn
                                End If
                            End If
                        End If
                    End If
                End If
            Next no2
        Next no1
re_turn:
        f9.情報別設定DataSet.Clear()
        f9.OleDbConnection1.Close()

        tsuuch_jouhou_message_chk = ret

    End Function
    ''' <summary>
    ''' Applies the same four checks and return codes as tsuuch_jouhou_message_chk to the 60
    ''' one-touch rows. A row is checked only when it has groups and its first 通知対象 field is
    ''' nonzero, and the message numbers come from named columns.
    ''' </summary>
    Public Function tsuuch_one_message_chk() As Integer
        'ワンタッチ通知メッセージチェック

        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        Dim ret As Integer
        Dim no As Integer
        Dim line_no As Integer
        Dim dataline As String()
        Dim honnin_msg_rec() As String
        Dim jouhou_msg_rec() As String

        Dim file As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\honnin\hon_time.txt", System.Text.Encoding.Default)
        honnin_msg_rec = file.ReadLine.Split(",")
        file.Close()
        Dim file2 As New System.IO.StreamReader(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", System.Text.Encoding.Default)
        jouhou_msg_rec = file2.ReadLine.Split(",")
        file2.Close()

        ret = 0
        'ワンタッチ情報
        For no = 0 To 59
            If f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("グループ設定数") <> 0 Then
                '発信　本人確認メッセージ
                dataline = CStr(f42.ワンタッチ内容DataSet.ワンタッチ情報.Rows(no).Item("通知対象")).Split(",")
                If dataline(0) <> 0 Then
                    ' line_no is an Integer, so the column value is converted implicitly, and a
                    ' DBNull value throws here.
                    line_no = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(no).Item("発信　本人確認メッセージ")
                    If line_no <> 0 And t_primsg_set_menu <> 0 Then
                        If honnin_msg_rec(line_no - 1) = 0 Then
                            ret = 1
                            GoTo re_turn
                        End If
                    End If
                    '発信　情報メッセージ
                    line_no = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(no).Item("発信　情報メッセージ")
                    If line_no <> 0 Then
                        If jouhou_msg_rec(line_no - 1) = 0 Then
                            ret = 2
                            GoTo re_turn
                        End If
                    End If
                    '着信設定
                    If chakusin_set_menu <> 0 Then
                        '着信設定　本人確認メッセージ
                        line_no = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(no).Item("着信　本人確認メッセージ")
                        ' The same 5 and 70 limits as in the 情報別 check apply to the incoming
                        ' numbers.
                        If line_no <> 0 And line_no <= 5 And c_primsg_set_menu <> 0 Then
                            If honnin_msg_rec(line_no - 1) = 0 Then
                                ret = 3
                                GoTo re_turn
                            End If
                        End If
                        '着信設定　情報メッセージ
                        line_no = f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(no).Item("着信　情報メッセージ")
                        If line_no <> 0 And line_no <= 70 Then
                            If jouhou_msg_rec(line_no - 1) = 0 Then
                                ret = 4
                                GoTo re_turn
                            End If
                        End If
                    End If
                End If
            End If
        Next no
re_turn:
        f42.ワンタッチ内容DataSet.Clear()
        f42.OleDbConnection1.Close()

        tsuuch_one_message_chk = ret

    End Function
    ''' <summary>
    ''' Returns 3 only when one_rec_mail_sel is nonzero and mail_settei_chk returns 0, otherwise 0.
    ''' It fills no table itself.
    ''' </summary>
    Public Function tsuuch_onerec_mail_chk() As Integer
        '録音と同時にメール設定･･チェック
        If one_rec_mail_sel = 0 Then
            tsuuch_onerec_mail_chk = 0
        Else
            Dim ret As Integer
            ret = mail_settei_chk()
            If ret = 0 Then
                tsuuch_onerec_mail_chk = 3
            Else
                tsuuch_onerec_mail_chk = 0
            End If
        End If
        ' The clear runs on both branches and empties f5.Tsuchi1_DataSet, even though this method
        ' never filled it.
        f5.Tsuchi1_DataSet.Clear()
    End Function
    ''' <summary>
    ''' Returns 1 only when three things hold: the one-touch recording pager number is nonzero, its
    ''' pager entry is blank, and the recording pager setting flag is nonzero. For example, number 4
    ''' with a blank row 3 but flag 0 gives 0.
    ''' </summary>
    Public Function tsuuch_onerec_pokt_chk() As Integer
        'ポケベルチェック
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        Dim no As Integer
        Dim rec_c As Integer
        ' Row 0 is the only row of 通知設定(1) read; an empty table throws.
        no = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベルデータ番号")
        If no <> 0 Then
            rec_c = pokebell_check(no)
            If rec_c <> 0 Then
                tsuuch_onerec_pokt_chk = 0
            Else
                If f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　ポケベル設定") <> 0 Then
                    tsuuch_onerec_pokt_chk = 1
                Else
                    tsuuch_onerec_pokt_chk = 0
                End If
            End If
        Else
            tsuuch_onerec_pokt_chk = 0
        End If
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()
    End Function
    ''' <summary>
    ''' Applies mail_check's rule to the pager table: for a 1-based number it returns 1 if the name
    ''' or content is non-empty. po_no 0 would index row -1, so callers test for nonzero first.
    ''' </summary>
    Public Function pokebell_check(ByVal po_no As Integer) As Integer
        'ポケベルチェック
        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
        Dim title As String
        Dim naiyou As String
        title = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(po_no - 1).Item("ポケベル名") & ""
        naiyou = f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(po_no - 1).Item("ポケベル内容") & ""
        If title <> "" Or naiyou <> "" Then
            pokebell_check = 1
        Else
            pokebell_check = 0
        End If
        f16.ポケベル内容_DataSet.Clear()
    End Function
    Public Function tsuuch_onerec_pre_msg_chk() As Integer
        '本人確認メッセージ設定チェック
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        Dim rec_c As Object
        rec_c = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
        If rec_c <> 0 Then
            tsuuch_onerec_pre_msg_chk = 1
        Else
            tsuuch_onerec_pre_msg_chk = 0
        End If
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()
    End Function
    ''' <summary>
    ''' Returns the stored recording 本人確認 message number unchanged, including 0.
    ''' </summary>
    Public Function tsuuch_onerec_pre_msg() As Integer
        '本人確認メッセージ
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        Dim no As Integer
        no = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("ワンタッチ録音　本人確認メッセージ番号")
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()
        tsuuch_onerec_pre_msg = no
    End Function
    Public Function tsuuch_pre_msg_chk() As Integer
        '通知設定　本人確認メッセージ使用チェック
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        Dim rec_c As Object
        rec_c = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0).Item("通知設定　本人確認メッセージ使用")
        If rec_c <> 0 Then
            tsuuch_pre_msg_chk = 1
        Else
            tsuuch_pre_msg_chk = 0
        End If
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()
    End Function
    Public Function chakuin_pre_msg_chk() As Integer
        '着信設定　本人確認メッセージ使用チェック
        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")
        Dim rec_c As Object
        rec_c = f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定　本人確認メッセージ使用")
        If rec_c <> 0 Then
            chakuin_pre_msg_chk = 1
        Else
            chakuin_pre_msg_chk = 0
        End If
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()
    End Function
    ''' <summary>
    ''' Returns 1 when the 着信設定 flag in row 0 is nonzero. Each call refills and clears the f6
    ''' DataSet and closes its connection.
    ''' </summary>
    Public Function chakuin_settei_chk() As Integer
        '着信・遠隔チェック
        f6.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f6.着信Adapter1.Fill(f6.Chakusin_DataSet, "着信設定")
        Dim rec_c As Object
        rec_c = f6.Chakusin_DataSet.着信設定.Rows(0).Item("着信設定")
        If rec_c <> 0 Then
            chakuin_settei_chk = 1
        Else
            chakuin_settei_chk = 0
        End If
        f6.Chakusin_DataSet.Clear()
        f6.OleDbConnection1.Close()
    End Function
    ''' <summary>
    ''' Counts the fields equal to 4 or 5 among the first 12 comma fields of each of the three board
    ''' columns, so the result ranges from 0 to 36. For example, "4,5,0,…" adds 2.
    ''' </summary>
    Public Function kaisen_c_chk() As Integer
        '回線数をカウント
        f4.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f4.設定Adapter1.Fill(f4.Kaisen_DataSet, "回線設定")
        Dim kaisen_count As Integer
        Dim i As Integer
        Dim line_set() As String
        kaisen_count = 0
        ' Split is late-bound on the Object field. A field with fewer than 12 entries throws when
        ' indexed, and the numeric comparison throws on non-numeric text.
        line_set = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード１").Split(","c)
        For i = 0 To 11
            If line_set(i) = 4 Or line_set(i) = 5 Then
                kaisen_count = kaisen_count + 1
            End If
        Next i
        line_set = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード２").Split(","c)
        For i = 0 To 11
            If line_set(i) = 4 Or line_set(i) = 5 Then
                kaisen_count = kaisen_count + 1
            End If
        Next i
        line_set = f4.Kaisen_DataSet.Tables("回線設定").Rows(0).Item("ボード３").Split(","c)
        For i = 0 To 11
            If line_set(i) = 4 Or line_set(i) = 5 Then
                kaisen_count = kaisen_count + 1
            End If
        Next i
        ' Clearing and closing happen after all three boards are counted, so the count is complete
        ' before the DataSet is emptied.
        f4.Kaisen_DataSet.Clear()
        f4.OleDbConnection1.Close()
        kaisen_c_chk = kaisen_count
    End Function
End Class
