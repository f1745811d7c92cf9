' Stand-in for the notification device on the LAN, the unit the program drives in LAN mode
' (Form68's engine, Form45's connection test). It listens on four TCP ports -- PC commands, ARS
' messages, voice, monitor -- and on FTP, speaks the framed protocol of Form68.3/Form68.4, keeps
' what the program stores on it and hands it back (Unit.vb holds the unit itself).
'
'   mono Device.exe [--host 127.0.0.1] [--pc 55000] [--ars 55001] [--voice 55002] [--monitor 55003]
'                   [--ftp 21] [--store DIR] [--password TEXT] [--ftp-password TEXT]
'                   [--lines 111000000] [--capacity 1500] [--step 500] [--wait 3000]
Module Program

    Friend ReadOnly Euc As Encoding = Encoding.GetEncoding(51932)
    Friend ReadOnly Sjis As Encoding = Encoding.GetEncoding(932)
    Friend Host As IPAddress = IPAddress.Loopback
    Friend Store As String = Path.Combine(Path.GetTempPath(), "device_store")
    Friend FtpPassword As String

    Function Main(ByVal args() As String) As Integer
        Dim ports As New Dictionary(Of String, Integer) From {
            {"pc", 55000}, {"ars", 55001}, {"voice", 55002}, {"monitor", 55003}, {"ftp", 21}}
        Dim i As Integer
        Try
            For i = 0 To args.Length - 1 Step 2
                Dim name As String = args(i).TrimStart("-"c), v As String = args(i + 1)
                Select Case name
                    Case "host" : Host = IPAddress.Parse(v)
                    Case "pc", "ars", "voice", "monitor", "ftp" : ports(name) = CInt(v)
                    Case "store" : Store = Path.GetFullPath(v)
                    Case "password" : Unit.Password = v
                    Case "ftp-password" : FtpPassword = v
                    Case "lines"
                        If v.Length <> 9 OrElse v.Trim("01".ToCharArray()) <> "" OrElse Not v.Contains("1") Then Throw New ArgumentException(v)
                        Unit.Lines = v
                    Case "capacity" : Unit.Capacity = CInt(v)
                    Case "step" : Unit.StepMs = CInt(v)
                    Case "wait" : Unit.WaitMs = CInt(v)
                    Case Else : Throw New ArgumentException(args(i))
                End Select
            Next
        Catch ex As Exception
            Console.Error.WriteLine("usage: Device.exe [--host ADDR] [--pc N] [--ars N] [--voice N] [--monitor N] [--ftp N]" &
                " [--store DIR] [--password TEXT] [--ftp-password TEXT] [--lines 9x0/1] [--capacity SEC] [--step MS] [--wait MS]")
            Return 2
        End Try
        Directory.CreateDirectory(Unit.DataDir)
        Unit.ReadCatalogue()
        Try
            For Each kv As KeyValuePair(Of String, Integer) In ports
                Listen(kv.Key, kv.Value)
            Next
        Catch ex As SocketException
            Console.Error.WriteLine("cannot listen: " & ex.Message)
            Return 1
        End Try
        Log("device ready, files in " & Unit.DataDir & ", password " & If(Unit.Password = "", "(empty)", "set"))
        Thread.Sleep(Timeout.Infinite)
        Return 0
    End Function

    Friend Sub Log(ByVal text As String)
        Console.WriteLine(DateTime.Now.ToString("HH:mm:ss.fff") & " " & text)
    End Sub

    ''' <summary>Starts a listener and a thread that serves each accepted connection on a thread of its own.</summary>
    Private Sub Listen(ByVal kind As String, ByVal port As Integer)
        Dim l As New TcpListener(Host, port)
        l.Start()
        Log("listening " & kind & " on " & Host.ToString() & ":" & port)
        Dim t As New Thread(
            Sub()
                Do
                    Dim c As New Conn(l.AcceptSocket(), kind)
                    Dim h As New Thread(Sub() Serve(c))
                    h.IsBackground = True
                    h.Start()
                Loop
            End Sub)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Serve(ByVal c As Conn)
        Log(c.Kind & " connected from " & c.Sock.RemoteEndPoint.ToString())
        Try
            Select Case c.Kind
                Case "pc" : Unit.PcLoop(c)
                Case "ars" : Unit.ArsLoop(c)
                Case "voice" : Unit.VoiceLoop(c)
                Case "monitor" : Unit.MonitorLoop(c)
                Case "ftp" : Ftp(c)
            End Select
        Catch ex As Exception
            Log(c.Kind & " error: " & ex.Message)
        End Try
        c.Close()
        Log(c.Kind & " closed")
    End Sub

    ''' <summary>
    ''' Reads one frame: 8 decimal digits giving the whole length, then the rest. Returns it decoded
    ''' (EUC-JP), or Nothing when the peer closed or sent something that is not a frame.
    ''' </summary>
    Friend Function ReadFrame(ByVal c As Conn) As String
        Dim head() As Byte = c.ReadExact(8)
        Dim n As Integer
        If head Is Nothing Then Return Nothing
        If Not Integer.TryParse(Encoding.ASCII.GetString(head), n) OrElse n < 29 OrElse n > 65536 Then
            Log(c.Kind & " not a frame: " & Encoding.ASCII.GetString(head))
            Return Nothing
        End If
        Dim rest() As Byte = c.ReadExact(n - 8)
        If rest Is Nothing Then Return Nothing
        Dim all(n - 1) As Byte
        head.CopyTo(all, 0)
        rest.CopyTo(all, 8)
        Return Euc.GetString(all)
    End Function

    ''' <summary>
    ''' A frame as the device sends it: length, the two 8-character name fields, the id, the text
    ''' (result code and payload) and a closing NUL, the length counting every EUC-JP byte.
    ''' </summary>
    Friend Function MakeFrame(ByVal names As String, ByVal id As String, ByVal text As String) As Byte()
        Dim body As String = names & id & text & vbNullChar
        Return Euc.GetBytes((Euc.GetByteCount(body) + 8).ToString("00000000") & body)
    End Function

    ''' <summary>
    ''' The device's FTP service: the commands Form68.4 sends (USER, PASS, CWD, TYPE, PASV, RETR, STOR,
    ''' DELE, SITE, QUIT), passive and binary, each reply in one write. The root is the store folder.
    ''' </summary>
    Private Sub Ftp(ByVal c As Conn)
        Dim dir As String = Store, user As String = "", authed As Boolean = False
        Dim pasv As TcpListener = Nothing
        Dim reply As Action(Of String) =
            Sub(s As String)
                c.Send(Euc.GetBytes(s & vbCrLf))
                Log("ftp < " & s)
            End Sub
        reply("220 device FTP ready")
        Do
            Dim line As String = c.ReadLine()
            If line Is Nothing Then Exit Do
            Dim sp As Integer = line.IndexOf(" "c)
            Dim cmd As String = If(sp < 0, line, line.Substring(0, sp)).ToUpperInvariant()
            Dim arg As String = If(sp < 0, "", line.Substring(sp + 1).Trim())
            Log("ftp > " & If(cmd = "PASS", "PASS ***", line))
            If Not authed AndAlso cmd <> "USER" AndAlso cmd <> "PASS" AndAlso cmd <> "QUIT" Then
                reply("530 not logged in")
                Continue Do
            End If
            Dim file As String = Path.Combine(dir, Path.GetFileName(arg))
            Select Case cmd
                Case "USER"
                    user = arg
                    reply("331 password required for " & user)
                Case "PASS"
                    ' When no --ftp-password is given, any password is accepted after a non-empty
                    ' USER.
                    authed = user <> "" AndAlso (FtpPassword Is Nothing OrElse arg = FtpPassword)
                    reply(If(authed, "230 logged in", "530 login incorrect"))
                Case "CWD"
                    ' Only a single folder directly under the store can be entered: any path is
                    ' cut to its last name and joined to the store, not to the current folder. A
                    ' standard FTP server instead resolves relative and multi-level paths.
                    Dim d As String = Path.Combine(Store, Path.GetFileName(arg.TrimEnd("/"c)))
                    If arg = "/" Then d = Store
                    If Directory.Exists(d) Then
                        dir = d
                        reply("250 directory changed")
                    Else
                        reply("550 no such directory")
                    End If
                Case "TYPE"
                    ' Every transfer stays binary whatever TYPE asks for: the type is only echoed
                    ' back, unlike an FTP server following the FTP standard, where TYPE A converts
                    ' line endings on the data connection.
                    reply("200 type set to " & arg)
                Case "PASV"
                    If pasv IsNot Nothing Then pasv.Stop()
                    pasv = New TcpListener(Host, 0)
                    pasv.Start()
                    Dim p As Integer = CType(pasv.LocalEndpoint, IPEndPoint).Port
                    reply("227 Entering Passive Mode (" & Host.ToString().Replace("."c, ","c) & "," & (p \ 256) & "," & (p Mod 256) & ")")
                Case "RETR", "STOR"
                    If pasv Is Nothing Then
                        reply("425 use PASV first")
                        Continue Do
                    End If
                    Dim data As Socket = Nothing
                    If pasv.Server.Poll(10000000, SelectMode.SelectRead) Then data = pasv.AcceptSocket()
                    pasv.Stop()
                    pasv = Nothing
                    If data Is Nothing Then
                        reply("425 no data connection")
                    ElseIf cmd = "RETR" AndAlso Not IO.File.Exists(file) Then
                        reply("550 " & arg & ": no such file")
                    ElseIf cmd = "RETR" Then
                        Dim bytes() As Byte = IO.File.ReadAllBytes(file)
                        reply("150 opening binary connection for " & arg & " (" & bytes.Length & " bytes)")
                        data.Send(bytes)
                        reply2(data, reply, "226 transfer complete")
                        data = Nothing
                    Else
                        reply("150 ready to receive " & arg)
                        Dim ms As New MemoryStream(), buf(8191) As Byte, n As Integer
                        Do
                            n = data.Receive(buf)
                            ms.Write(buf, 0, n)
                        Loop While n > 0
                        IO.File.WriteAllBytes(file, ms.ToArray())
                        Log("stored " & file & " (" & ms.Length & " bytes)")
                        reply2(data, reply, "226 transfer complete")
                        data = Nothing
                    End If
                    If data IsNot Nothing Then data.Close()
                Case "DELE"
                    If IO.File.Exists(file) Then
                        IO.File.Delete(file)
                        reply("250 deleted " & arg)
                    Else
                        reply("550 " & arg & ": no such file")
                    End If
                Case "SITE"
                    ' SITE always gets 200, and its argument is ignored.
                    reply("200 " & arg & " done")
                Case "QUIT"
                    reply("221 goodbye")
                    Exit Do
                Case Else
                    reply("502 " & cmd & " not implemented")
            End Select
        Loop
        If pasv IsNot Nothing Then pasv.Stop()
    End Sub

    ''' <summary>Closes a data connection (the end of the file for the program) and then gives the final reply.</summary>
    Private Sub reply2(ByVal data As Socket, ByVal reply As Action(Of String), ByVal text As String)
        Try
            data.Shutdown(SocketShutdown.Both)
        Catch ex As SocketException
        End Try
        data.Close()
        reply(text)
    End Sub

