''' <summary>
''' ワンタッチ録音メール (Form94, from Form1's one-touch recording button; logged in over LAN).
''' The recording goes to the device's one-touch message (76) from a WAVE file and its length is
''' kept in onerec\one_time.txt; the mail sent with it is one_rec_mail_subject/naiyou/jikoku
''' (sent as 30503 before the start); one_rec_honnin_sel and one_rec_mail_sel choose the identity
''' message and the mail. The notification then starts through the one-touch (15), manual (16) or
''' per-information (17) screen. cancel_rq = 0 when it was started; on any other way out Form1
''' erases the recording (20404, message 76) and resets one_time.txt.
''' </summary>
Public Class Form87

    Const ONEREC_CH As Integer = 76

    Private Function one_time_path() As String
        Return _Application_StartupPath & "\" & app_message_w8 & "\" & m_one_time_file
    End Function

    Private Sub Form87_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim row As DataRow
        Dim n As Integer

        cancel_rq = 1
        ' 30511/30512 read one_time.txt from message_folder.
        message_folder = _Application_StartupPath & "\" & app_message_w8

        ' The choices start from the one-touch recording settings of 通知設定(1).
        f5.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        f5.Tsuchi1_DataSet.Clear()
        f5.通知１Adapter1.Fill(f5.Tsuchi1_DataSet, "通知設定(1)")
        row = f5.Tsuchi1_DataSet.Tables("通知設定(1)").Rows(0)
        CheckBox3.Checked = (Val(row("通知設定　本人確認メッセージ使用") & "") <> 0)
        CheckBox1.Checked = (Val(row("ワンタッチ録音　メール設定") & "") <> 0)
        one_rec_poke_sel = IIf(Val(row("ワンタッチ録音　ポケベル設定") & "") <> 0, 1, 0)
        n = CInt(Val(row("ワンタッチ録音　メールデータ番号") & ""))
        f5.Tsuchi1_DataSet.Clear()
        f5.OleDbConnection1.Close()

        ' The mail template set for one-touch recording fills in subject and body.
        TextBox1.Text = ""
        TextBox2.Text = ""
        If n >= 1 And n <= 100 Then
            f17.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\メール.mdb"
            f17.メール内容_DataSet.Clear()
            f17.メール内容Adapter1.Fill(f17.メール内容_DataSet, "メール")
            row = f17.メール内容_DataSet.Tables("メール").Rows(n - 1)
            TextBox1.Text = row("ＳＵＢＪＥＣＴ") & ""
            TextBox2.Text = row("メール内容") & "" & row("メール内容２") & "" & row("メール内容３") & ""
            CheckBox2.Checked = (Val(row("添付　発信時刻") & "") <> 0)
            f17.メール内容_DataSet.Clear()
            f17.OleDbConnection1.Close()
        End If

        ' The kind fixed in the system settings (通知指定) is the only one offered; with none fixed
        ' all three are.
        Select Case tsuchi_dsp_menu
            Case 1
                Button4.Enabled = False : Button5.Enabled = False
            Case 2
                Button3.Enabled = False : Button5.Enabled = False
            Case 3
                Button3.Enabled = False : Button4.Enabled = False
        End Select
        rokuon_dsp()
    End Sub

    Private Function rokuon_byou() As Integer
        If Not System.IO.File.Exists(one_time_path()) Then Return 0
        Return CInt(Val(Form69.index_read(one_time_path())(0)))
    End Function

    Private Sub rokuon_dsp()
        If rokuon_byou() <> 0 Then
            Label2.Text = rokuon_byou() & "秒"
        Else
            Label2.Text = "未録音"
        End If
    End Sub

    ' 録音: a WAVE file (16 bit, 8 kHz, mono) is sent to the one-touch message.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ret As DialogResult
        Dim data() As Byte
        Dim dlg As New OpenFileDialog
        Dim path As String = _Application_StartupPath & "\" & app_message_w8 & "\" & w_one_name_file & "1.wav"

        dlg.Filter = "WAVEファイル (*.wav)|*.wav"
        dlg.Title = "録音するWAVEファイルを指定してください。"
        If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
        data = Form69.wave_yomikomi(dlg.FileName)
        If data Is Nothing OrElse data.Length = 0 Then
            ret = MessageBox.Show("16bit 8kHz モノラルのWAVEファイルを指定してください。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Form69.wave_kakikomi(path, data, data.Length)
        Me.Cursor = Cursors.WaitCursor
        If Form69.onsei_sousin(path, ONEREC_CH) <> 0 Then
            Me.Cursor = Cursors.Default
            ret = MessageBox.Show("録音できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Me.Cursor = Cursors.Default
        Form69.index_write(one_time_path(), New String() {CStr(CInt(data.Length / 16000))})
        rokuon_dsp()
    End Sub

    ' 録音消去
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim ret As DialogResult
        ret = MessageBox.Show("ワンタッチ録音を消去しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        If ret <> DialogResult.Yes Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        lan_ch_no = CStr(ONEREC_CH)
        Form69.lan_youkyuu(_p_shoukyo)
        Me.Cursor = Cursors.Default
        If lan_result <> 0 Then
            ret = MessageBox.Show("消去できませんでした。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Form69.index_write(one_time_path(), New String() {"0"})
        rokuon_dsp()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        tsuuchi_kaishi(15)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        tsuuchi_kaishi(16)
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        tsuuchi_kaishi(17)
    End Sub

    ''' <summary>
    ''' Takes the choices into the one_rec_* globals, runs the Form88 check and opens the screen
    ''' of the kind, which starts the notification (Form125) and returns cancel_rq = 0.
    ''' </summary>
    Private Sub tsuuchi_kaishi(ByVal mode As Byte)
        Dim ret As DialogResult

        If rokuon_byou() = 0 And Not CheckBox1.Checked Then
            ret = MessageBox.Show("録音とメールのどちらもありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If CheckBox1.Checked And Trim(TextBox1.Text) = "" And Trim(TextBox2.Text) = "" Then
            ret = MessageBox.Show("メールの件名・内容がありません。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If System.Text.Encoding.GetEncoding(932).GetByteCount(TextBox2.Text) > 999 Then
            ret = MessageBox.Show("メール内容が長すぎます。", "注意", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        one_rec_honnin_sel = IIf(CheckBox3.Checked, 1, 0)
        one_rec_mail_sel = IIf(CheckBox1.Checked, 1, 0)
        one_rec_mail_subject = TextBox1.Text
        one_rec_mail_naiyou = TextBox2.Text
        one_rec_mail_jikoku = CheckBox2.Checked

        fugouri_mode = mode
        Dim f88 As New Form88
        f88.ShowDialog()
        f88.Dispose()
        If chekc_result <> 0 Then Exit Sub

        tsuuchi_mode = mode
        Dim host As Form
        Select Case mode
            Case 15
                host = New Form17
            Case 16
                host = New Form24
            Case Else
                host = New Form56
        End Select
        host.ShowDialog()
        host.Dispose()
        If cancel_rq = 0 Then
            Me.MdiParent.Close()
        Else
            cancel_rq = 1
        End If
    End Sub

    ' 戻る
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        cancel_rq = 1
        Me.MdiParent.Close()
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        f2.moji_suu_limit(CType(sender, TextBox), 18)
    End Sub
End Class
