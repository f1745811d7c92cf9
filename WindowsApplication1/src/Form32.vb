''' <summary>
''' タイマー通知 (Form128, from the notify menu). Lists the ten timers of タイマー.mdb. Button1
''' sets the chosen timer on the device (30401 with timer_kakutei_no), after which the device
''' waits for the timer; Button2 ends a waiting timer (30402). A timer already waiting
''' (timer_kidou, timer_kakutei_no read by Form1 with 40505) is shown at the top.
''' cancel_rq = 0 after a timer was set or ended, 1 when left with Button3.
''' </summary>
Public Class Form32

    ''' <summary>
    ''' The load sets cancel_rq to 1 first, so the screen reports a cancel unless Button1 or Button2
    ''' later completes a request. It then shows the ten timers and marks the one that is waiting.
    ''' </summary>
    Private Sub Form32_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim it As ListViewItem
        Dim row As DataRow

        cancel_rq = 1
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
        ' Cleared first: other screens fill this DataSet without clearing it.
        f41.タイマー内容DataSet.Clear()
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")

        ListView1.Items.Clear()
        ' Rows 0 to 9 are read by position, so the table must hold at least ten rows or Rows(i)
        ' throws. A list index is the timer number minus 1, which the highlight below and
        ' Button1_Click rely on.
        For i = 0 To 9
            row = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)
            it = New ListViewItem(CStr(i + 1))
            ' Appending "" turns a DBNull field into an empty string before it is shown or passed
            ' to youbi_moji and jikoku_moji.
            it.SubItems.Add(row("タイマー名") & "")
            it.SubItems.Add(youbi_moji(row("曜日指定") & ""))
            it.SubItems.Add(jikoku_moji(row("開始時刻") & ""))
            it.SubItems.Add(jikoku_moji(row("終了時刻") & ""))
            it.SubItems.Add(row("ワンタッチ設定数") & "")
            ListView1.Items.Add(it)
        Next
        ' The rows are cleared again after copying, so another screen's Fill does not add on top
        ' of them.
        f41.タイマー内容DataSet.Clear()
        f41.OleDbConnection1.Close()

        If timer_kidou Then
            ' A number outside 1 to 10 while waiting shows the generic text, and Button2 stays
            ' enabled so the wait can still be ended.
            If timer_kakutei_no >= 1 And timer_kakutei_no <= 10 Then
                Label2.Text = "タイマー" & timer_kakutei_no & "　" & ListView1.Items(timer_kakutei_no - 1).SubItems(1).Text
                ListView1.Items(timer_kakutei_no - 1).BackColor = Color.PaleGoldenrod
            Else
                Label2.Text = "タイマー通知待機中"
            End If
            Button2.Enabled = True
        Else
            Label2.Text = "なし"
            Button2.Enabled = False
        End If
        ' Requests need the device.
        If lan_mode = 0 Or lan_log = 0 Then
            Button1.Enabled = False
            Button2.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' "0,1,1,1,1,1,0" (Sunday first) as 月火水木金.
    ''' </summary>
    Private Function youbi_moji(ByVal youbi As String) As String
        Dim names() As String = {"日", "月", "火", "水", "木", "金", "土"}
        Dim flags() As String = youbi.Split(","c)
        Dim s As String = ""
        Dim i As Integer
        ' Fields past the seventh are ignored, and a shorter list reads only what is there. For
        ' example, "0,1,0,1" gives 月水, and a field of 2 adds nothing.
        For i = 0 To Math.Min(flags.Length, 7) - 1
            If Val(flags(i)) = 1 Then s = s & names(i)
        Next
        Return s
    End Function

    ''' <summary>
    ''' "h,m" as h:mm; "" stays empty.
    ''' </summary>
    Private Function jikoku_moji(ByVal jikoku As String) As String
        Dim hm() As String = jikoku.Split(","c)
        If jikoku = "" Or hm.Length < 2 Then Return ""
        ' For example, "9,5" gives 9:05. An empty string splits into one element, so it already
        ' fails the length test.
        Return Val(hm(0)) & ":" & Format(Val(hm(1)), "00")
    End Function

    ''' <summary>
    ''' Waits for any pending request to clear, posts cmd, then waits until lan_rqcommand returns to
    ''' 0 and returns lan_result. Callers treat 0 as success. Each Join(100) blocks the UI thread
    ''' for up to 100 ms per pass.
    ''' </summary>
    Private Function lan_youkyuu(ByVal cmd As String) As Integer
        Me.Cursor = Cursors.WaitCursor
        While lan_rqcommand <> 0
            lan_thread.Join(100)
        End While
        lan_rqcommand = cmd
        While lan_rqcommand <> 0
            lan_thread.Join(100)
        End While
        Me.Cursor = Cursors.Default
        Return lan_result
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        Dim no As Integer

        If ListView1.SelectedItems.Count = 0 Then
            ret = MessageBox.Show("タイマーを選択してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        no = ListView1.SelectedItems(0).Index + 1
        ' Subitem 5 is ワンタッチ設定数, and a blank value reads as 0 through Val.
        If Val(ListView1.Items(no - 1).SubItems(5).Text) = 0 Then
            ret = MessageBox.Show("このタイマーにはワンタッチの設定がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ret = MessageBox.Show("タイマー" & no & "で通知を待機しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub

        ' The number is set before the request because the set command sends it. It stays set even
        ' when the request fails.
        timer_kakutei_no = no
        If lan_youkyuu(_p_timer_set) = 0 Then
            timer_kidou = True
            timer_no = no
            cancel_rq = 0
            ret = MessageBox.Show("タイマー通知を設定しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.MdiParent.Close()
        Else
            ret = MessageBox.Show("タイマー通知を設定できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ret As DialogResult

        ret = MessageBox.Show("タイマー通知の待機を終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub
        ' On failure, timer_kidou and timer_no are unchanged and cancel_rq stays 1.
        If lan_youkyuu(_p_timer_end) = 0 Then
            timer_kidou = False
            timer_no = 0
            cancel_rq = 0
            ret = MessageBox.Show("タイマー通知を終了しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.MdiParent.Close()
        Else
            ret = MessageBox.Show("タイマー通知を終了できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        cancel_rq = 1
        Me.MdiParent.Close()
    End Sub
End Class
