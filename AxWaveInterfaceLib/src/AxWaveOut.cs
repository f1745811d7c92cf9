using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxWaveInterfaceLib
{
    public delegate void _DWaveOutEvents_OnDoneEventHandler(object sender, _DWaveOutEvents_OnDoneEvent e);

    /// <summary>
    /// Arguments of the playback control's OnDone event: the buffer that was played and whether playback stopped.
    /// </summary>
    public class _DWaveOutEvents_OnDoneEvent
    {
        public short bufferIndex;
        public bool bStopped;

        public _DWaveOutEvents_OnDoneEvent(short bufferIndex, bool bStopped)
        {
            this.bufferIndex = bufferIndex;
            this.bStopped = bStopped;
        }
    }

    /// <summary>
    /// Wrapper of the playback control. Mono's AxHost can't host an ActiveX control, so this is a plain Control that keeps
    /// the designer's OcxState and raises the events that the control delivers to an AxWaveOutEventMulticaster made for it.
    /// </summary>
    public class AxWaveOut : Control, ISupportInitialize
    {
        private bool busy;

        public event EventHandler OnPausedFlagChange;
        public event EventHandler OnBusyFlagChange;
        public event _DWaveOutEvents_OnDoneEventHandler OnDone;
        public event EventHandler OnClose;
        public event EventHandler OnOpen;

        [Browsable(false)]
        public AxHost.State OcxState { get; set; }

        /// <summary>True while a buffer is being played; each change is reported through OnBusyFlagChange.</summary>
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

        internal void RaiseOnOnDone(object sender, _DWaveOutEvents_OnDoneEvent e)
        {
            if (OnDone != null) OnDone(sender, e);
        }

        internal void RaiseOnOnClose(object sender, EventArgs e)
        {
            if (OnClose != null) OnClose(sender, e);
        }

        internal void RaiseOnOnOpen(object sender, EventArgs e)
        {
            if (OnOpen != null) OnOpen(sender, e);
        }
    }
}
