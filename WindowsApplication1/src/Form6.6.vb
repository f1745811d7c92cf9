' Shows per-person notification results in two list views and keeps a status display current on a
' timer. kekka_kojin_dsp_2 builds a row from one tsuuchi_buf record and sends each list-view step
' to thread_form_dlg through Me.Invoke, passing data in the shared fields thread_id,
' thread_listview and thread_int1 and reading some results back from thread_int1. The counters
' item_tel_no and item_mail_no number the rows and are reused by TabControl3_Click to scroll
' ListView3 and ListView1. Timer1_Tick blinks a label, shows a corrected clock and maps _joutai
' and _rnkts_joutai onto controls. Any unlisted _joutai ends the form through tsuuch_form_end, the
' same teardown Button4 runs once the LAN thread has taken its end request.
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Timer1_Tick disables this button in _joutai states 17 and 2 and leaves it untouched in the
    ''' other states.
    ''' </summary>
    Friend WithEvents Button2 As System.Windows.Forms.Button

    '---------listview only

    Sub kekka_kojin_dsp_2(ByVal read_no As Integer)
        Dim jikoku_tel_str As String
        Dim jikoku_mail_str As String
        Dim jikoku_mail_y_str_l As String
        Dim jikoku_y_str_r As String
        Dim jikoku_tel_y_str_l As String
        ' tel_no is scratch. It holds the slot number, then epoch seconds, the retry count, the
        ' rank and finally the row number.
        Dim tel_no As Integer

        tel_no = tsuuchi_buf(read_no).tel1_numb_
        ' Slot values below 5 (including 0 and negatives) or exactly 7 go to the phone list.
        ' Values 5, 6 and 8 or more go to the mail list.
        If tel_no < 5 Or tel_no = 7 Then
            '----------------------------------------------------------------
            '　　結果表示
            '
            item_tel_no += 1 '個人情報ダイアログがあるため+1個が、グループ用に+1個ある。
            thread_id = 21
            Me.Invoke(thread_form_dlg, thread_id)
            ' The row text is the 1-based running number. Subitems must be added in column order,
            ' so inserting or removing an Add shifts every later column.
            Dim itm As New System.Windows.Forms.ListViewItem(item_tel_no.ToString)
            With itm.SubItems
                jikoku_tel_str = CType(tsuuchi_buf(read_no).tel_result_, String) + ""
                ' Val turns the result text into a number, and And 64 tests bit 6. A result of 65
                ' has the bit set and shows 着, while 1 shows 発. Empty or non-numeric text gives 0
                ' and shows 発.
                If (Val(jikoku_tel_str) And 64) <> 0 Then
                    .Add("着")
                Else
                    .Add("発")
                End If
                .Add(tsuuchi_buf(read_no).kanri_no_ + "")
                .Add(tsuuchi_buf(read_no).id_ + "")
                .Add(tsuuchi_buf(read_no).name_ + "")
                jikoku_tel_str = tsuuchi_buf(read_no).tel_ + ""
                ' The column text depends on the slot. Slots 1 to 3 give tel_ plus "(n)", so slot
                ' 2 appends "(2)". Slot 7 appends "(P)", slot 4 gives the bare number, and any
                ' other slot reaching here (0 or below) leaves the cell empty.
                If tel_no >= 1 And tel_no <= 3 Then
                    .Add(jikoku_tel_str + "(" + tel_no.ToString + ")")
                ElseIf tel_no = 7 Then
                    .Add(jikoku_tel_str + "(P)")
                ElseIf tel_no = 4 Then
                    .Add(jikoku_tel_str)
                Else
                    .Add("")
                End If
                jikoku_tel_str = CType(tsuuchi_buf(read_no).tel_result_, String) + ""
                ' The whole result number, not just the direction bit, goes to f54.kaitou_set, and
                ' the returned text fills this column.
                .Add(f54.kaitou_set(Val(jikoku_tel_str)))
                ' The call time is stored as seconds since 1970-01-01 00:00:00, and Val's Double
                ' is narrowed to Integer on assignment. For example, 86400 gives "1970/01/02
                ' 00:00:00". Zero means no time and gives an empty cell; no time-zone conversion
                ' is applied.
                tel_no = Val(tsuuchi_buf(read_no).tel_t_jikoku_)
                If tel_no <> 0 Then
                    jikoku_tel_str = DateAdd(DateInterval.Second, tel_no, #1/1/1970#).ToString("yyyy/MM/dd HH:mm:ss")
                Else
                    jikoku_tel_str = ""
                End If
                .Add(jikoku_tel_str)
                jikoku_tel_str = tsuuchi_buf(read_no).tel_y_jikoku_ + ""

                ' The scheduled time is read as four characters HHmm. "0930" becomes "09:30" from
                ' its first two and last two characters.
                If jikoku_tel_str <> "" Then
                    jikoku_tel_y_str_l = Microsoft.VisualBasic.Left(jikoku_tel_str, 2)
                    jikoku_y_str_r = Microsoft.VisualBasic.Right(jikoku_tel_str, 2)
                    jikoku_tel_str = jikoku_tel_y_str_l + ":" + jikoku_y_str_r
                Else
                    jikoku_tel_str = ""
                End If
                .Add(jikoku_tel_str)
                ' A retry count of zero shows an empty cell rather than 0.
                tel_no = Val(tsuuchi_buf(read_no).tel_retrysuu_)
                If tel_no <> 0 Then
                    .Add(tel_no.ToString)
                Else
                    .Add("")
                End If
                tel_no = tsuuchi_buf(read_no).rank_
                ' Ranks 0 and 6 are both shown blank; any other rank is shown as its number.
                If tel_no = 6 Or tel_no = 0 Then

                    .Add("")
                Else
                    .Add(tel_no.ToString)
                End If

                jikoku_tel_str = CType(tsuuchi_buf(read_no).group_, String)
                .Add(jikoku_tel_str)
                jikoku_tel_str = CType(tsuuchi_buf(read_no).one_tch_, String)
                ' An empty or "0" value counts as unset and shows blank.
                If jikoku_tel_str <> "" And jikoku_tel_str <> "0" Then
                    .Add(jikoku_tel_str)
                Else
                    .Add("")
                End If
                jikoku_tel_str = tsuuchi_buf(read_no).shozoku_ + ""
                .Add(jikoku_tel_str)
                jikoku_tel_str = tsuuchi_buf(read_no).address_ + ""
                .Add(jikoku_tel_str)
                jikoku_tel_str = tsuuchi_buf(read_no).memo_ + ""
                .Add(jikoku_tel_str)

                ' The last column repeats the row number as text.
                tel_no = item_tel_no
                .Add(tel_no.ToString)
            End With
            '----------------------------------------------------------------
            ' 受話器用リストビュー　メイン表示エリアに追加
            thread_listview = itm
            thread_id = 20
            Me.Invoke(thread_form_dlg, thread_id)
            ' Alternates by row parity. The added row's 0-based index is item_tel_no - 1, and the
            ' test is true when that index is odd. Row 1 (index 0) goes to code 23, row 2 (index
            ' 1) to code 24, and row 3 back to 23. Both branches pass the index in thread_int1.
            If ((item_tel_no - 1) And 1) Then
                thread_int1 = item_tel_no - 1
                thread_id = 24
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                thread_int1 = item_tel_no - 1
                thread_id = 23
                Me.Invoke(thread_form_dlg, thread_id)
            End If
            ' 受話器用リストビュー　スタイルプロパティFullRowSelectをtrueに
            thread_id = 22
            Me.Invoke(thread_form_dlg, thread_id)
            '横スクロールバーの表示
            thread_id = 18
            ' After code 18 returns, thread_int1 holds the value used here as the list width. The
            ' synchronous Invoke is what makes reading it on the next line valid.
            Me.Invoke(thread_form_dlg, thread_id)            '個人データを追加したときにリストビューの幅を調整する
            thread_listview_width = thread_int1
            ' Adds 18 when the width is under 936 and kekka_kensuu exceeds 24; for example, 900
            ' becomes 918.
            If thread_listview_width < 936 AndAlso kekka_kensuu > 24 Then
                thread_int1 = thread_listview_width + 18
                thread_id = 17
                Me.Invoke(thread_form_dlg, thread_id)
            End If
            '個人のタブを作り直してからでないと反応しない。
            ' このイベントでselectedindexが0かつ(item_tel_no+item_mail_no)>1のときのみ
            ' 縦スクロールバーをつけるのか出ないかで不定なため
            ' 最後のデータの位置にリストビュー表示移動する
            If item_tel_no > 23 Then

                ' Auto-scroll applies only when more than 23 rows exist. Code 33 leaves the
                ' selected tab index in thread_int1, and scrolling goes on only when tab 0 is
                ' showing, matching the ListView3 case in TabControl3_Click.
                thread_id = 33
                Me.Invoke(thread_form_dlg, thread_id)
                thread_select_index = thread_int1
                If thread_select_index = 0 Then
                    thread_id = 25
                    Me.Invoke(thread_form_dlg, thread_id)
                    thread_listview_topitem_index = thread_int1
                    ' Code 25 leaves the top item index in thread_int1. The view moves to row
                    ' item_tel_no - 2 only when that row lies in the bottom four rows of a 24-row
                    ' window starting at the top item, so a user who scrolled far away is left
                    ' there. With item_tel_no 30 and top 5, 28 is below 29 and at least 25, so it
                    ' scrolls. With top 0, 28 is not below 24, so nothing moves.
                    If (item_tel_no - 2) < (thread_listview_topitem_index + 24) And (item_tel_no - 2) >= (thread_listview_topitem_index + 24 - 4) Then
                        thread_int1 = item_tel_no - 2
                        thread_id = 26
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                End If
            End If
        Else
            '----------------------------------------------------------------
            '　　結果表示
            item_mail_no += 1
            ' The mail branch mirrors the phone branch with its own counter item_mail_no and codes
            ' 11, 10, 13/14, 12, 8, 7, 15 and 16. Its columns differ: it has no direction or phone
            ' column, and two epoch times instead of one.
            thread_id = 11
            Me.Invoke(thread_form_dlg, thread_id)
            Dim itm As New System.Windows.Forms.ListViewItem(item_mail_no.ToString)
            With itm.SubItems
                .Add(tsuuchi_buf(read_no).kanri_no_ + "")
                .Add(tsuuchi_buf(read_no).name_ + "")
                jikoku_mail_str = tsuuchi_buf(read_no).mail_ + ""
                .Add(jikoku_mail_str)
                ' Both mail times use the same epoch-seconds conversion as the call time, with 0
                ' giving an empty cell.
                tel_no = Val(tsuuchi_buf(read_no).mail1_s_jikoku_)
                If tel_no <> 0 Then
                    jikoku_mail_str = DateAdd(DateInterval.Second, tel_no, #1/1/1970#).ToString("yyyy/MM/dd HH:mm:ss")
                Else
                    jikoku_mail_str = ""
                End If
                .Add(jikoku_mail_str)
                tel_no = Val(tsuuchi_buf(read_no).mail_j_jikoku_)
                If tel_no <> 0 Then
                    jikoku_mail_str = DateAdd(DateInterval.Second, tel_no, #1/1/1970#).ToString("yyyy/MM/dd HH:mm:ss")
                Else
                    jikoku_mail_str = ""
                End If
                .Add(jikoku_mail_str)
                jikoku_mail_str = CType(tsuuchi_buf(read_no).mail_result_, String) + ""
                ' The mail result goes to f54.kaitou_mailes_set instead of kaitou_set, and no bit
                ' is tested here.
                .Add(f54.kaitou_mailes_set(Val(jikoku_mail_str)))
                jikoku_mail_str = tsuuchi_buf(read_no).mail_naiyou_ + ""
                .Add(jikoku_mail_str)
                jikoku_mail_str = tsuuchi_buf(read_no).mail_y_jikoku_ + ""
                ' The same HHmm to "HH:mm" split as in the phone branch.
                If jikoku_mail_str <> "" Then
                    jikoku_mail_y_str_l = Microsoft.VisualBasic.Left(jikoku_mail_str, 2)
                    jikoku_y_str_r = Microsoft.VisualBasic.Right(jikoku_mail_str, 2)
                    jikoku_mail_str = jikoku_mail_y_str_l + ":" + jikoku_y_str_r
                Else
                    jikoku_mail_str = ""
                End If
                .Add(jikoku_mail_str)

                tel_no = tsuuchi_buf(read_no).rank_
                If tel_no = 6 Or tel_no = 0 Then
                    .Add("")
                Else
                    .Add(tel_no.ToString)
                End If
                jikoku_mail_str = CType(tsuuchi_buf(read_no).group_, String)
                .Add(jikoku_mail_str)
                jikoku_mail_str = CType(tsuuchi_buf(read_no).one_tch_, String)
                If jikoku_mail_str <> "" And jikoku_mail_str <> "0" Then
                    .Add(jikoku_mail_str)
                Else
                    .Add("")
                End If
                jikoku_mail_str = tsuuchi_buf(read_no).shozoku_ + ""
                .Add(jikoku_mail_str)
                jikoku_mail_str = tsuuchi_buf(read_no).address_ + ""
                .Add(jikoku_mail_str)
                jikoku_mail_str = tsuuchi_buf(read_no).memo_ + ""
                .Add(jikoku_mail_str)

                tel_no = item_mail_no
                .Add(tel_no.ToString)
            End With
            '----------------------------------------------------------------
            ' 着信用リストビュー　メイン表示エリアに追加
            thread_listview = itm
            thread_id = 10
            Me.Invoke(thread_form_dlg, thread_id)
            ' Parity is tested as for phone rows: an odd 0-based index (even item_mail_no) gets
            ' code 13 and an even index gets code 14.
            If ((item_mail_no - 1) And 1) Then
                thread_int1 = item_mail_no - 1
                thread_id = 13
                Me.Invoke(thread_form_dlg, thread_id)
            Else
                thread_int1 = item_mail_no - 1
                thread_id = 14
                Me.Invoke(thread_form_dlg, thread_id)
            End If
            ' 着信用リストビュー　スタイルプロパティFullRowSelectをtrueに
            thread_id = 12
            Me.Invoke(thread_form_dlg, thread_id)
            'メールが先のエントリーの場合初期化してるのでカラム部の表示がされない);
            ' 横スクロールバーの表示
            thread_id = 8
            Me.Invoke(thread_form_dlg, thread_id)            '個人データを追加したときにリストビューの幅を調整する
            thread_listview_width = thread_int1
            ' The same width rule as the phone list: under 936 with kekka_kensuu over 24 adds 18.
            If thread_listview_width < 936 AndAlso kekka_kensuu > 24 Then
                thread_int1 = thread_listview_width + 18
                thread_id = 7
                Me.Invoke(thread_form_dlg, thread_id)
            End If
            '個人のタブを作り直してからでないと反応しない。
            ' このイベントでselectedindexが0かつ(item_tel_no+item_mail_no)>1のときのみ
            ' 縦スクロールバーをつけるのか出ないかで不定なため
            ' 最後のデータの位置にリストビュー表示移動する
            If item_mail_no > 23 Then
                thread_id = 33
                Me.Invoke(thread_form_dlg, thread_id)
                thread_select_index = thread_int1
                ' Mail scrolling applies only when tab index 1 is selected. It uses the top item
                ' returned by code 15 and the same four-row margin as the phone list.
                If thread_select_index = 1 Then
                    thread_id = 15
                    Me.Invoke(thread_form_dlg, thread_id)
                    thread_listview_topitem_index = thread_int1
                    If (item_mail_no - 2) < (thread_listview_topitem_index + 24) And (item_mail_no - 2) >= (thread_listview_topitem_index + 24 - 4) Then
                        thread_int1 = item_mail_no - 2
                        thread_id = 16
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' On any click of the tab strip, scrolls the selected tab's list to row count - 2, the same
    ''' row kekka_kojin_dsp_2 targets. This happens only once the count passes 23, so short lists
    ''' stay put; tab 2 does nothing.
    ''' </summary>
    Private Sub TabControl3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl3.Click
        Select Case TabControl3.SelectedIndex
            Case 0
                If item_tel_no > 23 Then
                    ListView3.EnsureVisible(item_tel_no - 2)   ' 最後の項目にスクロールする
                    ListView3.Focus() ' ListView にフォーカスを設定
                End If
            Case 1

                If item_mail_no > 23 Then
                    ListView1.EnsureVisible(item_mail_no - 2)
                    ListView1.Focus() ' ListView にフォーカスを設定
                End If
            Case 2

        End Select
    End Sub
    '送信待機時に送信中を表示点滅
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' f_kensaku_chuu blocks a second Form134. f54.kojin_kekka_set loads the 通知中個人結果 table
        ' before the form is created and shown, and nothing in this handler sets the flag back to
        ' 0.
        If f_kensaku_chuu = 0 Then
            f_kensaku_chuu = 1
            f54.kojin_kekka_set(通知中結果DataSet.通知中個人結果)
            fkensaku = New Form134
            fkensaku.Show()
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Creates one Form131, recorded by f_moni_chuu, and later clicks focus that same instance.
        ' Timer1_Tick enables this button only in _joutai 5, 6 or 2 when some souchi_select_menu
        ' entry is nonzero.
        If f_moni_chuu = 0 Then
            f_moni_chuu = 1
            fmoni = New Form131
            fmoni.Show()
        Else
            fmoni.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Shutdown posts an end request to the LAN thread and waits for it to be taken. It then stops
    ''' monitoring and tears down the form before closing the MDI parent.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Do
            ' Posts only while the request slot lan_rqcommand is 0, testing and setting it under
            ' lan_rq_lock so a pending request is not overwritten; Exit Do inside SyncLock still
            ' releases the lock. Otherwise Join(100) waits up to 100 ms, or until lan_thread ends,
            ' before retrying.
            SyncLock lan_rq_lock
                If lan_rqcommand = 0 Then
                    lan_rqcommand = CInt("30704")
                    Exit Do
                End If
            End SyncLock
            lan_thread.Join(100)
        Loop
        ' Polls in 100 ms steps until the slot reads 0 again before continuing.
        While (lan_rqcommand <> 0)
            lan_thread.Join(100)
        End While
        ' moni_end_shori runs before tsuuch_form_end, so monitoring is ended while connections and
        ' datasets are still open.
        f53.moni_end_shori()
        tsuuch_form_end()

        ' Closing the MDI parent also closes this child form.
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' Teardown shared by Button4 and Timer1_Tick's Case Else. Most steps have their own Try with
    ''' an empty Catch, so a failure such as a form variable that was never assigned is ignored and
    ''' later steps still run. The dataset block is a single Try, so an exception there skips the
    ''' rest of that block.
    ''' </summary>
    Public Sub tsuuch_form_end()
        ' A pending print for kojin_n is sent when heikou_pc_print is nonzero. Clearing kojin_n
        ' afterwards means a repeated call prints nothing.
        If heikou_pc_print <> 0 Then
            If kojin_n <> "" Then
                f57.heikou_print(kojin_n, 1)
                kojin_n = ""
            End If

        End If
        Try
            ' Abort raises an exception inside tsuchi_shuukei_thread; any exception thrown by the
            ' call itself is swallowed here.
            tsuchi_shuukei_thread.Abort()
        Catch e As Exception
        End Try

        Try
            fmoni.Close()
        Catch e As Exception
        End Try
        Try
            fkensaku.Close()
        Catch e As Exception
        End Try
        Try

            通知中結果DataSet.Clear()
            OleDbConnection1.Close()
            f2.個人情報DataSet.Clear()
            f2.OleDbConnection1.Close()
            f45.個人_グループDataSet.Clear()
            f45.OleDbConnection1.Close()
            f27.グループ内容DataSet.Clear()
            f27.OleDbConnection1.Close()

            ' Each notification mode closes its own sources. Modes not listed here, such as 9, 10
            ' or 12, close only the common datasets above.
            Select Case tsuuchi_mode
                Case 1, 6, 7, 11, 13, 15 'tuuchi 1,haison 6,7,11,13,15
                    f7.ワンタッチ通知DataSet.Clear()
                    f7.OleDbConnection1.Close()
                    f42.ワンタッチ_グループDataSet.Clear()
                    f42.ワンタッチ内容DataSet.Clear()
                    f42.OleDbConnection1.Close()
                Case 2, 4, 17 ' 一回通知
                    f60.情報別通知DataSet.Clear()
                    f60.OleDbConnection1.Close()
                Case 3
                    f41.タイマー内容DataSet.Clear()
                    f41.OleDbConnection1.Close()
                Case 5, 8, 14, 16 'マニュアル
                    f8.マニュアルDataSet.Clear()
                    f8.OleDbConnection1.Close()
            End Select
        Catch e As Exception
        End Try
    End Sub


    'リストビュークリック
    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' クリックされたのが 1 列目かどうか調べる
        If e.Column = 0 Then
            ' 1 列目をクリックした場合、1 列目の値が数値であると想定し、
            ' ソートさせます
            If col_select_md2 <> 1 Then
                ' カスタムソータ クラスを生成し、各列の値の型を設定します
                listViewItemSorter = New Module1.ListViewItemComparer()
                ' A two-element array (VB bounds 0 to 1) that marks columns 0 and 1 as Integer, so
                ' the numbered column compares as numbers rather than text.
                listViewItemSorter.ColumnModes = _
                    New Module1.ListViewItemComparer.ComparerMode(1) _
                        {Module1.ListViewItemComparer.ComparerMode.Integer, _
                         Module1.ListViewItemComparer.ComparerMode.Integer}
                ' カスタムソータをセットします
                Me.ListView1.ListViewItemSorter = listViewItemSorter
                ' col_select_md2 records which sorter ListView1 has (1 numeric, 2 text). The
                ' comparer is rebuilt only when switching between column 0 and any other column.
                col_select_md2 = 1
            End If
        Else
            ' 上記以外のカラムをクリックした場合、通常どおり文字列として扱います
            If col_select_md2 <> 2 Then
                listViewItemSorter = New Module1.ListViewItemComparer()
                ' A two-element array left at its defaults, so both entries hold the enum's zero
                ' value.
                listViewItemSorter.ColumnModes = New Module1.ListViewItemComparer.ComparerMode(1) {}
                Me.ListView1.ListViewItemSorter = listViewItemSorter
                col_select_md2 = 2
            End If
        End If
        ' クリックされたカラムをソート キーとして取得します
        listViewItemSorter = DirectCast(Me.ListView1.ListViewItemSorter, Module1.ListViewItemComparer)
        ' The clicked column becomes the key and Sort reorders at once; what repeated clicks on
        ' one column do is up to ListViewItemComparer.
        listViewItemSorter.Column = e.Column
        ' ソート
        Me.ListView1.Sort()
    End Sub
    'リストビュークリック
    Private Sub ListView3_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView3.ColumnClick
        ' クリックされたのが 1 列目かどうか調べる
        If e.Column = 0 Then
            ' 1 列目をクリックした場合、1 列目の値が数値であると想定し、
            ' ソートさせます
            If col_select_md1 <> 1 Then
                ' カスタムソータ クラスを生成し、各列の値の型を設定します
                listViewItemSorter = New Module1.ListViewItemComparer()
                listViewItemSorter.ColumnModes = _
                    New Module1.ListViewItemComparer.ComparerMode(1) _
                        {Module1.ListViewItemComparer.ComparerMode.Integer, _
                         Module1.ListViewItemComparer.ComparerMode.Integer}
                ' カスタムソータをセットします
                Me.ListView3.ListViewItemSorter = listViewItemSorter
                ' The same scheme as ListView1, but tracked in col_select_md1 so each list keeps
                ' its own sorter state.
                col_select_md1 = 1
            End If
        Else
            ' 上記以外のカラムをクリックした場合、通常どおり文字列として扱います
            If col_select_md1 <> 2 Then
                listViewItemSorter = New Module1.ListViewItemComparer()
                listViewItemSorter.ColumnModes = New Module1.ListViewItemComparer.ComparerMode(1) {}
                Me.ListView3.ListViewItemSorter = listViewItemSorter
                col_select_md1 = 2
            End If
        End If
        ' クリックされたカラムをソート キーとして取得します
        listViewItemSorter = DirectCast(Me.ListView3.ListViewItemSorter, Module1.ListViewItemComparer)
        listViewItemSorter.Column = e.Column
        ' ソート
        Me.ListView3.Sort()
    End Sub '送信待機時に送信中を表示点滅
    ''' <summary>
    ''' Refreshes the status on every tick. For any _joutai other than 2, 5, 6, 16 or 17, it ends
    ''' the whole window on that tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' hassinn_dsp cycles 0→1→2→3→0. Ticks at 0 and 1 set the plain look and the tick at 2 sets
        ' the salmon bordered look. The tick at 3 only resets the counter and leaves salmon
        ' showing, so each four-tick cycle is two ticks plain and two highlighted.
        If hassinn_dsp < 2 Then
            Label10.BackColor = Color.BlanchedAlmond
            Label10.BorderStyle = BorderStyle.None
            hassinn_dsp += 1
        ElseIf hassinn_dsp = 2 Then
            Label10.BackColor = Color.Salmon
            Label10.BorderStyle = BorderStyle.FixedSingle
            hassinn_dsp += 1
        Else
            hassinn_dsp = 0
        End If
        ' The clock is Now shifted by kousei_tokei seconds; 12:00:00 with kousei_tokei -30 shows
        ' 11:59:30.
        jikoku_tokei = DateAdd(DateInterval.Second, kousei_tokei, Now).ToString("yyyy/MM/dd HH:mm:ss")
        Label21.Text = jikoku_tokei
        Select Case _joutai
            Case 5, 6
                Label75.Visible = False
                Label74.Visible = False
                Label64.Visible = False
                Button10.Enabled = True
                ' Button1 is enabled only if at least one of the nine souchi_select_menu(0..2,
                ' 0..2) entries is nonzero.
                If (souchi_select_menu(0, 0) = 0) And (souchi_select_menu(0, 1) = 0) And (souchi_select_menu(0, 2) = 0) _
                And (souchi_select_menu(1, 0) = 0) And (souchi_select_menu(1, 1) = 0) And (souchi_select_menu(1, 2) = 0) _
                And (souchi_select_menu(2, 0) = 0) And (souchi_select_menu(2, 1) = 0) And (souchi_select_menu(2, 2) = 0) Then
                    Button1.Enabled = False           'マニュアル可能 0
                Else
                    Button1.Enabled = True
                End If
            Case 16
                Label75.Visible = True
                Label74.Text = "通話終了後の停止処理をしています" & "　　　　" & "しばらくお待ちください。"
                Label74.Visible = True
                Label64.Visible = True
                Button10.Enabled = False           'マニュアル可能 0
                Button1.Enabled = False
            Case 17
                Label75.Visible = True
                Label74.Text = "即時停止の処理をしています" & "　　　　" & "　しばらくお待ちください。"
                Label74.Visible = True
                Label64.Visible = False
                Button10.Enabled = False           'マニュアル可能 0
                Button1.Enabled = False
                Button2.Enabled = False
            Case 2
                Label75.Visible = True
                Label74.Text = "リモコン操作をしています" & "　　　　　" & "　　　しばらくお待ちください。"
                Label74.Visible = True
                Label64.Visible = False
                Button10.Enabled = False           'マニュアル可能 0
                Button2.Enabled = False
                If (souchi_select_menu(0, 0) = 0) And (souchi_select_menu(0, 1) = 0) And (souchi_select_menu(0, 2) = 0) _
                And (souchi_select_menu(1, 0) = 0) And (souchi_select_menu(1, 1) = 0) And (souchi_select_menu(1, 2) = 0) _
                And (souchi_select_menu(2, 0) = 0) And (souchi_select_menu(2, 1) = 0) And (souchi_select_menu(2, 2) = 0) Then
                    Button1.Enabled = False           'マニュアル可能 0
                Else
                    Button1.Enabled = True
                End If
            ' Any unlisted state counts as the end of processing. tsuchi_end becomes 2, resources
            ' are released and the MDI parent closes from inside this tick.
            Case Else
                '----------------------------------------------------------------
                ' 通信中のすべてのスレッドを停止したら全体も終わり
                tsuchi_end = 2
                tsuuch_form_end()
                Me.MdiParent.Close()
        End Select
        ' _rnkts_joutai packs two indicators as 5 × b + a, where a drives the Label60/Label58 pair
        ' and b drives Label59/Label57. Each part is 0 for hidden, 1 for 認証中 in black, or 2 通信エラー,
        ' 3 音源不一致, 4 障害発生 in red. For example, 13 = 5 × 2 + 3 gives 音源不一致 on the first pair and
        ' 通信エラー on the second.
        Select Case _rnkts_joutai
            Case 0
                Label60.Visible = False
                Label58.Visible = False
                Label59.Visible = False
                Label57.Visible = False
            Case 1
                Label60.Visible = True
                Label59.Visible = False
                Label58.Visible = True
                Label57.Visible = False
                Label60.ForeColor = Color.Black
                Label58.ForeColor = Color.Black
                Label58.Text = "認証中"
            Case 2
                Label60.Visible = True
                Label59.Visible = False
                Label58.Visible = True
                Label57.Visible = False
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "通信エラー"
            Case 3
                Label60.Visible = True
                Label59.Visible = False
                Label58.Visible = True
                Label57.Visible = False
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "音源不一致"
            Case 4
                Label60.Visible = True
                Label59.Visible = False
                Label58.Visible = True
                Label57.Visible = False
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "障害発生"
            Case 5
                Label60.Visible = False
                Label59.Visible = True
                Label58.Visible = False
                Label57.Visible = True
                Label59.ForeColor = Color.Black
                Label57.ForeColor = Color.Black
                Label57.Text = "認証中"
            Case 6
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Black
                Label58.ForeColor = Color.Black
                Label58.Text = "認証中"
                Label59.ForeColor = Color.Black
                Label57.ForeColor = Color.Black
                Label57.Text = "認証中"
            Case 7
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "通信エラー"
                Label59.ForeColor = Color.Black
                Label57.ForeColor = Color.Black
                Label57.Text = "認証中"
            Case 8
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "音源不一致"
                Label59.ForeColor = Color.Black
                Label57.ForeColor = Color.Black
                Label57.Text = "認証中"
            Case 9
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "障害発生"
                Label59.ForeColor = Color.Black
                Label57.ForeColor = Color.Black
                Label57.Text = "認証中"
            Case 10
                Label60.Visible = False
                Label59.Visible = True
                Label58.Visible = False
                Label57.Visible = True
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "通信エラー"
            Case 11
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Black
                Label58.ForeColor = Color.Black
                Label58.Text = "認証中"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "通信エラー"
            Case 12
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "通信エラー"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "通信エラー"
            Case 13
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "音源不一致"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "通信エラー"
            Case 14
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "障害発生"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "通信エラー"
            Case 15
                Label60.Visible = False
                Label59.Visible = True
                Label58.Visible = False
                Label57.Visible = True
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "音源不一致"
            Case 16
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Black
                Label58.ForeColor = Color.Black
                Label58.Text = "認証中"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "音源不一致"
            Case 17
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "通信エラー"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "音源不一致"
            Case 18
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "音源不一致"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "音源不一致"
            Case 19
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "障害発生"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "音源不一致"
            Case 20
                Label60.Visible = False
                Label59.Visible = True
                Label58.Visible = False
                Label57.Visible = True
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "障害発生"
            Case 21
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Black
                Label58.ForeColor = Color.Black
                Label58.Text = "認証中"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "障害発生"
            Case 22
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "通信エラー"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "障害発生"
            Case 23
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "音源不一致"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "障害発生"
            Case 24
                Label60.Visible = True
                Label59.Visible = True
                Label58.Visible = True
                Label57.Visible = True
                Label60.ForeColor = Color.Red
                Label58.ForeColor = Color.Red
                Label58.Text = "障害発生"
                Label59.ForeColor = Color.Red
                Label57.ForeColor = Color.Red
                Label57.Text = "障害発生"
            ' Values below 0 or above 24 hide both pairs, the same as 0.
            Case Else
                Label60.Visible = False
                Label59.Visible = False
                Label58.Visible = False
                Label57.Visible = False
        End Select

    End Sub


End Class
