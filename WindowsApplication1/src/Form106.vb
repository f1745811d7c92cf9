''' <summary>
''' Shows a wait dialog while settings are sent, either to the device over the LAN or to a file.
''' Load picks the message and starts Timer1, and each tick then moves a step machine held in the
''' shared init_cnt, guarded by init_kakutei. For each selected item (app_koumoku_sel_rq 2 to 5), it
''' posts a request code in lan_rqcommand, waits until that is back at 0, and reads lan_result; on
''' result 2 it polls with 10201 until _joutai turns non-zero and then posts the item's request
''' again. Outside LAN transfer it calls f18.file_save once and closes. A LAN run ends at step 16
''' with lan_result 0, or at 255 or any other unlisted step.
''' </summary>
Public Class Form106
    Private Sub Form106_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Selector 1 equal to 1 means LAN transfer; any other value saves to a file, and for that
        ' case the window is shortened to 128.
        If app_koumoku_sel_rq(1) = 1 Then
            Label1.Text = "ＡＲＳ－８００へデータ転送しています．．．．　　　　　　　しばらくお待ちください。"
            Label1.Location = New Point(48, 24)
        Else
            Label1.Text = "ファイルを保存しています．．．．　　　　　　　　しばらくお待ちください。"
            Label1.Location = New Point(88, 24)
            Me.Height = 128
        End If

        Label2.Text = ""

        ' Both counters are shared with the other forms' step machines, so they must be reset here
        ' before Timer1 starts; a leftover value would start the sequence part way through.
        init_cnt = 0
        init_kakutei = 0
        Me.Cursor = Cursors.WaitCursor
        Timer1.Enabled = True

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Select Case init_cnt
            Case 0
                ' init_kakutei is 1 while a step runs and 0 after, so a tick that arrives while a
                ' step is still running does nothing.
                If init_kakutei = 0 Then
                    init_kakutei = 1

                    ' Both lan_mode and selector 1 must hold; otherwise the file path below runs
                    ' once and the form closes without using the step counter.
                    If lan_mode AndAlso app_koumoku_sel_rq(1) = 1 Then
                        If app_koumoku_sel_rq(2) Then
                            Label2.Text = "初期設定ローディング中"
                            ' A request is posted only while lan_rqcommand is 0; if one is still
                            ' pending, init_cnt stays at 0 and the step is retried on the next
                            ' tick.
                            If lan_rqcommand = 0 Then
                                lan_rqcommand = "20102"
                                init_cnt += 1
                            End If
                        Else
                            ' Item 2 not selected: jump straight to step 4, the item 3 request.
                            init_cnt = 4
                        End If
                    Else
                        f18.file_save()
                        Timer1.Enabled = False
                        Me.Close()
                    End If

                    init_kakutei = 0
                End If
            ' Steps 1, 5, 9 and 13 share this shape. Once lan_rqcommand is back at 0, result 2
            ' moves on to the polling step, any other non-zero result aborts through 255, and 0
            ' clears the item's selector and jumps 3 ahead to the next item (1 → 4).
            Case 1
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            init_cnt += 1
                        Else
                            If lan_result Then
                                init_cnt = 255
                            Else
                                app_koumoku_sel_rq(2) = 0
                                init_cnt += 3
                            End If
                        End If

                    End If
                    init_kakutei = 0
                End If
            ' Polling step shared by all four items: it posts 10201 without an idle check, because
            ' every way into it comes from a step that has just seen lan_rqcommand at 0.
            Case 2, 6, 10, 14
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    lan_rqcommand = "10201"
                    init_cnt += 1
                    init_kakutei = 0
                End If
            ' With result 0, _joutai decides what happens. Non-zero steps back 3 to the item's
            ' request step so its data command is posted again (3 → 0, 7 → 4); zero steps back 1
            ' to poll again (3 → 2). A non-zero result aborts through 255, and nothing changes
            ' while lan_rqcommand is still non-zero.
            Case 3, 7, 11, 15
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 0 Then
                            If _joutai Then
                                init_cnt -= 3
                            ElseIf _joutai = 0 Then
                                init_cnt -= 1
                            Else
                                lan_result = 255
                                init_cnt = 255
                            End If
                        Else
                            If lan_result Then
                                init_cnt = 255
                            End If
                        End If
                    End If
                    init_kakutei = 0
                End If
            Case 4
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(3) Then
                        Label2.Text = "通知先登録ローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "20202"
                            init_cnt += 1
                        End If
                    Else
                        ' The hex values in this Select are plain step numbers: &H8 = 8, &HC = 12,
                        ' &H10 = 16.
                        init_cnt = &H8
                    End If
                    init_kakutei = 0
                End If
            Case 5
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            init_cnt += 1
                        Else
                            If lan_result Then
                                init_cnt = 255
                            Else
                                app_koumoku_sel_rq(3) = 0
                                init_cnt += 3
                            End If
                        End If

                    End If
                    init_kakutei = 0
                End If
            Case &H8
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If app_koumoku_sel_rq(4) Then
                        Label2.Text = "ポケベル、メールデータローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "20302"
                            init_cnt += 1
                        End If
                    Else
                        init_cnt = &HC
                    End If
                    init_kakutei = 0
                End If
            Case 9
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            init_cnt += 1
                        Else
                            If lan_result Then
                                init_cnt = 255
                            Else
                                app_koumoku_sel_rq(4) = 0
                                init_cnt += 3
                            End If
                        End If
                    End If
                    init_kakutei = 0
                End If
            Case &HC
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    ' Selector 5 has two forms. Value 1 clears lan_msg_sel and posts 20412 once
                    ' lan_rqcommand is idle. Any other non-zero value sets lan_ch_no and posts
                    ' 20404 at once, without the idle check.
                    If app_koumoku_sel_rq(5) = 1 Then
                        lan_msg_sel = 0
                        Label2.Text = "メッセージデータローディング中"
                        If lan_rqcommand = 0 Then
                            lan_rqcommand = "20412"
                            init_cnt += 1
                        End If
                    ElseIf app_koumoku_sel_rq(5) Then
                        Label2.Text = "メッセージデータローディング中"
                        lan_ch_no = "205"
                        lan_rqcommand = "20404"
                        init_cnt += 1
                    Else
                        init_cnt = &H10
                    End If
                    init_kakutei = 0
                End If
            Case &HD
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    If lan_rqcommand = 0 Then
                        If lan_result = 2 Then
                            init_cnt += 1
                        Else
                            If lan_result Then
                                init_cnt = 255
                            Else
                                app_koumoku_sel_rq(5) = 0
                                init_cnt += 3
                            End If
                        End If
                    End If
                    init_kakutei = 0
                End If

            ' Step 16 ends a LAN transfer normally, and it is the only exit that sets lan_result
            ' to 0 before closing.
            Case &H10
                If init_kakutei = 0 Then
                    lan_result = 0
                    init_kakutei = 1
                    Timer1.Enabled = False
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    init_kakutei = 0
                End If

            ' Reached at 255 after a failed result, or at any unlisted step number. It closes
            ' without clearing lan_result, so the non-zero result stays set after the form closes.
            Case Else
                If init_kakutei = 0 Then
                    init_kakutei = 1
                    Timer1.Enabled = False
                    Me.Cursor = Cursors.Default
                    Me.Close()
                    init_kakutei = 0
                End If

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
