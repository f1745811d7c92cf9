''' <summary>
''' ポケベルデータ登録 (Form30 Button11): the 100 pager messages of ポケベル.mdb (name, message
''' digits, "attach the send time" flag) through f16's adapter. Edits are written into the rows on
''' Button1 and saved by Button3.
''' </summary>
Public Class Form72

    ''' <summary>
    ''' Form72_Load builds exactly this many list items and reads table row i for each one, so the
    ''' ポケベル table needs at least 100 rows; with fewer, poke_row raises an index error.
    ''' </summary>
    Const POKE_MAX As Integer = 100
    ''' <summary>
    ''' Index of the record shown in the edit boxes, or -1 until poke_dsp first runs; Button1 and
    ''' Button2 do nothing while it is negative.
    ''' </summary>
    Dim sel As Integer = -1
    ''' <summary>
    ''' True once a row has been changed in memory; cleared after loading and after a save, and it
    ''' decides the prompts of Button3 and Button5.
    ''' </summary>
    Dim henkou As Boolean

    ''' <summary>
    ''' Returns the live DataRow, so values assigned through it mark the row modified and the
    ''' adapter's Update later writes them; there is no bounds check.
    ''' </summary>
    Private Function poke_row(ByVal i As Integer) As DataRow
        Return f16.ポケベル内容_DataSet.Tables("ポケベル").Rows(i)
    End Function

    Private Sub Form72_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim it As ListViewItem

        f16.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ポケベル.mdb"
        ' Fill adds rows to what the table already holds, so clearing first keeps row i matched to
        ' list item i on a second visit.
        f16.ポケベル内容_DataSet.Clear()
        f16.ポケベル内容Adapter1.Fill(f16.ポケベル内容_DataSet, "ポケベル")
        ListView1.BeginUpdate()
        ListView1.Items.Clear()
        ' List item index equals table row index (item 0 shows number 1), which list_set, poke_dsp
        ' and the selection handler all rely on.
        For i = 0 To POKE_MAX - 1
            it = New ListViewItem(CStr(i + 1))
            it.SubItems.AddRange(New String() {"", "", ""})
            ListView1.Items.Add(it)
            list_set(i)
        Next
        ListView1.EndUpdate()
        henkou = False
        ' Whether or not selecting fires the handler here, the explicit poke_dsp(0) sets sel and
        ' fills the boxes with record 1.
        ListView1.Items(0).Selected = True
        poke_dsp(0)
    End Sub

    Private Sub list_set(ByVal i As Integer)
        ' Appending "" turns a DBNull column into an empty string, so null fields show as blank
        ' instead of failing.
        ListView1.Items(i).SubItems(1).Text = poke_row(i)("ポケベル名") & ""
        ListView1.Items(i).SubItems(2).Text = poke_row(i)("ポケベル内容") & ""
        ' A null flag becomes "" and Val("") is 0, so it reads as off; any non-zero number shows
        ' ○.
        If Val(poke_row(i)("添付　発信時刻") & "") <> 0 Then
            ListView1.Items(i).SubItems(3).Text = "○"
        Else
            ListView1.Items(i).SubItems(3).Text = ""
        End If
    End Sub

    Private Sub poke_dsp(ByVal i As Integer)
        sel = i
        Label2.Text = CStr(i + 1)
        TextBox1.Text = poke_row(i)("ポケベル名") & ""
        TextBox2.Text = poke_row(i)("ポケベル内容") & ""
        CheckBox1.Checked = (Val(poke_row(i)("添付　発信時刻") & "") <> 0)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Moving to another item first deselects the old one, which fires this event with nothing
        ' selected; that call is skipped so sel keeps its value.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        poke_dsp(ListView1.SelectedItems(0).Index)
    End Sub

    ' 設定
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        If sel < 0 Then Exit Sub
        If f26.str_check(TextBox1.Text) <> 0 Then
            ret = MessageBox.Show("ポケベル名の入力で使用できない文字があります。 半角カナ ', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If
        ' Only a name without a message is refused; an empty name with an empty message passes,
        ' which leaves the record blank.
        If Trim(TextBox1.Text) <> "" And Trim(TextBox2.Text) = "" Then
            ret = MessageBox.Show("ポケベル内容がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox2.Focus()
            Exit Sub
        End If
        ' The record number is the list position plus one: item index 2 is stored as 3.
        poke_row(sel)("ポケベル番号") = sel + 1
        poke_row(sel)("ポケベル名") = TextBox1.Text
        poke_row(sel)("ポケベル内容") = TextBox2.Text
        poke_row(sel)("添付　発信時刻") = IIf(CheckBox1.Checked, 1, 0)
        henkou = True
        list_set(sel)
    End Sub

    ' クリア
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If sel < 0 Then Exit Sub
        poke_row(sel)("ポケベル名") = ""
        poke_row(sel)("ポケベル内容") = ""
        ' Clear also zeroes ポーズ時間, which Button1 never writes, and marks a change even when the
        ' row was already blank.
        poke_row(sel)("ポーズ時間") = 0
        poke_row(sel)("添付　発信時刻") = 0
        henkou = True
        list_set(sel)
        poke_dsp(sel)
    End Sub

    ' 保存
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As DialogResult
        If Not henkou Then
            ret = MessageBox.Show("変更がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ret = MessageBox.Show("ポケベルデータを保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub
        ' Update sends every modified row of the table through the adapter in one call; nothing
        ' reaches the .mdb before this point.
        f16.ポケベル内容Adapter1.Update(f16.ポケベル内容_DataSet, "ポケベル")
        henkou = False
        settei_henkou = 2
        If lan_mode <> 0 And lan_log <> 0 Then
            app_koumoku_sel_rq(4) = 1
        End If
        ret = MessageBox.Show("保存しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' 印刷
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' print_mode 10 here (the mail screen sets 11) is left in the global for Form52, which is
        ' shown modally and disposed when it closes.
        print_mode = 10
        print_select_mode = 0
        Dim frm52 As New Form52
        frm52.ShowDialog()
        frm52.Dispose()
    End Sub

    ' 戻る
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ret As DialogResult
        If henkou Then
            ret = MessageBox.Show("変更内容が保存されていません。終了しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ret <> DialogResult.Yes Then Exit Sub
        End If
        ' Once the user confirms, edits not yet saved are discarded with the dataset, and the
        ' shared connection is closed.
        f16.ポケベル内容_DataSet.Clear()
        f16.OleDbConnection1.Close()
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        f2.moji_suu_limit(CType(sender, TextBox), 16)
    End Sub

    ' A pager message is dialled: digits, * and # only.
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        ' ChrW(8) is Backspace, let through so typed digits can still be corrected; every other
        ' key is swallowed by setting Handled.
        If Not (Char.IsDigit(e.KeyChar) Or e.KeyChar = "*"c Or e.KeyChar = "#"c Or e.KeyChar = ChrW(8)) Then e.Handled = True
    End Sub
End Class
