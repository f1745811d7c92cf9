''' <summary>
''' Holder of the notification results (global f54): the 個人結果, グループ参照 and ワンタッチ参照 tables of
''' 通知結果.mdb, and the texts of the result codes. A result code is one byte: the low four bits
''' give the result (0 not notified, 1 busy, 2 absent, 4 announcement, 9 stopped, 10 answered, 11-14
''' answered with answer 1-4, 15 unknown), bit &amp;H40 marks an incoming call and &amp;H10 / &amp;H80
''' further states of the same result (e.g. 74 = 10 + &amp;H40, 143 = 15 + &amp;H80). 6, 16, 17, 18 and 30
''' count as not notified, as the searches of Form134 treat them.
''' </summary>
Public Class Form14

    ''' <summary>
    ''' Text of a phone, pager, incoming or mail-reply result code, e.g. 1 "話中", 10 and 138 "応答",
    ''' 79 "不明". Codes 11-14 add the name of answer 1-4 when the device has one ("応答(はい)").
    ''' At most 16 bytes, the printout column. An unknown code is shown as its number.
    ''' </summary>
    Public Function kaitou_set(ByVal kekka As Object) As String
        Dim code As Integer = CInt(Val(kekka & ""))
        Dim ans_name As String = ""
        Select Case code
            Case 0, 6, 16, 17, 18, 30
                Return "未通知"
            Case 1
                Return "話中"
            Case 2
                Return "留守"
            Case 4
                Return "トーキ"
            Case 5
                Return "応答"
            Case 9
                Return "停止"
        End Select
        Select Case code And &HF
            Case 10
                Return "応答"
            Case 11 To 14
                Select Case code And &HF
                    Case 11
                        ans_name = kekka_ans1_name
                    Case 12
                        ans_name = kekka_ans2_name
                    Case 13
                        ans_name = kekka_ans3_name
                    Case 14
                        ans_name = kekka_ans4_name
                End Select
                ans_name = Trim(ans_name & "")
                If ans_name = "" Then Return "応答"
                Return "応答(" & ans_name & ")"
            Case 15
                Return "不明"
        End Select
        Return CStr(code)
    End Function

    ''' <summary>
    ''' Text of the reply result of a mail: 0 (no reply yet) is "未受信", any other code reads as in
    ''' kaitou_set.
    ''' </summary>
    Public Function kaitou_mailes_set(ByVal kekka As Object) As String
        If CInt(Val(kekka & "")) = 0 Then Return "未受信"
        Return kaitou_set(kekka)
    End Function

    ''' <summary>
    ''' Text of the send result of a mail, shown while no reply has come: 0 "未送信", 1 "送信済",
    ''' 9 "停止", any other code "送信エラー".
    ''' </summary>
    Public Function mail_kaitou_set(ByVal kekka As Object) As String
        Select Case CInt(Val(kekka & ""))
            Case 0
                Return "未送信"
            Case 1
                Return "送信済"
            Case 9
                Return "停止"
        End Select
        Return "送信エラー"
    End Function

    ''' <summary>
    ''' Text of a test-call result (test_a.txt), at most 8 bytes: 0 "未発信", every answered code
    ''' "応答", the others as in kaitou_set.
    ''' </summary>
    Public Function test_kaitou_set(ByVal kekka As Object) As String
        Dim code As Integer = CInt(Val(kekka & ""))
        If code = 0 Then Return "未発信"
        Dim s As String = kaitou_set(code)
        If s.StartsWith("応答") Then Return "応答"
        Return s
    End Function

    ''' <summary>
    ''' Prepares the lists the personal-result search (Form134) offers: 個人結果 is read from
    ''' 通知結果.mdb when nothing holds it yet, then グループ参照 and ワンタッチ参照 get one row per group or
    ''' one-touch number found in 個人結果, with 設定 = the number of persons in it.
    ''' </summary>
    Public Sub kojin_list_henkou()
        If 個人結果DataSet.個人結果.Rows.Count = 0 Then
            OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\通知結果.mdb"
            個人結果Adapter1.Fill(個人結果DataSet, "個人結果")
            OleDbConnection1.Close()
        End If
        sansho_set(グループ参照DataSet.グループ参照, "グループ番号")
        sansho_set(ワンタッチ参照DataSet.ワンタッチ参照, "ワンタッチ番号")
    End Sub

    ''' <summary>
    ''' Fills 個人結果 with the persons of the running notification from the monitor's (Form6)
    ''' 通知中個人結果, which holds one row per contact result, 電話種別 naming the contact: 1-3 phone 1-3,
    ''' 4 incoming, 5/6 mail address 1/2, 7 pager. Each person (管理番号) gets one row; each contact
    ''' keeps its latest result, and the latest contact gives 最終結果 (the contact) and 最終結果内容.
    ''' </summary>
    Public Sub kojin_kekka_set(ByVal chuu As DataTable)
        Dim tbl As DataTable = 個人結果DataSet.個人結果
        Dim p As DataRow
        Dim hit() As DataRow
        Dim k As Integer
        Dim s As String
        tbl.Clear()
        For Each r As DataRow In chuu.Select("", "シリアル番号 ASC")
            hit = tbl.Select("管理番号 = '" & Replace(r("管理番号") & "", "'", "''") & "'")
            If hit.Length = 0 Then
                p = tbl.NewRow()
                For Each col As DataColumn In tbl.Columns
                    If col.ColumnName <> "ID" Then p(col) = If(col.DataType Is GetType(String), CObj(""), CObj(0))
                Next
                For Each s In New String() {"管理番号", "名前", "ID番号", "ランク", "所属名", "住所", "メモ", "グループ番号", "ワンタッチ番号"}
                    p(s) = r(s)
                Next
                p("シリアル番号") = tbl.Rows.Count + 1
                p("個人規制（共通時）") = r("個人別停止")
                tbl.Rows.Add(p)
            Else
                p = hit(0)
            End If
            k = CInt(Val(r("電話種別") & ""))
            p("最終結果") = CStr(k)
            p("最終結果内容") = r("通知結果")
            Select Case k
                Case 1 To 4
                    s = If(k = 4, "着信電話", "電話（優先" & Mid("１２３", k, 1) & "）")
                    p(s) = r("電話番号")
                    p(s & "結果") = r("通知結果")
                    p(s & If(k = 4, "着信時刻", "通知時刻")) = r("通知時刻")
                    p(s & "予定時刻") = r("予定時刻") & ""
                    p(s & "回数") = r("リトライ回数")
                    If k < 4 Then p("電話" & Mid("１２３", k, 1) & "の優先順") = k
                Case 5, 6
                    s = "メールアドレス" & Mid("１２", k - 4, 1)
                    p(s) = r("メールアドレス")
                    p(s & "送信結果") = If(Val(r("送信時刻") & "") <> 0, "1", "0")
                    p(s & "送信時刻") = r("送信時刻")
                    p(s & "送信回数") = r("リトライ回数")
                    p(s & "受信結果") = r("受信結果")
                    p(s & "受信時刻") = r("受信時刻")
                    p(s & "予定時刻") = r("予定時刻") & ""
                    p("最終結果内容") = r("受信結果")
                Case 7
                    p("ポケベル番号") = r("電話番号")
                    p("ポケベル番号結果") = r("通知結果")
                    p("ポケベル番号送信時刻") = r("通知時刻")
                    p("ポケベル番号送信回数") = r("リトライ回数")
            End Select
        Next
    End Sub

    Private Sub sansho_set(ByVal tbl As DataTable, ByVal no_column As String)
        Dim no As Integer
        Dim hit() As DataRow
        tbl.Clear()
        For Each r As DataRow In 個人結果DataSet.個人結果.Select(no_column & " <> 0", no_column & " ASC")
            no = r(no_column)
            hit = tbl.Select(no_column & " = " & no)
            If hit.Length = 0 Then
                tbl.Rows.Add(tbl.Rows.Count + 1, no, 1)
            Else
                hit(0)("設定") = hit(0)("設定") + 1
            End If
        Next
    End Sub

End Class
