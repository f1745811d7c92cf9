' The device itself, behind the stand-in's sockets (see Program.vb): what the program's requests
' change and read back -- the logged-in PC, the device state, the key session, the clock, the
' message catalogue, the line states, timer and notifications -- and the messages the device sends
' by itself on the ARS channel. Archives the program stored over FTP are read with jlha (Debian's
' jlha-utils, as stubs/native does) where the device needs their contents.
Module Unit

    Friend Password As String = ""
    Friend Lines As String = "111000000"
    Friend Capacity As Integer = 1500
    Friend StepMs As Integer = 500
    Friend WaitMs As Integer = 3000

    Private ReadOnly Gate As New Object
    Private Names As String = Space(16)
    Private PcSession As Conn
    Private ArsConn As Conn
    Private VoiceConn As Conn
    Private State As Integer = 1
    Private KeyMenu As Integer
    Private Transfer As String = ""
    Private ClockOffset As Long
    Private TimerSet As Boolean
    Private TimerNo As Integer
    Private TimerRunning As Boolean
    Private ReadOnly MsgName(93) As String
    Private ReadOnly MsgSec(93) As Integer
    Private ReadOnly LineState(36) As Integer, LineSerial(36) As Integer, LineGroup(36) As Integer
    Private ReadOnly LineOne(36) As Integer, LineCount(36) As Integer, LineKind(36) As Integer
    Private Pending As Notice, Current As Notice, Last As Notice
    Private AddWidth As Integer
    Private MonLine As Integer
    Private MonRunning As Boolean
    Private ReadOnly MonAck As New AutoResetEvent(False)
    Private ResultCount As Integer
    ' A message being recorded from the PC (20421 .. 20423): its channel and the mu-law bytes so far.
    Private ReadOnly RecLock As New Object
    Private RecCh As Integer, RecAcked As Integer, RecLast As DateTime
    Private ReadOnly Rec As New MemoryStream()
    Private ReadOnly Unpacked As New Dictionary(Of String, DateTime)

    Private Class Notice
        Public Mode As Integer, Limit As Integer, Width As Integer
        Public ReadOnly Numbers As New List(Of Integer)
        Public ReadOnly Targets As New List(Of Person)
        Public Phase As Integer = 5
        Public StartT As Long, EndT As Long, FinishT As Long
        Public Done As Integer, Answered As Integer, Stopped As Integer, Unreached As Integer
        Public StopAfterCall As Boolean, StopNow As Boolean
        Public Tel As Boolean, Mail As Boolean, Pager As Boolean
        Public ReadOnly Rows As New List(Of String)
    End Class

    ''' <summary>A contact as the line of kojin_a.txt gives it (Form68.6 lan_tsuchisaki_exp).</summary>
    Private Class Person
        Public No As Integer, F() As String, Group As Integer, One As Integer
    End Class

    Friend ReadOnly Property DataDir As String
        Get
            Return Path.Combine(Store, "arsftp")
        End Get
    End Property

    Private Function DataFile(ByVal name As String) As String
        Return Path.Combine(DataDir, name)
    End Function

    ' ---------------------------------------------------------------- channels

    ''' <summary>PC channel: each request gets the reply the engine reads (id, 4-digit result, payload).</summary>
    Friend Sub PcLoop(ByVal c As Conn)
        Do
            Dim f As String = ReadFrame(c)
            If f Is Nothing Then Exit Do
            Dim id As String = Mid(f, 25, 5)
            Dim body As String = If(f.Length > 29, f.Substring(29), "").TrimEnd(ChrW(0))
            Dim reply As String, shown As String = If(id = "10102", "(password)", Brief(body))
            SyncLock Gate
                ' The device answers with the request's two name fields swapped.
                Names = Mid(f, 17, 8).PadRight(8) & Mid(f, 9, 8).PadRight(8)
                reply = Command(c, id, body)
            End SyncLock
            If reply Is Nothing Then
                Log("pc  > " & id & " " & shown & If(IsKnown(id), "", "  (not handled, no reply)"))
            Else
                Log("pc  > " & id & " " & shown & "  < " & Brief(reply))
                c.Send(MakeFrame(Names, id, reply))
            End If
        Loop
        SyncLock Gate
            If PcSession Is c Then Logout("PC channel closed")
        End SyncLock
    End Sub

    ''' <summary>ARS channel: 10101 (device ready) on connect, then the PC's acknowledgements.</summary>
    Friend Sub ArsLoop(ByVal c As Conn)
        SyncLock Gate
            ArsConn = c
            c.Send(MakeFrame(Names, "10101", "0000"))
            Log("ars < 10101 0000")
        End SyncLock
        Do
            Dim f As String = ReadFrame(c)
            If f Is Nothing Then Exit Do
            Log("ars > " & Mid(f, 25, 5) & " (ack)")
        Loop
        SyncLock Gate
            If ArsConn Is c Then ArsConn = Nothing
        End SyncLock
    End Sub

    ''' <summary>
    ''' Voice channel: the device sends the line monitor's sound and its messages (20422) here. What
    ''' the PC sends while it records a message (20421) is kept, each 4096 bytes acknowledged with
    ''' 20405 on the ARS channel; anything else is read and dropped.
    ''' </summary>
    Friend Sub VoiceLoop(ByVal c As Conn)
        SyncLock Gate
            VoiceConn = c
        End SyncLock
        Dim buf(4095) As Byte, n As Integer
        Do
            Try
                n = c.Sock.Receive(buf)
            Catch ex As SocketException
                n = 0
            End Try
            If n > 0 Then
                SyncLock RecLock
                    If RecCh <> 0 Then
                        Rec.Write(buf, 0, n)
                        RecLast = DateTime.UtcNow
                        While Rec.Length - RecAcked >= 4096
                            RecAcked += 4096
                            Push("20405", "")
                        End While
                    Else
                        Log("voice > " & n & " bytes")
                    End If
                End SyncLock
            End If
        Loop While n > 0
        SyncLock Gate
            If VoiceConn Is c Then VoiceConn = Nothing
        End SyncLock
    End Sub

    ''' <summary>Monitor (timer) channel: the connection test's 88888 is echoed with result 0.</summary>
    Friend Sub MonitorLoop(ByVal c As Conn)
        Do
            Dim f As String = ReadFrame(c)
            If f Is Nothing Then Exit Do
            Dim id As String = Mid(f, 25, 5)
            If id = "88888" Then
                c.Send(MakeFrame(Mid(f, 17, 8) & Mid(f, 9, 8), id, "0000"))
                Log("mon > 88888  < 0000")
            Else
                Log("mon > " & id & " (not handled)")
            End If
        Loop
    End Sub

    Private Function Brief(ByVal s As String) As String
        s = s.TrimEnd()
        Return If(s.Length > 60, s.Substring(0, 60) & "...(" & s.Length & ")", s)
    End Function

    ''' <summary>Sends a message on the ARS channel of the logged-in PC (payload from character 30).</summary>
    Private Sub Push(ByVal id As String, ByVal payload As String)
        If PcSession Is Nothing OrElse ArsConn Is Nothing Then Return
        ArsConn.Send(MakeFrame(Names, id, payload))
        Log("ars < " & id & " " & Brief(payload))
    End Sub

    ' ---------------------------------------------------------------- requests

    Private Function IsKnown(ByVal id As String) As Boolean
        Return id = "20405" OrElse id = "30703"
    End Function

    ''' <summary>
    ''' Handles one request under the lock and returns the reply text (result code + payload), or
    ''' Nothing where the program awaits no reply (20405, 30703) or the request is not handled.
    ''' </summary>
    Private Function Command(ByVal c As Conn, ByVal id As String, ByVal body As String) As String
        If id = "10102" Then Return Login(c, body)
        ' Every other request needs the login of this PC channel.
        If PcSession IsNot c Then Return "1103"
        Select Case id
            Case "10103"
                Logout("logout")
                Return "0000"
            Case "10201"
                Return "0000" & State.ToString("00") & "00"
            Case "10202"
                Return "0000" & Catalogue()
            Case "10203"
                Return "0000" & Lines
            Case "10204"
                Return "0000" & DeviceSeconds().ToString("0000000000")
            Case "10205"
                ClockOffset = CLng(Val(body)) - LocalSeconds()
                Return "0000"
            Case "10401"
                ' A notification needs the initial settings the PC stores on the device.
                If Val(body) = 1 AndAlso Not File.Exists(DataFile("shoki_a.lzh")) Then Return "1401"
                KeyMenu = Math.Max(1, CInt(Val(body)))
                Refresh()
                Return "0000"
            Case "10403"
                KeyMenu = 0
                Refresh()
                Return "0000"
            Case "20101", "20201", "20301", "20411", "50100", "50200"
                ' An import with nothing stored: 9500 (engine: nothing to fetch), 2101 for results
                ' and history (Form107: no data).
                If Not File.Exists(DataFile(Archive(id))) Then Return If(id.StartsWith("5"), "2101", "9500")
                Transfer = id
                Return "0000"
            Case "20102", "20202", "20302", "20412"
                ' The device takes no new data while it notifies (Form106 then polls 10201 and retries).
                If Current IsNot Nothing Then Return "0002"
                Transfer = id
                Refresh()
                Return "0000"
            Case "20500"
                Dim t As String = Transfer
                Transfer = ""
                If t = "20412" Then LoadCatalogue()
                Refresh()
                Return "0000"
            Case "20404"
                Dim ch As Integer = CInt(Val(body))
                If ch >= 1 AndAlso ch <= 93 Then
                    MsgName(ch) = ""
                    MsgSec(ch) = 0
                    If File.Exists(VoiceFile(ch)) Then File.Delete(VoiceFile(ch))
                End If
                SaveCatalogue()
                Return "0000"
            Case "20421"
                ' Recording a message from the PC: its sound follows on the voice channel, 20423 ends it.
                Dim ch As Integer = CInt(Val(body))
                If ch < 1 OrElse ch > 93 Then Return "2401"
                If Current IsNot Nothing Then Return "0002"
                SyncLock RecLock
                    Rec.SetLength(0)
                    RecAcked = 0
                    RecLast = DateTime.UtcNow
                    RecCh = ch
                End SyncLock
                Return "0000"
            Case "20422"
                ' Sending a recorded message to the PC on the voice channel, then 20423 on the ARS channel.
                Dim ch As Integer = CInt(Val(body))
                If ch < 1 OrElse ch > 93 OrElse Not File.Exists(VoiceFile(ch)) Then Return "2401"
                Dim b() As Byte = File.ReadAllBytes(VoiceFile(ch))
                MonAck.Reset()
                Dim t As New Thread(Sub() PlayRun(b))
                t.IsBackground = True
                t.Start()
                Return "0000"
            Case "20423"
                ' The end of a recording: what came on the voice channel becomes the message.
                Dim ch As Integer
                SyncLock RecLock
                    ch = RecCh
                End SyncLock
                If ch = 0 Then Return "0000"
                ' The sound travels on its own connection: it is taken in until it has stopped coming.
                Dim until As DateTime = DateTime.UtcNow.AddSeconds(2)
                While DateTime.UtcNow < until AndAlso (DateTime.UtcNow - RecLast).TotalMilliseconds < 300
                    Thread.Sleep(50)
                End While
                SyncLock RecLock
                    RecCh = 0
                    Directory.CreateDirectory(Path.GetDirectoryName(VoiceFile(ch)))
                    File.WriteAllBytes(VoiceFile(ch), Rec.ToArray())
                    MsgSec(ch) = CInt(Math.Ceiling(Rec.Length / 8000.0))
                    Log("message " & ch & " recorded, " & Rec.Length & " bytes")
                End SyncLock
                SaveCatalogue()
                Return "0000"
            Case "20406"
                Dim ch As Integer = CInt(Val(Left(body, 2)))
                If ch >= 1 AndAlso ch <= 93 Then MsgName(ch) = Mid(body, 3).Trim()
                SaveCatalogue()
                Return "0000"
            Case "20405"
                MonAck.Set()
                Return Nothing
            Case "30703"
                Return Nothing
            Case "30101", "30201", "30301", "30511", "30512", "30513"
                If Current IsNot Nothing Then Return "0002"
                Pending = New Notice With {.Limit = CInt(Val(Left(body, 5)))}
                Select Case id
                    Case "30101" : Pending.Mode = 13
                    Case "30201" : Pending.Mode = 14
                    Case "30301" : Pending.Mode = 2
                    Case "30511" : Pending.Mode = 15
                    Case "30512" : Pending.Mode = 16
                    Case "30513" : Pending.Mode = 17
                End Select
                Pending.Width = If(id = "30101" OrElse id = "30511", 2, 4)
                Return "0000"
            Case "30102", "30202", "30302", "30521", "30522", "30523"
                Return NoticeNumber(id, CInt(Val(body)))
            Case "30503"
                Return "0000"
            Case "30601", "30603"
                If Current Is Nothing Then Return If(id = "30601", "3103", "3607")
                AddWidth = If(id = "30601", 2, 4)
                Return "0000"
            Case "30602", "30604"
                Dim n As Integer = CInt(Val(body))
                If Current Is Nothing Then Return "0000"
                If n <> 0 Then
                    If AddWidth = Current.Width Then Current.Numbers.Add(n)
                    Resolve(Current, New List(Of Integer) From {n}, AddWidth)
                Else
                    ' The end of the list: the device reports what the notification now holds,
                    ' 40501 (one-touch: count, 2-digit numbers) or 40502 (groups: count, 4-digit numbers).
                    Dim w As Integer = Current.Width, s As New StringBuilder()
                    For Each k As Integer In Current.Numbers
                        s.Append((k Mod If(w = 2, 100, 10000)).ToString(New String("0"c, w)))
                    Next
                    Push(If(w = 2, "40501", "40502"), Current.Numbers.Count.ToString(New String("0"c, w)) & s.ToString())
                End If
                Return "0000"
            Case "30701", "30702"
                If Current IsNot Nothing Then
                    If id = "30702" Then
                        Current.StopNow = True
                        Current.Phase = 17
                    Else
                        Current.StopAfterCall = True
                        If Current.Phase = 5 Then Current.Phase = 16
                    End If
                    Refresh()
                End If
                Return "0000"
            Case "30704"
                Return "0000"
            Case "30401"
                TimerSet = True
                TimerNo = CInt(Val(body))
                Refresh()
                If Not TimerRunning Then
                    TimerRunning = True
                    Dim t As New Thread(AddressOf TimerRun)
                    t.IsBackground = True
                    t.Start()
                End If
                Return "0000"
            Case "30402"
                TimerSet = False
                TimerNo = 0
                Refresh()
                Return "0000"
            Case "40100"
                Return "0000" & NoticeContent()
            Case "40401"
                Dim ln As Integer = CInt(Val(body))
                If Not EquippedLines().Contains(ln) Then Return "4401"
                MonLine = ln
                MonAck.Reset()
                If Not MonRunning Then
                    MonRunning = True
                    Dim t As New Thread(AddressOf MonitorRun)
                    t.IsBackground = True
                    t.Start()
                End If
                Return "0000"
            Case "40402"
                MonLine = 0
                Return "0000"
            Case "40503"
                Dim p As Notice = If(Current, Last)
                Dim s As New StringBuilder()
                If p IsNot Nothing AndAlso p.Width = 2 Then
                    For Each n As Integer In p.Numbers
                        If s.Length < 198 Then s.Append((n Mod 100).ToString("00"))
                    Next
                End If
                Return "0000" & (s.Length \ 2).ToString("00") & s.ToString()
            Case "40505"
                Return "0000" & TimerNo.ToString("00")
        End Select
        Return Nothing
    End Function

    Private Function Archive(ByVal id As String) As String
        Select Case id
            Case "20101", "20102" : Return "shoki_a.lzh"
            Case "20201", "20202" : Return "tuuch_a.lzh"
            Case "20301", "20302" : Return "mailpb_a.lzh"
            Case "20411", "20412" : Return "ongen_a.lzh"
            Case "50100" : Return "kekka_a.lzh"
            Case Else : Return "rireki_a.lzh"
        End Select
    End Function

    ''' <summary>
    ''' 10102: password (20 wide), "A", "01". Wrong password 1101; another PC logged in 1102. On
    ''' success the device sends its state and the state of each of its lines.
    ''' </summary>
    Private Function Login(ByVal c As Conn, ByVal body As String) As String
        Dim pw As String = If(body.Length > 20, body.Substring(0, body.Length - 3), body).Trim(" "c, ChrW(0))
        If PcSession IsNot Nothing AndAlso PcSession IsNot c Then Return "1102"
        If pw <> Password Then Return "1101"
        PcSession = c
        Log("PC logged in")
        Push("10301", State.ToString("00") & "00")
        For Each ln As Integer In EquippedLines()
            PushLine(ln)
        Next
        Return "0000"
    End Function

    Private Sub Logout(ByVal why As String)
        PcSession = Nothing
        KeyMenu = 0
        MonLine = 0
        Transfer = ""
        Log("PC logged out (" & why & ")")
        Refresh()
    End Sub

    ''' <summary>The state follows what runs on the device; a change is sent as 10301.</summary>
    Private Sub Refresh()
        Dim n As Integer = 1
        If Current IsNot Nothing Then
            n = Current.Phase
        ElseIf Transfer <> "" AndAlso Transfer.EndsWith("2") AndAlso Transfer.StartsWith("2") Then
            n = 11
        ElseIf TimerSet Then
            n = 7
        ElseIf KeyMenu <> 0 Then
            n = 10
        End If
        If n = State Then Return
        State = n
        Push("10301", State.ToString("00") & "00")
    End Sub

    Private Function LocalSeconds() As Long
        Return CLng(Math.Floor((DateTime.Now - New DateTime(1970, 1, 1)).TotalSeconds))
    End Function

    Private Function DeviceSeconds() As Long
        Return LocalSeconds() + ClockOffset
    End Function

    ''' <summary>Text padded with spaces (or cut) to n bytes of code page 932, as the engine measures names.</summary>
    Private Function PadBytes(ByVal s As String, ByVal n As Integer) As String
        Dim r As String = ""
        For Each ch As Char In If(s, "")
            If Sjis.GetByteCount(r & ch) > n Then Exit For
            r &= ch
        Next
        Return r & Space(n - Sjis.GetByteCount(r))
    End Function

    ''' <summary>Exactly n characters, for the fixed character positions of a message.</summary>
    Private Function Fix(ByVal s As String, ByVal n As Integer) As String
        Return Left(If(s, "") & Space(n), n)
    End Function

    ' ---------------------------------------------------------------- messages (10202, ongen_a)

    ''' <summary>10202: 93 records of seconds (4) and name (18 bytes), then the recording time left.</summary>
    Private Function Catalogue() As String
        Dim s As New StringBuilder(), used As Integer
        For i As Integer = 1 To 93
            s.Append(Math.Min(MsgSec(i), 9999).ToString("0000")).Append(PadBytes(MsgName(i), 18))
            used += MsgSec(i)
        Next
        Return s.Append(Math.Max(0, Math.Min(9999, Capacity - used)).ToString("0000")).ToString()
    End Function

    ''' <summary>The message names and lengths the device keeps across restarts ("no,name,seconds" lines).</summary>
    Private Function CatalogueFile() As String
        Return Path.Combine(Store, "voice", "catalogue.txt")
    End Function

    Private Sub SaveCatalogue()
        Dim lines(92) As String
        For i As Integer = 1 To 93
            lines(i - 1) = i & "," & MsgName(i) & "," & MsgSec(i)
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(CatalogueFile()))
        File.WriteAllLines(CatalogueFile(), lines, New UTF8Encoding(False))
    End Sub

    ''' <summary>At start: the kept catalogue, or the one of the stored ongen_a.lzh.</summary>
    Friend Sub ReadCatalogue()
        If Not File.Exists(CatalogueFile()) Then
            LoadCatalogue()
            Return
        End If
        For Each l As String In File.ReadAllLines(CatalogueFile(), Encoding.UTF8)
            Dim f() As String = l.Split(","c), no As Integer = CInt(Val(f(0)))
            If f.Length >= 3 AndAlso no >= 1 AndAlso no <= 93 Then
                MsgName(no) = f(1)
                MsgSec(no) = CInt(Val(f(2)))
            End If
        Next
    End Sub

    ''' <summary>Takes names and lengths from ongen_a.txt ("no,name,seconds") in the stored ongen_a.lzh.</summary>
    Friend Sub LoadCatalogue()
        Dim rows As List(Of String()) = ArchiveText("ongen_a.lzh", "ongen_a", "ongen_a.txt")
        If rows Is Nothing Then Return
        For Each f As String() In rows
            Dim no As Integer = CInt(Val(f(0)))
            If f.Length >= 3 AndAlso no >= 1 AndAlso no <= 93 Then
                MsgName(no) = f(1)
                MsgSec(no) = CInt(Val(f(2)))
            End If
        Next
        ' The sound of each message: the data chunk of ongenNNN.wav (mu-law WAVE).
        For Each w As String In Directory.GetFiles(Path.Combine(Store, "work", "ongen_a"), "ongen*.wav")
            Dim no As Integer = CInt(Val(Mid(Path.GetFileName(w), 6, 3)))
            Dim b() As Byte = File.ReadAllBytes(w), p As Integer = 12
            While no >= 1 AndAlso no <= 93 AndAlso p + 8 <= b.Length
                Dim n As Integer = Math.Min(BitConverter.ToInt32(b, p + 4), b.Length - p - 8)
                If Encoding.ASCII.GetString(b, p, 4) = "data" Then
                    Dim d(n - 1) As Byte
                    Array.Copy(b, p + 8, d, 0, n)
                    Directory.CreateDirectory(Path.GetDirectoryName(VoiceFile(no)))
                    File.WriteAllBytes(VoiceFile(no), d)
                    Exit While
                End If
                p += 8 + n + (n And 1)
            End While
        Next
        SaveCatalogue()
        Log("message catalogue read from ongen_a.lzh")
    End Sub

    ''' <summary>
    ''' The data lines of a text file inside a stored archive (without its first and last line, the
    ''' file's header and end line), split at commas; Nothing when the archive or file is missing.
    ''' </summary>
    Private Function ArchiveText(ByVal lzh As String, ByVal folder As String, ByVal file As String, Optional ByRef headEnd() As String = Nothing) As List(Of String())
        Dim dir As String = Path.Combine(Store, "work", folder)
        If Not IO.File.Exists(DataFile(lzh)) Then Return Nothing
        ' Unpacked again only when the archive changed since.
        Dim stamp As DateTime = IO.File.GetLastWriteTimeUtc(DataFile(lzh))
        If Not Unpacked.ContainsKey(lzh) OrElse Unpacked(lzh) <> stamp Then
            If Directory.Exists(dir) Then Directory.Delete(dir, True)
            Directory.CreateDirectory(dir)
            If Not Jlha("xfw=""" & Path.Combine(Store, "work") & """ """ & DataFile(lzh) & """", Store) Then Return Nothing
            Unpacked(lzh) = stamp
        End If
        Dim txt As String = Path.Combine(dir, file)
        If Not IO.File.Exists(txt) Then Return Nothing
        Dim text As New List(Of String)(Decode(IO.File.ReadAllBytes(txt)).TrimStart(ChrW(&HFEFF)).Replace(vbCr, "").Split(ChrW(10)))
        While text.Count > 0 AndAlso text(text.Count - 1) = ""
            text.RemoveAt(text.Count - 1)
        End While
        Dim rows As New List(Of String())
        For i As Integer = 1 To text.Count - 2
            rows.Add(text(i).Split(","c))
        Next
        If text.Count >= 2 Then headEnd = {text(0), text(text.Count - 1)}
        Return rows
    End Function

    ''' <summary>Runs jlha (LZH archiver) in a folder; False when it cannot be run.</summary>
    Private Function Jlha(ByVal args As String, ByVal dir As String) As Boolean
        Dim psi As New ProcessStartInfo("jlha", args)
        psi.WorkingDirectory = dir
        psi.UseShellExecute = False
        psi.RedirectStandardOutput = True
        psi.RedirectStandardError = True
        psi.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        Try
            Using p As Process = Process.Start(psi)
                p.StandardOutput.ReadToEnd()
                p.StandardError.ReadToEnd()
                p.WaitForExit()
            End Using
            Return True
        Catch ex As Exception
            Log("cannot run jlha: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The program writes its text files in the system code page: UTF-8 under Mono, else Shift-JIS.</summary>
    Private Function Decode(ByVal b() As Byte) As String
        Try
            Return New UTF8Encoding(False, True).GetString(b)
        Catch ex As DecoderFallbackException
            Return Sjis.GetString(b)
        End Try
    End Function

    ' ---------------------------------------------------------------- lines and line monitor

    ''' <summary>Lines 1-36: 4 per segment, 3 segments per unit, 3 units, as the 10203 flags give them.</summary>
    Private Function EquippedLines() As List(Of Integer)
        Dim r As New List(Of Integer)
        For k As Integer = 0 To 8
            If Lines(k) = "1"c Then
                For j As Integer = 1 To 4
                    r.Add(k * 4 + j)
                Next
            End If
        Next
        Return r
    End Function

    ''' <summary>
    ''' 40300: line, kind (phone 1-3 of the person), state (1 idle, 3 calling, 4 notifying, as
    ''' Form131 names them), person (its record number), group, one-touch, count.
    ''' </summary>
    Private Sub PushLine(ByVal ln As Integer)
        Push("40300", ln.ToString("00") & LineKind(ln) & Math.Max(1, LineState(ln)) &
             (LineSerial(ln) Mod 100000).ToString("00000") & (LineGroup(ln) Mod 10000).ToString("0000") &
             (LineOne(ln) Mod 100).ToString("00") & (LineCount(ln) Mod 100).ToString("00"))
    End Sub

    ''' <summary>
    ''' Line monitor: 8 kHz mu-law in 4096-byte pieces on the voice channel, one each 512 ms after
    ''' the PC's 20405 for the one before: a 400 Hz ring-back while the line calls, a 1 kHz tone
    ''' while it notifies, silence while it is idle.
    ''' </summary>
    Private Sub MonitorRun()
        Dim sample As Long, nextAt As DateTime = DateTime.UtcNow
        Do
            Dim ln As Integer, st As Integer, vc As Conn
            SyncLock Gate
                ln = MonLine
                vc = VoiceConn
                If ln = 0 OrElse PcSession Is Nothing OrElse vc Is Nothing Then
                    MonRunning = False
                    Exit Do
                End If
                st = LineState(ln)
            End SyncLock
            Dim wait As TimeSpan = nextAt - DateTime.UtcNow
            If wait > TimeSpan.Zero Then
                Thread.Sleep(wait)
                Continue Do
            End If
            Dim b(4095) As Byte
            For i As Integer = 0 To 4095
                Dim t As Double = sample / 8000.0
                Dim v As Double = 0
                If st = 3 AndAlso (sample Mod 24000) < 8000 Then v = Math.Sin(2 * Math.PI * 400 * t)
                If st = 4 Then v = Math.Sin(2 * Math.PI * 1000 * t)
                b(i) = ULaw(CInt(v * 8000))
                sample += 1
            Next
            vc.Send(b)
            nextAt = DateTime.UtcNow.AddMilliseconds(512)
            MonAck.WaitOne(2000)
        Loop
        Log("line monitor stopped")
    End Sub

    ''' <summary>Where the sound of message ch (mu-law, 8 kHz) is kept.</summary>
    Private Function VoiceFile(ByVal ch As Integer) As String
        Return Path.Combine(Store, "voice", ch.ToString("000") & ".ul")
    End Function

    ''' <summary>
    ''' 20422: the message in 4096-byte pieces on the voice channel, each after the PC's 20405 for
    ''' the one before, then 20423 (end of the stream) on the ARS channel.
    ''' </summary>
    Private Sub PlayRun(ByVal b() As Byte)
        Dim vc As Conn
        SyncLock Gate
            vc = VoiceConn
        End SyncLock
        If vc Is Nothing Then Return
        For i As Integer = 0 To b.Length - 1 Step 4096
            Dim piece(Math.Min(4096, b.Length - i) - 1) As Byte
            Array.Copy(b, i, piece, 0, piece.Length)
            If Not vc.Send(piece) OrElse Not MonAck.WaitOne(3000) Then Exit For
        Next
        SyncLock Gate
            Push("20423", "")
        End SyncLock
        Log("message sent, " & b.Length & " bytes")
    End Sub

    ''' <summary>G.711 mu-law of a 16-bit sample.</summary>
    Private Function ULaw(ByVal x As Integer) As Byte
        Dim sign As Integer = If(x < 0, &H80, 0)
        x = Math.Min(Math.Abs(x), 32635) + &H84
        Dim e As Integer = 7
        While e > 0 AndAlso (x And (&H80 << e)) = 0
            e -= 1
        End While
        Return CByte((Not (sign Or (e << 4) Or ((x >> (e + 3)) And &HF))) And &HFF)
    End Function

    ' ---------------------------------------------------------------- notifications

    ''' <summary>
    ''' 30102/30202/30302/3052x: the numbers of the notification set just before; "00"/"0000" ends
    ''' the list and starts it. With nothing to notify the reply is the "not set" code of the kind
    ''' (3103 one-touch, 3203 group, 3607 per-information).
    ''' </summary>
    Private Function NoticeNumber(ByVal id As String, ByVal n As Integer) As String
        Dim notSet As String = If(id = "30102" OrElse id = "30521", "3103", If(id = "30202" OrElse id = "30522", "3203", "3607"))
        If Pending Is Nothing Then Return notSet
        If n <> 0 Then
            Pending.Numbers.Add(n)
            Return "0000"
        End If
        Dim p As Notice = Pending
        Pending = Nothing
        Resolve(p, p.Numbers, p.Width)
        If p.Targets.Count = 0 Then Return notSet
        Begin(p)
        Return "0000"
    End Function

    Private Sub Begin(ByVal p As Notice)
        p.StartT = DeviceSeconds()
        Current = p
        ' The notification takes over the PC's key session (the program sends no 10403 after a start).
        KeyMenu = 0
        Refresh()
        Dim t As New Thread(Sub() RunNotice(p))
        t.IsBackground = True
        t.Start()
    End Sub

    ''' <summary>
    ''' While a timer is set (30401), its line of timer_a.txt (Form54.12: number, name, count, 7 day flags from
    ''' Sunday, start hour and minute, end hour and minute, limit, persons, then count one-touch numbers) starts a
    ''' timer notification (mode 3) of those one-touch entries on each day flagged, at the start minute of the
    ''' device clock; afterwards the device waits for the timer again.
    ''' </summary>
    Private Sub TimerRun()
        Dim fired As Long = -1
        Do
            Thread.Sleep(500)
            SyncLock Gate
                If Not TimerSet Then
                    TimerRunning = False
                    Exit Do
                End If
                Dim rows As List(Of String()) = ArchiveText("tuuch_a.lzh", "tuuch_a", "timer_a.txt")
                Dim now As DateTime = New DateTime(1970, 1, 1).AddSeconds(DeviceSeconds())
                Dim minute As Long = DeviceSeconds() \ 60
                If rows Is Nothing OrElse TimerNo < 1 OrElse TimerNo > rows.Count OrElse Current IsNot Nothing OrElse minute = fired Then Continue Do
                Dim f() As String = rows(TimerNo - 1)
                If f.Length < 16 OrElse f(10) = "" OrElse Val(f(3 + now.DayOfWeek)) <> 1 OrElse
                   Val(f(10)) * 60 + Val(f(11)) <> now.Hour * 60 + now.Minute Then Continue Do
                fired = minute
                Dim p As New Notice With {.Mode = 3, .Width = 2, .Limit = CInt(Val(f(14)))}
                For k As Integer = 16 To Math.Min(f.Length - 1, 15 + CInt(Val(f(2))))
                    p.Numbers.Add(CInt(Val(f(k))))
                Next
                Resolve(p, p.Numbers, 2)
                If p.Targets.Count > 0 Then Begin(p)
            End SyncLock
        Loop
    End Sub

    ''' <summary>
    ''' Adds the persons of one-touch entries (width 2) or groups (width 4) from the stored contacts
    ''' (tuuch_a.lzh: touch_a, kogrp_a, kojin_a), each person once.
    ''' </summary>
    Private Sub Resolve(ByVal p As Notice, ByVal numbers As List(Of Integer), ByVal width As Integer)
        Dim kojin As List(Of String()) = ArchiveText("tuuch_a.lzh", "tuuch_a", "kojin_a.txt")
        Dim kogrp As List(Of String()) = ArchiveText("tuuch_a.lzh", "tuuch_a", "kogrp_a.txt")
        Dim touch As List(Of String()) = ArchiveText("tuuch_a.lzh", "tuuch_a", "touch_a.txt")
        If kojin Is Nothing OrElse kogrp Is Nothing OrElse touch Is Nothing Then Return
        For Each n As Integer In numbers
            Dim groups As New List(Of Integer)
            If width = 2 Then
                ' touch_a (Form68.6): number, name, count, 11 settings, then count group numbers.
                If n >= 1 AndAlso n <= touch.Count AndAlso touch(n - 1).Length > 2 Then
                    Dim f() As String = touch(n - 1)
                    For k As Integer = 14 To Math.Min(f.Length - 1, 13 + CInt(Val(f(2))))
                        groups.Add(CInt(Val(f(k))))
                    Next
                End If
            Else
                groups.Add(n)
            End If
            For Each g As Integer In groups
                ' kogrp_a: sequence, group, person number (its line in kojin_a), settings.
                For Each m As String() In kogrp
                    Dim no As Integer = If(m.Length > 2, CInt(Val(m(2))), 0)
                    If no >= 1 AndAlso CInt(Val(m(1))) = g AndAlso no <= kojin.Count AndAlso
                       Not p.Targets.Exists(Function(x) x.No = no) AndAlso kojin(no - 1).Length >= 25 Then
                        Dim who As New Person With {.No = no, .F = kojin(no - 1), .Group = g, .One = If(width = 2, n, 0)}
                        p.Targets.Add(who)
                        If Phone(who) >= 0 Then p.Tel = True
                        If Mails(who).Count > 0 Then p.Mail = True
                        If who.F(18) <> "" AndAlso Val(who.F(19)) <> 0 Then p.Pager = True
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>The first phone (0-2) whose number is set and in use, or -1.</summary>
    Private Function Phone(ByVal who As Person) As Integer
        For k As Integer = 0 To 2
            If who.F(6 + k) <> "" AndAlso Val(who.F(9 + k)) <> 0 Then Return k
        Next
        Return -1
    End Function

    ''' <summary>The mail addresses chosen (1 first, 2 second, 3 both), as 0/1.</summary>
    Private Function Mails(ByVal who As Person) As List(Of Integer)
        Dim r As New List(Of Integer), sel As Integer = CInt(Val(who.F(17)))
        If who.F(15) <> "" AndAlso (sel = 1 OrElse sel = 3) Then r.Add(0)
        If who.F(16) <> "" AndAlso (sel = 2 OrElse sel = 3) Then r.Add(1)
        Return r
    End Function

    ''' <summary>
    ''' Runs a notification: each person in turn on the next line (calling, talking, result 40201,
    ''' idle, totals 40202), then the incoming-call wait (state 6), then the end report 30703.
    ''' 30701 ends it after the current call, 30702 at once.
    ''' </summary>
    Private Sub RunNotice(ByVal p As Notice)
        Dim lns As List(Of Integer) = EquippedLines()
        Dim i As Integer, li As Integer
        Log("notification started, mode " & p.Mode & ", " & p.Targets.Count & " persons")
        Do
            Dim who As Person
            SyncLock Gate
                If p.StopNow OrElse p.StopAfterCall OrElse i >= p.Targets.Count Then Exit Do
                who = p.Targets(i)
            End SyncLock
            i += 1
            CallPerson(p, who, i, lns(li Mod lns.Count))
            li += 1
        Loop
        SyncLock Gate
            p.EndT = DeviceSeconds()
            If Not p.StopNow AndAlso Not p.StopAfterCall Then p.Phase = 6
            Refresh()
        End SyncLock
        Dim until As DateTime = DateTime.UtcNow.AddMilliseconds(WaitMs)
        While DateTime.UtcNow < until AndAlso Not p.StopNow AndAlso Not p.StopAfterCall
            Thread.Sleep(100)
        End While
        SyncLock Gate
            p.FinishT = DeviceSeconds()
            Last = p
            Current = Nothing
            WriteResults(p)
            Push("30703", "")
            Refresh()
        End SyncLock
        Log("notification ended")
    End Sub

    Private Sub CallPerson(ByVal p As Notice, ByVal who As Person, ByVal serial As Integer, ByVal ln As Integer)
        Dim k As Integer = Phone(who), ml As List(Of Integer) = Mails(who)
        Dim stopped As Boolean = Val(who.F(22)) <> 0
        If Not stopped AndAlso (k >= 0 OrElse ml.Count > 0) Then
            ' A phone call takes the line: calling, then the message (notifying); mail needs none.
            SyncLock Gate
                If k >= 0 Then SetLine(ln, 3, k + 1, who)
            End SyncLock
            Thread.Sleep(StepMs)
            SyncLock Gate
                If Not p.StopNow AndAlso k >= 0 Then SetLine(ln, 4, k + 1, who)
            End SyncLock
            If Not p.StopNow Then Thread.Sleep(StepMs)
        End If
        SyncLock Gate
            Dim t As Long = DeviceSeconds()
            ' One line of kokeN.txt: the 62 columns of the result table (numbers left empty read as 0).
            Dim row(61) As String
            row(0) = CStr(serial) : row(1) = who.F(1) : row(2) = who.F(2) : row(3) = who.F(3)
            row(4) = CStr(CInt(Val(who.F(4)))) : row(5) = who.F(5) : row(24) = "1" : row(25) = "2" : row(26) = "3"
            row(57) = CStr(who.Group) : row(58) = CStr(who.One) : row(60) = who.F(23) : row(61) = who.F(24)
            If stopped Then
                p.Stopped += 1
                row(59) = "1"
                row(56) = "9"
            ElseIf p.StopNow OrElse (k < 0 AndAlso ml.Count = 0) Then
                p.Unreached += 1
                row(56) = "0"
            Else
                p.Answered += 1
                row(55) = CStr(If(k >= 0, k + 1, ml(0) + 5))
                row(56) = "5"
                If k >= 0 Then
                    ' Phone: 40-59 number, 188 result (hex), 190 retries, 192 time, 212 planned time.
                    Push("40201", Fix(who.F(1), 9) & CStr(k + 1) & Fix(who.F(6 + k), 20) & Space(128) & "05" & "00" &
                         t.ToString("0000000000") & Space(10) & Space(4) & (who.Group Mod 10000).ToString("0000") & (who.One Mod 100).ToString("00"))
                    row(6 + k * 6) = who.F(6 + k) : row(7 + k * 6) = "1" : row(8 + k * 6) = "5"
                    row(9 + k * 6) = CStr(t) : row(10 + k * 6) = CStr(CInt(Val(who.F(12 + k))))
                End If
                For Each m As Integer In ml
                    ' Mail: 60-187 address, 188 result, 190 retries, 192 sent, 202 received, 222 text.
                    Push("40201", Fix(who.F(1), 9) & CStr(m + 5) & Space(20) & Fix(who.F(15 + m), 128) & "05" & "00" &
                         t.ToString("0000000000") & Space(10) & Space(4) & (who.Group Mod 10000).ToString("0000") & (who.One Mod 100).ToString("00"))
                    row(37 + m * 9) = who.F(15 + m) : row(40 + m * 9) = "1" : row(41 + m * 9) = "5" : row(42 + m * 9) = CStr(t)
                Next
            End If
            p.Done += 1
            p.Rows.Add(String.Join(",", row))
            If LineState(ln) > 1 Then SetLine(ln, 1, 0, who)
            ' 40202: twenty counts (total, done, answered, not reached, stopped, left, ...) and eight
            ' unconfirmed counts, 5 characters each.
            Dim s As New StringBuilder()
            For Each v As Integer In {p.Targets.Count, p.Done, p.Answered, p.Unreached, p.Stopped, p.Targets.Count - p.Done}
                s.Append(v.ToString("00000"))
            Next
            Push("40202", s.Append(New String("0"c, 70)).Append(Space(40)).ToString())
        End SyncLock
    End Sub

    Private Sub SetLine(ByVal ln As Integer, ByVal st As Integer, ByVal kind As Integer, ByVal who As Person)
        LineState(ln) = st
        LineKind(ln) = kind
        LineSerial(ln) = If(st = 1, 0, who.No)
        LineGroup(ln) = who.Group
        LineOne(ln) = who.One
        If st = 3 Then LineCount(ln) += 1
        PushLine(ln)
    End Sub

    ''' <summary>
    ''' 40100: mode, total, person count, start and end time, channel flags (phone, pager, mail) and
    ''' the four answer names of the stored settings (shoki_a.txt, 共通設定 line), 8 bytes each.
    ''' </summary>
    Private Function NoticeContent() As String
        Dim p As Notice = If(Current, Last)
        Dim s As New StringBuilder()
        If p Is Nothing Then
            s.Append("00" & "00000" & "00000" & "0000000000" & Space(10) & "000")
        Else
            s.Append(p.Mode.ToString("00")).Append(Math.Min(p.Targets.Count, 99999).ToString("00000"))
            s.Append(Math.Min(p.Limit, 99999).ToString("00000")).Append(p.StartT.ToString("0000000000"))
            s.Append(If(p.EndT = 0, Space(10), p.EndT.ToString("0000000000")))
            s.Append(If(p.Tel, "1", "0")).Append(If(p.Pager, "1", "0")).Append(If(p.Mail, "1", "0"))
        End If
        Dim rows As List(Of String()) = ArchiveText("shoki_a.lzh", "shoki_a", "shoki_a.txt")
        Dim f() As String = If(rows IsNot Nothing AndAlso rows.Count > 5, rows(5), New String() {})
        For k As Integer = 0 To 3
            s.Append(PadBytes(If(f.Length > 4 + k * 6, f(4 + k * 6), ""), 8))
        Next
        Return s.ToString()
    End Function

    ''' <summary>
    ''' Keeps the result of a finished notification for 50100: kekka_a.lzh holding kekka_a\index.txt
    ''' (one line per notification: no, start, end, incoming end, mode, person count, total) and
    ''' kekka_a\kokeN.txt (one line per person, the columns of the result table), each with the header
    ''' and end line of the program's own files (those of the stored kojin_a.txt). Numbers 1-21 are reused in turn.
    ''' </summary>
    Private Sub WriteResults(ByVal p As Notice)
        Dim he() As String = Nothing
        ArchiveText("tuuch_a.lzh", "tuuch_a", "kojin_a.txt", he)
        If he Is Nothing Then Return
        Dim dir As String = Path.Combine(Store, "results", "kekka_a")
        Directory.CreateDirectory(dir)
        ' After a restart the numbering goes on from the latest result kept (latest start in index.txt).
        Dim idxFile As String = Path.Combine(dir, "index.txt")
        If ResultCount = 0 AndAlso File.Exists(idxFile) Then
            Dim latest As Long = -1
            For Each l As String In File.ReadAllLines(idxFile)
                Dim f() As String = l.Split(","c)
                If f.Length = 7 AndAlso Val(f(1)) > latest Then
                    latest = CLng(Val(f(1)))
                    ResultCount = CInt(Val(f(0)))
                End If
            Next
        End If
        ResultCount += 1
        Dim no As Integer = (ResultCount - 1) Mod 21 + 1
        Dim head As Func(Of String, String, String) =
            Function(tag As String, name As String)
                Dim h() As String = he(0).Split(","c)
                h(1) = tag.PadRight(12)
                If h.Length > 3 Then h(3) = name
                Return String.Join(",", h)
            End Function
        Dim koke As New List(Of String) From {head("DATA_KOKEKKA", "koke" & no & ".txt")}
        koke.AddRange(p.Rows)
        koke.Add(he(1).Replace("kojin_a.txt", "koke" & no & ".txt"))
        File.WriteAllLines(Path.Combine(dir, "koke" & no & ".txt"), koke.ToArray(), New UTF8Encoding(False))
        Dim idx As New SortedDictionary(Of Integer, String)
        If File.Exists(idxFile) Then
            Dim old() As String = File.ReadAllLines(idxFile)
            For i As Integer = 1 To old.Length - 2
                idx(CInt(Val(old(i).Split(","c)(0)))) = old(i)
            Next
        End If
        idx(no) = no & "," & p.StartT & "," & p.EndT & "," & p.FinishT & "," & p.Mode & "," & p.Limit & "," & p.Targets.Count
        Dim index As New List(Of String) From {head("DATA_INDEX", "index.txt")}
        index.AddRange(idx.Values)
        index.Add(he(1).Replace("kojin_a.txt", "index.txt"))
        File.WriteAllLines(idxFile, index.ToArray(), New UTF8Encoding(False))
        Dim tmp As String = Path.Combine(Store, "results", "kekka_a.lzh")
        If File.Exists(tmp) Then File.Delete(tmp)
        If Jlha("a """ & tmp & """ kekka_a", Path.Combine(Store, "results")) AndAlso File.Exists(tmp) Then
            File.Copy(tmp, DataFile("kekka_a.lzh"), True)
            Log("result " & no & " kept in kekka_a.lzh")
        End If
    End Sub

End Module
