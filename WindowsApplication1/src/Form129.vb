''' <summary>
''' Removes one person's data in steps, one per Timer1 tick, picked by init_cnt and then advanced.
''' Step 4 fixes the 個人_グループ rows and グループ設定 counters in memory, step 5 saves both, step 6 removes
''' the 個人情報 row and shifts the other offsets, and step 7 saves it. Step 8 clears all three data
''' sets, steps 9 and 10 call the f51 rebuilds, and the next tick closes the form. A failed save
''' jumps to kousin_err and stops the sequence.
''' </summary>
Public Class Form129

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#End Region

    Private Sub Form129_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With init_cnt at 0, the first four ticks do nothing, so the work starts on the fifth
        ' tick.
        Timer1.Enabled = True
        init_cnt = 0
    End Sub

    ' -------------------------------------------------------
    '　機能：Form129のタイマーイベント
    '　引数：IN　sender（呼び出し元）　e（イベント）
    '　戻値：なし
    '　機能説明：データ削除時に起動する
    '                  　①グループ内容テーブル設定値の“個人情報数”“個人停止数”“人数制限 RQ”を更新する。
    '            ②グループ内容と個人 グループの不一致を修復する。
    '                  　③個人情報テーブルからの該当データ削除と“オフセット値”の修正、 及び個人 グループアダプタ・グループ内容設定アダプタ　の更新
    ' 　　　　　
    '　備考：なし
    ' -------------------------------------------------------
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer, j As Integer
        Dim p_kojin As Integer, p_group As Integer, kojin_num As Integer
        Dim kojin_settei As Integer
        ' Both arrays are indexed by group number minus 1, so groups 1 to 1001 fit. Once a group
        ' has lost the person, temp_group holds the removed row's シリアル番号 and temp_kojin the
        ' removed personal number.
        Dim temp_group(1000) As Integer, temp_kojin(1000) As Integer

        Select Case init_cnt
            Case 0, 1, 2, 3
            Case 4
                '個人情報削除において、“個人情報数”や“個人停止数”や“人数制限 RQ”を更新し、
                'グループ内容と個人 グループの不一致 を修復する。
                Array.Clear(temp_group, 0, temp_group.Length)
                Array.Clear(temp_kojin, 0, temp_kojin.Length)
                ' kojin is a zero-based row index, as step 6 uses Rows(kojin), while 個人情報 counts
                ' from 1. With kojin 2, rows with 個人情報 3 are removed and rows with 4 or more drop
                ' by one.
                p_kojin = kojin + 1 '削除する個人番号（個人‐グループ）
                kojin_num = f45.個人_グループDataSet.個人_グループ.Select("個人情報 <> 0").Length - 1
                For i = 0 To kojin_num
                    p_group = f45.個人_グループDataSet.個人_グループ.Rows(i)("グループ番号")    'グループ番号
                    If temp_group(p_group - 1) = 0 Then
                        If p_kojin = f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") Then   '個人番号
                            'グループ人数調整
                            j = f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("個人情報数")
                            ' A count of 1 means the person is the group's only member, so the
                            ' whole group setting is reset rather than lowered.
                            If j = 1 Then
                                '最後の１個で削除
                                f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("個人情報数") = 0
                                f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("個人停止数") = 0
                                f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("人数制限　RQ") = 0
                                f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("グループ名") = ""
                                f51.one_group_clear(p_group, j)         '１個グループ設定クリアー
                                f51.jouhou_group_clear(p_group, j)      '１個グループ情報設定クリアー
                                f45.個人_グループDataSet.個人_グループ.Rows(i).Delete()
                            Else
                                '削除
                                temp_group(p_group - 1) = f45.個人_グループDataSet.個人_グループ.Rows(i)("シリアル番号")
                                ' Once temp_group for this group is nonzero, later rows of the
                                ' group take the outer Else branch, which lowers their シリアル番号 and
                                ' closes up their 個人情報.
                                temp_kojin(p_group - 1) = p_kojin
                                j = j - 1   '人数を算定
                                f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("個人情報数") = j
                                ' Only a result of 2 lowers 個人停止数 below; any other value leaves it
                                ' unchanged.
                                kojin_settei = f2.kojin_settei_rd(p_group, p_kojin)   '個人設定の記録検索
                                ' Delete only marks the row; the database row goes away when step
                                ' 5 passes the data set to the adapter's Update.
                                f45.個人_グループDataSet.個人_グループ.Rows(i).Delete()
                                If kojin_settei = 2 Then
                                    '個人停止数を減らす
                                    f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("個人停止数") = f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("個人停止数") - 1
                                End If
                                ' The limit is clamped to the new count: a limit of 5 with the
                                ' count dropping from 5 to 4 becomes 4, while a limit of 3 stays.
                                If f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("人数制限　RQ") > j Then
                                    f27.グループ内容DataSet.グループ設定.Rows(p_group - 1)("人数制限　RQ") = j   '人数制限を再設定する
                                End If
                            End If
                        Else
                            If p_kojin < f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") Then
                                f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") = f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") - 1
                            End If
                        End If
                    Else
                        f45.個人_グループDataSet.個人_グループ.Rows(i)("シリアル番号") = f45.個人_グループDataSet.個人_グループ.Rows(i)("シリアル番号") - 1
                        If temp_kojin(p_group - 1) < f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") Then
                            f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") = f45.個人_グループDataSet.個人_グループ.Rows(i)("個人情報") - 1
                        End If
                    End If
                Next
            Case 5
                'グループテーブル設定、グループ内容設定、個人・グループ共に更新
                i = 0
                ' failed lets the second Update still run after the first one fails. Only then
                ' does control go to kousin_err, which skips the init_cnt increment.
                Dim failed As Boolean = False
                Try
                    f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
                Catch ex As Exception
                    Timer1.Enabled = False
                    System.Windows.Forms.MessageBox.Show(ex.Message)
                    failed = True
                End Try
                i = 0
                Try
                    f45.個人_グループAdapter.Update(f45.個人_グループDataSet, "個人_グループ")
                Catch ex As Exception
                    Timer1.Enabled = False
                    System.Windows.Forms.MessageBox.Show(ex.Message)
                    failed = True
                End Try
                If failed Then GoTo kousin_err
            Case 6
                '個人情報テーブルの修正
                j = f2.個人情報DataSet.個人情報.Rows(kojin)("オフセット値")
                f2.個人情報DataSet.個人情報.Rows(kojin).Delete()
                For i = 0 To kojin_suu - 1
                    ' Skipping kojin avoids reading the row just deleted. Rows with a larger
                    ' offset close the gap: with offsets 0 to 4 and 2 removed, 3 and 4 become 2
                    ' and 3.
                    If i <> kojin Then
                        If j < f2.個人情報DataSet.個人情報.Rows(i)("オフセット値") Then
                            f2.個人情報DataSet.個人情報.Rows(i)("オフセット値") = f2.個人情報DataSet.個人情報.Rows(i)("オフセット値") - 1
                        End If
                    End If
                Next
            Case 7
                i = 0
                Try
                    f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
                Catch ex As Exception
                    Timer1.Enabled = False
                    System.Windows.Forms.MessageBox.Show(ex.Message)
                    GoTo kousin_err
                End Try
            Case 8
                'データーセットクリアー
                f27.グループ内容DataSet.Clear()
                f45.個人_グループDataSet.Clear()
                f2.個人情報DataSet.Clear()
                ' This happens only after both saves succeeded, so step 6 still looped over the
                ' old count.
                kojin_suu = kojin_suu - 1
            Case 9
                'グループ内容設定データーの再構築（開始アドレス，終了アドレス）
                f51.one_all_group_kojin_keisan()
            Case 10
                f51.jouhou_all_group_kojin_keisan()
            Case Else
                Timer1.Enabled = False
                Me.Close()
        End Select
        init_cnt = init_cnt + 1
        ' Exit Sub keeps the normal path out of the kousin_err cleanup below.
        Exit Sub
' A failed save stops the deletion. The timer is stopped before the message, so no tick runs
' the step again behind it; the data sets are cleared as step 8 does, so the next fill starts
' clean.
kousin_err:
        f27.グループ内容DataSet.Clear()
        f45.個人_グループDataSet.Clear()
        f2.個人情報DataSet.Clear()
        Me.Close()
    End Sub

    ' -------------------------------------------------------
    '　機能：wndプロシージャ（WndProc）
    '　引数：IN　m（全てのウィンドウメッセージ）
    '　戻値：なし
    '　機能説明：ウィンドウをシステムコマンドで閉じないようにする
    '　備考：なし
    ' -------------------------------------------------------
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        ''WndProcをオーバーライドする（フォームを閉じようとしたときの処理を無効化する）
        'WM_SYSCOMMAND： システムコマンド
        'SC_CLOSE: フォームを閉じる
        If m.Msg = &H112 AndAlso _
            m.WParam.ToInt32 = &HF060 Then
            ''WM_SYSCOMMAND　かつ　SC_CLOSEなら、処理しない
        Else
            ''通常処理
            MyBase.WndProc(m)
        End If
    End Sub

End Class
