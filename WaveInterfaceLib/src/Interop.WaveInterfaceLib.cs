/*
 * Two sink classes receive wave input and wave output event calls through the _DWaveInEvents and
 * _DWaveOutEvents interfaces and pass each call on to a delegate held in a matching public field.
 * Each callback method reads its field and, when a delegate is set, calls it with the same
 * arguments; when the field is null the event is dropped. Both classes start with every delegate
 * null and the cookie at zero, so the code that creates them must assign delegates before events
 * can reach it. ClassInterfaceType.None stops the runtime from generating a class interface, so
 * COM sees only the event interface.
 */
namespace WaveInterfaceLib
{
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    /// Receives the wave input events and forwards them to the assigned delegates.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DWaveInEvents_SinkHelper : _DWaveInEvents
    {
        
        /// <summary>
        /// Public so the creating code can assign or combine handlers directly; a null value means
        /// pause-flag changes are ignored.
        /// </summary>
        public _DWaveInEvents_OnPausedFlagChangeEventHandler m_OnPausedFlagChangeDelegate;
        
        public _DWaveInEvents_OnBusyFlagChangeEventHandler m_OnBusyFlagChangeDelegate;
        
        public _DWaveInEvents_OnDoneEventHandler m_OnDoneDelegate;
        
        public _DWaveInEvents_OnOpenEventHandler m_OnOpenDelegate;
        
        public _DWaveInEvents_OnCloseEventHandler m_OnCloseDelegate;
        
        /// <summary>
        /// Set to zero by the constructor and not read by any method here.
        /// </summary>
        public int m_dwCookie;
        
        public void OnPausedFlagChange()
        {
            if ((this.m_OnPausedFlagChangeDelegate != null))
            {
                this.m_OnPausedFlagChangeDelegate();
            }
        }
        
        public void OnBusyFlagChange()
        {
            if ((this.m_OnBusyFlagChangeDelegate != null))
            {
                this.m_OnBusyFlagChangeDelegate();
            }
        }
        
        /// <summary>
        /// Passes the buffer index, recorded byte count and loop flag on unchanged, so OnDone(2,
        /// 4096, false) calls the delegate with 2, 4096 and false.
        /// </summary>
        public void OnDone(short BufferIndex, int BytesRecorded, bool bInLoop)
        {
            if ((this.m_OnDoneDelegate != null))
            {
                this.m_OnDoneDelegate(BufferIndex, BytesRecorded, bInLoop);
            }
        }
        
        public void OnOpen()
        {
            if ((this.m_OnOpenDelegate != null))
            {
                this.m_OnOpenDelegate();
            }
        }
        
        public void OnClose()
        {
            if ((this.m_OnCloseDelegate != null))
            {
                this.m_OnCloseDelegate();
            }
        }
        
        /// <summary>
        /// Internal, so only code in this assembly can create a sink.
        /// </summary>
        internal _DWaveInEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnPausedFlagChangeDelegate = null;
            this.m_OnBusyFlagChangeDelegate = null;
            this.m_OnDoneDelegate = null;
            this.m_OnOpenDelegate = null;
            this.m_OnCloseDelegate = null;
        }
    }
    
    /// <summary>
    /// Receives the wave output events and forwards them to the assigned delegates.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public sealed class _DWaveOutEvents_SinkHelper : _DWaveOutEvents
    {
        
        public _DWaveOutEvents_OnPausedFlagChangeEventHandler m_OnPausedFlagChangeDelegate;
        
        public _DWaveOutEvents_OnBusyFlagChangeEventHandler m_OnBusyFlagChangeDelegate;
        
        public _DWaveOutEvents_OnDoneEventHandler m_OnDoneDelegate;
        
        public _DWaveOutEvents_OnCloseEventHandler m_OnCloseDelegate;
        
        public _DWaveOutEvents_OnOpenEventHandler m_OnOpenDelegate;
        
        public int m_dwCookie;
        
        /// <summary>
        /// Invoke() does the same as calling the delegate directly, as the input sink does; the
        /// null test avoids a NullReferenceException when no handler is set.
        /// </summary>
        public void OnPausedFlagChange()
        {
            if ((this.m_OnPausedFlagChangeDelegate != null))
            {
                this.m_OnPausedFlagChangeDelegate.Invoke();
            }
        }
        
        public void OnBusyFlagChange()
        {
            if ((this.m_OnBusyFlagChangeDelegate != null))
            {
                this.m_OnBusyFlagChangeDelegate.Invoke();
            }
        }
        
        /// <summary>
        /// Unlike the input sink, output completion carries no byte count, only the buffer index
        /// and loop flag.
        /// </summary>
        public void OnDone(short BufferIndex, bool bInLoop)
        {
            if ((this.m_OnDoneDelegate != null))
            {
                this.m_OnDoneDelegate(BufferIndex, bInLoop);
            }
        }
        
        public void OnClose()
        {
            if ((this.m_OnCloseDelegate != null))
            {
                this.m_OnCloseDelegate.Invoke();
            }
        }
        
        public void OnOpen()
        {
            if ((this.m_OnOpenDelegate != null))
            {
                this.m_OnOpenDelegate.Invoke();
            }
        }
        
        /// <summary>
        /// Starts cleared like the input sink, so no output event reaches any handler until a
        /// delegate is assigned.
        /// </summary>
        internal _DWaveOutEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_OnPausedFlagChangeDelegate = null;
            this.m_OnBusyFlagChangeDelegate = null;
            this.m_OnDoneDelegate = null;
            this.m_OnCloseDelegate = null;
            this.m_OnOpenDelegate = null;
        }
    }
}
