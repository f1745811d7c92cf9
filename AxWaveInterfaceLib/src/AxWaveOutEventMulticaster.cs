/*
 * Receives the wave-out component's event callbacks through the _DWaveOutEvents interface and
 * forwards each one to the owning AxWaveOut, which raises the matching event with itself as
 * sender. Plain callbacks pass empty EventArgs.
 */
using System;
using System.Windows.Forms;

namespace AxWaveInterfaceLib 
{
    public class AxWaveOutEventMulticaster : WaveInterfaceLib._DWaveOutEvents 
    {
        /// <summary>
        /// Set once by the constructor; a null parent fails at the first callback.
        /// </summary>
        private AxWaveOut parent;

        public AxWaveOutEventMulticaster(AxWaveOut parent)
        {
            this.parent = parent;
        }

        public virtual void OnPausedFlagChange()
        {
            EventArgs eventArgs = new EventArgs();
            parent.RaiseOnOnPausedFlagChange(parent, eventArgs);
        }



        public virtual void OnBusyFlagChange()
        {
            EventArgs eventArgs = new EventArgs();
            parent.RaiseOnOnBusyFlagChange(parent, eventArgs);
        }



        public virtual void OnDone(Int16 bufferIndex, bool bStopped)
        {
            // The index and stopped flag travel unchanged inside the event-args object.
            _DWaveOutEvents_OnDoneEvent eventArgs = new _DWaveOutEvents_OnDoneEvent(bufferIndex, bStopped);
            parent.RaiseOnOnDone(parent, eventArgs);
        }



        public virtual void OnClose()
        {
            EventArgs eventArgs = new EventArgs();
            parent.RaiseOnOnClose(parent, eventArgs);
        }



        public virtual void OnOpen()
        {
            EventArgs eventArgs = new EventArgs();
            parent.RaiseOnOnOpen(parent, eventArgs);
        }
    }
}
