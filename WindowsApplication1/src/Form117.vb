''' <summary>
''' タイマー通知登録 (Form30 Button4): the ten timers of タイマー.mdb — name, days (曜日指定,
''' Sunday first), start and end time ("h,m") and the one-touch entries they fire. The one-touch
''' entries are picked in Form22 (timer_step, timer_name and timer_field in and out, the head
''' count in timer_zen_ninzu/timer_ninzu_rq). Edits stay on the screen until Button6 saves them.
''' </summary>
Public Class Form117

    ''' <summary>
    ''' There are ten timers, one table row each. Load and Button6 both address rows 0 to 9 by
    ''' index, so the table needs at least ten rows or Rows(i) throws.
    ''' </summary>
    Const TIMER_MAX As Integer = 10
    Dim t_name(TIMER_MAX - 1) As String
    Dim t_youbi(TIMER_MAX - 1) As String
    Dim t_start(TIMER_MAX - 1) As String
    Dim t_end(TIMER_MAX - 1) As String
    ''' <summary>
    ''' Index 0 holds ワンタッチ情報１ and index 1 holds ワンタッチ情報２, each a comma-separated list of one-touch
    ''' entries.
    ''' </summary>
    Dim t_field(TIMER_MAX - 1, 1) As String
    Dim t_rq(TIMER_MAX - 1) As Integer
    Dim t_ninzu(TIMER_MAX - 1) As Integer
    ''' <summary>
    ''' This stays -1 until timer_dsp first runs, and Buttons 1 to 3 do nothing while it is -1.
    ''' </summary>
    Dim t_sel As Integer = -1
    ''' <summary>
    ''' Buttons 1, 2 and 3 set this unsaved-edit flag, and Load and a save clear it. Button6 and
    ''' Button7 read it.
    ''' </summary>
    Dim henkou As Boolean

    Private Sub Form117_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim row As DataRow
        Dim it As ListViewItem

        ComboBox1.Items.Clear() : ComboBox3.Items.Clear()
        ComboBox2.Items.Clear() : ComboBox4.Items.Clear()
        ' The empty item at index 0 means "not set", so a value is SelectedIndex - 1 (for example,
        ' index 8 is hour 7). jikoku_set and jikoku_get both rely on this offset of one.
        ComboBox1.Items.Add("") : ComboBox3.Items.Add("")
        ComboBox2.Items.Add("") : ComboBox4.Items.Add("")
        For i = 0 To 23
            ComboBox1.Items.Add(CStr(i)) : ComboBox3.Items.Add(CStr(i))
        Next
        For i = 0 To 59
            ComboBox2.Items.Add(CStr(i)) : ComboBox4.Items.Add(CStr(i))
        Next

        ' The rows are copied out and the DataSet emptied: Form22 fills the same DataSet, which
        ' would overwrite edits kept in it.
        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
        f41.タイマー内容DataSet.Clear()
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
        ListView1.Items.Clear()
        For i = 0 To TIMER_MAX - 1
            row = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)
            ' Appending "" turns a DBNull field into an empty string, so the helpers below can
            ' Split it.
            t_name(i) = row("タイマー名") & ""
            t_youbi(i) = row("曜日指定") & ""
            t_start(i) = row("開始時刻") & ""
            t_end(i) = row("終了時刻") & ""
            t_field(i, 0) = row("ワンタッチ情報１") & ""
            t_field(i, 1) = row("ワンタッチ情報２") & ""
            ' Val of an empty string is 0, so a blank count is read as 0.
            t_rq(i) = CInt(Val(row("人数制限　RQ") & ""))
            t_ninzu(i) = CInt(Val(row("設定人数") & ""))
            it = New ListViewItem(CStr(i + 1))
            ' These six subitems are columns 1 to 6, and list_set fills them.
            it.SubItems.AddRange(New String() {"", "", "", "", "", ""})
            ListView1.Items.Add(it)
            list_set(i)
        Next
        f41.タイマー内容DataSet.Clear()
        f41.OleDbConnection1.Close()
        henkou = False
        ' timer_dsp is called directly as well, so timer 1 appears in the edit fields whether or
        ' not the selection event has run yet.
        ListView1.Items(0).Selected = True
        timer_dsp(0)
    End Sub

    ''' <summary>
    ''' This counts the non-empty pieces of both lists. For example, "3,5," and "" give 2, because
    ''' the empty pieces from a trailing comma or an empty list are skipped.
    ''' </summary>
    Private Function one_suu(ByVal i As Integer) As Integer
        Dim n, k As Integer
        For k = 0 To 1
            For Each s As String In t_field(i, k).Split(","c)
                If s <> "" Then n = n + 1
            Next
        Next
        Return n
    End Function

    ''' <summary>
    ''' The second list is appended only when it is non-empty. For example, "3,5" and "7" give
    ''' "3,5,7", while "3,5" and "" give "3,5" with no trailing comma.
    ''' </summary>
    Private Function one_list(ByVal i As Integer) As String
        If t_field(i, 1) <> "" Then Return t_field(i, 0) & "," & t_field(i, 1)
        Return t_field(i, 0)
    End Function

    ''' <summary>
    ''' The flags run Sunday first. For example, "1,0,1,0,0,0,0" gives "日火". Flags past the seventh
    ''' are ignored, and an empty string gives "".
    ''' </summary>
    Private Function youbi_moji(ByVal youbi As String) As String
        Dim names() As String = {"日", "月", "火", "水", "木", "金", "土"}
        Dim flags() As String = youbi.Split(","c)
        Dim s As String = ""
        Dim k As Integer
        For k = 0 To Math.Min(flags.Length, 7) - 1
            If Val(flags(k)) = 1 Then s = s & names(k)
        Next
        Return s
    End Function

    ''' <summary>
    ''' For example, "7,5" gives "7:05". An empty value, or one with no comma, shows as blank.
    ''' </summary>
    Private Function jikoku_moji(ByVal jikoku As String) As String
        Dim hm() As String = jikoku.Split(","c)
        If jikoku = "" Or hm.Length < 2 Then Return ""
        Return Val(hm(0)) & ":" & Format(Val(hm(1)), "00")
    End Function

    Private Sub list_set(ByVal i As Integer)
        With ListView1.Items(i)
            .SubItems(1).Text = t_name(i)
            .SubItems(2).Text = youbi_moji(t_youbi(i))
            .SubItems(3).Text = jikoku_moji(t_start(i))
            .SubItems(4).Text = jikoku_moji(t_end(i))
            .SubItems(5).Text = CStr(one_suu(i))
            .SubItems(6).Text = t_ninzu(i) & "人"
        End With
    End Sub

    Private Sub timer_dsp(ByVal i As Integer)
        Dim boxes() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7}
        Dim flags() As String = t_youbi(i).Split(","c)
        Dim k As Integer

        ' t_sel is set first so that Buttons 1 to 3 act on the timer now shown.
        t_sel = i
        Label2.Text = CStr(i + 1)
        TextBox1.Text = t_name(i)
        For k = 0 To 6
            ' The k < flags.Length check leaves a box unchecked when the stored string has fewer
            ' than seven flags.
            boxes(k).Checked = (k < flags.Length AndAlso Val(flags(k)) = 1)
        Next
        jikoku_set(t_start(i), ComboBox1, ComboBox2)
        jikoku_set(t_end(i), ComboBox3, ComboBox4)
        TextBox2.Text = one_list(i)
        Label9.Text = t_ninzu(i) & "人"
    End Sub

    ''' <summary>
    ''' For example, "7,5" selects hour index 8 and minute index 6, and "" selects the blank item in
    ''' both boxes.
    ''' </summary>
    Private Sub jikoku_set(ByVal jikoku As String, ByVal h As ComboBox, ByVal m As ComboBox)
        Dim hm() As String = jikoku.Split(","c)
        If jikoku = "" Or hm.Length < 2 Then
            h.SelectedIndex = 0
            m.SelectedIndex = 0
        Else
            h.SelectedIndex = CInt(Val(hm(0))) + 1
            m.SelectedIndex = CInt(Val(hm(1))) + 1
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' When the selection moves, this event also fires while nothing is selected, and that call
        ' is skipped.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        timer_dsp(ListView1.SelectedItems(0).Index)
    End Sub

    ' 設定: name, days and times of the timer shown.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim boxes() As CheckBox = {CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7}
        Dim ret As DialogResult
        Dim s As String = ""
        Dim k As Integer

        If t_sel < 0 Then Exit Sub
        If f26.str_check(TextBox1.Text) <> 0 Then
            ret = MessageBox.Show("タイマー名の入力で使用できない文字があります。 半角カナ ', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Hour and minute must be both set or both blank, checked separately for start and end.
        ' For example, hour 7 with a blank minute is refused.
        If (ComboBox1.SelectedIndex > 0) <> (ComboBox2.SelectedIndex > 0) Or (ComboBox3.SelectedIndex > 0) <> (ComboBox4.SelectedIndex > 0) Then
            ret = MessageBox.Show("時刻は時と分を設定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' This builds the seven 0/1 flags, Sunday first. For example, only 月 checked gives
        ' "0,1,0,0,0,0,0", the form that youbi_moji and timer_dsp read.
        For k = 0 To 6
            If k > 0 Then s = s & ","
            s = s & IIf(boxes(k).Checked, "1", "0")
        Next
        ' Only the arrays change here; Button6 writes them to the table.
        t_name(t_sel) = TextBox1.Text
        t_youbi(t_sel) = s
        t_start(t_sel) = jikoku_get(ComboBox1, ComboBox2)
        t_end(t_sel) = jikoku_get(ComboBox3, ComboBox4)
        henkou = True
        list_set(t_sel)
    End Sub

    Private Function jikoku_get(ByVal h As ComboBox, ByVal m As ComboBox) As String
        ' A blank hour gives "" for the whole time, and Button1 has already made sure the minute
        ' is blank too. Otherwise indexes 8 and 6 give "7,5".
        If h.SelectedIndex <= 0 Then Return ""
        Return (h.SelectedIndex - 1) & "," & (m.SelectedIndex - 1)
    End Function

    ' ワンタッチ選択: Form22 edits timer_field for this timer.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If t_sel < 0 Then Exit Sub
        ' These module variables carry the timer's values to Form22, and the code after host_show
        ' reads the results back from them.
        timer_step = t_sel
        timer_name = t_name(t_sel)
        timer_field(0) = t_field(t_sel, 0)
        timer_field(1) = t_field(t_sel, 1)
        timer_zen_ninzu = t_ninzu(t_sel)
        timer_ninzu_rq = t_rq(t_sel)
        Me.Cursor = Cursors.WaitCursor
        Form23.host_show(New Form22)
        Me.Cursor = Cursors.Default
        ' Form22 fills these DataSets for its lists and leaves them filled.
        f41.タイマー内容DataSet.Clear() : f41.OleDbConnection1.Close()
        f42.ワンタッチ内容DataSet.Clear() : f42.ワンタッチ_グループDataSet.Clear() : f42.OleDbConnection1.Close()
        f27.グループ内容DataSet.Clear() : f27.OleDbConnection1.Close()
        f2.個人情報DataSet.Clear() : f2.OleDbConnection1.Close()
        f45.個人_グループDataSet.Clear() : f45.OleDbConnection1.Close()

        ' Unchanged when Form22 was left without setting.
        If timer_field(0) <> t_field(t_sel, 0) Or timer_field(1) <> t_field(t_sel, 1) Then
            ' Appending "" keeps the arrays free of Nothing if Form22 left a list unset. The head
            ' counts are copied only together with a changed list.
            t_field(t_sel, 0) = timer_field(0) & ""
            t_field(t_sel, 1) = timer_field(1) & ""
            t_ninzu(t_sel) = timer_zen_ninzu
            t_rq(t_sel) = timer_ninzu_rq
            henkou = True
        End If
        list_set(t_sel)
        timer_dsp(t_sel)
    End Sub

    ' クリア: the timer shown is emptied.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As DialogResult
        If t_sel < 0 Then Exit Sub
        ret = MessageBox.Show("タイマー" & (t_sel + 1) & "の設定をクリアしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub
        t_name(t_sel) = ""
        ' "No day" is stored as seven zero flags rather than an empty string, keeping the same
        ' layout that Button1 writes.
        t_youbi(t_sel) = "0,0,0,0,0,0,0"
        t_start(t_sel) = ""
        t_end(t_sel) = ""
        t_field(t_sel, 0) = ""
        t_field(t_sel, 1) = ""
        t_rq(t_sel) = 0
        t_ninzu(t_sel) = 0
        henkou = True
        list_set(t_sel)
        timer_dsp(t_sel)
    End Sub

    ' 保存
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim ret As DialogResult
        Dim i As Integer
        Dim row As DataRow

        If Not henkou Then
            ret = MessageBox.Show("変更がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ret = MessageBox.Show("タイマー通知の登録内容を保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub

        f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
        ' The table is read fresh and each row is overwritten by index, so the adapter's Update
        ' writes the edited rows back.
        f41.タイマー内容DataSet.Clear()
        f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
        For i = 0 To TIMER_MAX - 1
            row = f41.タイマー内容DataSet.Tables("タイマー内容").Rows(i)
            ' タイマー番号 is rewritten as i + 1, so each row's number follows its position. ワンタッチ設定数 is
            ' recomputed from the lists.
            row("タイマー番号") = i + 1
            row("タイマー名") = t_name(i)
            row("ワンタッチ設定数") = one_suu(i)
            row("曜日指定") = t_youbi(i)
            row("開始時刻") = t_start(i)
            row("終了時刻") = t_end(i)
            row("人数制限　RQ") = t_rq(i)
            row("設定人数") = t_ninzu(i)
            row("ワンタッチ情報１") = t_field(i, 0)
            row("ワンタッチ情報２") = t_field(i, 1)
        Next
        f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
        f41.タイマー内容DataSet.Clear()
        f41.OleDbConnection1.Close()
        henkou = False
        ' These module values are left for code elsewhere to read after a save.
        ' app_koumoku_sel_rq(3) is set only when both lan_mode and lan_log are nonzero.
        settei_henkou = 2
        If lan_mode <> 0 And lan_log <> 0 Then
            app_koumoku_sel_rq(3) = 1
        End If
        ret = MessageBox.Show("保存しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' 印刷
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Form52 reads these module values and is disposed once its dialog closes.
        print_mode = 7
        print_select_mode = 0
        Dim frm52 As New Form52
        frm52.ShowDialog()
        frm52.Dispose()
    End Sub

    ' 戻る
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim ret As DialogResult
        ' Leaving with unsaved edits asks first, and any answer but Yes keeps the screen open.
        If henkou Then
            ret = MessageBox.Show("変更内容が保存されていません。終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ret <> DialogResult.Yes Then Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' The text box is held to the limit of 18 through f2.moji_suu_limit each time its text
        ' changes.
        f2.moji_suu_limit(CType(sender, TextBox), 18)
    End Sub
End Class
