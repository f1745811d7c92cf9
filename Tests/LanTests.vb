Imports System.Threading
Imports WindowsApplication1

''' <summary>
''' The device stand-in (stubs/device, built by the solution) for the LAN tests: started from the solution's build
''' output with a store folder of its own, stopped (and its folder removed) on Dispose. Its output is kept in Log.
''' </summary>
Friend Class DeviceStandIn
    Implements IDisposable

    Private ReadOnly proc As Process
    ''' <summary>
    ''' Every instance gets its own folder under the temp path, made unique by a Guid without
    ''' hyphens, so devices of different tests never share stored data.
    ''' </summary>
    Private ReadOnly store As String = IO.Path.Combine(IO.Path.GetTempPath(), "lan_tests_" & Guid.NewGuid().ToString("N"))
    ''' <summary>
    ''' Output and error lines arrive on other threads, so every access to the builder is under
    ''' SyncLock.
    ''' </summary>
    Private ReadOnly lines As New Text.StringBuilder()
    ''' <summary>
    ''' Set once the device prints "device ready"; the constructor waits on it.
    ''' </summary>
    Private ReadOnly ready As New ManualResetEvent(False)

    Public Sub New(password As String)
        Dim exe As String = IO.Path.GetFullPath(IO.Path.Combine(Application.StartupPath, "../../../../stubs/device/bin/Debug/net48/Device.exe"))
        ' The device runs under mono. Paths are quoted, but the password is not, so it must not
        ' contain spaces.
        Dim psi As New ProcessStartInfo("mono", """" & exe & """ --store """ & store & """ --password " & password & " --step 100 --wait 60000")
        ' UseShellExecute must be False for standard output and error to be redirected.
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        proc = New Process With {.StartInfo = psi}
        AddHandler proc.OutputDataReceived, AddressOf Received
        AddHandler proc.ErrorDataReceived, AddressOf Received
        proc.Start()
        ' Asynchronous reading can only start after Start. From then on every line goes through
        ' Received.
        proc.BeginOutputReadLine()
        proc.BeginErrorReadLine()
        ' Waits up to 15 s for the ready line. On timeout the process is killed and its folder
        ' removed before the exception, which carries the output so far.
        If Not ready.WaitOne(15000) Then
            Dispose()
            Throw New InvalidOperationException("device stand-in did not start: " & Log)
        End If
    End Sub

    Private Sub Received(sender As Object, e As DataReceivedEventArgs)
        ' A null line marks the end of a stream and is not logged.
        If e.Data Is Nothing Then Return
        SyncLock lines
            lines.AppendLine(e.Data)
        End SyncLock
        ' The ready check runs outside the lock, so the waiting constructor is released without
        ' holding it.
        If e.Data.Contains("device ready") Then ready.Set()
    End Sub

    Public ReadOnly Property Log As String
        Get
            SyncLock lines
                Return lines.ToString()
            End SyncLock
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The process is killed only if still running. The wait of up to 5 s lets it exit before
        ' its folder is deleted.
        If Not proc.HasExited Then proc.Kill()
        proc.WaitForExit(5000)
        If IO.Directory.Exists(store) Then IO.Directory.Delete(store, True)
    End Sub
End Class

''' <summary>
''' LAN mode against the device stand-in, through Form68's engine as the program drives it: requests are posted in
''' lan_rqcommand and read back from lan_result once the LAN thread has cleared the slot. Each test switches LAN mode
''' on in ＰＣ用設定.mdb (Form45's adapter), logs in, and logs out and switches it off again afterwards.
''' </summary>
<Collection("Program")>
Public Class LanTests
    Implements IDisposable

    Const Password As String = "pw800"
    Private ReadOnly device As DeviceStandIn
    ''' <summary>
    ''' Holds the program's upload delay so Dispose can put it back after the tests' value of 1.
    ''' </summary>
    Private ReadOnly delay As Integer

    ''' <summary>
    ''' xUnit builds a new instance for every test and disposes it afterwards, so each test gets a
    ''' fresh device and LAN mode switched on.
    ''' </summary>
    Public Sub New(program As ProgramFixture)
        device = New DeviceStandIn(Password)
        delay = g_pcsoft_ini.file_upload_delay_time_bye
        g_pcsoft_ini.file_upload_delay_time_bye = 1
        ' If switching LAN mode on fails, Dispose will not be called, so the constructor undoes
        ' the delay and stops the device itself before rethrowing.
        Try
            SetLanMode(1)
        Catch
            g_pcsoft_ini.file_upload_delay_time_bye = delay
            device.Dispose()
            Throw
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            ' lan_log is 1 only after a successful Login. The Finally part switches LAN mode off
            ' and stops the device even if the logout fails.
            If lan_log <> 0 Then Logout()
        Finally
            SetLanMode(0)
            g_pcsoft_ini.file_upload_delay_time_bye = delay
            device.Dispose()
        End Try
    End Sub

    ''' <summary>LAN mode on or off in the ＬＡＮ設定 row, then read back the way the program reads it.</summary>
    Private Shared Sub SetLanMode(mode As Integer)
        ' Row 0 of ＬＡＮ設定 holds the flag. It is written through f48's adapter and read back by
        ' lan_settei_set, whose result in lan_mode must match.
        f48.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ＰＣ用設定.mdb"
        f48.LAN_DataSet.Clear()
        f48.ＬＡＮ設定Adapter1.Fill(f48.LAN_DataSet, "ＬＡＮ設定")
        f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＬＡＮ設定") = mode
        f48.ＬＡＮ設定Adapter1.Update(f48.LAN_DataSet, "ＬＡＮ設定")
        f48.LAN_DataSet.Clear()
        form1_dsp.lan_settei_set()
        Assert.Equal(CByte(mode), lan_mode)
    End Sub

    ''' <summary>Posts a request to the LAN thread and waits (bounded) until it is done; returns lan_result.</summary>
    Private Function Post(cmd As String, Optional seconds As Integer = 20) As Integer
        ' One deadline covers both the wait for a free slot and the wait for the request to
        ' finish.
        Dim limit As DateTime = DateTime.UtcNow.AddSeconds(seconds)
        ' Only one request fits in lan_rqcommand. A non-zero value means an earlier request is
        ' still being handled, so writing now would overwrite it.
        While lan_rqcommand <> 0
            Assert.True(DateTime.UtcNow < limit, "request slot busy with " & lan_rqcommand)
            Thread.Sleep(20)
        End While
        ' Command constants are digit strings, so CInt gives the request number. The LAN thread
        ' sets the slot back to 0 when done, and lan_result then holds the outcome.
        lan_rqcommand = CInt(cmd)
        While lan_rqcommand <> 0
            Assert.True(DateTime.UtcNow < limit, cmd & " not done; device log:" & vbLf & device.Log)
            Thread.Sleep(20)
        End While
        Return lan_result
    End Function

    ''' <summary>Form2's login: password, the four channels (log_in_initial), then the connect request.</summary>
    Private Function Login(pw As String) As Integer
        ' lan_password must be set before log_in_initial opens the channels. lan_result must still
        ' be 0 after that.
        lan_password = pw
        f21.log_in_initial()
        Assert.Equal(0, lan_result)
        ' A failed connect closes the channels and returns its code (1101 for a wrong password)
        ' with lan_log left 0, so Dispose does not try to log out.
        If Post(_p_setsuzoku) <> 0 Then
            f21.lan_close_shori()
            Return lan_result
        End If
        lan_log = 1
        Return 0
    End Function

    ''' <summary>Form1.login_out's logout: the disconnect request, then the PC's data back to its initial state.</summary>
    Private Sub Logout()
        ' The disconnect must succeed. lan_log is cleared before the local data are reset.
        Assert.Equal(0, Post(_p_setsudan))
        lan_log = 0
        form1_dsp.app_database_initial()
    End Sub

    <Fact>
    Public Sub LoginNeedsTheDevicePasswordAndLogoutEndsTheSession()
        ' A refused login leaves no session, which lan_log 0 shows.
        Assert.Equal(1101, Login("wrong"))
        Assert.Equal(0, lan_log)

        Assert.Equal(0, Login(Password))
        ' After a good login the state request succeeds and _joutai reads 1.
        Assert.Equal(0, Post(_p_ars_joutai))
        Assert.Equal(1, _joutai)
        Logout()
        ' The device's own log confirms the logout reached it.
        Assert.Contains("PC logged out (logout)", device.Log)
    End Sub

    <Fact>
    Public Sub SettingsSavedToTheDeviceComeBackAfterTheyAreResetOnThePc()
        Assert.Equal(0, Login(Password))
        ' Round trip: the name is stored, sent to the device, cleared on the PC, then read back
        ' from the device. Only the device can have supplied "往復" at the end.
        SetAnswerName("往復")
        Assert.Equal(0, Post(_p_shoki_exp))
        SetAnswerName("")
        Assert.Equal(0, Post(_p_shoki_inp))
        Assert.Equal("往復", AnswerName())
    End Sub

    Private Shared Sub SetAnswerName(name As String)
        f28.Kyoutsu_DataSet.Clear()
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")
        ' The name lives in row 0 of 共通設定. The dataset is emptied after the Update so AnswerName
        ' reads the stored value.
        f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前") = name
        f28.共通Adapter1.Update(f28.Kyoutsu_DataSet, "共通設定")
        f28.Kyoutsu_DataSet.Clear()
    End Sub

    Private Shared Function AnswerName() As String
        f28.Kyoutsu_DataSet.Clear()
        f28.共通Adapter1.Fill(f28.Kyoutsu_DataSet, "共通設定")
        ' Assigning to the function name sets the return value, so the Clear below still runs
        ' before returning.
        AnswerName = CStr(f28.Kyoutsu_DataSet.Tables("共通設定").Rows(0).Item("回答１　名前"))
        f28.Kyoutsu_DataSet.Clear()
    End Function

    <Fact>
    Public Sub MessageRecordedOnTheDeviceComesBackFromIt()
        Assert.Equal(0, Login(Password))
        ' 16000 bytes hold 8000 16-bit samples: one second of a 440 Hz sine at 8000 samples per
        ' second with amplitude 8000. For example, i = 0 gives 0.
        Dim pcm(15999) As Byte
        For i As Integer = 0 To 7999
            Dim v As Short = CShort(8000 * Math.Sin(2 * Math.PI * 440 * i / 8000))
            ' Little-endian: the low byte comes first. v >> 8 is an arithmetic shift, so negative
            ' samples keep their high byte, for example -1 gives FF FF.
            pcm(2 * i) = CByte(v And &HFF)
            pcm(2 * i + 1) = CByte((v >> 8) And &HFF)
        Next
        Dim sent As String = IO.Path.Combine(Application.StartupPath, "work", "lan_sent.wav")
        Dim back As String = IO.Path.Combine(Application.StartupPath, "work", "lan_back.wav")
        Form69.wave_kakikomi(sent, pcm, pcm.Length)

        ' The file is sent to the device as message 6 and fetched back from the same number into a
        ' second file.
        Assert.Equal(0, Form69.onsei_sousin(sent, 6))
        Assert.Equal(0, Form69.onsei_jusin(back, 6))
        Dim got() As Byte = Form69.wave_yomikomi(back)
        Assert.Equal(pcm.Length, got.Length)
        ' Every 97th sample is compared. A difference of up to 300 passes, so the round trip need
        ' not be bit-exact.
        For i As Integer = 0 To 7999 Step 97
            Assert.InRange(BitConverter.ToInt16(got, 2 * i) - BitConverter.ToInt16(pcm, 2 * i), -300, 300)
        Next
    End Sub

    <Fact>
    Public Sub ManualNotificationStartsThroughForm125AndStops()
        Assert.Equal(0, Login(Password))
        AddPersonInGroup1()
        ' The contacts must be on the device before the manual notification names group 1.
        Assert.Equal(0, Post(_p_tsuuchsaki_exp))
        ManualNotificationOfGroup1()

        ' tsuchi_kidou and tsuuchi_mode are globals that Form125 reads. They are set for this
        ' start and restored in Finally.
        Dim kidou As Byte = tsuchi_kidou, mode As Byte = tsuuchi_mode
        tsuchi_kidou = 0
        tsuuchi_mode = 14
        Dim f As New Form125
        ' A one-shot thread-pool timer closes the dialog after 30 s through BeginInvoke, so the
        ' close runs on the UI thread and ShowDialog cannot block the test forever.
        Dim guard As New Timer(Sub(o) If f.IsHandleCreated Then f.BeginInvoke(New MethodInvoker(AddressOf f.Close)), Nothing, 30000, Timeout.Infinite)
        Try
            f.ShowDialog()
        Finally
            guard.Dispose()
            f.Dispose()
            tsuchi_kidou = kidou
            tsuuchi_mode = mode
        End Try
        Assert.Equal(0, lan_result)
        Assert.Contains("notification started, mode 14, 1 persons", device.Log)

        ' After the forced end, _joutai is polled for up to 10 s until the device is back in state
        ' 1.
        Assert.Equal(0, Post(_p_tsuuch_kyousei_end))
        Dim limit As DateTime = DateTime.UtcNow.AddSeconds(10)
        While _joutai <> 1 AndAlso DateTime.UtcNow < limit
            Thread.Sleep(50)
        End While
        Assert.Equal(1, _joutai)
    End Sub

    ''' <summary>One person with a phone, member of group 1, through the adapters of the contact screens.</summary>
    Private Shared Sub AddPersonInGroup1()
        f2.個人情報DataSet.Clear()
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        Dim p As DataRow = f2.個人情報DataSet.Tables("個人情報").NewRow()
        ' Every column that is not auto-increment gets "" or 0, so no column is left null when the
        ' row is stored. CObj makes both branches of If yield Object.
        For Each c As DataColumn In f2.個人情報DataSet.Tables("個人情報").Columns
            If Not c.AutoIncrement Then p(c) = If(c.DataType Is GetType(String), CObj(""), CObj(0))
        Next
        p("管理番号") = "1" : p("名前") = "LAN" : p("ＩＤ（認証番号）") = "1"
        p("電話番号１") = "0300000001" : p("電話番号１　使用") = 1
        f2.個人情報DataSet.Tables("個人情報").Rows.Add(p)
        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
        f2.個人情報DataSet.Clear()

        f27.グループ内容DataSet.Clear()
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        ' Row 0 of グループ設定 is group 1, and its count must match the single membership row below.
        f27.グループ内容DataSet.Tables("グループ設定").Rows(0).Item("個人情報数") = 1
        f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
        f27.グループ内容DataSet.Clear()

        f45.個人_グループDataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
        Dim m As DataRow = f45.個人_グループDataSet.Tables("個人_グループ").NewRow()
        ' The membership row links person 1 to group 1.
        m("シリアル番号") = 1 : m("グループ番号") = 1 : m("個人情報") = 1 : m("個人設定") = "1,0,0,0,0,0,0"
        f45.個人_グループDataSet.Tables("個人_グループ").Rows.Add(m)
        f45.個人_グループAdapter.Update(f45.個人_グループDataSet, "個人_グループ")
        f45.個人_グループDataSet.Clear()
    End Sub

    ''' <summary>
    ''' The membership file sent with the contacts: person 2, without e-mail (selection 0) and listed after person 1
    ''' with e-mail 1, goes out with both e-mail items off although its group setting has them on.
    ''' </summary>
    <Fact>
    Public Sub ContactsSentToTheDeviceKeepEMailOffForAPersonWithoutIt()
        Assert.Equal(0, Login(Password))
        AddPersonInGroup1()
        ' Fill appends into the dataset AddPersonInGroup1 left empty, so the table holds exactly
        ' the stored persons and person 1 is Rows(0).
        f2.個人_Adapter1.Fill(f2.個人情報DataSet, "個人情報")
        Dim persons As DataTable = f2.個人情報DataSet.Tables("個人情報")
        persons.Rows(0)("メールアドレス　選択") = 1
        Dim p As DataRow = persons.NewRow()
        For Each c As DataColumn In persons.Columns
            ' Person 2 copies every column of person 1, so the only differences are the four
            ' columns overwritten below, e-mail selection 0 among them.
            If Not c.AutoIncrement Then p(c) = persons.Rows(0)(c)
        Next
        p("管理番号") = "2" : p("名前") = "LAN2" : p("ＩＤ（認証番号）") = "2" : p("メールアドレス　選択") = 0
        persons.Rows.Add(p)
        f2.個人_Adapter1.Update(f2.個人情報DataSet, "個人情報")
        f2.個人情報DataSet.Clear()
        f27.グループ情報内容Adapter1.Fill(f27.グループ内容DataSet, "グループ設定")
        f27.グループ内容DataSet.Tables("グループ設定").Rows(0).Item("個人情報数") = 2
        f27.グループ情報内容Adapter1.Update(f27.グループ内容DataSet, "グループ設定")
        f27.グループ内容DataSet.Clear()
        f45.個人_グループAdapter.Fill(f45.個人_グループDataSet, "個人_グループ")
        Dim m As DataRow = f45.個人_グループDataSet.Tables("個人_グループ").NewRow()
        ' Person 2's group setting is all ones, so an e-mail item that goes out off can only come
        ' from the person's own selection.
        m("シリアル番号") = 2 : m("グループ番号") = 1 : m("個人情報") = 2 : m("個人設定") = "1,1,1,1,1,1,1"
        f45.個人_グループDataSet.Tables("個人_グループ").Rows.Add(m)
        f45.個人_グループAdapter.Update(f45.個人_グループDataSet, "個人_グループ")
        f45.個人_グループDataSet.Clear()

        Assert.Equal(0, Post(_p_tsuuchsaki_exp))
        Dim sent As String = IO.Path.Combine(Application.StartupPath, "Ars800V1", "file", "ars", "tuuch_a", "kogrp_a.txt")
        ' The exported membership file is read with the system's ANSI encoding, and the line for
        ' person 2 must appear in it exactly as written.
        Assert.Contains("2,1,2,1,0,0,0,0,0,1", IO.File.ReadAllLines(sent, System.Text.Encoding.Default))
    End Sub

    ''' <summary>Form27's record of a manual notification: group 1, by phone only.</summary>
    Private Shared Sub ManualNotificationOfGroup1()
        ' Row 0 of マニュアル通知内容 is the manual notification that Form125 starts. Column 9 is addressed
        ' by index and gets "1".
        f8.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\マニュアル.mdb"
        f8.マニュアルDataSet.Clear()
        f8.マニュアルAdapter1.Fill(f8.マニュアルDataSet, "マニュアル通知内容")
        With f8.マニュアルDataSet.Tables("マニュアル通知内容").Rows(0)
            .Item("通知対象") = "1,0,0"
            .Item(9) = "1"
            .Item("グループ設定数") = 1
        End With
        f8.マニュアルAdapter1.Update(f8.マニュアルDataSet, "マニュアル通知内容")
        f8.マニュアルDataSet.Clear()
        ' The connection is closed after the Update, leaving it closed for the next user of f8.
        f8.OleDbConnection1.Close()
    End Sub

    <Fact>
    Public Sub NotificationByInformationSendsTheRecipientsSettingAndGroups()
        Dim f As Form49 = GroupsOfInformation1()
        ' Mode 2, started by Button51 of Form49.
        WhileNotifying(2, f, Sub() f.Button51.PerformClick())

        ' Both exact packet lines must appear in the device log, along with a start for the one
        ' person.
        Assert.Contains("30301 000010010000000001地震", device.Log)
        Assert.Contains("30302 0001  < 0000", device.Log)
        Assert.Contains("notification started, mode 2, 1 persons", device.Log)
    End Sub

    <Fact>
    Public Sub NotificationByInformationStartsWhenAGroupIsChosenAfterTheNoGroupWarning()
        Dim f As Form49 = GroupsOfInformation1()
        ' Each click pair is Button1 then Button51. A message box that opens in between is closed
        ' by WhileNotifying's timer, and the notification must still start.
        WhileNotifying(2, f, Sub()
                                 f.Button1.PerformClick()
                                 f.Button51.PerformClick()
                                 f.Button1.PerformClick()
                                 f.Button51.PerformClick()
                             End Sub)
        Assert.Contains("30301 00001", device.Log)
        Assert.Contains("notification started, mode 2, 1 persons", device.Log)
    End Sub

    ''' <summary>Form49 for information 1 and its recipient 1, whose group 1 holds the device's person.</summary>
    Private Function GroupsOfInformation1() As Form49
        Assert.Equal(0, Login(Password))
        AddPersonInGroup1()
        Assert.Equal(0, Post(_p_tsuuchsaki_exp))
        Information1ForGroup1()
        ' The step and name globals give information 1 the name 地震 and its recipient 1 the name 全員
        ' before Form49 is built.
        jouhou_step = 1 : jouhou_1_name_field = "地震"
        jouhou2_step(0) = 1 : jouhou_2_name_field(0) = "全員"
        Return New Form49
    End Function

    <Fact>
    Public Sub OneTouchNotificationReachesThePersonsOfTheEntrysGroups()
        StartOneTouch1()
        Assert.Contains("30102 01  < 0000", device.Log)
        Assert.Contains("notification started, mode 13, 1 persons", device.Log)
    End Sub

    <Fact>
    Public Sub PersonSearchOnTheMonitorListsThePersonsBeingNotified()
        Dim count As String = "", name As String = ""
        ' look runs on the monitor once results appear. Button19 opens the search, which filters
        ' by the text "LA" with ComboBox1 at index 8, and the first hit's third column is kept.
        StartOneTouch1(Sub(m)
                           m.Button19.PerformClick()
                           fkensaku.ComboBox1.SelectedIndex = 8
                           fkensaku.ComboBox2.Text = "LA"
                           fkensaku.Button3.PerformClick()
                           count = fkensaku.TextBox1.Text
                           If fkensaku.ListView3.Items.Count > 0 Then name = fkensaku.ListView3.Items(0).SubItems(2).Text
                       End Sub)
        ' One person is being notified, and the search finds only that person, named "LAN".
        Assert.Equal("1", count)
        Assert.Equal("LAN", name)
    End Sub

    <Fact>
    Public Sub MonitorCaptionsTheThirdUnconfirmedCountAfterAnAnswerCount()
        Dim m As New Form6
        Dim before As String = kekka_ans1_name
        kekka_ans1_name = "了解"
        Try
            ' The whole count array is cleared so that only the cells set here affect the
            ' captions.
            Array.Clear(tsuuchi_mikakunin_shuukei_dsp, 0, tsuuchi_mikakunin_shuukei_dsp.Length)
            ' Only slot 2 filled: the caption shows 応答.
            tsuuchi_mikakunin_shuukei_dsp(0, 0, 2) = "00003"
            m.kekka_shuukei_dsp()
            Assert.Equal("応答", m.Label51.Text)
            tsuuchi_mikakunin_shuukei_dsp(0, 0, 2) = ""
            ' Once slot 3 holds "00002", the text box shows 2 without its leading zeros and the
            ' caption becomes the answer name.
            tsuuchi_mikakunin_shuukei_dsp(0, 0, 3) = "00002"
            m.kekka_shuukei_dsp()
            Assert.Equal("2", m.TextBox24.Text)
            Assert.Equal("了解", m.Label51.Text)
        Finally
            kekka_ans1_name = before
            Array.Clear(tsuuchi_mikakunin_shuukei_dsp, 0, tsuuchi_mikakunin_shuukei_dsp.Length)
            m.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Form91's one-touch entry 1 with group 1 (its person on the device), then Form31 starts it as the one-touch
    ''' notification; look sees the monitor once it holds a result.
    ''' </summary>
    Private Sub StartOneTouch1(Optional look As Action(Of Form6) = Nothing)
        OneTouch1ForGroup1()
        Dim f As New Form31
        WhileNotifying(13, f, Sub()
                                  f.ListView1.Items(0).Checked = True
                                  f.Button1.PerformClick()
                              End Sub, look)
    End Sub

    <Fact>
    Public Sub TimerNotificationStartsOnTheDeviceAtItsTime()
        OneTouch1ForGroup1(Sub()
                               ' Form117's timer 1: every day, from this minute of the device clock (the PC's), one-touch entry 1.
                               If Date.Now.Second > 40 Then Thread.Sleep((61 - Date.Now.Second) * 1000)
                               Dim start As Date = Date.Now
                               f41.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\タイマー.mdb"
                               f41.タイマー情報内容Adapter1.Fill(f41.タイマー内容DataSet, "タイマー内容")
                               With f41.タイマー内容DataSet.Tables("タイマー内容").Rows(0)
                                   .Item("ワンタッチ設定数") = 1 : .Item("ワンタッチ情報１") = "1" : .Item("曜日指定") = "1,1,1,1,1,1,1"
                                   ' The start time is stored as "hour,minute", for example "9,5"
                                   ' at 09:05.
                                   .Item("開始時刻") = start.Hour & "," & start.Minute
                               End With
                               f41.タイマー情報内容Adapter1.Update(f41.タイマー内容DataSet, "タイマー内容")
                               f41.タイマー内容DataSet.Clear()
                           End Sub)
        ' timer_kakutei_no selects timer 1 for the set request.
        timer_kakutei_no = 1
        Assert.Equal(0, Post(_p_timer_set))
        Dim limit As DateTime = DateTime.UtcNow.AddSeconds(10)
        ' The log is polled for up to 10 s for the device's timer to fire. A forced end and a
        ' timer end then leave the device idle.
        While Not device.Log.Contains("notification started") AndAlso DateTime.UtcNow < limit
            Thread.Sleep(200)
        End While
        Assert.Contains("notification started, mode 3, 1 persons", device.Log)
        Assert.Equal(0, Post(_p_tsuuch_kyousei_end))
        Assert.Equal(0, Post(_p_timer_end))
    End Sub

    ''' <summary>Form91's one-touch entry 1 with group 1 (and what more stores), put on the device (20202).</summary>
    Private Sub OneTouch1ForGroup1(Optional more As Action = Nothing)
        Assert.Equal(0, Login(Password))
        AddPersonInGroup1()
        f42.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\ワンタッチ.mdb"
        ' Row 0 of each one-touch table is entry 1. It gets one group, group "1".
        f42.ワンタッチ情報内容Adapter1.Fill(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Fill(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
        f42.ワンタッチ内容DataSet.Tables("ワンタッチ情報").Rows(0).Item("グループ設定数") = 1
        f42.ワンタッチ_グループDataSet.Tables("ワンタッチ_グループ情報").Rows(0).Item("グループ情報") = "1"
        f42.ワンタッチ情報内容Adapter1.Update(f42.ワンタッチ内容DataSet, "ワンタッチ情報")
        f42.ワンタッチ情報内容Adapter2.Update(f42.ワンタッチ_グループDataSet, "ワンタッチ_グループ情報")
        f42.ワンタッチ内容DataSet.Clear()
        f42.ワンタッチ_グループDataSet.Clear()
        ' more adds its own data before the export, so the contacts and settings sent to the
        ' device include it.
        If more IsNot Nothing Then more()
        Assert.Equal(0, Post(_p_tsuuchsaki_exp))
    End Sub

    ''' <summary>
    ''' Shows a notification screen (an MDI child, as its host shows it) in mode and runs start on it. Meanwhile a
    ''' timer on this thread waits (bounded) for the monitor Form6 to hold a result, hands it to look, then asks
    ''' the device for the forced end, after which the monitor closes itself; a message box is closed so that a
    ''' refused start fails the test instead of waiting.
    ''' </summary>
    Private Sub WhileNotifying(mode As Byte, screen As Form, start As Action, Optional look As Action(Of Form6) = Nothing)
        ' The global mode is restored in Finally, whatever start does.
        Dim before As Byte = tsuuchi_mode
        Dim limit As DateTime = DateTime.UtcNow.AddSeconds(30)
        Dim seen As Boolean, asked As Boolean
        ' The screen is shown as a child of an MDI container made here.
        Dim host As New Form With {.IsMdiContainer = True}
        ' The Windows Forms timer ticks on this thread whenever start, or a modal loop it runs,
        ' pumps messages.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                Dim m As Form6 = Application.OpenForms.OfType(Of Form6)().FirstOrDefault()
                ' look is handed the monitor only once, the first time its result table has a row.
                If Not seen AndAlso m IsNot Nothing AndAlso m.通知中結果DataSet.Tables("通知中個人結果").Rows.Count > 0 Then
                    seen = True
                    If look IsNot Nothing Then look(m)
                End If
                ' The forced end is requested at most once, after a result or after the 30 s
                ' deadline. It is written straight into the slot, and only when the slot is free,
                ' because waiting in Post here would block this thread.
                If (seen OrElse DateTime.UtcNow > limit) AndAlso Not asked AndAlso lan_rqcommand = 0 Then
                    asked = True
                    lan_rqcommand = CInt(_p_tsuuch_kyousei_end)
                End If
                ' Message boxes are found by their declaring type and closed, so a refused start
                ' ends start() instead of waiting on a dialog.
                For Each b In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().DeclaringType Is GetType(MessageBox)).ToArray()
                    b.Close()
                Next
            End Sub
        ' The device's messages so far (the line states after the login) are handled first, as before a user's start.
        While (lan_c_rd_p <> lan_c_wr_p OrElse lan_rqjusin <> 0) AndAlso DateTime.UtcNow < limit
            Thread.Sleep(50)
        End While
        ' The mode is set only after the device's earlier messages are handled.
        tsuuchi_mode = mode
        Try
            screen.MdiParent = host
            host.Show()
            screen.Show()
            t.Start()
            start()
        Finally
            t.Dispose()
            host.Dispose()
            tsuuchi_mode = before
        End Try
        ' Fails with the device's log if the monitor never held a result before the screens were
        ' closed.
        Assert.True(seen, "no result on the monitor; device log:" & vbLf & device.Log)
    End Sub

    ''' <summary>
    ''' Form93's information 1, recipient 1: group 1, phone with information message 1, which the device has
    ''' recorded (jou_time.txt, as lan_message_inp writes it).
    ''' </summary>
    Private Shared Sub Information1ForGroup1()
        f9.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " & _Application_StartupPath & "\情報別.mdb"
        f9.情報別設定Adapter1.Fill(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Fill(f9.情報別グループDataSet, "情報別グループ")
        ' Recipient 1's setting of information 1 goes in row 0. Item(1) and Item(2) below give its
        ' group count 1 and group "1".
        f9.情報別設定DataSet.Tables("情報別設定").Rows(0).Item("通知先１設定") = "1,1,0,0,1,0,0,0,1,6,71"
        f9.情報別グループDataSet.Tables("情報別グループ").Rows(0).Item(1) = 1
        f9.情報別グループDataSet.Tables("情報別グループ").Rows(0).Item(2) = "1"
        f9.情報別設定Adapter1.Update(f9.情報別設定DataSet, "情報別設定")
        f9.情報別グループAdapter1.Update(f9.情報別グループDataSet, "情報別グループ")
        f9.情報別設定DataSet.Clear()
        f9.情報別グループDataSet.Clear()
        ' The line is "2" followed by 69 pairs of ",0". The 69 commas each become ",0", giving
        ' "2,0,0,…,0" with 70 fields, ended by CRLF.
        IO.File.WriteAllText(_Application_StartupPath & "\Ars800V1\message\jouhou\jou_time.txt", "2" & New String(","c, 69).Replace(",", ",0") & vbCrLf)
    End Sub

End Class
