' Shows a wait dialog while settings are read, either from the device over the LAN or from a file.
' Load picks the message, resets the shared init_cnt and init_kakutei, and starts Timer1, whose
' ticks walk a step machine. Steps 2, 4, 6, 8, 10 and 12 post a read request in lan_rqcommand for
' each selected item of app_koumoku_sel_rq (2 to 7) and clear that selector. The odd steps after
' them wait for lan_rqcommand to return to 0 and judge lan_result. Outside LAN reading, it deletes
' local data files and the Ars800V1 directory, calls f18.file_load_1 and closes. Step 14 ends with
' lan_result 0, while failures go through load_error and leave 255.
Imports System.IO

Public Class Form107
    ''' <summary>
    ''' Selector 5 is saved here at step 8 because it is cleared there, yet step 9 needs it to
    ''' choose which message command to post again.
    ''' </summary>
    Dim msg_mode As Integer

    Private Sub Form107_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        If app_koumoku_sel_rq(1) = 1 Then
            Label1.Text = "ＡＲＳ－８００よりデータ転送しています．．．．　　　　　　　しばらくお待ちください。"
            Label1.Location = New Point(48, 24)
        Else
            Label1.Text = "ファイルを読込んでいます．．．．　　　　　　　　しばらくお待ちください。"
            Label1.Location = New Point(88, 24)
            Me.Height = 128
        End If

        Label2.Text = ""

        ' Both counters are shared with the other forms' step machines, and each run must start
        ' them at 0.
        init_cnt = 0
        init_kakutei = 0
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True

    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Select Case init_cnt
            ' Steps 0 and 1 only advance, so the first request goes out on the third tick.
            Case 0
                init_cnt += 1
            Case 1
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    init_cnt += 1
                    init_kakutei = 0
                End If

            Case 2
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    ' LAN reading also needs lan_log, unlike the save dialog. If any of the three
                    ' checks fails, the file path below runs instead, even when selector 1 is 1.
                    If lan_mode AndAlso lan_log AndAlso app_koumoku_sel_rq(1) = 1 Then
                        If app_koumoku_sel_rq(2) Then
                            Label2.Text = "初期設定ローディング中"
                            If lan_rqcommand = 0 Then
                                lan_rqcommand = "20101"
                                ' Each selector is cleared as soon as its request is posted, so an
                                ' aborted load leaves set only the items whose request was never
                                ' sent.
                                app_koumoku_sel_rq(2) = 0
                                init_cnt += 1
                            End If
                        Else
                            ' Item 2 not selected: adding 2 skips its wait step and lands on step
                            ' 4.
                            init_cnt += 2
                        End If
                    Else
                        ' The database files are deleted only for a file read; when selector 1 is
                        ' 1 they stay. PC2004_00.ars and ＰＣ用設定.mdb are tested but left in place.
                        If app_koumoku_sel_rq(1) <> 1 Then
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\設定.mdb") = True Then
                                Kill(_Application_StartupPath & "\設定.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\個人情報.mdb") = True Then
                                Kill(_Application_StartupPath & "\個人情報.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\グループ設定.mdb") = True Then
                                Kill(_Application_StartupPath & "\グループ設定.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\個人グループ.mdb") = True Then
                                Kill(_Application_StartupPath & "\個人グループ.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\ワンタッチ.mdb") = True Then
                                Kill(_Application_StartupPath & "\ワンタッチ.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\ワンタッチワーク.mdb") = True Then
                                Kill(_Application_StartupPath & "\ワンタッチワーク.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\ワンタッチ通知.mdb") = True Then
                                Kill(_Application_StartupPath & "\ワンタッチ通知.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\メール.mdb") = True Then
                                Kill(_Application_StartupPath & "\メール.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\マニュアル.mdb") = True Then
                                Kill(_Application_StartupPath & "\マニュアル.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\ポケベル.mdb") = True Then
                                Kill(_Application_StartupPath & "\ポケベル.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\タイマー.mdb") = True Then
                                Kill(_Application_StartupPath & "\タイマー.mdb")
                            End If
                            If File.Exists(_Application_StartupPath & "\PC2004_00.ars") = True Then
                            End If
                            If File.Exists(_Application_StartupPath & "\ＰＣ用設定.mdb") = True Then
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\情報別.mdb") = True Then
                                Kill(_Application_StartupPath & "\情報別.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\情報別通知.mdb") = True Then
                                Kill(_Application_StartupPath & "\情報別通知.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\通知結果.mdb") = True Then
                                Kill(_Application_StartupPath & "\通知結果.mdb")
                            End If
                            ' -- 本体用取り込みだったらmdbファイルを消さない
                            If File.Exists(_Application_StartupPath & "\履歴結果.mdb") = True Then
                                Kill(_Application_StartupPath & "\履歴結果.mdb")
                            End If
                        End If

                        ' The Ars800V1 directory is removed on both file-read paths.
                        ' delete_directory retries using the count and interval from g_pcsoft_ini,
                        ' and if it still returns False, End stops the whole application at once.
                        If Directory.Exists(_Application_StartupPath & "\" & "Ars800V1") Then
                            If form1_dsp.delete_directory(_Application_StartupPath & "\" & "Ars800V1", g_pcsoft_ini.file_delete_retry_count, g_pcsoft_ini.file_delete_retry_interval) = False Then
                                End '★考慮ずみ
                            End If
                        End If

                        ' Spins on the UI thread until the directory is gone, so f18.file_load_1
                        ' runs only after it has disappeared; nothing else on this thread runs
                        ' meanwhile.
                        Do While Directory.Exists(_Application_StartupPath & "\" & "Ars800V1")
                        Loop

                        f18.file_load_1()
                        Timer1.Enabled = False
                        Me.Close()
                    End If
                    init_kakutei = 0
                End If


           ' Shared wait step for items 2 to 5, acting once lan_rqcommand is 0. Result 2 with
           ' non-zero _joutai posts that step's read command again and moves on (step 5 posts
           ' 20201 and goes to 6). Result 2 with _joutai 0 stays and polls again. Results 2101,
           ' 2201, 2301 or 2401 mean no data and move on. Any other non-zero result jumps to
           ' load_error, and 0 moves on.
           Case 3, 5, 7, 9
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            If _joutai Then
                                If init_cnt = 3 Then
                                    lan_rqcommand = "20101"
                                ElseIf init_cnt = 5 Then
                                    lan_rqcommand = "20201"
                                ElseIf init_cnt = 7 Then
                                    lan_rqcommand = "20301"
                                ElseIf init_cnt = 9 Then
                                    ' Uses msg_mode saved at step 8, because selector 5 is already
                                    ' 0 by now; mode 2 posts nothing.
                                    If msg_mode = 1 Then
                                        lan_rqcommand = "20411"
                                    ElseIf msg_mode = 2 Then
                                    ElseIf msg_mode = 3 Then
                                        lan_rqcommand = "10202"
                                    End If
                                ElseIf init_cnt = 11 Then
                                    lan_rqcommand = "50100"
                                End If
                                init_cnt += 1
                            End If
                        ElseIf (lan_result = 2101) Or (lan_result = 2201) Or (lan_result = 2301) Or (lan_result = 2401) Then
                            'データがないので次工程
                            init_cnt += 1
                        Else
                            If lan_result Then
                                ' The GoTo leaves init_kakutei at 1, which does no harm because
                                ' the form closes and Load resets it before the next run.
                                GoTo load_error
                            Else
                                init_cnt += 1
                            End If
                        End If
                    End If
                    init_kakutei = 0
                End If

           ' Steps 4, 6, 8, 10 and 12 share this shape: post only when lan_rqcommand is 0,
           ' otherwise retry on the next tick. An unselected item skips its wait step by adding 2.
           Case 4
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(3) Then
                        Label2.Text = "通知先登録ローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "20201"
                            app_koumoku_sel_rq(3) = 0
                            init_cnt += 1
                        End If
                    Else
                        init_cnt += 2
                    End If

                    init_kakutei = 0
                End If

           Case 6
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(4) Then
                        Label2.Text = "ポケベル、メールデータローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "20301"
                            app_koumoku_sel_rq(4) = 0
                            init_cnt += 1
                        End If
                    Else
                        init_cnt += 2
                    End If


                    init_kakutei = 0
                End If

           Case 8
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(5) Then
                        Label2.Text = "メッセージデータローディング中"
                        If lan_rqcommand = 0 Then
                            msg_mode = app_koumoku_sel_rq(5)
                            ' Value 2 posts no command but still advances, so step 9 finds
                            ' lan_rqcommand at 0 and judges whatever lan_result already holds.
                            If app_koumoku_sel_rq(5) = 1 Then
                                lan_rqcommand = "20411"
                            ElseIf app_koumoku_sel_rq(5) = 2 Then
                            ElseIf app_koumoku_sel_rq(5) = 3 Then
                                lan_rqcommand = "10202"
                            End If

                            app_koumoku_sel_rq(5) = 0
                            init_cnt += 1
                        End If
                    Else
                        init_cnt += 2
                    End If


                    init_kakutei = 0
                End If
           Case 10
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(6) Then
                        Label2.Text = "通知結果/テスト結果ローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "50100"
                            app_koumoku_sel_rq(6) = 0
                            init_cnt += 1
                        End If
                    Else
                        init_cnt += 2
                    End If
                    init_kakutei = 0
                End If
           ' The results and history wait steps (11 and 13) differ from the shared one. Result 2
           ' with non-zero _joutai posts the same command again without advancing, so the step
           ' repeats until another result arrives; only 2101 counts as no data.
           Case 11
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            If _joutai Then
                                lan_rqcommand = "50100"
                            End If
                        ElseIf lan_result = 2101 Then
                            'データがないので次工程
                            init_cnt += 1
                        Else
                            If lan_result Then
                                GoTo load_error
                            Else
                                init_cnt += 1
                            End If
                        End If
                    End If
                    init_kakutei = 0
                End If

           Case 12
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(7) Then
                        Label2.Text = "履歴ローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "50200"
                            app_koumoku_sel_rq(7) = 0
                            init_cnt += 1
                        End If
                    Else
                        init_cnt += 2
                    End If
                    init_kakutei = 0
                End If
            Case 13
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            If _joutai Then
                                lan_rqcommand = "50200"
                            End If
                        ElseIf lan_result = 2101 Then
                            'データがないので次工程
                            init_cnt += 1
                        Else
                            If lan_result Then
                                GoTo load_error
                            Else
                                init_cnt += 1
                            End If
                        End If
                    End If
                    init_kakutei = 0
                End If

            ' Normal end, and the only exit that sets lan_result to 0 before closing.
            Case 14
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    lan_result = 0
                    Timer1.Enabled = False
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    init_kakutei = 0
                End If

            Case Else
load_error:
                ' The warning appears only below step 10. A failure at step 9 (messages) shows it,
                ' while a failure at step 11 (results) or 13 (history) closes silently.
                If init_cnt < 10 Then
                    Dim message_return As DialogResult = MessageBox.Show(
                          "読込みできませんでした。", "注意",
                          MessageBoxButtons.OK,
                          MessageBoxIcon.Warning)
                End If
                ' 255 is left in lan_result on every error exit, including any unlisted step
                ' number that reaches Case Else.
                lan_result = 255
                Timer1.Enabled = False
                Me.Cursor = Cursors.Default
                Me.Close()
        End Select

    End Sub

    ' ウィンドウの移動 (WM_SYSCOMMAND の wParam)
    Private Const SC_MOVE As Integer = &HF010

    ' フォームに関するWindowsメッセージを処理するWndProcのオーバーライド
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ' ウィンドウの移動コマンドでない場合
        If m.Msg <> WM_SYSCOMMAND OrElse m.WParam.ToInt32 <> SC_MOVE Then
            ' ベースのWndProcを実行
            MyBase.WndProc(m)
        End If
    End Sub
End Class
