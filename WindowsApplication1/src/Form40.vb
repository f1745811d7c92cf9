''' <summary>
''' 設定.mdb（メール設定）のデータ保持用（Module1 の f13）と、Form62 の子画面「メール設定」。
''' SMTP／POP3 のポート・認証などは Ars800V1\ars800.ini（「キー=値」の行）に置き、
''' smtp_ini_file_read／smtp_ini_file_write で pop3_smtp_trk と読み書きする。
''' </summary>
Partial Public Class Form40
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ars800.ini を読み、pop3_smtp_trk に入れる。ファイルに無いキーの値はそのまま。
    ''' </summary>
    Public Sub smtp_ini_file_read()
        ' smtp_ini_file_write builds this same path, so the file read here at load is the one
        ' rewritten on 設定.
        Dim path As String = _Application_StartupPath & "\Ars800V1\" & ars800_ini_file
        Dim eq As Integer
        Dim key, atai As String

        ' With no file, every field of pop3_smtp_trk keeps its current value, and mail_load shows
        ' those values instead.
        If Not System.IO.File.Exists(path) Then Exit Sub
        For Each line As String In System.IO.File.ReadAllLines(path, System.Text.Encoding.Default)
            eq = line.IndexOf("="c)
            ' A line with no "=" gives -1, and a line such as "=5" gives 0. Both are skipped, so
            ' only a non-empty key before the first "=" is read.
            If eq <= 0 Then Continue For
            key = line.Substring(0, eq).Trim()
            ' Surrounding spaces go first, then every leading and trailing double quote. For
            ' example, ` "abc" ` becomes abc.
            atai = line.Substring(eq + 1).Trim().Trim(""""c)
            ' A key matching none of the Case constants is ignored. If a key appears on several
            ' lines, each line overwrites the field, so the last line wins.
            Select Case key
                ' Val reads the leading number and gives 0 for text with none. For example, "110x"
                ' gives 110 and "" gives 0. A number too large for Integer makes CInt throw.
                Case POP3_port_no : pop3_smtp_trk.pop3_port_no_ = CInt(Val(atai))
                Case POP3_aport_use : pop3_smtp_trk.apop_ninshou_ari_ = CInt(Val(atai))
                Case SMTP_port_no : pop3_smtp_trk.smtp_port_no_ = CInt(Val(atai))
                Case SMTP_ninshou_use : pop3_smtp_trk.smtp_ninshou_ari_ = CInt(Val(atai))
                Case SMTP_ninshou_type : pop3_smtp_trk.smtp_ninshou_type_ = CInt(Val(atai))
                Case SMTP_ninshou_sel : pop3_smtp_trk.smtp_ninshou_sel_ = CInt(Val(atai))
                ' This reverses smtp_ini_file_write, which stores an empty name or password as the
                ' placeholder string. The placeholder therefore reads back as empty, including
                ' when it was typed as a real value.
                Case SMTP_ninshou_username : pop3_smtp_trk.smtp_ninshou_uname_ = If(atai = SMTP_useer_name_string, "", atai)
                Case SMTP_ninshou_password : pop3_smtp_trk.smtp_ninshou_password_ = If(atai = SMTP_useer_pass_string, "", atai)
                ' Nothing in this form changes the fields read from here to the end of the Select.
                ' smtp_ini_file_write never sets their keys, so their lines pass through
                ' unchanged.
                Case INI_ini_popbefore_tim : pop3_smtp_trk.ini_popbefore_tim_ = CInt(Val(atai))
                Case INI_dns_retry : pop3_smtp_trk.ini_dns_retry_ = CInt(Val(atai))
                Case INI_retry_magnification : pop3_smtp_trk.ini_retry_magnification_ = CInt(Val(atai))
                Case INI_disp_callcount : pop3_smtp_trk.ini_disp_callcount_ = CInt(Val(atai))
                Case INI_f232c_rscs : pop3_smtp_trk.ini_f232c_rscs_ = CInt(Val(atai))
                Case SMTP_interval_time : pop3_smtp_trk.smtp_interval_time_ = CInt(Val(atai))
                Case LOGv : pop3_smtp_trk.logv_ = CInt(Val(atai))
            End Select
        Next
    End Sub

    ''' <summary>
    ''' pop3_smtp_trk のうちプログラムで設定する項目（ポート・認証・送信間隔）を ars800.ini に書く。
    ''' 他の行（INI_*、LOGV など）はファイルのまま残す。名前・パスワードが空のときは
    ''' user_name_string／user_password_string を書く。
    ''' </summary>
    Public Sub smtp_ini_file_write()
        Dim path As String = _Application_StartupPath & "\Ars800V1\" & ars800_ini_file
        Dim lines As New List(Of String)

        ' The existing lines are loaded first so that ini_key_set edits them in place and every
        ' other line survives. With no file, the list starts empty and each key below is appended
        ' in this order.
        If System.IO.File.Exists(path) Then lines.AddRange(System.IO.File.ReadAllLines(path, System.Text.Encoding.Default))
        ini_key_set(lines, POP3_port_no, CStr(pop3_smtp_trk.pop3_port_no_))
        ini_key_set(lines, POP3_aport_use, CStr(pop3_smtp_trk.apop_ninshou_ari_))
        ini_key_set(lines, SMTP_port_no, CStr(pop3_smtp_trk.smtp_port_no_))
        ini_key_set(lines, SMTP_ninshou_use, CStr(pop3_smtp_trk.smtp_ninshou_ari_))
        ini_key_set(lines, SMTP_ninshou_type, CStr(pop3_smtp_trk.smtp_ninshou_type_))
        ini_key_set(lines, SMTP_ninshou_sel, CStr(pop3_smtp_trk.smtp_ninshou_sel_))
        ini_key_set(lines, SMTP_ninshou_username, If(pop3_smtp_trk.smtp_ninshou_uname_ = "", SMTP_useer_name_string, pop3_smtp_trk.smtp_ninshou_uname_))
        ini_key_set(lines, SMTP_ninshou_password, If(pop3_smtp_trk.smtp_ninshou_password_ = "", SMTP_useer_pass_string, pop3_smtp_trk.smtp_ninshou_password_))
        ini_key_set(lines, SMTP_interval_time, CStr(pop3_smtp_trk.smtp_interval_time_))
        ' The whole file is replaced. It uses the same Encoding.Default as smtp_ini_file_read, so
        ' non-ASCII values round-trip on one machine.
        System.IO.File.WriteAllLines(path, lines, System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' key の行を「key=value」にする。無ければ最後に足す。
    ''' </summary>
    Private Sub ini_key_set(ByVal lines As List(Of String), ByVal key As String, ByVal value As String)
        Dim i, eq As Integer

        For i = 0 To lines.Count - 1
            eq = lines(i).IndexOf("="c)
            ' Spaces around the key are ignored when matching. The line is rewritten as key=value
            ' with no spaces.
            If eq > 0 AndAlso lines(i).Substring(0, eq).Trim() = key Then
                lines(i) = key & "=" & value
                ' Only the first matching line is replaced. If a key is duplicated,
                ' smtp_ini_file_read still takes the value from the last line.
                Exit Sub
            End If
        Next
        lines.Add(key & "=" & value)
    End Sub

    ''' <summary>
    ''' メール設定の１行と ars800.ini（pop3_smtp_trk）を読み込んで表示する。
    ''' </summary>
    Private Sub Form40_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The order matters here. Fill must come before mail_load, which reads Rows(0); an empty
        ' table makes that line throw. smtp_ini_file_read must also come before mail_load, which
        ' copies pop3_smtp_trk into the controls.
        OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        メールAdapter1.Fill(Mail_DataSet, "メール設定")
        smtp_ini_file_read()
        mail_load()
    End Sub

    ''' <summary>
    ''' 設定：入力をチェックし、メール設定を格納、ＳＭＴＰ／ＰＯＰ３の値を ars800.ini に書いて閉じる。
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        '半角英数字のみ（' ( ) , 全角・半角カナは不可）
        Dim mail_moji() As TextBox = {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox10, TextBox11, TextBox12, TextBox13, _
                                      TextBox14, TextBox15, TextBox16, TextBox17, TextBox19, TextBox20}
        ' mail_name(i) labels mail_moji(i) in the messages, so both arrays must keep the same
        ' order and length. suuji_name is paired with suuji the same way.
        Dim mail_name() As String = {"ＰＯＰ３サーバー", "ＳＭＴＰサーバー", "メールアカウント", "メールパスワード", "電子メールアドレス", _
                                     "回答１アカウント", "回答１パスワード", "回答２アカウント", "回答２パスワード", "回答３アカウント", _
                                     "回答３パスワード", "回答４アカウント", "回答４パスワード", "ＳＭＴＰ認証アカウント", "ＳＭＴＰ認証パスワード"}
        '数字のみ
        Dim suuji() As TextBox = {TextBox7, TextBox8, TextBox9, TextBox18, TextBox21, TextBox22}
        Dim suuji_name() As String = {"再送信回数", "送信ウェイト時間", "送信間隔時間", "受信間隔時間", "ＳＭＴＰポート", "ＰＯＰ３ポート"}
        Dim i As Integer

        For i = 0 To mail_moji.Length - 1
            ' Fields are checked in array order, and only the first failing one is reported and
            ' focused. The loop ignores Enabled, so disabled account fields are checked too.
            If f28.str_check(mail_moji(i).Text) <> 0 Or f2.moji_str_chk(mail_moji(i).Text) <> 0 Then
                nyuuryoku_ng(mail_moji(i), mail_name(i) & "の入力で使用できない文字があります。")
                Exit Sub
            End If
        Next
        ' The sender name gets only the f28.str_check test, not f2.moji_str_chk.
        If f28.str_check(TextBox6.Text) <> 0 Then
            nyuuryoku_ng(TextBox6, "送信者名の入力で使用できない文字があります。")
            Exit Sub
        End If
        For i = 0 To suuji.Length - 1
            ' All six numeric fields are required, even TextBox9 and TextBox18 while kinou_enable
            ' has them disabled.
            If suuji(i).Text = "" Then
                nyuuryoku_ng(suuji(i), suuji_name(i) & "を入力してください。")
                Exit Sub
            End If
            If f2.mojisuu_only_str_chk(suuji(i).Text) <> 0 Then
                nyuuryoku_ng(suuji(i), suuji_name(i) & "の入力で使用できない文字があります。")
                Exit Sub
            End If
        Next
        'ポート番号は 1～65535
        For i = 4 To 5
            ' This covers suuji indices 4 and 5, the SMTP and POP3 ports. The digit check has
            ' already passed, so Val reads the whole string. For example, "0" and "65536" fail,
            ' while "110" passes.
            If Val(suuji(i).Text) < 1 Or Val(suuji(i).Text) > 65535 Then
                nyuuryoku_ng(suuji(i), suuji_name(i) & "の入力に誤りがあります。")
                Exit Sub
            End If
        Next

        ' The change flags are set before anything is stored.
        settei_henkou = 1
        If lan_mode <> 0 Then
            If lan_log <> 0 Then
                app_koumoku_sel_rq(2) = 1
            End If
        End If

        ' mail_store must run first. Update sends only the changes already in row 0, and
        ' smtp_ini_file_write reads only from pop3_smtp_trk.
        mail_store()
        メールAdapter1.Update(Mail_DataSet, "メール設定")
        ' If Update throws, this line is never reached and ars800.ini keeps its old values.
        smtp_ini_file_write()

        ' This leaves the dataset empty for the Fill in the next Form40_Load.
        Mail_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' nyuuryoku_ng only shows the message and focuses the box. Each caller must Exit Sub itself.
    ''' </summary>
    Private Sub nyuuryoku_ng(ByVal tb As TextBox, ByVal msg As String)
        MessageBox.Show(msg, "注意", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        tb.Focus()
    End Sub

    ''' <summary>
    ''' 戻る：格納せずに閉じる。
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' mail_store never runs here, so the row, pop3_smtp_trk and ars800.ini all keep their
        ' loaded values.
        Mail_DataSet.Clear()
        OleDbConnection1.Close()
        Me.MdiParent.Close()
    End Sub

    ''' <summary>
    ''' メール設定の行 0 と pop3_smtp_trk を画面に出す。最大送信件数はコード（0:30件 1:50件 2～9:100～450件 他:500件）、
    ''' 受信方式は 0 が返信本文入力方式、0 以外が回答別アドレス方式。
    ''' </summary>
    Sub mail_load()
        Dim w As Integer

        With Mail_DataSet.Tables("メール設定").Rows(0)
            ' Concatenating with "" turns a DBNull column into an empty string.
            TextBox1.Text = .Item("POP3サーバー") & ""
            TextBox2.Text = .Item("SMTPサーバー") & ""
            TextBox3.Text = .Item("メールアカウント") & ""
            TextBox4.Text = .Item("メールパスワード") & ""
            TextBox5.Text = .Item("電子メールアドレス") & ""
            TextBox6.Text = .Item("送信者名") & ""
            CheckBox1.Checked = Val(.Item("メール送信") & "") <> 0
            ' CStr(Val()) normalises the number text. For example, "007" shows as 7 and a null
            ' shows as 0.
            TextBox7.Text = CStr(Val(.Item("再送信回数") & ""))
            CheckBox2.Checked = Val(.Item("SMTP使用") & "") <> 0
            CheckBox3.Checked = Val(.Item("メール送信分割") & "") <> 0
            w = CInt(Val(.Item("最大送信件数") & ""))
            ' Any code outside 0 to 10 shows as index 10. For example, 15 or -1 both select the
            ' last entry.
            If w < 0 Or w > 10 Then w = 10
            ComboBox1.SelectedIndex = w
            TextBox9.Text = CStr(Val(.Item("送信間隔時間") & ""))
            CheckBox4.Checked = Val(.Item("メール受信") & "") <> 0
            ' Any non-zero code maps to index 1, so mail_store can write back only 0 or 1.
            ComboBox2.SelectedIndex = If(Val(.Item("受信方式") & "") <> 0, 1, 0)
            TextBox10.Text = .Item("メールアカウント１") & ""
            TextBox11.Text = .Item("メールパスワード１") & ""
            TextBox12.Text = .Item("メールアカウント２") & ""
            TextBox13.Text = .Item("メールパスワード２") & ""
            TextBox14.Text = .Item("メールアカウント３") & ""
            TextBox15.Text = .Item("メールパスワード３") & ""
            TextBox16.Text = .Item("メールアカウント４") & ""
            TextBox17.Text = .Item("メールパスワード４") & ""
            CheckBox5.Checked = Val(.Item("蓄積メール削除") & "") <> 0
            TextBox18.Text = CStr(Val(.Item("受信間隔時間") & ""))
        End With

        ' TextBox8 is the one numeric field filled from pop3_smtp_trk rather than from the row.
        TextBox8.Text = CStr(pop3_smtp_trk.smtp_interval_time_)
        CheckBox6.Checked = pop3_smtp_trk.smtp_ninshou_ari_ <> 0
        '種類：0 LOGIN、1 PLAIN、2 CRAM_MD5（他は LOGIN）
        w = pop3_smtp_trk.smtp_ninshou_type_
        ' A stored type outside 0 to 2 shows as 0. Saving then writes 0 to the file.
        If w < 0 Or w > 2 Then w = 0
        ComboBox3.SelectedIndex = w
        ComboBox4.SelectedIndex = If(pop3_smtp_trk.smtp_ninshou_sel_ <> 0, 1, 0)
        TextBox19.Text = pop3_smtp_trk.smtp_ninshou_uname_ & ""
        TextBox20.Text = pop3_smtp_trk.smtp_ninshou_password_ & ""
        TextBox21.Text = CStr(pop3_smtp_trk.smtp_port_no_)
        CheckBox7.Checked = pop3_smtp_trk.apop_ninshou_ari_ <> 0
        TextBox22.Text = CStr(pop3_smtp_trk.pop3_port_no_)
        ' Setting the controls above raises kinou_enable only when a value actually changes, and
        ' it may run on half-loaded values. This final call sets the enabled state from the
        ' complete data.
        kinou_enable()
    End Sub

    ''' <summary>
    ''' 画面の値をメール設定の行 0 と pop3_smtp_trk に書く（mail_load の逆）。
    ''' </summary>
    Sub mail_store()
        With Mail_DataSet.Tables("メール設定").Rows(0)
            .Item("POP3サーバー") = TextBox1.Text
            .Item("SMTPサーバー") = TextBox2.Text
            .Item("メールアカウント") = TextBox3.Text
            .Item("メールパスワード") = TextBox4.Text
            .Item("電子メールアドレス") = TextBox5.Text
            ' Only the sender name is trimmed before storage. Every other text field is stored
            ' exactly as typed.
            .Item("送信者名") = Trim(TextBox6.Text)
            .Item("メール送信") = If(CheckBox1.Checked, 1, 0)
            .Item("再送信回数") = CInt(Val(TextBox7.Text))
            .Item("SMTP使用") = If(CheckBox2.Checked, 1, 0)
            .Item("メール送信分割") = If(CheckBox3.Checked, 1, 0)
            ' The index is stored as the code itself. Codes 0 to 10 therefore round-trip through
            ' the clamp in mail_load.
            .Item("最大送信件数") = ComboBox1.SelectedIndex
            .Item("送信間隔時間") = CInt(Val(TextBox9.Text))
            .Item("メール受信") = If(CheckBox4.Checked, 1, 0)
            .Item("受信方式") = ComboBox2.SelectedIndex
            .Item("メールアカウント１") = TextBox10.Text
            .Item("メールパスワード１") = TextBox11.Text
            .Item("メールアカウント２") = TextBox12.Text
            .Item("メールパスワード２") = TextBox13.Text
            .Item("メールアカウント３") = TextBox14.Text
            .Item("メールパスワード３") = TextBox15.Text
            .Item("メールアカウント４") = TextBox16.Text
            .Item("メールパスワード４") = TextBox17.Text
            .Item("蓄積メール削除") = If(CheckBox5.Checked, 1, 0)
            .Item("受信間隔時間") = CInt(Val(TextBox18.Text))
        End With

        ' Button7 has already checked these fields as digits only. Only the two ports are
        ' range-checked.
        pop3_smtp_trk.smtp_interval_time_ = CInt(Val(TextBox8.Text))
        pop3_smtp_trk.smtp_ninshou_ari_ = If(CheckBox6.Checked, 1, 0)
        pop3_smtp_trk.smtp_ninshou_type_ = ComboBox3.SelectedIndex
        pop3_smtp_trk.smtp_ninshou_sel_ = ComboBox4.SelectedIndex
        pop3_smtp_trk.smtp_ninshou_uname_ = TextBox19.Text
        pop3_smtp_trk.smtp_ninshou_password_ = TextBox20.Text
        pop3_smtp_trk.smtp_port_no_ = CInt(Val(TextBox21.Text))
        pop3_smtp_trk.apop_ninshou_ari_ = If(CheckBox7.Checked, 1, 0)
        pop3_smtp_trk.pop3_port_no_ = CInt(Val(TextBox22.Text))
    End Sub

    ''' <summary>
    ''' 印刷（Form52）と同じ組み立て：分割しないときの件数・間隔、受信しないときの受信項目、回答別アドレス方式以外の
    ''' 回答アカウント、ＳＭＴＰ認証しないときの種類・アカウント、POP3 と同じアカウントのときの名前・パスワードは使われないので入力不可。
    ''' </summary>
    Private Sub kinou_enable() Handles CheckBox3.CheckedChanged, CheckBox4.CheckedChanged, CheckBox6.CheckedChanged, _
                                       ComboBox2.SelectedIndexChanged, ComboBox4.SelectedIndexChanged
        ' The answer accounts are used only when receiving is on and the method is index 1. The
        ' SMTP name and password are used only when authentication is on and the selection is
        ' index 1.
        Dim kaitou As Boolean = CheckBox4.Checked And ComboBox2.SelectedIndex = 1
        Dim smtp_user As Boolean = CheckBox6.Checked And ComboBox4.SelectedIndex = 1

        ComboBox1.Enabled = CheckBox3.Checked
        TextBox9.Enabled = CheckBox3.Checked
        ComboBox2.Enabled = CheckBox4.Checked
        CheckBox5.Enabled = CheckBox4.Checked
        TextBox18.Enabled = CheckBox4.Checked
        ' These are the eight answer account and password boxes. They are the same set Button7
        ' checks as TextBox10 to TextBox17.
        For Each tb As TextBox In New TextBox() {TextBox10, TextBox11, TextBox12, TextBox13, TextBox14, TextBox15, TextBox16, TextBox17}
            tb.Enabled = kaitou
        Next
        ComboBox3.Enabled = CheckBox6.Checked
        ComboBox4.Enabled = CheckBox6.Checked
        TextBox19.Enabled = smtp_user
        TextBox20.Enabled = smtp_user
    End Sub

    ''' <summary>
    ''' Enter で次の入力項目へ（入力不可の項目は飛ばす）。
    ''' </summary>
    Private Sub koumoku_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
            TextBox1.KeyDown, TextBox2.KeyDown, TextBox3.KeyDown, TextBox4.KeyDown, TextBox5.KeyDown, TextBox6.KeyDown, CheckBox1.KeyDown, _
            TextBox7.KeyDown, TextBox8.KeyDown, CheckBox2.KeyDown, CheckBox3.KeyDown, ComboBox1.KeyDown, TextBox9.KeyDown, CheckBox4.KeyDown, _
            ComboBox2.KeyDown, TextBox10.KeyDown, TextBox11.KeyDown, TextBox12.KeyDown, TextBox13.KeyDown, TextBox14.KeyDown, TextBox15.KeyDown, _
            TextBox16.KeyDown, TextBox17.KeyDown, CheckBox5.KeyDown, TextBox18.KeyDown, CheckBox6.KeyDown, ComboBox3.KeyDown, ComboBox4.KeyDown, _
            TextBox19.KeyDown, TextBox20.KeyDown, TextBox21.KeyDown, CheckBox7.KeyDown, TextBox22.KeyDown
        ' SelectNextControl moves forward through tab stops, includes nested controls and wraps
        ' after the last one. Disabled controls cannot be selected, so they are skipped.
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(CType(sender, Control), True, True, True, True)
        End If
    End Sub

    ''' <summary>
    ''' 数字の項目：数字と Backspace 以外は受け付けない。
    ''' </summary>
    Private Sub suuji_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
            TextBox7.KeyPress, TextBox8.KeyPress, TextBox9.KeyPress, TextBox18.KeyPress, TextBox21.KeyPress, TextBox22.KeyPress
        ' Char comparison also blocks full-width digits, because "０" is above "9". Delete raises
        ' no KeyPress, so it still works.
        If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And e.KeyChar <> ControlChars.Back Then e.Handled = True
    End Sub

    ''' <summary>
    ''' 英数字の項目：入力された , " ' と全角文字を消す。
    ''' </summary>
    Private Sub mail_moji_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            TextBox1.TextChanged, TextBox2.TextChanged, TextBox3.TextChanged, TextBox4.TextChanged, TextBox5.TextChanged, _
            TextBox10.TextChanged, TextBox11.TextChanged, TextBox12.TextChanged, TextBox13.TextChanged, TextBox14.TextChanged, _
            TextBox15.TextChanged, TextBox16.TextChanged, TextBox17.TextChanged, TextBox19.TextChanged, TextBox20.TextChanged
        ' The Handles list covers the same fifteen boxes as the mail_moji array in Button7_Click,
        ' so the two lists should be changed together.
        f2.moji_chk(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' 送信者名：入力された , " ' を消す（全角は可）。
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        f2.moji_mukou_chk(TextBox6)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        f4.pdf_file_open(_Application_StartupPath & "\help\ARS-800ﾊﾟｿｺﾝHELP.pdf")
    End Sub

    ''' <summary>
    ''' 設定表印刷（メール設定）。印刷は格納済みの内容。
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim f52 As Form52
        ' Both print flags are globals set before Form52 opens. They are not reset after the
        ' dialog closes.
        print_mode = 1
        print_select_mode = 5
        f52 = New Form52
        f52.ShowDialog()
        f52.Dispose()
    End Sub
End Class
