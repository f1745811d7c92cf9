''' <summary>
''' Shows, in a list view, the first and second mail bodies for each row of the 個人結果 table whose
''' シリアル番号 is non-zero, and writes the same data to a fixed-width text file for printing. On Load, a
''' background thread starts running mail_honbun_dsp, a state machine keyed by honbun_cnt. It moves
''' from reading the rows, to filling the list, showing the row count, writing the file header and
''' then the detail lines, and finally enabling the buttons. The worker never touches controls
''' itself; it stores values in the thread_ fields and calls dataset_form through Invoke with a
''' THREAD_OPERATE_ID code.
''' </summary>
Public Class Form89
    Private listViewItemSorter As ListViewItemComparer
    ''' <summary>
    ''' Records which comparer is installed, so a column click only rebuilds the comparer when
    ''' switching between the column 0 setup and the setup for other columns.
    ''' </summary>
    Private col_select_md As Integer '1=数値 2=文字列

Private honbun_ninzu As Integer
''' <summary>
''' Step codes for mail_honbun_dsp: 1 reads rows, 2 fills the list, 3 shows the count, 4 writes the
''' file header, 5 writes detail lines, any other non-zero value enables the buttons and then sets
''' 0, where the loop idles.
''' </summary>
Private honbun_cnt As Integer   '本文表示ｼｰｹﾝｽ番号
    ''' <summary>
    ''' Opened in step 4 and closed at the end of step 5, so step 5 depends on step 4 having run
    ''' first.
    ''' </summary>
    Private swfile1 As System.IO.StreamWriter
    ''' <summary>
    ''' The worker passes these values as plain literals (for example 2 before filling the list and
    ''' 3 after), so renumbering a member means changing those literals too.
    ''' </summary>
    Private Enum THREAD_OPERATE_ID As Integer
        TEXTBOX1_TEXT = 0
        LISTVIEW3_ITEMS_ADDRANGE = 1
        LISTVIEW3_BEGIN_UPDATE = 2
        LISTVIEW3_END_UPDATE = 3
        BUTTON_SHOW = 4
        MAX
    End Enum
    Public Delegate Sub thread_form_delegate(ByVal thread_id As Integer)

    ''' <summary>
    ''' Because Me.Invoke waits for dataset_form to return on the UI thread, the worker writes the
    ''' next thread_ field value only after the UI has read the current one.
    ''' </summary>
    Private thread_form_dlg As New thread_form_delegate(AddressOf dataset_form)
    Private thread_id As Integer
    Private thread_bool As Boolean
    Private thread_str As String
    Private thread_int1 As Integer
    Private thread_int2 As Integer
    Private thread_listview() As ListViewItem
    ''' <summary>
    ''' The print and close buttons stay disabled and the two labels stay visible until the worker
    ''' reaches its final step; the first comparer treats both column modes as integers because
    ''' column 0 holds a sequence number.
    ''' </summary>
    Private Sub Form89_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button6.Enabled = False
        Button1.Enabled = False
        Label29.Visible = True
        Label43.Visible = True
        ListView3.Items.Clear()
        TextBox1.Text = ""
        honbun_cnt = 1
        listViewItemSorter = New ListViewItemComparer()
        listViewItemSorter.ColumnModes = New ListViewItemComparer.comparerMode() { _
                ListViewItemComparer.comparerMode.Integer, _
                ListViewItemComparer.comparerMode.Integer}
        col_select_md = 1
        ListView3.ListViewItemSorter = listViewItemSorter
        mail_honbun_thread = New System.Threading.Thread(AddressOf mail_honbun_dsp)
        mail_honbun_thread.Start()

    End Sub
    ''' <summary>
    ''' Performs one UI change per call, chosen by thread_id; a code with no matching case does
    ''' nothing.
    ''' </summary>
    Private Sub dataset_form(ByVal thread_id As Integer)
        Select Case thread_id
            Case THREAD_OPERATE_ID.TEXTBOX1_TEXT
                TextBox1.Text = thread_str

            Case THREAD_OPERATE_ID.LISTVIEW3_ITEMS_ADDRANGE
                ListView3.Items.AddRange(thread_listview)

            Case THREAD_OPERATE_ID.LISTVIEW3_BEGIN_UPDATE
                ListView3.BeginUpdate()

            Case THREAD_OPERATE_ID.LISTVIEW3_END_UPDATE
                ListView3.EndUpdate()

            Case THREAD_OPERATE_ID.BUTTON_SHOW
                Label29.Visible = False
                Label43.Visible = False
                Button6.Enabled = True
                Button1.Enabled = True

        End Select

    End Sub
    ''' <summary>
    ''' Loops forever, handling one step per pass and sleeping 10 ms between passes; wmail_row is
    ''' kept across passes, so steps 2 to 5 all use the rows read in step 1.
    ''' </summary>
    Public Sub mail_honbun_dsp()
        Dim col As String
        Dim w_moji As String
        Dim high As Integer
        Dim wmail_row() As DataRow
        While (True)
            Select Case honbun_cnt
                Case 1
                    wmail_row = f54.個人結果DataSet.個人結果.Select("シリアル番号 <> 0", "シリアル番号 ASC")
                    If wmail_row.Length <> 0 Then
                        honbun_cnt = honbun_cnt + 1
                    Else
                        ' With no rows, 255 falls into Case Else, which skips the list and the
                        ' file and only enables the buttons.
                        honbun_cnt = 255
                    End If
                Case 2
                    Dim litem(wmail_row.Length - 1) As ListViewItem
                    Dim i As Integer
                    thread_id = 2                   'begin update
                    Me.Invoke(thread_form_dlg, thread_id)
                    For i = 0 To wmail_row.Length - 1
                        ' The item text is the 1-based position converted to text, so column 0
                        ' numbers the rows in シリアル番号 order.
                        litem(i) = New ListViewItem(i + 1)
                        With litem(i).SubItems
                            col = wmail_row(i).Item("管理番号")
                            .Add(col)  'No
                            col = wmail_row(i).Item("名前")
                            .Add(col)
                            col = wmail_row(i).Item("メールアドレス１")
                            ' The body is shown only when the matching address is non-empty;
                            ' otherwise an empty subitem keeps the later columns in place.
                            If col <> "" Then
                                col = wmail_row(i).Item("メールアドレス１本文")
                                col = Trim(col)
                                ' After trimming, each occurrence of the two-character text \n is
                                ' removed.
                                col = Replace(col, "\n", "")
                                .Add(col)

                            Else
                                .Add("")
                            End If
                            col = wmail_row(i).Item("メールアドレス２")
                            If col <> "" Then
                                col = wmail_row(i).Item("メールアドレス２本文")
                                col = Trim(col)
                                col = Replace(col, "\n", "")
                                .Add(col)
                            Else
                                .Add("")
                            End If
                        End With

                    Next
                    ' The whole array is added in one AddRange call, between the BeginUpdate and
                    ' EndUpdate calls.
                    thread_listview = litem
                    thread_id = 1           'add range
                    Me.Invoke(thread_form_dlg, thread_id)

                    thread_id = 3           'end update
                    Me.Invoke(thread_form_dlg, thread_id)
                    honbun_cnt = honbun_cnt + 1
                Case 3
                    ' The row count is converted to text and shown in TextBox1.
                    thread_str = wmail_row.Length
                    thread_id = 0
                    Me.Invoke(thread_form_dlg, thread_id)
                    honbun_cnt = honbun_cnt + 1

                Case 4
                    '印刷ﾌｧｲﾙ書込み
                    swfile1 = New System.IO.StreamWriter(_Application_StartupPath + "\Ars800V1\print\mail_hyou_.txt", False, System.Text.Encoding.Default)
                    col = " << 通知結果 >>  メール本文一覧"
                    swfile1.WriteLine(col)
                    swfile1.WriteLine("")
                    col = " [管理番号]                [名前]                       [メール１本文]                [メール２本文]"
                    swfile1.WriteLine(col)
                    honbun_cnt = honbun_cnt + 1
                Case 5
                    Dim j As Integer
                    For j = 0 To wmail_row.Length - 1
                        col = "  "
                        w_moji = wmail_row(j).Item("管理番号")
                        w_moji = f50.moji_string_henkan(w_moji, 9, 0)
                        col = col & w_moji & " "
                        w_moji = wmail_row(j).Item("名前")
                        w_moji = f50.moji_string_henkan(w_moji, 36, 0)
                        col = col & w_moji & " "
                        w_moji = wmail_row(j).Item("メールアドレス１")
                        If w_moji <> "" Then
                            w_moji = wmail_row(j).Item("メールアドレス１本文")
                            w_moji = Trim(w_moji)
                            w_moji = Replace(w_moji, "\n", "")
                            If w_moji <> "" Then
                                ' Widths are measured in code page 932 bytes, so a double-byte
                                ' character takes two columns.
                                high = System.Text.Encoding.GetEncoding(932).GetByteCount(w_moji)
                                If high > 25 Then
                                    Dim kk As Integer
                                    Dim str1 As String = ""
                                    kk = 1
                                    high = 0
                                    ' Adds characters until the byte count passes 25, keeping 26
                                    ' bytes, or 27 when a double-byte character crosses 25; for
                                    ' example, a 40-letter ASCII body keeps 26 letters, and "... "
                                    ' brings it to 30 columns.
                                    Do While high <= 25
                                        str1 = str1 & Mid(w_moji, kk, 1)
                                        high = System.Text.Encoding.GetEncoding(932).GetByteCount(str1)
                                        kk = kk + 1
                                    Loop
                                    w_moji = str1 & "... "
                                Else
                                    ' Pads to 26 bytes and then adds four spaces, giving 30
                                    ' columns to match the truncated and empty cases; for example,
                                    ' a 10-byte body gets 16 spaces plus 4.
                                    high = 25 - high + 1
                                    Do While high > 0
                                        w_moji = w_moji & " "
                                        high = high - 1
                                    Loop
                                    w_moji = w_moji & "    "
                                End If
                            Else
                                ' Thirty spaces keep the second body column lined up when there is
                                ' no first body.
                                w_moji = "                              "
                            End If
                        Else
                            w_moji = "                              "
                        End If
                        col = col & w_moji

                        ' The second body is the last field, so it is cut the same way but not
                        ' padded, and its "..." has no trailing space.
                        w_moji = wmail_row(j).Item("メールアドレス２")
                        If w_moji <> "" Then
                            w_moji = wmail_row(j).Item("メールアドレス２本文")
                            w_moji = Trim(w_moji)
                            w_moji = Replace(w_moji, "\n", "")
                            If w_moji <> "" Then
                                high = System.Text.Encoding.GetEncoding(932).GetByteCount(w_moji)
                                If high > 25 Then
                                    Dim kk As Integer
                                    Dim str1 As String = ""
                                    kk = 1
                                    high = 0
                                    Do While high <= 25
                                        str1 = str1 & Mid(w_moji, kk, 1)
                                        high = System.Text.Encoding.GetEncoding(932).GetByteCount(str1)
                                        kk = kk + 1
                                    Loop
                                    w_moji = str1 & "..."
                                End If
                            Else
                                w_moji = ""
                            End If
                        Else
                            w_moji = ""
                        End If
                        col = col & w_moji
                        swfile1.WriteLine(col)
                    Next
                    ' Closing here writes out the file before the worker moves on to the
                    ' button-enabling step.
                    swfile1.Close()
                    honbun_cnt = honbun_cnt + 1

                ' State 0 does nothing, so the thread keeps waking every 10 ms until it is
                ' aborted.
                Case 0

                Case Else
                    thread_id = 4           'enable button
                    Me.Invoke(thread_form_dlg, thread_id)
                    honbun_cnt = 0
            End Select
            System.Threading.Thread.Sleep(10)
        End While
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        honbun_cnt = 0
        ' Setting 0 first stops any further steps before the worker thread is aborted and the form
        ' closes.
        mail_honbun_thread.Abort()
        Me.Close()

    End Sub

    Private Sub ListView3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView3.ColumnClick
        ' A non-zero column gets a two-entry ColumnModes array left at the enum's default value;
        ' column 0 gets the integer modes back.
        If e.Column <> 0 Then
            If col_select_md <> 2 Then
                listViewItemSorter = New ListViewItemComparer()
                listViewItemSorter.ColumnModes = New ListViewItemComparer.comparerMode(1) {}
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 2
            End If
        Else
            If col_select_md <> 1 Then
                listViewItemSorter = New ListViewItemComparer()
                listViewItemSorter.ColumnModes = New ListViewItemComparer.comparerMode() { _
                ListViewItemComparer.comparerMode.Integer, _
                ListViewItemComparer.comparerMode.Integer}
                ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md = 1
            End If
        End If
        ' Set the ListViewItemSorter property to a new ListViewItemComparer 
        ' object. Setting this property immediately sorts the 
        ' ListView using the ListViewItemComparer object.
        listViewItemSorter.Column = e.Column
        ListView3.Sort()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Passes the path of the help PDF under the startup folder.
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' print_mode is set before Form52 opens as a modal dialog, and the dialog is disposed once
        ' it closes.
        print_mode = 18
        Dim dlg As New Form52()
        dlg.ShowDialog()
        dlg.Dispose()
    End Sub
End Class
