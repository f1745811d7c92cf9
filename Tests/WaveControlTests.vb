Imports AxWaveInterfaceLib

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
        Dim sink As WaveInterfaceLib._DWaveOutEvents = New AxWaveOutEventMulticaster(ctl)
        sink.OnDone(3, True)
        Assert.Same(ctl, sender)
        Assert.Equal(3S, seen.bufferIndex)
        Assert.True(seen.bStopped)
    End Sub

    <Fact>
    Public Sub BusyFlagChangeFlipsIsBusyBeforeHandlersRun()
        Dim ctl As New AxWaveOut
        Dim busyInHandler As Boolean
        AddHandler ctl.OnBusyFlagChange, Sub(s, e) busyInHandler = ctl.IsBusy
        Dim sink As New AxWaveOutEventMulticaster(ctl)
        sink.OnBusyFlagChange()
        Assert.True(busyInHandler)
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
        Assert.Equal(2S, ctl.BlockAlign)
        Assert.Equal(16000, ctl.AvgBytesPerSec)
        ctl.Channels = WaveInterfaceLib.ChannelsConstants.wifStereo
        ctl.SamplesPerSec = WaveInterfaceLib.SamplesPerSecConstants.wifSPS11kHz
        Assert.Equal(4S, ctl.BlockAlign)
        Assert.Equal(44100, ctl.AvgBytesPerSec)
    End Sub

End Class
