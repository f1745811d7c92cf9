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
        Dim path As String = _Application_StartupPath & "\Ars800V1\" & ars800_ini_file
        Dim eq As Integer
        Dim key, atai As String

        If Not System.IO.File.Exists(path) Then Exit Sub
        For Each line As String In System.IO.File.ReadAllLines(path, System.Text.Encoding.Default)
            eq = line.IndexOf("="c)
            If eq <= 0 Then Continue For
            key = line.Substring(0, eq).Trim()
            atai = line.Substring(eq + 1).Trim().Trim(""""c)
            Select Case key
                Case POP3_port_no : pop3_smtp_trk.pop3_port_no_ = CInt(Val(atai))
                Case POP3_aport_use : pop3_smtp_trk.apop_ninshou_ari_ = CInt(Val(atai))
                Case SMTP_port_no : pop3_smtp_trk.smtp_port_no_ = CInt(Val(atai))
                Case SMTP_ninshou_use : pop3_smtp_trk.smtp_ninshou_ari_ = CInt(Val(atai))
                Case SMTP_ninshou_type : pop3_smtp_trk.smtp_ninshou_type_ = CInt(Val(atai))
                Case SMTP_ninshou_sel : pop3_smtp_trk.smtp_ninshou_sel_ = CInt(Val(atai))
                Case SMTP_ninshou_username : pop3_smtp_trk.smtp_ninshou_uname_ = If(atai = SMTP_useer_name_string, "", atai)
                Case SMTP_ninshou_password : pop3_smtp_trk.smtp_ninshou_password_ = If(atai = SMTP_useer_pass_string, "", atai)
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
        System.IO.File.WriteAllLines(path, lines, System.Text.Encoding.Default)
    End Sub

    ''' <summary>
    ''' key の行を「key=value」にする。無ければ最後に足す。
    ''' </summary>
    Private Sub ini_key_set(ByVal lines As List(Of String), ByVal key As String, ByVal value As String)
        Dim i, eq As Integer

        For i = 0 To lines.Count - 1
            eq = lines(i).IndexOf("="c)
            If eq > 0 AndAlso lines(i).Substring(0, eq).Trim() = key Then
                lines(i) = key & "=" & value
                Exit Sub
            End If
        Next
        lines.Add(key & "=" & value)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.MdiParent.Close()
    End Sub
End Class
