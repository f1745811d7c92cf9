''' <summary>
''' メールデータ登録 (Form30 Button1): the 100 mail templates of メール.mdb (name, subject, body and
''' the "attach the send time" flag) through f17's adapter. The body is kept in three columns of
''' up to 255 characters, as the import (Form68.10) splits it. Edits are written into the rows on
''' Button1 and saved by Button3.
''' </summary>
Public Class Form73

    ''' <summary>
    ''' Load fills one list item per record 1 to 100 and reads row i for each, so the メール table
    ''' needs at least 100 rows or mail_row fails.
    ''' </summary>
    Const MAIL_MAX As Integer = 100
    ''' <summary>
    ''' Index of the record in the edit boxes, -1 until mail_dsp first runs; Button1 and Button2
    ''' write to this row.
    ''' </summary>
    Dim sel As Integer = -1
    ''' <summary>
    ''' Marks unsaved changes in the dataset; it gates the save message and the exit prompt.
    ''' </summary>
    Dim henkou As Boolean

    ''' <summary>
    ''' Returns the live DataRow, so assignments mark it modified for the later Update; the index is
    ''' not checked.
    ''' </summary>
    Private Function mail_row(ByVal i As Integer) As DataRow
        Return f17.メール内容_DataSet.Tables("メール").Rows(i)
    End Function

    Private Sub Form73_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim it As ListViewItem

        f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
        ' Fill adds to existing rows, so the table is cleared first to keep row i matched to list
        ' item i.
        f17.メール内容_DataSet.Clear()
        f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
        ListView1.BeginUpdate()
        ListView1.Items.Clear()
        For i = 0 To MAIL_MAX - 1
            it = New ListViewItem(CStr(i + 1))
            it.SubItems.AddRange(New String() {"", "", ""})
            ListView1.Items.Add(it)
            ' list_set fills name, subject and the ○ flag column; the body is shown only in
            ' TextBox3, not in the list.
            list_set(i)
        Next
        ListView1.EndUpdate()
        henkou = False
        ListView1.Items(0).Selected = True
        mail_dsp(0)
    End Sub

    Private Sub list_set(ByVal i As Integer)
        ListView1.Items(i).SubItems(1).Text = mail_row(i)("メール名") & ""
        ListView1.Items(i).SubItems(2).Text = mail_row(i)("ＳＵＢＪＥＣＴ") & ""
        ' A null flag gives Val("") = 0 and reads as off; any non-zero value shows ○.
        If Val(mail_row(i)("添付　発信時刻") & "") <> 0 Then
            ListView1.Items(i).SubItems(3).Text = "○"
        Else
            ListView1.Items(i).SubItems(3).Text = ""
        End If
    End Sub

    Private Sub mail_dsp(ByVal i As Integer)
        sel = i
        Label2.Text = CStr(i + 1)
        TextBox1.Text = mail_row(i)("メール名") & ""
        TextBox2.Text = mail_row(i)("ＳＵＢＪＥＣＴ") & ""
        ' The body is the three columns joined in order, undoing the split that Button1 makes.
        TextBox3.Text = mail_row(i)("メール内容") & "" & mail_row(i)("メール内容２") & "" & mail_row(i)("メール内容３") & ""
        CheckBox1.Checked = (Val(mail_row(i)("添付　発信時刻") & "") <> 0)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Deselecting the old item fires this with no selection; skipping it keeps sel on the last
        ' record.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        mail_dsp(ListView1.SelectedItems(0).Index)
    End Sub

    ' 設定
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        Dim body As String

        If sel < 0 Then Exit Sub
        ' Name and subject go through f26.str_check; the body gets only the comma test below, and
        ' an empty body is accepted.
        If f26.str_check(TextBox1.Text) <> 0 Or f26.str_check(TextBox2.Text) <> 0 Then
            ret = MessageBox.Show("メール名・ＳＵＢＪＥＣＴの入力で使用できない文字があります。 半角カナ ', などは使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' A comma or line break in the body would split the line of the device file (mails_a.txt).
        If InStr(TextBox3.Text, ",") <> 0 Then
            ret = MessageBox.Show("メール内容に , は使用しないでください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox3.Focus()
            Exit Sub
        End If
        body = TextBox3.Text
        mail_row(sel)("メール番号") = sel + 1
        mail_row(sel)("メール名") = TextBox1.Text
        mail_row(sel)("ＳＵＢＪＥＣＴ") = TextBox2.Text
        ' Worked split of a 600-character body: column 1 takes characters 1-255, column 2 takes
        ' 256-510, and column 3 takes the remaining 90 from 511 on.
        mail_row(sel)("メール内容") = Microsoft.VisualBasic.Left(body, 255)
        ' When the body is 255 characters or shorter, Mid starts past its end and returns "", so
        ' columns 2 and 3 are stored empty.
        mail_row(sel)("メール内容２") = Mid(body & "", 256, 255)
        mail_row(sel)("メール内容３") = Mid(body & "", 511)
        mail_row(sel)("添付　発信時刻") = IIf(CheckBox1.Checked, 1, 0)
        henkou = True
        list_set(sel)
    End Sub

    ' クリア
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If sel < 0 Then Exit Sub
        mail_row(sel)("メール名") = ""
        mail_row(sel)("ＳＵＢＪＥＣＴ") = ""
        mail_row(sel)("メール内容") = ""
        mail_row(sel)("メール内容２") = ""
        mail_row(sel)("メール内容３") = ""
        ' Clear also zeroes the mail-address and URL attach flags, which this screen neither shows
        ' nor sets.
        mail_row(sel)("添付　メールアドレス") = 0
        mail_row(sel)("添付　ＵＲＬ") = 0
        mail_row(sel)("添付　発信時刻") = 0
        henkou = True
        list_set(sel)
        mail_dsp(sel)
    End Sub

    ' 保存
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ret As DialogResult
        If Not henkou Then
            ret = MessageBox.Show("変更がありません。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ret = MessageBox.Show("メールデータを保存しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub
        ' Update writes all modified rows through f17's adapter; until then edits live only in the
        ' dataset.
        f17.メール内容Adapter1.Update(f17.メール内容_DataSet, "メール")
        henkou = False
        settei_henkou = 2
        If lan_mode <> 0 And lan_log <> 0 Then
            app_koumoku_sel_rq(4) = 1
        End If
        ret = MessageBox.Show("保存しました。", "確認", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ' 印刷
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' print_mode 11 (the pager screen uses 10) is left for Form52, shown modally and disposed
        ' afterwards.
        print_mode = 11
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
        ' After confirmation, unsaved edits are thrown away with the dataset and the connection is
        ' closed.
        f17.メール内容_DataSet.Clear()
        f17.OleDbConnection1.Close()
        Me.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        f2.moji_suu_limit(CType(sender, TextBox), 16)
    End Sub
End Class