End Module

''' <summary>One accepted connection: whole-buffer sends under a lock, exact reads, CRLF lines.</summary>
Friend Class Conn
    Public ReadOnly Sock As Socket
    Public ReadOnly Kind As String
    Private ReadOnly SendLock As New Object

    Public Sub New(ByVal s As Socket, ByVal k As String)
        Sock = s
        Kind = k
    End Sub

    Public Function Send(ByVal b() As Byte) As Boolean
        SyncLock SendLock
            Try
                Sock.Send(b)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End SyncLock
    End Function

    Public Function ReadExact(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte, got As Integer, r As Integer
        While got < n
            Try
                r = Sock.Receive(b, got, n - got, SocketFlags.None)
            Catch ex As Exception
                Return Nothing
            End Try
            If r = 0 Then Return Nothing
            got += r
        End While
        Return b
    End Function

    Public Function ReadLine() As String
        Dim ms As New MemoryStream(), b() As Byte
        Do
            b = ReadExact(1)
            If b Is Nothing Then Return Nothing
            If b(0) = 10 Then Exit Do
            If b(0) <> 13 Then ms.WriteByte(b(0))
        Loop
        Return Euc.GetString(ms.ToArray())
    End Function

    Public Sub Close()
        Try
            Sock.Shutdown(SocketShutdown.Both)
        Catch ex As Exception
        End Try
        Sock.Close()
    End Sub
End Class
