/*
 * Declares the dispatch interface through which WaveInClass is called, the event interface the COM
 * object calls back on, and one delegate per event. The runtime links them: a managed handler is
 * wrapped in a sink that implements `_DWaveInEvents`. When the COM object invokes a dispatch id on
 * that sink, the delegate for the matching event runs with the same arguments. Each delegate must
 * therefore agree with its event method in parameter types and order, or the callback cannot be
 * delivered.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WaveInterfaceLib
{
    /// <summary>
    /// WaveInClass repeats every id declared here. Changing an id here without changing it there,
    /// or on the COM side, sends calls to the wrong member.
    /// </summary>
    [TypeLibType(4112)]
    [ComImport]
    [Guid("6F5DADE4-BD87-11D1-AEFE-444553540000")]
    [InterfaceType(2)]
    public interface _DWaveIn
    {
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Close();

        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        bool QueryOpen();

        /// <summary>
        /// BufferIndex is a short here and in GetData, AddBuffer and OnDone, so one buffer is named
        /// by the same 16-bit value on each of those calls.
        /// </summary>
        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int GetBufferAddress(short BufferIndex);

        /// <summary>
        /// Data and the optional MaxLen are marshaled as VARIANTs. An omitted MaxLen reaches COM as
        /// Type.Missing.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(23)]
        void GetData([MarshalAs(UnmanagedType.Struct)] object Data, short BufferIndex, [Optional][MarshalAs(UnmanagedType.Struct)] object MaxLen);

        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CnvBytesToMillisec(int Bytes);

        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CnvBytesToSamples(int Bytes);

        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        int CnvMillisecToBytes(int Millisec);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(27)]
        int CnvSamplesToBytes(int Samples);

        /// <summary>
        /// BufferLen may be omitted, in which case Type.Missing is what the COM object receives.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void AddBuffer(short BufferIndex, [Optional][MarshalAs(UnmanagedType.Struct)] object BufferLen);

        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Open();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(30)]
        void Pause();

        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Start();

        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void Stop();

        /// <summary>
        /// AboutBox uses an id outside the 20–32 range of the other members; WaveInClass must
        /// repeat it exactly.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(-552)]
        void AboutBox();
    }

    /// <summary>
    /// ComVisible(false) keeps the delegates out of what COM sees. They serve only managed
    /// subscribers of the WaveInClass events.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DWaveInEvents_OnCloseEventHandler();

    /// <summary>
    /// `_DWaveInEvents` is implemented by the runtime's sink, not by the COM object. Its ids 1 to 5
    /// must match what the COM object fires, or callbacks reach the wrong handler or none.
    /// </summary>
    [Guid("6F5DADE5-BD87-11D1-AEFE-444553540000")]
    [TypeLibType(4096)]
    [InterfaceType(2)]
    [ComImport]
    public interface _DWaveInEvents
    {
        /// <summary>
        /// Here OnClose is id 1 and OnOpen is id 2; `_DWaveOutEvents` has them the other way round.
        /// </summary>
        [DispId(1)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnClose();

        [DispId(2)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnOpen();

        /// <summary>
        /// The three arguments arrive in this order and are handed unchanged to
        /// `_DWaveInEvents_OnDoneEventHandler`. For example, a call with (0, 4096, false) reaches
        /// the handler as BufferIndex 0, BytesRecorded 4096, bStopped false.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(3)]
        void OnDone(short BufferIndex, int BytesRecorded, bool bStopped);

        [DispId(4)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void OnBusyFlagChange();

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(5)]
        void OnPausedFlagChange();
    }

    [ComVisible(false)]
    public delegate void _DWaveInEvents_OnOpenEventHandler();

    /// <summary>
    /// The parameter list must mirror `_DWaveInEvents.OnDone` exactly; reordering it would mismatch
    /// the arguments the sink forwards.
    /// </summary>
    [ComVisible(false)]
    public delegate void _DWaveInEvents_OnDoneEventHandler(short BufferIndex, int BytesRecorded, bool bStopped);

    [ComVisible(false)]
    public delegate void _DWaveInEvents_OnBusyFlagChangeEventHandler();

    [ComVisible(false)]
    public delegate void _DWaveInEvents_OnPausedFlagChangeEventHandler();
}
