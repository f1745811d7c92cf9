using System;
using System.Windows.Forms;

namespace AxWaveInterfaceLib
{
		/// <summary>
		/// Implements the _DWaveInEvents callbacks by forwarding each one to the owning AxWaveIn,
		/// which raises the matching event.
		/// </summary>
		public class AxWaveInEventMulticaster : WaveInterfaceLib._DWaveInEvents
		{
			/// <summary>
			/// Owning AxWaveIn; it receives each Raise call and is also passed as the event sender.
			/// </summary>
			private AxWaveIn parent;

			public AxWaveInEventMulticaster(AxWaveIn parent)
			{
				this.parent = parent;
			}


			/// <summary>
			/// Callbacks without arguments pass a new EventArgs.
			/// </summary>
			public virtual void OnPausedFlagChange()
			{
				System.EventArgs e = new System.EventArgs();
				parent.RaiseOnOnPausedFlagChange(parent, e);
			}

			public virtual void OnBusyFlagChange()
			{
				System.EventArgs e = new System.EventArgs();
				parent.RaiseOnOnBusyFlagChange(parent, e);
			}

			public virtual void OnDone(short bufferIndex, int bytesRecorded, bool bStopped)
			{
				// Packs the three callback arguments into one event object for the handlers.
				_DWaveInEvents_OnDoneEvent e = new _DWaveInEvents_OnDoneEvent(bufferIndex , bytesRecorded , bStopped);
				parent.RaiseOnOnDone(parent, e);
			}

			public virtual void OnOpen()
			{
				System.EventArgs e = new System.EventArgs();
				parent.RaiseOnOnOpen(parent, e);
			}

			public virtual void OnClose()
			{
				System.EventArgs e = new System.EventArgs();
				parent.RaiseOnOnClose(parent, e);
			}
		}
}
