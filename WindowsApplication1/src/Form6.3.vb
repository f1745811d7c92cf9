' Drives Form6's notification-progress screen, where button handlers and a polling loop exchange
' requests with a LAN thread through shared globals. To post a request, a caller writes a command
' code into lan_rqcommand under lan_rq_lock while it is 0. It then polls until the LAN thread sets
' it back to 0 and reads lan_result. shuukei_dsp loops every 100 ms: it drains a circular buffer
' of per-person results into the 通知中個人結果 table, refreshes status labels and serves one-touch add
' requests. Control changes go through Me.Invoke on thread_form_dlg, where thread_id picks the
' action and thread_str, thread_int1, thread_int2 and thread_bool carry values in both directions.
Imports System.Data.OleDb
Partial Public Class Form6
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set just before fmoni.moni_end_shori() is called from Button10_Click once a "40503" request
    ''' succeeds and kaisen_moni is 1.
    ''' </summary>
    Dim f_moni_dsp_chuu As Boolean
    ''' <summary>
    ''' Every Me.Invoke in this file calls this delegate with thread_id as its argument, so the
    ''' UI-side work runs on the form's thread.
    ''' </summary>
    Dim thread_form_dlg As thread_form_delegate = AddressOf dataset_form
    ''' <summary>
    ''' Local copy of thread_str taken right after an Invoke, so the status-text comparison is not
    ''' disturbed by the next write to thread_str.
    ''' </summary>
    Dim thread_label_text As String
    ''' <summary>
    ''' Receives thread_int1 after the column-width queries in kojin_list_henkou; a nonzero value
    ''' widens the list by 60.
    ''' </summary>
    Dim thread_listview_width As Integer
    ''' <summary>
    ''' Shared lock guarding the check-then-set on lan_rqcommand, so only one caller can claim an
    ''' idle request slot at a time.
    ''' </summary>
    Private Shared ReadOnly lan_rq_lock As New Object

    ''' <summary>
    ''' Handles the stop button according to _joutai: state 16 sends "30702" to the LAN thread,
    ''' state 2 only warns, and any other state opens Form50 modally.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        If _joutai = 16 Then '通知開始中

            ' Retries every 100 ms until no request is pending and msg_lan_kinsi_rq1 is 0, then
            ' claims the slot inside the same lock so no other caller can take it in between.
            Do
                SyncLock lan_rq_lock
                    If lan_rqcommand = 0 And msg_lan_kinsi_rq1 = 0 Then
                        tsuuchi_kaisen_onoff = 1

                        lan_rqcommand = "30702"
                        Exit Do
                    End If
                End SyncLock
                ' Join with a 100 ms timeout serves as the pause between tries and returns early
                ' if the LAN thread has ended.
                lan_thread.Join(100)
            Loop
            ' The LAN thread clears lan_rqcommand when it finishes, so lan_result is read only
            ' after this loop ends.
            While lan_rqcommand <> 0
                lan_thread.Join(100)
            End While
            ' Result 3704 is the only code reported to the user; 0 and every other code pass
            ' silently.
            If lan_result = 3704 Then 'リモコン操作中
                Dim ret4 As DialogResult = MessageBox.Show("リモコン操作中です。通知終了できません。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If ret4 = DialogResult.OK Then
                End If

            ElseIf lan_result = 0 Then

            Else

            End If
            ' Cleared after every outcome, so the flag raised before posting "30702" lasts only
            ' for this request.
            tsuuchi_kaisen_onoff = 0
        ElseIf _joutai = 2 Then '操作中


            Dim ret As DialogResult = MessageBox.Show("リモコン操作中です。　停止できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        Else          '呼集中,応答中の場合

            ' A new Form50 is built for each click and disposed after ShowDialog returns.
            Dim fform50 As New Form50

            fform50.ShowDialog()

            fform50.Dispose()

        End If
    End Sub

    ''' <summary>
    ''' Handles the add button; only states 5 and 6 in modes 1, 6, 7, 11, 13 and 15 send request
    ''' "40503" and open Form51, while other states show a warning.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click
        If _joutai <> 0 Then

            If _joutai = 5 Or _joutai = 6 Then

                Select Case tsuuchi_mode

                    Case 2, 3, 4, 5, 8, 9, 10, 12, 14, 16, 17

                    Case 1, 6, 7, 11, 13, 15

                        ' Returns silently when another request is pending or while shuukei_dsp is
                        ' running an add (f_moni_onoff true), instead of waiting for the slot.
                        SyncLock lan_rq_lock
                            If lan_rqcommand <> 0 Or f_moni_onoff Then
                                Exit Sub
                            End If
                            lan_rqcommand = "40503"
                        End SyncLock
                        While lan_rqcommand <> 0
                            lan_thread.Join(100)
                        End While
                        ' On success, f_moni_dsp_kinsi stays True for as long as the Form51 dialog
                        ' is open and is cleared afterwards.
                        If lan_result = 0 Then
                            f_moni_dsp_kinsi = True
                            If kaisen_moni = 1 Then
                                f_moni_dsp_chuu = True
                                fmoni.moni_end_shori()
                            End If
                            fform51.ShowDialog()
                            fform51.Dispose()
                            ' A disposed form cannot be shown again, so a fresh Form51 is stored
                            ' for the next click.
                            fform51 = New Form51
                            f_moni_dsp_kinsi = False
                        Else
                            Dim ret As DialogResult = MessageBox.Show("操作できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                        End If

                    Case Else

                End Select
            Else
                If _joutai = 2 Then

                    Dim ret7 As DialogResult = MessageBox.Show("リモコン操作中です。　追加できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else

                    Dim ret7 As DialogResult = MessageBox.Show("追加できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Else         '呼集中,応答中の場合
            Dim ret7 As DialogResult = MessageBox.Show("処理中のため追加できません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub


    ''' <summary>
    ''' For the one-touch modes, counts the entries to add and refreshes the notification info
    ''' through a "40100" request; in every mode it then pushes the total and headcount to the UI.
    ''' </summary>
    Public Sub tsuuchi_kensuu_dsp_set()

        Select Case tsuuchi_mode

            Case 2, 3, 4, 5, 8, 9, 10, 12, 14, 16, 17

            Case 1, 6, 7, 11, 13, 15

                Dim i As Integer

                ' Joins both parts of one_tuika_data with a comma and counts the pieces; for
                ' example "3,5" and "7" give "3,5,7", so one_set_suu is 3.
                one_set_suu = 0
                Dim kojin_naiyou As String
                kojin_naiyou = one_tuika_data(0)
                If one_tuika_data(1) <> "" Then
                    kojin_naiyou = kojin_naiyou & "," & one_tuika_data(1)
                End If

                If kojin_naiyou <> "" Then

                    For i = 0 To UBound(kojin_naiyou.Split(","))
                        one_set_suu = one_set_suu + 1
                    Next

                    ' Unlike Button2_Click, this loop waits only for an idle request slot and does
                    ' not check msg_lan_kinsi_rq1.
                    Do
                        SyncLock lan_rq_lock
                            If lan_rqcommand = 0 Then
                                lan_rqcommand = "40100"
                                Exit Do
                            End If
                        End SyncLock
                        lan_thread.Join(100)
                    Loop
                    While lan_rqcommand <> 0
                        lan_thread.Join(100)
                    End While
                    ' Runs only after the LAN thread has finished "40100", so it sees that
                    ' request's results.
                    Call tsuuch_jouhou_dsp()

                End If

            Case Else
        End Select
        ' Invoke is synchronous, so each value in thread_str is consumed (id 2, then id 3) before
        ' the next assignment overwrites it.
        thread_str = tsuuchi_soukensuu
        thread_id = 2
        Me.Invoke(thread_form_dlg, thread_id)

        thread_str = ninzu_kensuu
        thread_id = 3
        Me.Invoke(thread_form_dlg, thread_id)

    End Sub
    ''' <summary>
    ''' Returns the total number of stopped persons over all groups listed in one-touch entry
    ''' one_ofs; each entry owns 20 consecutive rows of the f42 table, so one_ofs 2 reads rows 40 to
    ''' 59.
    ''' </summary>
    Public Function one_teisi_suu(one_ofs As Integer) As Integer

        Dim j As Integer
        Dim ib As Integer
        Dim m As Integer
        Dim n As Integer
        Dim teisi_suu As Integer
        Dim i_ofs As Integer
        Dim kojin_naiyou As String
        Dim kojin_naiyou_array() As String
        Dim ChackKojinNo As Integer
        Dim kojin_drarray() As DataRow

        teisi_suu = 0
        For i_ofs = 0 To 19
            ' Rows are filled from the front, so the first empty グループ情報 ends the scan for this
            ' entry.
            kojin_naiyou = f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(one_ofs * 20 + i_ofs).Item("グループ情報")    '分割フォームのデータセット
            If kojin_naiyou = "" Then
                Exit For
            End If
            kojin_naiyou_array = kojin_naiyou.Split(",")

            For j = 0 To UBound(kojin_naiyou_array)
                ' When teisi_set_menu is 0 every group contributes 0; otherwise teisi_naiyou_menu
                ' chooses between counting members live and reading a stored per-group count.
                If teisi_set_menu = 0 Then
                    ib = 0
                ElseIf teisi_set_menu <> 0 And teisi_naiyou_menu = 0 Then

                    ' Selects the members of this group that have a nonzero person number; each
                    ' person number is a 1-based row index into f2's 個人情報 table.
                    kojin_drarray = f45.個人_グループDataSet.個人_グループ.Select("グループ番号 ='" & Val(kojin_naiyou_array(j)) _
                                                  & "' And 個人情報 <> 0")

                    n = 0
                    For m = 0 To kojin_drarray.Length - 1
                        ChackKojinNo = kojin_drarray(m).Item("個人情報")
                        If f2.個人情報DataSet.Tables("個人情報").Rows(ChackKojinNo - 1).Item("個人別停止") <> 0 Then n = n + 1
                    Next
                    ib = n
                Else
                    ' Group numbers are 1-based, so group 4 reads row 3 of グループ設定.
                    ib = f27.グループ内容DataSet.グループ設定.Rows(Val(kojin_naiyou_array(j)) - 1).Item("個人停止数")
                End If
                teisi_suu = teisi_suu + ib
            Next
        Next
        one_teisi_suu = teisi_suu

    End Function

    ''' <summary>
    ''' Endless polling loop that uses Me.Invoke for every UI change; it leaves only through the
    ''' Exit While in the add-request block.
    ''' </summary>
    Private Sub shuukei_dsp()

        While (1)
            If tsuuchi_buffer_write <> tsuuchi_buffer_read Then


                ' kojin_shuukei_dsp_2 first refreshes or clears the person fields of the current
                ' buffer slot, and kojin_shuukei_dsp then appends that slot as a result row, so
                ' the order matters.
                Call kojin_shuukei_dsp_2()
                Call kojin_shuukei_dsp()

                Call kekka_kojin_dsp_2(tsuuchi_buffer_read)

                If heikou_pc_print <> 0 Then '個人結果印字あり
                    If heikou_inji_gyou <> 0 Then
                        Call kojin_kekka_prt_form_2(tsuuchi_buffer_read)

                    End If
                End If
                tsuuchi_kensuu += 1

                thread_str = tsuuchi_kensuu
                thread_id = 1
                Me.Invoke(thread_form_dlg, thread_id)

                ' Read positions run from 0 to 3000 and then wrap to 0; at most one entry is
                ' handled per 100 ms pass.
                If tsuuchi_buffer_read < 3000 Then
                    tsuuchi_buffer_read += 1
                Else
                    tsuuchi_buffer_read = 0
                End If
            End If

            thread_id = 35 'data_check
            Me.Invoke(thread_form_dlg, thread_id)
            If _joutai = 6 Then     '通知中

                thread_id = 5   'form6tel_st.text = tsuuchimode
                Me.Invoke(thread_form_dlg, thread_id)
                ' After action 5, thread_str holds the current status text, and a copy is kept
                ' before thread_str is reused.
                thread_label_text = thread_str
                If thread_label_text = "着信中" Then
                    thread_id = 31
                    Me.Invoke(thread_form_dlg, thread_id)

                Else

                    ' The request is posted only when no add is queued, no add is running and no
                    ' other request is pending; otherwise this pass skips the refresh.
                    Dim rq_posted As Boolean = False
                    SyncLock lan_rq_lock
                        If one_tuika_rq = 0 And tsuuchi_dousa_onoff = 0 And lan_rqcommand = 0 Then
                            lan_rqcommand = "40100"
                            rq_posted = True
                        End If
                    End SyncLock
                    If rq_posted Then
                        thread_str = "着信中"
                        thread_id = 4
                        Me.Invoke(thread_form_dlg, thread_id)
                        ' Polls every 10 ms here, against 100 ms elsewhere, which blocks this loop
                        ' rather than the UI.
                        While lan_rqcommand <> 0
                            lan_thread.Join(10)
                        End While
                        If lan_result = 0 Then 'result 0=成功 result 3904 = 通報中報
                            If kekka_tsuuch_end_jikoku <> 0 Then
                                ' kekka_tsuuch_end_jikoku counts seconds from 1970-01-01 with no
                                ' time-zone conversion; 0 means no end time and shows as blank.
                                thread_str = DateAdd(DateInterval.Second, kekka_tsuuch_end_jikoku, #1/1/1970#).ToString("yyyy/MM/dd HH:mm:ss")
                            Else
                                thread_str = ""
                            End If
                            thread_id = 6
                            Me.Invoke(thread_form_dlg, thread_id)

                        End If

                    End If
                End If

            Else

                ' In idle state, modes 1, 6, 7, 11, 13, 15 and 3 disable the end button through
                ' action 32; modes 16 and 17 and any others leave it unchanged.
                If _joutai = 0 Then
                    Select Case tsuuchi_mode
                        Case 16, 17
                        Case 1, 6, 7, 11, 13, 15
                            thread_bool = False
                            thread_id = 32  'end_bnt.enabled = thread_bool
                            Me.Invoke(thread_form_dlg, thread_id)
                        Case 3
                            thread_bool = False
                            thread_id = 32  'end_bnt.enabled = thread_bool
                            Me.Invoke(thread_form_dlg, thread_id)

                        Case Else
                    End Select

                ElseIf _joutai = 1 Then
                    ' State 1 is marked finished (tsuchi_end = 1) only once every buffered result
                    ' has been read.
                    If tsuuchi_buffer_write = tsuuchi_buffer_read Then
                        tsuchi_end = 1
                    End If
                ElseIf _joutai = 5 Then        '通知中
                    thread_id = 5   'form6tel_st.text = tsuuchimode
                    Me.Invoke(thread_form_dlg, thread_id)
                    thread_label_text = thread_str
                    If thread_label_text = "通知中" Then
                        thread_id = 31
                        Me.Invoke(thread_form_dlg, thread_id)
                    Else
                        thread_id = 34    'label127.text = thread_str
                        Me.Invoke(thread_form_dlg, thread_id)
                    End If
                End If
            End If

            ' The add is served when none is running, or when one is flagged running and
            ' tsuuchi_dousa_onoff is nonzero; in the second case the loop exits instead.
            If (one_tuika_rq <> 0 And f_moni_onoff = False) Or
                (one_tuika_rq <> 0 And f_moni_onoff = True And tsuuchi_dousa_onoff <> 0) Then '通知中

                If f_moni_onoff Then
                    Exit While
                Else
                    ' f_moni_onoff marks an add in progress, which makes Button10_Click refuse
                    ' "40503" until it is cleared below.
                    f_moni_onoff = True

                    Call tsuuchi_kensuu_dsp_set()

                    one_tuika_rq = 0
                    thread_bool = True
                    thread_id = 0
                    Me.Invoke(thread_form_dlg, thread_id) 'ListView1.enabled = thread_bool

                    tsuuchi_dousa_onoff = 0
                    f_moni_onoff = False
                End If
            End If
            ' Sets the pace of the whole loop: about ten passes per second, each handling at most
            ' one buffered result.
            System.Threading.Thread.Sleep(100)
        End While

    End Sub

    ''' <summary>
    ''' Computes widths for two result lists from the optional columns that are enabled, and zeroes
    ''' each disabled column through its own Invoke action.
    ''' </summary>
    Public Sub kojin_list_henkou()
        Dim hanni As Integer
        Dim hanni1 As Integer

        ' Both sums start at 50 + 80 = 130, and the ID column (+80) counts only toward hanni.
        hanni = 50
        hanni1 = 50
        hanni = hanni + 80
        hanni1 = hanni1 + 80
        If kojin_pc_name <> 0 Then
            hanni = hanni + 180
            hanni1 = hanni1 + 180
        Else
            thread_id = 36  'ColumnHeader7.Width = 0
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        If kojin_pc_shozoku <> 0 Then
            hanni = hanni + 110
            hanni1 = hanni1 + 110
        Else
            thread_id = 37  'ColumnHeader8.Width = 0
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        If kojin_pc_rank <> 0 Then
            hanni = hanni + 40
            hanni1 = hanni1 + 40
        Else
            thread_id = 38  'ColumnHeader9.Width = 0
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        If kojin_pc_IDno <> 0 Then
            hanni = hanni + 80
        Else
            thread_id = 39  'ColumnHeader13.Width = 0
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        If kojin_pc_tel <> 0 Then

        End If
        If kojin_pc_pokebell <> 0 Then

        End If
        ' Fixed columns add 505 to hanni here and 860 to hanni1 below.
        hanni = hanni + 150
        hanni = hanni + 100
        hanni = hanni + 145
        hanni = hanni + 70
        hanni = hanni + 40

        If kojin_pc_mail <> 0 Then

        End If
        hanni1 = hanni1 + 200
        hanni1 = hanni1 + 145
        hanni1 = hanni1 + 145
        hanni1 = hanni1 + 100
        hanni1 = hanni1 + 200
        hanni1 = hanni1 + 70
        If kojin_pc_adress <> 0 Then
            hanni = hanni + 300
            hanni1 = hanni1 + 300
        Else
            thread_id = 40  'ColumnHeader11.Width = 0
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        If kojin_pc_memo <> 0 Then
            hanni = hanni + 300
            hanni1 = hanni1 + 300
        Else
            thread_id = 41  'ColumnHeader12.Width = 0
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        hanni = hanni + 60
        hanni1 = hanni1 + 60

        ' thread_int2 chooses the column to query, and the width that the UI call leaves in
        ' thread_int1 decides whether 60 more is added.
        thread_int2 = 12
        thread_id = 19
        Me.Invoke(thread_form_dlg, thread_id)

        thread_listview_width = thread_int1
        If thread_listview_width <> 0 Then
            hanni = hanni + 60
        End If
        thread_int2 = 11
        thread_id = 9
        Me.Invoke(thread_form_dlg, thread_id)

        thread_listview_width = thread_int1
        If thread_listview_width <> 0 Then
            hanni1 = hanni1 + 60
        End If

        ' Widths of 936 or more are not applied; for example, with only the name column enabled
        ' and the queried column visible, hanni is 130 + 180 + 505 + 60 + 60 = 935, so the list is
        ' set to 940.
        If hanni < 936 Then

            thread_int1 = hanni + 5
            thread_id = 17
            Me.Invoke(thread_form_dlg, thread_id)
        End If
        If hanni1 < 936 Then

            thread_int1 = hanni1 + 5
            thread_id = 7
            Me.Invoke(thread_form_dlg, thread_id)

        End If

    End Sub
    ''' <summary>
    ''' Refreshes the person fields of the current buffer slot from 個人情報.mdb, then appends that slot
    ''' as a new row of 通知中個人結果.
    ''' </summary>
    Public Sub kojin_shuukei_dsp()

        ' The database file is expected in the application startup folder, and the whole 個人情報
        ' table is filled again for every result handled.
        f2.OleDbConnection1.ConnectionString _
                = "Provider = Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        Dim syokika As DataRow

        Dim ChackKojinNo As String
        Dim kojin_drarray() As DataRow
        ChackKojinNo = tsuuchi_buf(tsuuchi_buffer_read).kanri_no_

        If ChackKojinNo <> "" Then

            ' Single quotes are doubled so that a 管理番号 containing a quote still forms a valid
            ' filter literal; when there is no match, the slot keeps its current values.
            kojin_drarray = f2.個人情報DataSet.個人情報.Select("管理番号 = '" & Replace(ChackKojinNo, "'", "''") & "'")
            If kojin_drarray.Length <> 0 Then
                tsuuchi_buf(tsuuchi_buffer_read).kanri_no_ = ChackKojinNo & ""
                tsuuchi_buf(tsuuchi_buffer_read).name_ = kojin_drarray(0).Item("名前") & ""
                tsuuchi_buf(tsuuchi_buffer_read).id_ = kojin_drarray(0).Item("ＩＤ(認証番号)") & ""
                tsuuchi_buf(tsuuchi_buffer_read).rank_ = Val(kojin_drarray(0).Item("呼出ランク"))
                tsuuchi_buf(tsuuchi_buffer_read).shozoku_ = kojin_drarray(0).Item("所属名") & ""

                tsuuchi_buf(tsuuchi_buffer_read).teisi_ = Val(kojin_drarray(0).Item("個人別停止"))
                tsuuchi_buf(tsuuchi_buffer_read).address_ = kojin_drarray(0).Item("住所") & ""
                tsuuchi_buf(tsuuchi_buffer_read).memo_ = kojin_drarray(0).Item("メモ") & ""

            End If
        End If

        Dim ii As Integer
        ii = 通知中結果DataSet.通知中個人結果.Count
        syokika = Me.通知中結果DataSet.通知中個人結果.NewRow()

        ' Serial numbers follow the row count: with 4 rows already present, the new row gets 5.
        syokika.Item("シリアル番号") = ii + 1
        syokika.Item("個人登録番号") = tsuuchi_buf(tsuuchi_buffer_read).kojin_no_ & ""
        syokika.Item("管理番号") = tsuuchi_buf(tsuuchi_buffer_read).kanri_no_ & ""
        syokika.Item("ID番号") = tsuuchi_buf(tsuuchi_buffer_read).id_ & ""
        syokika.Item("名前") = tsuuchi_buf(tsuuchi_buffer_read).name_ & ""
        Dim int1 As Integer
        int1 = tsuuchi_buf(tsuuchi_buffer_read).rank_
        ' Ranks from 1 to 5 are kept and every other value is stored as 6; for example, the rank 0
        ' left by an empty 管理番号 becomes 6.
        If int1 > 0 And int1 < 6 Then
            syokika.Item("ランク") = int1
        Else
            syokika.Item("ランク") = 6
        End If

        syokika.Item("所属名") = tsuuchi_buf(tsuuchi_buffer_read).shozoku_ & ""
        syokika.Item("電話番号") = tsuuchi_buf(tsuuchi_buffer_read).tel_ & ""
        syokika.Item("電話種別") = tsuuchi_buf(tsuuchi_buffer_read).tel1_numb_ & ""
        syokika.Item("通知結果") = tsuuchi_buf(tsuuchi_buffer_read).tel_result_ & ""
        syokika.Item("通知時刻") = Val(tsuuchi_buf(tsuuchi_buffer_read).tel_t_jikoku_)
        ' The phone schedule time takes priority over the mail one; when both are empty, 予定時刻 is
        ' left unset.
        If tsuuchi_buf(tsuuchi_buffer_read).tel_y_jikoku_ <> "" Then
            syokika.Item("予定時刻") = tsuuchi_buf(tsuuchi_buffer_read).tel_y_jikoku_ & ""
        ElseIf tsuuchi_buf(tsuuchi_buffer_read).mail_y_jikoku_ <> "" Then
            syokika.Item("予定時刻") = tsuuchi_buf(tsuuchi_buffer_read).mail_y_jikoku_ & ""
        End If
        ' The phone retry count is stored when nonzero, and the mail retry count otherwise.
        If Val(tsuuchi_buf(tsuuchi_buffer_read).tel_retrysuu_) <> 0 Then
            syokika.Item("リトライ回数") = Val(tsuuchi_buf(tsuuchi_buffer_read).tel_retrysuu_)
        Else
            syokika.Item("リトライ回数") = Val(tsuuchi_buf(tsuuchi_buffer_read).mail_retrysuu_)
        End If

        syokika.Item("メールアドレス") = tsuuchi_buf(tsuuchi_buffer_read).mail_ & ""

        syokika.Item("送信時刻") = Val(tsuuchi_buf(tsuuchi_buffer_read).mail1_s_jikoku_)
        syokika.Item("受信時刻") = Val(tsuuchi_buf(tsuuchi_buffer_read).mail_j_jikoku_)
        syokika.Item("受信結果") = tsuuchi_buf(tsuuchi_buffer_read).mail_result_ & ""
        syokika.Item("メール内容") = tsuuchi_buf(tsuuchi_buffer_read).mail_naiyou_ & ""
        syokika.Item("個人別停止") = Val(tsuuchi_buf(tsuuchi_buffer_read).teisi_)

        syokika.Item("住所") = tsuuchi_buf(tsuuchi_buffer_read).address_ & ""
        syokika.Item("メモ") = tsuuchi_buf(tsuuchi_buffer_read).memo_ & ""
        syokika.Item("グループ番号") = Val(tsuuchi_buf(tsuuchi_buffer_read).group_)
        syokika.Item("ワンタッチ番号") = Val(tsuuchi_buf(tsuuchi_buffer_read).one_tch_)

        通知中結果DataSet.通知中個人結果.Rows.Add(syokika)

    End Sub


    ''' <summary>
    ''' Does the same lookup as kojin_shuukei_dsp without adding a row; when the slot has no 管理番号,
    ''' it resets the person fields to empty values.
    ''' </summary>
    Public Sub kojin_shuukei_dsp_2()

        f2.OleDbConnection1.ConnectionString _
                = "Provider = Microsoft.Jet.OLEDB.4.0;" _
                    & "Data Source = " & _Application_StartupPath & "\個人情報.mdb"
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")

        Dim ChackKojinNo As String
        Dim kojin_drarray() As DataRow
        ChackKojinNo = tsuuchi_buf(tsuuchi_buffer_read).kanri_no_

        If ChackKojinNo <> "" Then

            kojin_drarray = f2.個人情報DataSet.個人情報.Select("管理番号 = '" & Replace(ChackKojinNo, "'", "''") & "'")
            If kojin_drarray.Length <> 0 Then
                tsuuchi_buf(tsuuchi_buffer_read).kanri_no_ = ChackKojinNo & ""
                tsuuchi_buf(tsuuchi_buffer_read).name_ = kojin_drarray(0).Item("名前") & ""
                tsuuchi_buf(tsuuchi_buffer_read).id_ = kojin_drarray(0).Item("ＩＤ(認証番号)") & ""
                tsuuchi_buf(tsuuchi_buffer_read).rank_ = Val(kojin_drarray(0).Item("呼出ランク"))
                tsuuchi_buf(tsuuchi_buffer_read).shozoku_ = kojin_drarray(0).Item("所属名") & ""

                tsuuchi_buf(tsuuchi_buffer_read).teisi_ = Val(kojin_drarray(0).Item("個人別停止"))
                tsuuchi_buf(tsuuchi_buffer_read).address_ = kojin_drarray(0).Item("住所") & ""
                tsuuchi_buf(tsuuchi_buffer_read).memo_ = kojin_drarray(0).Item("メモ") & ""

            End If
        Else
            ' Resets the fields so that person data cannot carry over into a result without a
            ' 管理番号; rank 0 later becomes 6 in the result row.
            tsuuchi_buf(tsuuchi_buffer_read).kanri_no_ = ""
            tsuuchi_buf(tsuuchi_buffer_read).name_ = ""
            tsuuchi_buf(tsuuchi_buffer_read).id_ = ""
            tsuuchi_buf(tsuuchi_buffer_read).rank_ = 0
            tsuuchi_buf(tsuuchi_buffer_read).shozoku_ = ""
            tsuuchi_buf(tsuuchi_buffer_read).teisi_ = 0
            tsuuchi_buf(tsuuchi_buffer_read).address_ = ""
            tsuuchi_buf(tsuuchi_buffer_read).memo_ = ""
        End If

    End Sub

End Class
