Imports WindowsApplication1

<Collection("Program")>
Public Class SettingsTests

    Public Sub New(program As ProgramFixture)
    End Sub

    ''' <summary>Opens メール設定 as the 初期設定 menu does (Form62 with Form40 inside), sets the POP3 server, the
    ''' maximum send count and the SMTP port, and saves with 設定, which closes the screen. Returns what the screen
    ''' showed before.</summary>
    Private Shared Function SaveMail(server As String, kensuu As Integer, port As String) As Object()
        Dim host As New Form62
        host.Show()
        Dim screen = DirectCast(host.MdiChildren(0), Form40)
        Dim before As Object() = {screen.TextBox1.Text, screen.ComboBox1.SelectedIndex, screen.TextBox21.Text}
        screen.TextBox1.Text = server
        screen.ComboBox1.SelectedIndex = kensuu
        screen.TextBox21.Text = port
        screen.Button7.PerformClick()
        Assert.True(host.IsDisposed)
        Return before
    End Function

    ''' <summary>What Form40 saves is what the program reads back: the メール設定 row through f13's adapter (the
    ''' count stored as its list code) and the SMTP port through f13.smtp_ini_file_read (ars800.ini); the reopened
    ''' screen shows them again.</summary>
    <Fact>
    Public Sub MailSettingsSavedThroughForm40AreReadBack()
        Dim before As Object() = SaveMail("pop.example.jp", 3, "587")
        Dim again As Object()
        Try
            f13.Mail_DataSet.Clear()
            f13.メールAdapter1.Fill(f13.Mail_DataSet, "メール設定")
            Assert.Equal("pop.example.jp", f13.Mail_DataSet.Tables("メール設定").Rows(0)("POP3サーバー"))
            Assert.Equal(3, CInt(f13.Mail_DataSet.Tables("メール設定").Rows(0)("最大送信件数")))
            f13.Mail_DataSet.Clear()
            pop3_smtp_trk.smtp_port_no_ = 0
            f13.smtp_ini_file_read()
            Assert.Equal(587, pop3_smtp_trk.smtp_port_no_)
        Finally
            f13.Mail_DataSet.Clear()
            again = SaveMail(CStr(before(0)), CInt(before(1)), CStr(before(2)))
        End Try
        Assert.Equal(New Object() {"pop.example.jp", 3, "587"}, again)
    End Sub

    ''' <summary>パスワード設定 (Form61 with Form39 inside) saved with LAN mode off, when the screen hides the login
    ''' password, keeps the login password stored in 設定.mdb.</summary>
    <Fact>
    Public Sub PasswordSettingsSavedWithLanOffKeepTheLoginPassword()
        Dim db As New Form39, mode As Byte = lan_mode, before As Object = Nothing
        db.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\設定.mdb"
        Dim table As DataTable = db.Password_DataSet.Tables("パスワード")
        Try
            db.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(db.Password_DataSet, "パスワード")
            before = table.Rows(0)("ログインパスワード")
            table.Rows(0)("ログインパスワード") = "4321"
            db.ﾊﾟｽﾜｰﾄﾞAdapter1.Update(db.Password_DataSet, "パスワード")
            lan_mode = 0
            Dim host As New Form61
            host.Show()
            DirectCast(host.MdiChildren(0), Form39).Button5.PerformClick()
            Assert.True(host.IsDisposed)
            db.Password_DataSet.Clear() : db.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(db.Password_DataSet, "パスワード")
            Assert.Equal("4321", table.Rows(0)("ログインパスワード") & "")
        Finally
            lan_mode = mode
            db.Password_DataSet.Clear() : db.ﾊﾟｽﾜｰﾄﾞAdapter1.Fill(db.Password_DataSet, "パスワード")
            If before IsNot Nothing Then table.Rows(0)("ログインパスワード") = before
            db.ﾊﾟｽﾜｰﾄﾞAdapter1.Update(db.Password_DataSet, "パスワード")
            db.Dispose()
        End Try
    End Sub

End Class
