' Manages the form's network links: four TCP sockets to a single configured host, carrying PC,
' ARS, voice and timer traffic, plus an FTP control connection used for file transfer.
' log_in_initial reads ports and the IP address through lan_settei_ld, then opens the four sockets
' in order, reporting the outcome in lan_result. Outgoing packets start with an 8-digit decimal
' length, two 8-character name fields and a packet ID, and end with a NUL; Receive and tm_Receive
' peek that length and read exactly that many bytes. The FTP path is FTPConnectStart, then
' FileDownload or FileUpload, then FTPConnectEnd, all over the shared CSocket. Text is converted
' with the code page 51932 encoding throughout, so lengths are counted in bytes, not characters.
Partial Public Class Form68
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends a header-only packet for the given ID on the ARS socket (NStream2), stores the 0 or
    ''' 255 result of arsSend in lan_result2, and then resets lan_timer2 to 60.
    ''' </summary>
    Sub lan_ars_sousin_cmd(ByVal paket_id_ As String)
        Dim lan_paket_id As String
        Dim lan_packet As String

        lan_paket_id = paket_id_

        ' Neither listed ID has a branch body, so every ID, including these two, goes on to the
        ' same send.
        Select Case lan_paket_id
            Case "20405"
            Case "20500"
        End Select

        ' For a five-character ID such as "20405" this gives "00000030ars-800 ars-pc  20405" plus
        ' a NUL: 30 characters, which matches the length field.
        lan_packet = MakePacket_arsSend(paket_id_)
        lan_result2 = arsSend(lan_packet)

        ' lan_timer2 is set whether or not the send succeeded.
        lan_timer2 = 60

    End Sub
    ''' <summary>
    ''' Lan接続初期処理関数
    ''' </summary>
    ''' <remarks></remarks>
    Sub log_in_initial()

        Dim lan_ip_form As System.Net.IPAddress

        Dim lan_ipedp1 As System.Net.IPEndPoint
        Dim lan_ipedp2 As System.Net.IPEndPoint
        Dim lan_ipedp3 As System.Net.IPEndPoint
        Dim lan_ipedp4 As System.Net.IPEndPoint

        ' Fills lan_ip_address and the four port fields. Each of them must be set before any
        ' endpoint below is built.
        lan_settei_ld()
        ' An empty address skips all socket work and leaves lan_result at 255.
        If lan_ip_address <> "" Then
            lan_ars_log = 0
            lan_timer2 = 60

            Try
                lan_ip_form = System.Net.IPAddress.Parse(lan_ip_address)
            Catch ex As Exception
                ' A parse failure sets code 3, the same code as a failed voice-socket connect, so
                ' callers cannot tell the two apart by lan_result alone.
                lan_result = 3
                Exit Sub
            End Try

            ' lan_result is set to 0 before any connect, so it stays 0 only when all four connects
            ' succeed.
            lan_result = 0

            ' The sockets map to ports as follows: NStream1 uses the PC port, NStream2 the ARS
            ' port, NStream3 the voice port and NStream4 the timer port. Send, arsSend, onseiSend
            ' and tm_Send rely on this mapping.
            NStream1 = New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Stream, Net.Sockets.ProtocolType.Tcp)
            lan_ipedp1 = New System.Net.IPEndPoint(lan_ip_form, lan_pc_port)

            NStream2 = New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Stream, Net.Sockets.ProtocolType.Tcp)
            lan_ipedp2 = New System.Net.IPEndPoint(lan_ip_form, lan_ars_port)

            NStream3 = New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Stream, Net.Sockets.ProtocolType.Tcp)
            lan_ipedp3 = New System.Net.IPEndPoint(lan_ip_form, lan_oto_port)

            NStream4 = New Net.Sockets.Socket(Net.Sockets.AddressFamily.InterNetwork, Net.Sockets.SocketType.Stream, Net.Sockets.ProtocolType.Tcp)
            lan_ipedp4 = New System.Net.IPEndPoint(lan_ip_form, lan_timer_port)

            ' Send and receive timeouts are in milliseconds here, so a blocked Send or Receive on
            ' any of these sockets throws after 3 seconds.
            With NStream1
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.ReceiveTimeout, 3000)
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.SendTimeout, 3000)
            End With
            With NStream2
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.ReceiveTimeout, 3000)
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.SendTimeout, 3000)
            End With
            With NStream3
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.ReceiveTimeout, 3000)
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.SendTimeout, 3000)
            End With
            With NStream4
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.ReceiveTimeout, 3000)
                .SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.SendTimeout, 3000)
            End With
            ' The connects run in a fixed order, and the failing socket's position becomes
            ' lan_result (1 to 4); the catch blocks close other sockets before leaving.
            Try
                NStream1.Connect(lan_ipedp1)
            Catch ex As Exception
                NStream2.Close()
                NStream3.Close()
                NStream4.Close()
                lan_result = 1
                Exit Sub
            End Try
            Try
                NStream2.Connect(lan_ipedp2)
            Catch ex As Exception
                NStream1.Close()
                lan_result = 2
                Exit Sub
            End Try
            Try
                NStream3.Connect(lan_ipedp3)
            Catch ex As Exception
                NStream1.Close()
                NStream2.Close()
                lan_result = 3
                Exit Sub
            End Try
            Try
                NStream4.Connect(lan_ipedp4)
            Catch ex As Exception
                NStream1.Close()
                NStream2.Close()
                NStream3.Close()
                lan_result = 4
                Exit Sub
            End Try
            NStream1.SetSocketOption(System.Net.Sockets.SocketOptionLevel.Socket, System.Net.Sockets.SocketOptionName.SendTimeout, 3000)
        Else
            lan_result = 255
        End If
    End Sub
    ''' <summary>
    ''' Tears down all four sockets, but only when NStream1, NStream2 and NStream3 all report
    ''' Connected; otherwise nothing is shut down or closed.
    ''' </summary>
    Sub lan_close_shori()
        If NStream1.Connected = True AndAlso NStream2.Connected = True AndAlso NStream3.Connected = True Then

            NStream1.Shutdown(Net.Sockets.SocketShutdown.Both)
            NStream2.Shutdown(Net.Sockets.SocketShutdown.Both)
            NStream3.Shutdown(Net.Sockets.SocketShutdown.Both)
            NStream4.Shutdown(Net.Sockets.SocketShutdown.Both)

            NStream1.Close()
            NStream2.Close()
            NStream3.Close()
            NStream4.Close()

        End If
    End Sub
    ''' <summary>
    ''' Sends an FTP command (if one is given) over CSocket and collects reply text until a final
    ''' reply line arrives or the peer closes.
    ''' </summary>
    Friend Function ssSendReceive_Command(ByRef Command As String) As String
        If Command <> "" Then
            ' FTP commands end with CRLF; an empty Command sends nothing and only reads, for
            ' example to pick up the server greeting.
            Dim bytSend As Byte() = System.Text.Encoding.GetEncoding(51932).GetBytes(Command & vbCrLf)
            CSocket.Send(bytSend)
        End If
        Dim strResult As String
        ' The declared upper bound is 256, so the buffer holds 257 bytes.
        Dim bytResult(256) As Byte
        While True
            bytResult.Initialize()
            Dim lngReadLen As Int32 = CSocket.Receive(bytResult)
            If lngReadLen = 0 Then Exit While
            strResult = strResult & System.Text.Encoding.GetEncoding(51932).GetString(bytResult, 0, lngReadLen)
            ' The end-of-reply test is made only when no further bytes are already waiting, so a
            ' reply split across reads keeps accumulating.
            If CSocket.Available = 0 Then
                Dim strSplit() As String = Split(strResult, vbCrLf)
                ' A reply ending in CRLF splits with an empty last element, so the element before
                ' it is the last full line. For example, "220-Hi" CRLF "220 Ready" CRLF gives
                ' three elements, and "220 Ready" has a space at index 3, which marks the final
                ' line of a multi-line FTP reply.
                If UBound(strSplit) >= 1 AndAlso strSplit(UBound(strSplit) - 1).Length >= 4 AndAlso strSplit(UBound(strSplit) - 1).Substring(3, 1) = " " Then
                    Exit While
                End If
            End If
        End While
        Return strResult
    End Function

    ''' <summary>
    ''' Sends QUIT and closes the FTP control socket; it does nothing when CSocket was never created
    ''' or is no longer connected.
    ''' </summary>
    Friend Sub FTPConnectEnd()
        If IsNothing(CSocket) = False Then
            If CSocket.Connected Then
                Dim strResult As String
                strResult = SendReceive_Command("QUIT")
                CSocket.Shutdown(Net.Sockets.SocketShutdown.Both)
                CSocket.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the FTP control connection to port 21 on the address that lan_settei_ld loaded, logs
    ''' in, and changes into the arsftp directory.
    ''' </summary>
    Friend Sub FTPConnectStart()
        CSocket = New Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
        Dim lan_ip_form = System.Net.IPAddress.Parse(lan_ip_address)
        Dim lan_ipedp1 As New System.Net.IPEndPoint(lan_ip_form, 21)

        ' A 1-second receive timeout is what ends Command_outou_kekka's read loop when a reply is
        ' shorter than expected or already complete.
        CSocket.SetSocketOption(Net.Sockets.SocketOptionLevel.Socket, Net.Sockets.SocketOptionName.ReceiveTimeout, 1000)

        Try
            CSocket.Connect(lan_ipedp1)
        Catch ex As Exception
            ' OK is the only button, so after a failed connect this branch always sets lan_result
            ' to 1 and returns before any FTP command.
            Dim rslt As DialogResult = MessageBox.Show("ＬＡＮ接続できませんでした。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Error)
            If rslt = DialogResult.OK Then
                lan_result = 1
                Exit Sub
            End If
        End Try

        Dim strResult As String
        ' An empty command only reads, which consumes the server's greeting before USER is sent.
        strResult = SendReceive_Command("")
        strResult = SendReceive_Command("USER ars01")
        strResult = SendReceive_Command("PASS YOUR_FTP_PASSWORD")
        ' Available is converted to Boolean, so any nonzero byte count triggers one more read to
        ' drain extra login reply text.
        If CSocket.Available Then
            strResult = SendReceive_Command("")
        End If
        strResult = SendReceive_Command("CWD arsftp")

    End Sub

    ''' <summary>
    ''' Downloads FileName from the FTP server in binary passive mode into the folder SaveToFull,
    ''' keeping only the file-name part of FileName.
    ''' </summary>
    Friend Sub FileDownload(ByRef FileName As String, ByRef SaveToFull As String)

        Dim Socket2 As Net.Sockets.Socket = New Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)

        Dim IpAddress As String
        Dim Port As Integer
        Dim regex As New System.Text.RegularExpressions.Regex("(?<ip1>\d+)\,(?<ip2>\d+)\,(?<ip3>\d+)\,(?<ip4>\d+)\,(?<port1>\d+)\,(?<port2>\d+)")

        Dim strResult As String
        strResult = SendReceive_Command("TYPE I")

        ' FTP replies whose first digit is 4 or 5 are errors; Val of a non-numeric start gives 0,
        ' which counts as success.
        If Val(Strings.Left(strResult, 1)) > 3 Then
            lan_result = 255
            Exit Sub
        End If

        strResult = SendReceive_Command("PASV")
        Try
            ' The PASV reply holds six comma-separated numbers: four address parts and two port
            ' bytes.
            IpAddress = regex.Match(strResult).Result("${ip1}.${ip2}.${ip3}.${ip4}")
            ' The port is the high byte times 256 plus the low byte; for example, 195,80 gives
            ' 195*256+80 = 50000.
            Port = CInt(regex.Match(strResult).Result("${port1}")) * 256 + CInt(regex.Match(strResult).Result("${port2}"))
        Catch ex As Exception
            lan_result = 255
            Exit Sub
        End Try

        Dim ip = System.Net.IPAddress.Parse(IpAddress)
        Dim ipedp As New System.Net.IPEndPoint(ip, Port)

        Dim fs As System.IO.FileStream = Nothing
        Try
            ' The data connection is opened before RETR is issued, as passive-mode FTP requires.
            Socket2.Connect(ipedp)

            strResult = SendReceive_Command("RETR " & FileName)
            ' On a 550 reply, Exit Sub still runs the Finally block, so Socket2 is shut down and
            ' closed.
            If Strings.Left(strResult, 3) = "550" Then '対象ファイルが無ければキャンセル
                lan_result = 1
                Exit Sub
            End If

            ' FileMode.Create overwrites an existing local file of the same name.
            fs = New System.IO.FileStream(SaveToFull & "\" & System.IO.Path.GetFileName(FileName), System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim data(512) As Byte
            Dim rec As Integer
            ' Reads repeat until Receive returns 0, which is when the server closes the data
            ' connection at the end of the file; the final zero-length Write adds nothing.
            Do
                '前回の内容を消去する
                Array.Clear(data, 0, data.Length)
                'ソケットを閉じる直前に呼び出している場合や非同期的にキャンセルしている場合
                'ResetExceptionが発生する
                rec = Socket2.Receive(data, data.Length, Net.Sockets.SocketFlags.None)
                '受信したデータの書き込み
                fs.Write(data, 0, rec)
            Loop While rec > 0
            fs.Flush()
            fs.Close()

            ' Reads the transfer-complete reply, waiting up to the receive timeout for it to arrive.
            If CSocket.Available > 0 OrElse CSocket.Poll(CSocket.ReceiveTimeout * 1000, Net.Sockets.SelectMode.SelectRead) Then
                strResult = SendReceive_Command("")
            End If

        Catch ex As Exception
            ' Only the error paths set lan_result here (1 or 255); a successful download leaves it
            ' unchanged.
            If fs IsNot Nothing Then fs.Close()
            lan_result = 255
            Exit Sub
        Finally
            Socket2.Shutdown(Net.Sockets.SocketShutdown.Both)
            Socket2.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Uploads a local file in binary passive mode under its bare file name, first deleting any
    ''' server copy and afterwards setting its mode with SITE CHMOD 660.
    ''' </summary>
    Friend Sub FileUpload(ByRef FileNameFull As String)
        Dim strResult As String
        ' The DELE reply is discarded, so a missing server file does not stop the upload.
        SendReceive_Command("DELE " & System.IO.Path.GetFileName(FileNameFull))

        Dim Socket2 As Net.Sockets.Socket = New Net.Sockets.Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)

        Dim regex As New System.Text.RegularExpressions.Regex("(?<ip1>\d+)\,(?<ip2>\d+)\,(?<ip3>\d+)\,(?<ip4>\d+)\,(?<port1>\d+)\,(?<port2>\d+)")

        strResult = SendReceive_Command("TYPE I")
        ' This check uses the same first-digit rule as in FileDownload: 4 and 5 mean failure and
        ' set lan_result to 255.
        If Val(Strings.Left(strResult, 1)) > 3 Then
            lan_result = 255
            Exit Sub
        End If

        strResult = SendReceive_Command("PASV")
        Dim IpAddress As String
        Dim Port As Integer
        Try
            IpAddress = regex.Match(strResult).Result("${ip1}.${ip2}.${ip3}.${ip4}")
            Port = CInt(regex.Match(strResult).Result("${port1}")) * 256 + CInt(regex.Match(strResult).Result("${port2}"))
        Catch ex As Exception
            lan_result = 255
            Exit Sub
        End Try

        Dim fs As System.IO.FileStream

        ' The local file is opened before the data connection, and the Finally block below closes
        ' it.
        fs = New System.IO.FileStream(FileNameFull, IO.FileMode.Open, System.IO.FileAccess.Read)

        Dim ip = System.Net.IPAddress.Parse(IpAddress)
        Dim ipedp As New System.Net.IPEndPoint(ip, Port)

        Try
            Socket2.Connect(ipedp)

            ' The STOR reply is read before any data is sent, so the server has accepted the
            ' transfer by the time the loop starts.
            SendReceive_Command("STOR " & System.IO.Path.GetFileName(FileNameFull))
            Dim Data(512) As Byte
            ' Only the byte count returned by each Read is sent, so the final partial chunk is not
            ' padded.
            Dim size As Integer = fs.Read(Data, 0, Data.Length)
            While size > 0
                Socket2.Send(Data, size, Net.Sockets.SocketFlags.None)
                size = fs.Read(Data, 0, Data.Length)
            End While

            ' The wait is in seconds, taken from g_pcsoft_ini.file_upload_delay_time_bye and
            ' multiplied by 1000 for Sleep.
            System.Threading.Thread.Sleep(g_pcsoft_ini.file_upload_delay_time_bye * 1000)
        Catch ex As Exception
            lan_result = 255
            Exit Sub
        Finally
            fs.Flush()
            fs.Close()

            ' Closing the data socket marks the end of the file for the server, which then sends
            ' its transfer-complete reply on CSocket.
            Socket2.Shutdown(Net.Sockets.SocketShutdown.Both)
            Socket2.Close()
            ' Poll takes microseconds, so ReceiveTimeout (milliseconds) is multiplied by 1000 and
            ' the wait equals the socket's receive timeout.
            If CSocket.Available > 0 OrElse CSocket.Poll(CSocket.ReceiveTimeout * 1000, Net.Sockets.SelectMode.SelectRead) Then
                strResult = SendReceive_Command("")
            End If
            ' The Finally block also runs after an exception, so SITE CHMOD is sent even when the
            ' upload failed.
            strResult = SendReceive_Command("SITE CHMOD 660 " & System.IO.Path.GetFileName(FileNameFull))
        End Try

    End Sub

    ''' <summary>
    ''' Sends a command with CRLF, then returns whatever reply text Command_outou_kekka gathers.
    ''' </summary>
    Private Function SendReceive_Command(ByRef CommandData As String) As String

        If CommandData <> "" Then
            Dim bytSend As Byte() = System.Text.Encoding.GetEncoding(51932).GetBytes(CommandData + vbCrLf)
            CSocket.Send(bytSend)
        End If

        Dim outou_kekka As String
        ' outou_kekka starts as Nothing, which VB string concatenation treats as empty.
        outou_kekka = Command_outou_kekka(outou_kekka)

        Return outou_kekka

    End Function

    ''' <summary>
    ''' Appends reply bytes read from CSocket to outou_kekka and returns the combined text.
    ''' </summary>
    Private Function Command_outou_kekka(ByRef outou_kekka As String) As String

        Dim size As Integer
        ' With an upper bound of 512 the buffer holds 513 bytes; a read that returns fewer than
        ' 513 ends the loop.
        Dim data(512) As Byte
        ' The loop also ends when Receive throws a SocketException, which happens when the
        ' 1-second receive timeout set in FTPConnectStart expires.
        Do
            '前回の内容を消去する
            Array.Clear(data, 0, data.Length)
            'ソケットを閉じる直前に呼び出している場合や非同期的にキャンセルしている場合
            'ResetExceptionが発生する
            Try
                size = CSocket.Receive(data, data.Length, Net.Sockets.SocketFlags.None)
            Catch ex As Net.Sockets.SocketException
                ' No reply within the receive timeout: what has come so far is the reply.
                Exit Do
            End Try
            outou_kekka = outou_kekka + System.Text.Encoding.GetEncoding(51932).GetString(data, 0, size)
        Loop While size >= data.Length

        Return outou_kekka
    End Function
    ''' <summary>
    ''' Loads the LAN settings from the first row of a table in an Access database in the
    ''' application folder, using the connection and adapter on f48.
    ''' </summary>
    Sub lan_settei_ld()

        ' The data source is the .mdb file in Application.StartupPath, whatever the current
        ' directory is.
        f48.OleDbConnection1.ConnectionString = "Provider = Microsoft.Jet.OLEDB.4.0;Data Source = " + Application.StartupPath + "\ＰＣ用設定.mdb"

        ' Fill appends rows, so the Clear call at the end of this method is what keeps Rows(0) the
        ' current settings on the next call.
        f48.ＬＡＮ設定Adapter1.Fill(f48.LAN_DataSet, "ＬＡＮ設定")

        Dim lan_port As Integer

        lan_port = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＡＲＳ用ポート番号")
        ' A stored port of 0 means unset; the ports fall back to 55001 for ARS, 55000 for PC,
        ' 55002 for voice and 55003 for timer.
        If lan_port <> 0 Then
            lan_ars_port = lan_port
        Else
            lan_ars_port = 55001
        End If
        lan_port = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＰＣ用ポート番号")
        If lan_port <> 0 Then
            lan_pc_port = lan_port
        Else
            lan_pc_port = 55000
        End If
        lan_port = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("音声用ポート番号")
        If lan_port <> 0 Then
            lan_oto_port = lan_port
        Else
            lan_oto_port = 55002
        End If
        lan_port = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("タイマ用ポート番号")
        If lan_port <> 0 Then
            lan_timer_port = lan_port
        Else
            lan_timer_port = 55003
        End If

        ' Appending "" forces a String value; an empty result makes log_in_initial skip connecting
        ' and set lan_result to 255.
        lan_ip_address = f48.LAN_DataSet.Tables("ＬＡＮ設定").Rows(0).Item("ＩＰアドレス") & ""

        f48.LAN_DataSet.Clear()
        f48.OleDbConnection1.Close()

    End Sub

    ''' <summary>
    ''' Sends on one of the first three sockets by index and returns 0 on success or 255 when Send
    ''' throws.
    ''' </summary>
    Public Function Send(ByRef str As String, ByVal strm_no As Integer) As Integer

        Dim id As Integer

        ' Only indexes 0 and 1 encode str into the shared bytSend; index 2 ignores str and sends
        ' whatever bytSend already holds, as onseiSend does.
        If strm_no < 2 Then

            Dim data As String = str '送信するデータ
            '文字列をByte型配列に変換
            bytSend = System.Text.Encoding.GetEncoding(51932).GetBytes(data)

        End If
        Try
            ' Any index other than 0, 1 or 2 sends nothing and still returns 0.
            If strm_no = 0 Then
                NStream1.Send(bytSend)
            ElseIf strm_no = 1 Then
                NStream2.Send(bytSend)
            ElseIf strm_no = 2 Then
                NStream3.Send(bytSend)
            End If
        Catch ex As Exception
            id = 255
            Return id

        End Try
        id = 0
        Send = id
    End Function
    ''' <summary>
    ''' Sends the shared bytSend buffer on the voice socket, so the caller must fill bytSend first;
    ''' returns 0 or 255.
    ''' </summary>
    Public Function onseiSend() As Integer

        Dim id As Integer

        Try

            NStream3.Send(bytSend)

        Catch ex As Exception
            id = 255
            Return id

        End Try
        id = 0
        onseiSend = id

    End Function
    ''' <summary>
    ''' Encodes str and sends it on the ARS socket, returning 0 on success or 255 on any send
    ''' exception.
    ''' </summary>
    Public Function arsSend(ByRef str As String) As Integer

        Dim id As Integer
        Dim data As String = str '送信するデータ
        '文字列をByte型配列に変換
        ' A buffer of its own: bytSend may hold a voice chunk still waiting to go out (voice send mode).
        Dim bytSend As Byte() = System.Text.Encoding.GetEncoding(51932).GetBytes(data)
        Try
            NStream2.Send(bytSend)
        Catch ex As Exception
            id = 255
            Return id
        End Try

        id = 0
        arsSend = id
    End Function
    ''' <summary>
    ''' Encodes str into the shared tbytSend and sends it on the timer socket; the result is 0 or
    ''' 255.
    ''' </summary>
    Public Function tm_Send(ByRef str As String) As Integer

        Dim id As Integer
        Dim data As String = str '送信データ
        'tbytSendにデータセット
        tbytSend = System.Text.Encoding.GetEncoding(51932).GetBytes(data)
        Try
            NStream4.Send(tbytSend)
        Catch ex As Exception
            id = 255
            Return id
        End Try

        id = 0
        tm_Send = id
    End Function
    ''' <summary>
    ''' Builds a full outgoing packet: the header followed by the eleven Lan_Sousin_Packet fields,
    ''' ending with a NUL.
    ''' </summary>
    Private Function MakePacket_Send(ByVal packet_id As String) As String
        '送信するパケットを作成、返す

        Dim Length As Long
        Dim ix As Byte

        ' 29 is the 8-digit length field plus two 8-character name fields plus a five-character
        ' packet ID.
        Length = 29

        ' Byte counts in the packet encoding, not character counts, because double-byte characters
        ' take two bytes each.
        For ix = 0 To 10
            Length = Length + System.Text.Encoding.GetEncoding(51932).GetByteCount(Lan_Sousin_Packet(ix).ToString)
        Next ix

        Dim packet_header As New System.Text.StringBuilder()
        With packet_header
            ' The extra 1 counts the trailing NUL; for example, fields totalling 10 bytes give
            ' 29+10+1 = 40, written as "00000040".
            .Append(Format(Length + 1, "00000000"))
            .Append("ars-800 ")
            .Append("ars-pc  ")
            .Append(packet_id)
        End With

        Dim packet_data As New System.Text.StringBuilder()
        With packet_data
            .Append(Lan_Sousin_Packet(0))
            .Append(Lan_Sousin_Packet(1))
            .Append(Lan_Sousin_Packet(2))
            .Append(Lan_Sousin_Packet(3))
            .Append(Lan_Sousin_Packet(4))
            .Append(Lan_Sousin_Packet(5))
            .Append(Lan_Sousin_Packet(6))
            .Append(Lan_Sousin_Packet(7))
            .Append(Lan_Sousin_Packet(8))
            .Append(Lan_Sousin_Packet(9))
            .Append(Lan_Sousin_Packet(10))
        End With

        With New System.Text.StringBuilder()
            .Append(packet_header)
            .Append(packet_data)
            Return .ToString & vbNullChar
        End With

    End Function
    ''' <summary>
    ''' Builds a header-only packet with the length field fixed at 30, which is exact for a
    ''' five-character packet ID.
    ''' </summary>
    Private Function MakePacket_arsSend(ByVal packet_id As String) As String
        '送信するパケットを作成、返す

        Dim Length As Long

        ' With no body the length is 29 for the header plus 1 for the NUL, so the field reads
        ' "00000030".
        Length = 29

        Dim packet_header As New System.Text.StringBuilder()
        With packet_header
            .Append(Format(Length + 1, "00000000"))
            .Append("ars-800 ")
            .Append("ars-pc  ")
            .Append(packet_id)
        End With

        With New System.Text.StringBuilder()
            .Append(packet_header)
            .Append("")
            Return .ToString & vbNullChar
        End With

    End Function
    ''' <summary>
    ''' Builds the same header-only 30-byte packet for use on the timer link.
    ''' </summary>
    Private Function tmMakePacket_Send(ByVal packet_id As String) As String
        '送信するパケットを作成、返す

        Dim Length As Long

        Length = 29

        Dim packet_header As New System.Text.StringBuilder()
        With packet_header
            .Append(Format(Length + 1, "00000000"))
            .Append("ars-800 ")
            .Append("ars-pc  ")
            .Append(packet_id)
        End With

        With New System.Text.StringBuilder()
            .Append(packet_header)
            Return .ToString & vbNullChar
        End With

    End Function
    ''' <summary>
    ''' Builds the same header-only 30-byte packet for use on the voice link.
    ''' </summary>
    Private Function onsei_MakePacket_Send(ByVal packet_id As String) As String
        '送信するパケットを作成、返す

        Dim Length As Long

        Length = 29

        Dim packet_header As New System.Text.StringBuilder()
        With packet_header
            .Append(Format(Length + 1, "00000000"))
            .Append("ars-800 ")
            .Append("ars-pc  ")
            .Append(packet_id)
        End With

        With New System.Text.StringBuilder()
            .Append(packet_header)
            Return .ToString & vbNullChar
        End With

    End Function
    ''' <summary>
    ''' Reads one length-prefixed packet from NStream1 (index 0) or NStream2 (index 1) into bytread
    ''' and returns it as text, header included; any other index returns "".
    ''' </summary>
    Private Function Receive(ByVal strm_no As Integer) As String
        '受信...本文を返す、内部利用
        Dim size As Integer
        Dim sl As String
        Dim BytResult() As Byte
        ' The buffer is 8192 bytes, which is the largest packet length accepted below.
        bytread = New Byte(8191) {}
        BytResult = New Byte(7) {}
        Receive = ""

        If strm_no = 0 Then
            ' Peek leaves the 8 length bytes in the socket, so the reads below receive the whole
            ' packet, length field included.
            NStream1.Receive(BytResult, 8, Net.Sockets.SocketFlags.Peek)
        ElseIf strm_no = 1 Then
            NStream2.Receive(BytResult, 8, Net.Sockets.SocketFlags.Peek)
        Else
            Exit Function
        End If
        sl = System.Text.Encoding.GetEncoding(51932).GetString(BytResult, 0, 8)

        Dim packet_len As Integer
        ' Lengths that are not numeric, negative or larger than 8192 are rejected with a message
        ' and return "".
        If Not Integer.TryParse(sl, packet_len) OrElse packet_len < 0 OrElse packet_len > bytread.Length Then
            MessageBox.Show("データの受信に失敗しました。", "エラー通知")
            Return ""
        End If

        Dim rec As Integer
        ' Each Receive asks only for the bytes still missing, so no read runs past the packet into
        ' the next one; a length of 0 returns "" after one empty read.
        Do

            Try
                If strm_no = 0 Then
                    rec = NStream1.Receive(bytread, size, packet_len - size, Net.Sockets.SocketFlags.None)
                ElseIf strm_no = 1 Then
                    rec = NStream2.Receive(bytread, size, packet_len - size, Net.Sockets.SocketFlags.None)
                End If
            Catch ioEx As IO.IOException
                MessageBox.Show("サーバへの接続数が最大です。切断します。")
                Return ""
            Catch ex As Exception
                MessageBox.Show("データの受信に失敗しました。", "エラー通知")
                Return ""
            End Try
            size = size + rec
            ' A zero-byte read before the full length arrives means the peer closed, so the
            ' partial data is dropped.
            If rec = 0 AndAlso size < packet_len Then
                MessageBox.Show("データの受信に失敗しました。", "エラー通知")
                Return ""
            End If
            Receive = System.Text.Encoding.GetEncoding(51932).GetString(bytread, 0, size)

        Loop Until size >= packet_len

        ' LF line ends in the packet become CRLF in the returned text.
        Receive = Replace(Receive, Chr(10), vbCrLf)

    End Function
    ''' <summary>
    ''' Reads voice data from NStream3, leaves the raw bytes in bytBuff2 with their count in
    ''' msg_count_dt, and returns the same bytes decoded as text.
    ''' </summary>
    Private Function onsei_Receive() As String

        Dim size As Integer
        Dim BytResult() As Byte
        bytread = New Byte(8191) {}
        BytResult = New Byte(7) {}
        onsei_Receive = ""

        ' When lan_onsei_sel is not 3, data is read in whole-buffer chunks until a read comes back
        ' shorter than 8192 bytes.
        If lan_onsei_sel <> 3 Then
            Dim total As New System.IO.MemoryStream()

            ' Each chunk goes into a MemoryStream so that data longer than one buffer survives;
            ' bytread is then replaced by the combined bytes.
            Do
                Try
                    size = NStream3.Receive(bytread)
                Catch ioEx As IO.IOException
                    MessageBox.Show(ioEx.Message)
                    message_end_rq = 1
                    Return ""
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    message_end_rq = 1
                    Return ""

                End Try
                onsei_Receive = onsei_Receive + System.Text.Encoding.GetEncoding(51932).GetString(bytread, 0, size)
                total.Write(bytread, 0, size)
            Loop While size >= bytread.Length
            bytread = total.ToArray()
            size = bytread.Length
        Else
            ' When lan_onsei_sel is 3, exactly one 4096-byte block is collected, or less if the
            ' peer closes first.
            Dim rec As Integer

            Do
                Try
                    ' Each read asks for up to 4096 bytes at the current offset, which stays
                    ' within the 8192-byte buffer because size stays below 4096 between reads.
                    rec = NStream3.Receive(bytread, size, 4096, Net.Sockets.SocketFlags.None)
                    size = size + rec
                Catch ioEx As IO.IOException
                    MessageBox.Show(ioEx.Message)
                    message_end_rq = 1
                    Return ""
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    message_end_rq = 1
                    Return ""
                End Try
                onsei_Receive = System.Text.Encoding.GetEncoding(51932).GetString(bytread, 0, size)
                If rec = 0 Then Exit Do
            Loop While size < 4096 '4096は1024の整数倍でないとNG

        End If

        ' An upper bound of size-1 gives exactly size elements; a size of 0 gives an empty array.
        ReDim bytBuff2(size - 1)
        Array.Copy(bytread, 0, bytBuff2, 0, size)

        ' On any receive error the method returns early with message_end_rq set to 1, so bytBuff2
        ' and msg_count_dt keep their previous values.
        msg_count_dt = size

    End Function
    ''' <summary>
    ''' Works like Receive but on the timer socket with its own tbytread buffer, and returns "" on
    ''' every failure without showing a message.
    ''' </summary>
    Private Function tm_Receive() As String
        '受信...本文を返す、内部利用
        Dim size As Integer
        Dim sl As String
        Dim BytResult() As Byte
        tbytread = New Byte(8191) {}
        BytResult = New Byte(7) {}
        tm_Receive = ""

        ' The 8 length bytes are peeked, not consumed, so the loop below reads the whole packet,
        ' header included.
        NStream4.Receive(BytResult, 8, Net.Sockets.SocketFlags.Peek)
        sl = System.Text.Encoding.GetEncoding(51932).GetString(BytResult, 0, 8)

        Dim packet_len As Integer
        If Not Integer.TryParse(sl, packet_len) OrElse packet_len < 0 OrElse packet_len > tbytread.Length Then
            Return ""
        End If

        Dim rec As Integer
        ' Reads continue until packet_len bytes have arrived; a zero-byte read before that returns
        ' "".
        Do
            Try


                rec = NStream4.Receive(tbytread, size, packet_len - size, Net.Sockets.SocketFlags.None)

            Catch ioEx As IO.IOException
                Return ""
            Catch ex As Exception
                Return ""
            End Try
            size = size + rec
            If rec = 0 AndAlso size < packet_len Then
                Return ""
            End If
            tm_Receive = System.Text.Encoding.GetEncoding(51932).GetString(tbytread, 0, size)

        Loop Until size >= packet_len

        tm_Receive = Replace(tm_Receive, Chr(10), vbCrLf)

    End Function

    ''' <summary>
    ''' Returns True when all four sockets report readable within 1 ms each, or when any poll
    ''' throws; a closed peer makes a socket readable.
    ''' </summary>
    Function LanClosed() As Boolean
        ' The early exit returns the default False while lan_log is 0 or menu_dsp_clr is nonzero,
        ' without polling.
        Dim bConnected As Boolean = False
        '2011.6.1シャットダウン後の１度のみ判定まま
        If lan_log = 0 Or menu_dsp_clr <> 0 Then Exit Function
        Try
            ' Poll time is in microseconds, so 1000 is 1 ms per socket, and the nested tests stop
            ' at the first socket that is not readable.
            If NStream1.Poll(1000, Net.Sockets.SelectMode.SelectRead) Then
                If NStream2.Poll(1000, Net.Sockets.SelectMode.SelectRead) Then
                    If NStream3.Poll(1000, Net.Sockets.SelectMode.SelectRead) Then
                        If NStream4.Poll(1000, Net.Sockets.SelectMode.SelectRead) Then
                            bConnected = True

                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' A poll exception, such as on a socket that is already closed, counts as closed.
            bConnected = True
        End Try
        LanClosed = bConnected
    End Function

    ''' <summary>
    ''' Shuts down and closes all four LAN sockets without checking their state, then ends the FTP
    ''' session.
    ''' </summary>
    Sub lan_shuuryou_shori()


        NStream1.Shutdown(Net.Sockets.SocketShutdown.Both)
        NStream2.Shutdown(Net.Sockets.SocketShutdown.Both)
        NStream3.Shutdown(Net.Sockets.SocketShutdown.Both)
        NStream4.Shutdown(Net.Sockets.SocketShutdown.Both)
        NStream1.Close()
        NStream2.Close()
        NStream3.Close()
        NStream4.Close()
        ' FTPConnectEnd checks CSocket itself, so it is safe to call here even when no FTP session
        ' was started.
        FTPConnectEnd()
    End Sub

End Class
