Imports System.IO
Imports AxWaveInterfaceLib
Imports WindowsApplication1

''' <summary>
''' There is no Collection attribute, because these tests build the wave controls themselves and do
''' not need the started program.
''' </summary>
Public Class WaveControlTests

    <Fact>
    Public Sub PlaybackOnDoneReachesHandlerWithBufferAndStoppedFlag()
        Dim ctl As New AxWaveOut
        Dim seen As _DWaveOutEvents_OnDoneEvent = Nothing
        Dim sender As Object = Nothing
        AddHandler ctl.OnDone, Sub(s, e)
                                   sender = s
                                   seen = e
                               End Sub
        ' The multicaster is the event sink the control calls. Calling its methods directly raises
        ' ctl's events without any sound hardware.
        Dim sink As WaveInterfaceLib._DWaveOutEvents = New AxWaveOutEventMulticaster(ctl)
        sink.OnDone(3, True)
        Assert.Same(ctl, sender)
        ' bufferIndex is a Short, so the expected value is written as 3S to match the type used by
        ' Assert.Equal.
        Assert.Equal(3S, seen.bufferIndex)
        Assert.True(seen.bStopped)
    End Sub

    <Fact>
    Public Sub BusyFlagChangeFlipsIsBusyBeforeHandlersRun()
        Dim ctl As New AxWaveOut
        Dim busyInHandler As Boolean
        ' The handler reads IsBusy while it runs, so a True result shows the flag was flipped
        ' before handlers were called.
        AddHandler ctl.OnBusyFlagChange, Sub(s, e) busyInHandler = ctl.IsBusy
        Dim sink As New AxWaveOutEventMulticaster(ctl)
        sink.OnBusyFlagChange()
        Assert.True(busyInHandler)
        ' A second change flips IsBusy back to False.
        sink.OnBusyFlagChange()
        Assert.False(ctl.IsBusy)
    End Sub

    <Fact>
    Public Sub RecordingOnDoneCarriesBytesRecorded()
        Dim ctl As New AxWaveIn
        Dim seen As _DWaveInEvents_OnDoneEvent = Nothing
        AddHandler ctl.OnDone, Sub(s, e) seen = e
        Dim sink As New AxWaveInEventMulticaster(ctl)
        sink.OnDone(1, 4096, False)
        Assert.Equal(1S, seen.bufferIndex)
        Assert.Equal(4096, seen.bytesRecorded)
        Assert.False(seen.bStopped)
    End Sub

    <Fact>
    Public Sub RecordingFormatDerivesBlockAlignAndByteRate()
        Dim ctl As New AxWaveIn
        ' AvgBytesPerSec is SamplesPerSec × BlockAlign. The default 16000 / 2 gives 8000 samples a
        ' second. After the change, 44100 / 4 gives 11025, the 11 kHz rate with stereo doubling
        ' BlockAlign.
        Assert.Equal(2S, ctl.BlockAlign)
        Assert.Equal(16000, ctl.AvgBytesPerSec)
        ctl.Channels = WaveInterfaceLib.ChannelsConstants.wifStereo
        ctl.SamplesPerSec = WaveInterfaceLib.SamplesPerSecConstants.wifSPS11kHz
        Assert.Equal(4S, ctl.BlockAlign)
        Assert.Equal(44100, ctl.AvgBytesPerSec)
    End Sub

End Class

<Collection("Program")>
Public Class MessagePlaybackTests

    Public Sub New(program As ProgramFixture)
    End Sub

    <Fact>
    Public Sub PlayingAMessageSendsItsMuLawToTheSoundCardInBlocks()
        ' Message 1 of 本人確認, kept as 録音 keeps it: 5000 samples of full scale up, full scale down and silence.
        Dim wave As String = Path.Combine(Application.StartupPath, app_message_w1, w_honnin_name_file & "1.wav")
        Dim played As String = Path.GetTempFileName()
        Dim pcm(9999) As Byte
        For i As Integer = 0 To 4999
            ' The pattern cycles through max, min and silence. 5000 samples × 2 bytes fill the
            ' 10000-byte buffer.
            BitConverter.GetBytes({Short.MaxValue, Short.MinValue, 0S}(i Mod 3)).CopyTo(pcm, i * 2)
        Next
        Form69.wave_kakikomi(wave, pcm, pcm.Length)
        ' The test expects the bytes sent to the sound card to be written to this temp file.
        Environment.SetEnvironmentVariable("WAVE_OUT_FILE", played)
        Dim screen As New Form69
        Try
            screen.Show()
            screen.ListView1.Items(0).Selected = True
            screen.Button7.PerformClick()
            Dim limit As Date = Now.AddSeconds(10)
            ' Timer1 stays enabled while playing. The 10-second limit ends the wait even if
            ' playback never finishes.
            While screen.Timer1.Enabled And Now < limit
                Application.DoEvents()
                Threading.Thread.Sleep(20)
            End While
        Finally
            screen.Close()
            screen.Dispose()
            Environment.SetEnvironmentVariable("WAVE_OUT_FILE", Nothing)
            File.Delete(wave)
        End Try
        ' G.711 μ-law: 0x80, 0x00, 0xFF; the second 4096-byte block is filled up with silence.
        Dim expected(8191) As Byte
        For i As Integer = 0 To 8191
            ' 5000 μ-law bytes fill the first 4096-byte block and 904 bytes of the second. The
            ' remaining 3192 bytes are 0xFF, which makes 8192 in all.
            expected(i) = If(i < 5000, {&H80, &H0, &HFF}(i Mod 3), &HFF)
        Next
        Assert.Equal(expected, File.ReadAllBytes(played))
        File.Delete(played)
    End Sub

End Class
