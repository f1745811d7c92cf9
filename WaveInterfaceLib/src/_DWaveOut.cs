/*
 * Declares the dispatch interface that WaveOutClass calls through, the event interface its COM
 * object calls back on, and one delegate per event. A handler added to a WaveOutClass event is
 * wrapped in a runtime sink implementing `_DWaveOutEvents`. Each id the COM object fires on that
 * sink runs the delegate bound to the matching event. The method ids here and in WaveOutClass must
 * agree, since calls are matched by id alone.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WaveInterfaceLib
{
    /// <summary>
    /// Ids 20 to 32 follow a different order than `_DWaveIn`: Pause, Restart and Stop come before
    /// the data and conversion members, so equal names carry different ids.
    /// </summary>
    [TypeLibType(4112)]
    [Guid("6F5DADE8-BD87-11D1-AEFE-444553540000")]
    [InterfaceType(2)]
    [ComImport]
    public interface _DWaveOut
    {
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Close();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(21)]
        bool QueryOpen();

        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int GetBufferAddress(short BufferIndex);

        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Pause();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(24)]
        void Restart();

        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Stop();

        /// <summary>
        /// Data and the optional MaxLen go out as VARIANTs. Omitting MaxLen in C# sends
        /// Type.Missing.
        /// </summary>
        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void SetData([MarshalAs(UnmanagedType.Struct)] object Data, short BufferIndex, [Optional][MarshalAs(UnmanagedType.Struct)] object MaxLen);

        [DispId(27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CnvBytesToMillisec(int Bytes);

        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CnvBytesToSamples(int Bytes);

        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CnvMillisecToBytes(int Millisec);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(30)]
        int CnvSamplesToBytes(int Samples);

        /// <summary>
        /// BufferLen is optional; when left out, Type.Missing is passed to the COM object.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddBuffer(short BufferIndex, [Optional][MarshalAs(UnmanagedType.Struct)] object BufferLen);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(32)]
        void Open();

        /// <summary>
        /// AboutBox keeps an id outside the 20–32 range, and WaveOutClass repeats it.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// The runtime sink implements this interface on behalf of managed handlers. The ids 1 to 5
    /// must match the ones the COM object fires.
    /// </summary>
    [TypeLibType(4096)]
    [Guid("6F5DADE9-BD87-11D1-AEFE-444553540000")]
    [InterfaceType(2)]
    [ComImport]
    public interface _DWaveOutEvents
    {
        /// <summary>
        /// OnOpen is id 1 here but id 2 in `_DWaveInEvents`, so event ids cannot be shared between
        /// the two interfaces.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnOpen();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(2)]
        void OnClose();

        /// <summary>
        /// OnDone carries only the buffer index and the stop flag, so a handler learns which buffer
        /// finished but gets no byte count.
        /// </summary>
        [DispId(3)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnDone(short BufferIndex, bool bStopped);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnBusyFlagChange();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(5)]
        void OnPausedFlagChange();
    }

    /// <summary>
    /// ComVisible(false) hides these delegates from COM; they exist only for managed subscribers of
    /// WaveOutClass events.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DWaveOutEvents_OnOpenEventHandler();

    [ComVisible(false)]
    public delegate void _DWaveOutEvents_OnCloseEventHandler();

    /// <summary>
    /// The parameter list must match `_DWaveOutEvents.OnDone`, two arguments in this order, or the
    /// forwarded call cannot bind to the handler.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DWaveOutEvents_OnDoneEventHandler(short BufferIndex, bool bStopped);

    [ComVisible(false)]
    public delegate void _DWaveOutEvents_OnBusyFlagChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DWaveOutEvents_OnPausedFlagChangeEventHandler();
}
