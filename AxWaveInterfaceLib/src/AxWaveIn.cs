using System;
using System.ComponentModel;
using System.Windows.Forms;
using WaveInterfaceLib;

namespace AxWaveInterfaceLib
{
    public delegate void _DWaveInEvents_OnDoneEventHandler(object sender, _DWaveInEvents_OnDoneEvent e);

    /// <summary>
    /// Arguments of the recording control's OnDone event: the buffer that was filled, how many bytes it holds and
    /// whether recording stopped.
    /// </summary>
    public class _DWaveInEvents_OnDoneEvent
    {
        public short bufferIndex;
        public int bytesRecorded;
        public bool bStopped;

        public _DWaveInEvents_OnDoneEvent(short bufferIndex, int bytesRecorded, bool bStopped)
        {
            this.bufferIndex = bufferIndex;
            this.bytesRecorded = bytesRecorded;
            this.bStopped = bStopped;
        }
    }

    /// <summary>
    /// Wrapper of the recording control, a plain Control as AxWaveOut is. It keeps the recording format (8 kHz 16-bit mono
    /// unless set) and derives the block alignment and byte rate from it, as a PCM format does.
    /// </summary>
    public class AxWaveIn : Control, ISupportInitialize
    {
        private bool busy;

        public event EventHandler OnPausedFlagChange;
        public event EventHandler OnBusyFlagChange;
        public event _DWaveInEvents_OnDoneEventHandler OnDone;
        public event EventHandler OnOpen;
        public event EventHandler OnClose;

        public AxWaveIn()
        {
            Channels = ChannelsConstants.wifMono;
            SamplesPerSec = SamplesPerSecConstants.wifSPS8kHz;
            BitsPerSample = BitsPerSampleConstants.wifBPS16Bit;
        }

        [Browsable(false)]
        public AxHost.State OcxState { get; set; }

        public ChannelsConstants Channels { get; set; }

        public SamplesPerSecConstants SamplesPerSec { get; set; }

        public BitsPerSampleConstants BitsPerSample { get; set; }

        public short BlockAlign
        {
            get { return (short)((int)Channels * (int)BitsPerSample / 8); }
        }

        public int AvgBytesPerSec
        {
            get { return (int)SamplesPerSec * BlockAlign; }
        }

        [Browsable(false)]
        public bool IsBusy
        {
            get { return busy; }
        }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
        }

        internal void RaiseOnOnPausedFlagChange(object sender, EventArgs e)
        {
            if (OnPausedFlagChange != null) OnPausedFlagChange(sender, e);
        }

        internal void RaiseOnOnBusyFlagChange(object sender, EventArgs e)
        {
            busy = !busy;
            if (OnBusyFlagChange != null) OnBusyFlagChange(sender, e);
        }

        internal void RaiseOnOnDone(object sender, _DWaveInEvents_OnDoneEvent e)
        {
            if (OnDone != null) OnDone(sender, e);
        }

        internal void RaiseOnOnOpen(object sender, EventArgs e)
        {
            if (OnOpen != null) OnOpen(sender, e);
        }

        internal void RaiseOnOnClose(object sender, EventArgs e)
        {
            if (OnClose != null) OnClose(sender, e);
        }
    }
}
