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
