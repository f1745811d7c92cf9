Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel

''' <summary>
''' Result-detail screen (MDI child of Form121, opened from the result list of Form9) and the
''' result-file helpers (global f50). The device keeps, per notification N, kokeN.txt in
''' Ars800V1\kekka: a header line "ARS-800 ,DATA_KOKEKKA,...", then one line per person holding
''' the columns of 個人結果 (通知結果.mdb, DataSet33) in table order without ID, comma separated,
''' then the end line. Result codes read as in Form14.
''' </summary>
Public Class Form13

    ''' <summary>
    ''' Labels of the result groups counted by kekka_bunrui, in its order.
    ''' </summary>
    Private ReadOnly bunrui_name() As String = {"応答", "不明", "話中・留守", "トーキ", "停止", "未通知", "その他"}

    Private Sub Form13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim suu(6) As Integer
        Dim jikoku As Integer
        Dim itm As ListViewItem

        Label2.Text = "通知開始：" & jikoku_str(kekka_tsuuch_start_jikoku) & "　　通知終了：" & jikoku_str(kekka_tsuuch_end_jikoku) & _
                      "　　通知総件数：" & kekka_tsuuch_soukensuu
        ListView1.Items.Clear()
        kekka_koke_load(_Application_StartupPath & "\Ars800V1\kekka\" & file_k_name)
        For Each r As DataRow In f54.個人結果DataSet.個人結果.Select("", "シリアル番号 ASC")
            itm = New ListViewItem(CStr(r("シリアル番号")))
            itm.SubItems.Add(r("管理番号") & "")
            itm.SubItems.Add(r("名前") & "")
            itm.SubItems.Add(r("所属名") & "")
            itm.SubItems.Add(saishuu_kekka(r, jikoku))
            itm.SubItems.Add(jikoku_str(jikoku))
            itm.SubItems.Add(CStr(r("グループ番号")))
            itm.SubItems.Add(CStr(r("ワンタッチ番号")))
            ListView1.Items.Add(itm)
            suu(kojin_bunrui(r)) += 1
        Next
        Label3.Text = "人数：" & ListView1.Items.Count
        For i As Integer = 0 To 6
            Label3.Text = Label3.Text & "　" & bunrui_name(i) & "：" & suu(i)
        Next
        f54.個人結果DataSet.Clear()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' The fixed-width field of Form68 (one shared version).
    ''' </summary>
    Public Function moji_string_henkan(ByVal moji As Object, ByVal keta As Integer, ByVal mode As Integer) As String
        Return f21.moji_string_henkan(moji, keta, mode)
    End Function

    ''' <summary>
    ''' Reads a kokeN.txt into f54.個人結果 (cleared first) and returns the number of persons. A
    ''' missing file or a wrong header gives 0; reading stops at the first shorter line (the end
    ''' line).
    ''' </summary>
    Public Function kekka_koke_load(ByVal file_name As String) As Integer
        Dim tbl As DataTable = f54.個人結果DataSet.個人結果
        Dim a_line As String
        Dim texts() As String
        Dim row As DataRow
        Dim i As Integer
        tbl.Clear()
        If Not File.Exists(file_name) Then Return 0
        Dim sr As New StreamReader(file_name, System.Text.Encoding.Default)
        a_line = sr.ReadLine() & ""
        texts = a_line.Split(","c)
        If texts.Length > 1 AndAlso texts(0) = "ARS-800 " AndAlso texts(1) = "DATA_KOKEKKA" Then
            a_line = sr.ReadLine()
            Do While a_line IsNot Nothing
                texts = a_line.Split(","c)
                If texts.Length < tbl.Columns.Count - 1 Then Exit Do
                row = tbl.NewRow()
                i = 0
                For Each col As DataColumn In tbl.Columns
                    If col.ColumnName <> "ID" Then
                        If col.DataType Is GetType(String) Then
                            row(col) = texts(i)
                        Else
                            row(col) = CInt(Val(texts(i)))
                        End If
                        i = i + 1
                    End If
                Next
                tbl.Rows.Add(row)
                a_line = sr.ReadLine()
            Loop
        End If
        sr.Close()
        Return tbl.Rows.Count
    End Function

    ''' <summary>
    ''' Result group of a code, as the searches of Form134 group them: 0 応答 (5, 10-14 and their
    ''' +&amp;H40/+&amp;H80 forms), 1 不明 (15 and its forms), 2 話中・留守 (1, 2), 3 トーキ (4), 4 停止 (9),
    ''' 5 未通知 (0, 6, 16, 17, 18, 30, empty), 6 any other code.
    ''' </summary>
    Public Function kekka_bunrui(ByVal kekka As Object) As Integer
        Dim code As Integer = CInt(Val(kekka & ""))
        Select Case code
            Case 0, 6, 16, 17, 18, 30
                Return 5
            Case 1, 2
                Return 2
            Case 4
                Return 3
            Case 5
                Return 0
            Case 9
                Return 4
        End Select
        Select Case code And &HF
            Case 10 To 14
                Return 0
            Case 15
                Return 1
        End Select
        Return 6
    End Function

    ''' <summary>
    ''' Result group of a person: 停止 when 個人規制（共通時） is set, otherwise that of 最終結果内容.
    ''' </summary>
    Private Function kojin_bunrui(ByVal r As DataRow) As Integer
        If Val(r("個人規制（共通時）") & "") <> 0 Then Return 4
        Return kekka_bunrui(r("最終結果内容"))
    End Function

    ''' <summary>
    ''' Final result text of a person and its time (seconds from 1970/1/1, 0 = none). 最終結果 names
    ''' the contact that gave it: 1-3 the phone with that priority, 4 the incoming call, 5/6 mail
    ''' address 1/2 (the reply, or the send result while there is none), 7 the pager.
    ''' </summary>
    Private Function saishuu_kekka(ByVal r As DataRow, ByRef jikoku As Integer) As String
        Dim k As Integer = CInt(Val(r("最終結果") & ""))
        Dim m As String
        jikoku = 0
        If Val(r("個人規制（共通時）") & "") <> 0 Then Return "停止"
        Select Case k
            Case 1, 2, 3
                For t As Integer = 1 To 3
                    If Val(r("電話" & t & "の優先順") & "") = k Then
                        m = Mid("１２３", t, 1)
                        jikoku = CInt(Val(r("電話（優先" & m & "）通知時刻") & ""))
                        Return f54.kaitou_set(r("電話（優先" & m & "）結果"))
                    End If
                Next
            Case 4
                jikoku = CInt(Val(r("着信電話着信時刻") & ""))
                Return f54.kaitou_set(r("着信電話結果"))
            Case 5, 6
                m = Mid("１２", k - 4, 1)
                If Val(r("メールアドレス" & m & "受信結果") & "") <> 0 Then
                    jikoku = CInt(Val(r("メールアドレス" & m & "受信時刻") & ""))
                    Return f54.kaitou_set(r("メールアドレス" & m & "受信結果"))
                End If
                jikoku = CInt(Val(r("メールアドレス" & m & "送信時刻") & ""))
                Return f54.mail_kaitou_set(r("メールアドレス" & m & "送信結果"))
            Case 7
                jikoku = CInt(Val(r("ポケベル番号送信時刻") & ""))
                Return f54.kaitou_set(r("ポケベル番号結果"))
        End Select
        Return f54.kaitou_set(r("最終結果内容"))
    End Function

    Private Function jikoku_str(ByVal jikoku As Integer) As String
        If jikoku = 0 Then Return ""
        Return DateAdd(DateInterval.Second, jikoku, #1/1/1970#).ToString("yyyy/MM/dd HH:mm:ss")
    End Function

    ''' <summary>
    ''' "通知結果の個人別" export of notification kekka_no, from its kokeN.txt: mode 0 text
    ''' work\kekka_kojinN.txt, mode 1 Excel work\kekka_kojinN.xlsx (both one line per person and
    ''' one per contact: phones, incoming call, mail addresses, pager), mode 3 Excel with one line
    ''' per person and the columns chosen in exp_sel_item (Form95).
    ''' </summary>
    Public Sub kekka_kojin_sakusei(ByVal mode As Integer)
        Dim rows As New List(Of String())
        Dim head As New List(Of String)
        Dim line As List(Of String)
        Dim jikoku As Integer
        Dim m As String
        Dim renraku() As String = {"電話（優先１）", "電話（優先２）", "電話（優先３）", "着信電話", "メールアドレス１", "メールアドレス２", "ポケベル番号"}

        kekka_koke_load(_Application_StartupPath & "\Ars800V1\kekka\koke" & kekka_no & ".txt")
        rows.Add(New String() {"通知結果番号", CStr(kekka_no), "通知開始時刻", jikoku_str(kekka_tsuuch_start_jikoku), "通知終了時刻", jikoku_str(kekka_tsuuch_end_jikoku), "通知総件数", CStr(kekka_tsuuch_soukensuu)})
        If mode = 3 Then
            head.Add("管理番号")
            Dim n As Integer = 0
            For Each s As String In New String() {"名前", "所属名", "ランク", "ID番号", "住所", "メモ", "最終結果"}
                If exp_sel_item(n) Then head.Add(s)
                n = n + 1
            Next
            If exp_sel_item(7) Then head.AddRange(New String() {"電話（優先１）結果", "電話（優先２）結果", "電話（優先３）結果"})
            If exp_sel_item(8) Then head.Add("着信結果")
            If exp_sel_item(9) Then head.AddRange(New String() {"メール１結果", "メール２結果"})
            If exp_sel_item(10) Then head.Add("ポケベル結果")
        Else
            head.AddRange(New String() {"No.", "管理番号", "名前", "所属名", "ランク", "ID番号", "最終結果", "最終時刻", "グループ番号", "ワンタッチ番号", "住所", "メモ"})
        End If
        rows.Add(head.ToArray())
        For Each r As DataRow In f54.個人結果DataSet.個人結果.Select("", "シリアル番号 ASC")
            line = New List(Of String)
            If mode = 3 Then
                line.Add(r("管理番号") & "")
                Dim k As Integer = 0
                For Each s As String In New String() {"名前", "所属名", "ランク", "ID番号", "住所", "メモ"}
                    If exp_sel_item(k) Then line.Add(r(s) & "")
                    k = k + 1
                Next
                If exp_sel_item(6) Then line.Add(saishuu_kekka(r, jikoku))
                If exp_sel_item(7) Then
                    For t As Integer = 0 To 2
                        line.Add(renraku_kekka(r, renraku(t)))
                    Next
                End If
                If exp_sel_item(8) Then line.Add(renraku_kekka(r, renraku(3)))
                If exp_sel_item(9) Then
                    line.Add(renraku_kekka(r, renraku(4)))
                    line.Add(renraku_kekka(r, renraku(5)))
                End If
                If exp_sel_item(10) Then line.Add(renraku_kekka(r, renraku(6)))
                rows.Add(line.ToArray())
            Else
                m = saishuu_kekka(r, jikoku)
                rows.Add(New String() {CStr(r("シリアル番号")), r("管理番号") & "", r("名前") & "", r("所属名") & "", CStr(r("ランク")), r("ID番号") & "", _
                                       m, jikoku_str(jikoku), CStr(r("グループ番号")), CStr(r("ワンタッチ番号")), r("住所") & "", r("メモ") & ""})
                For Each s As String In renraku
                    If (r(s) & "") <> "" Then
                        rows.Add(New String() {"", s, r(s) & "", renraku_kekka(r, s), jikoku_str(renraku_jikoku(r, s))})
                    End If
                Next
            End If
        Next
        kekka_file_write(kekka_kojin_text & kekka_no, rows, mode)
        f54.個人結果DataSet.Clear()
    End Sub

    ''' <summary>
    ''' Result text of one contact column of a person (empty when it has no number or address).
    ''' </summary>
    Private Function renraku_kekka(ByVal r As DataRow, ByVal s As String) As String
        If (r(s) & "") = "" Then Return ""
        Select Case s
            Case "着信電話"
                Return f54.kaitou_set(r("着信電話結果"))
            Case "メールアドレス１", "メールアドレス２"
                If Val(r(s & "受信結果") & "") <> 0 Then Return f54.kaitou_set(r(s & "受信結果"))
                Return f54.mail_kaitou_set(r(s & "送信結果"))
        End Select
        Return f54.kaitou_set(r(s & "結果"))
    End Function

    Private Function renraku_jikoku(ByVal r As DataRow, ByVal s As String) As Integer
        Select Case s
            Case "着信電話"
                Return CInt(Val(r("着信電話着信時刻") & ""))
            Case "メールアドレス１", "メールアドレス２"
                If Val(r(s & "受信結果") & "") <> 0 Then Return CInt(Val(r(s & "受信時刻") & ""))
                Return CInt(Val(r(s & "送信時刻") & ""))
            Case "ポケベル番号"
                Return CInt(Val(r("ポケベル番号送信時刻") & ""))
        End Select
        Return CInt(Val(r(s & "通知時刻") & ""))
    End Function

    ''' <summary>
    ''' "通知結果の集計" export of notification kekka_no, from its kokeN.txt: the number of persons in
    ''' each result group (see kekka_bunrui) for the whole notification, for each group and for
    ''' each one-touch number. mode 0 text work\kekka_shukN.txt, otherwise Excel
    ''' work\kekka_shukN.xlsx.
    ''' </summary>
    Public Sub kekka_shuukei_sakusei(ByVal mode As Integer)
        Dim rows As New List(Of String())
        Dim zentai(7) As Integer
        Dim grp As New SortedDictionary(Of Integer, Integer())
        Dim one As New SortedDictionary(Of Integer, Integer())
        Dim b As Integer
        Dim head As New List(Of String)

        kekka_koke_load(_Application_StartupPath & "\Ars800V1\kekka\koke" & kekka_no & ".txt")
        For Each r As DataRow In f54.個人結果DataSet.個人結果.Rows
            b = kojin_bunrui(r) + 1
            zentai(0) += 1
            zentai(b) += 1
            shuukei_add(grp, CInt(Val(r("グループ番号") & "")), b)
            shuukei_add(one, CInt(Val(r("ワンタッチ番号") & "")), b)
        Next
        rows.Add(New String() {"通知結果番号", CStr(kekka_no), "通知開始時刻", jikoku_str(kekka_tsuuch_start_jikoku), "通知終了時刻", jikoku_str(kekka_tsuuch_end_jikoku), "通知総件数", CStr(kekka_tsuuch_soukensuu)})
        head.AddRange(New String() {"区分", "番号", "人数"})
        head.AddRange(bunrui_name)
        rows.Add(head.ToArray())
        rows.Add(shuukei_line("全体", "", zentai))
        For Each kv As KeyValuePair(Of Integer, Integer()) In grp
            rows.Add(shuukei_line("グループ", CStr(kv.Key), kv.Value))
        Next
        For Each kv As KeyValuePair(Of Integer, Integer()) In one
            rows.Add(shuukei_line("ワンタッチ", CStr(kv.Key), kv.Value))
        Next
        kekka_file_write(kekka_shuukei_text & kekka_no, rows, mode)
        f54.個人結果DataSet.Clear()
    End Sub

    Private Sub shuukei_add(ByVal tbl As SortedDictionary(Of Integer, Integer()), ByVal no As Integer, ByVal b As Integer)
        If no = 0 Then Exit Sub
        If Not tbl.ContainsKey(no) Then tbl(no) = New Integer(7) {}
        tbl(no)(0) += 1
        tbl(no)(b) += 1
    End Sub

    Private Function shuukei_line(ByVal kubun As String, ByVal no As String, ByVal suu() As Integer) As String()
        Dim line As New List(Of String)
        line.Add(kubun)
        line.Add(no)
        For Each n As Integer In suu
            line.Add(CStr(n))
        Next
        Return line.ToArray()
    End Function

    ''' <summary>
    ''' Writes rows into work\name.txt (mode 0, comma separated) or work\name.xlsx (other modes).
    ''' </summary>
    Private Sub kekka_file_write(ByVal name As String, ByVal rows As List(Of String()), ByVal mode As Integer)
        If mode = 0 Then
            Dim sw As New StreamWriter(_Application_StartupPath & "\work\" & name & ".txt", False, System.Text.Encoding.Default)
            For Each line As String() In rows
                sw.WriteLine(String.Join(",", line))
            Next
            sw.Close()
            Exit Sub
        End If
        Dim oExcel As Excel.Application
        Dim oBook As Excel.Workbook
        Dim oSheet As Excel.Worksheet
        oExcel = CreateObject("Excel.Application")
        oExcel.Visible = False
        oBook = oExcel.Workbooks.Add()
        oSheet = oBook.Worksheets(1)
        For i As Integer = 0 To rows.Count - 1
            For j As Integer = 0 To rows(i).Length - 1
                oSheet.Cells(i + 1, j + 1) = rows(i)(j)
            Next
        Next
        oSheet.Range("A1").Font.Bold = True
        oBook.SaveAs(_Application_StartupPath & "\work\" & name & ".xlsx")
        System.Runtime.InteropServices.Marshal.ReleaseComObject(oSheet)
        oBook.Close(False)
        System.Runtime.InteropServices.Marshal.ReleaseComObject(oBook)
        oExcel.Quit()
        System.Runtime.InteropServices.Marshal.ReleaseComObject(oExcel)
    End Sub

End Class
