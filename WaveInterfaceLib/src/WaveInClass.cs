/*
 * Exposes a COM class to managed code: `new WaveInClass()` activates the COM object whose class id
 * is in the Guid attribute. Every extern member has no managed body, so the runtime forwards each
 * call to that object through the `_DWaveIn` dispatch interface, matched by dispatch id. Events
 * come back the other way, through the `_DWaveInEvents` source interface named in
 * ComSourceInterfaces, and the runtime raises them as the five managed events at the end. The
 * class keeps no managed state of its own.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WaveInterfaceLib
{

    /// <summary>
    /// With ClassInterfaceType.None no extra class interface is made, so members are reached only
    /// through the implemented interfaces. The ComSourceInterfaces string is a null-separated list
    /// ending in a double null; another source interface would go before that terminator.
    /// </summary>
    [TypeLibType(34)]
    [Guid("6F5DADE6-BD87-11D1-AEFE-444553540000")]
    [ComSourceInterfaces("WaveInterfaceLib._DWaveInEvents\0\0")]
    [ClassInterface(ClassInterfaceType.None)]
    [ComImport]
    public class WaveInClass : _DWaveIn, WaveIn, _DWaveInEvents_Event
    {
        /// <summary>
        /// Each DispId here must equal the one on the same member of `_DWaveIn`, because the call
        /// is dispatched by id, not by name or declaration order.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Close();

        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool QueryOpen();

        [DispId(22)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int GetBufferAddress(short BufferIndex);

        /// <summary>
        /// Data and MaxLen travel as VARIANTs. When a C# caller leaves MaxLen out, Type.Missing is
        /// sent, which COM reads as an absent optional argument.
        /// </summary>
        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void GetData([MarshalAs(UnmanagedType.Struct)] object Data, short BufferIndex, [Optional] [MarshalAs(UnmanagedType.Struct)] object MaxLen);

        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int CnvBytesToMillisec(int Bytes);

        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int CnvBytesToSamples(int Bytes);

        [DispId(26)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int CnvMillisecToBytes(int Millisec);

        [DispId(27)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int CnvSamplesToBytes(int Samples);

        /// <summary>
        /// BufferLen is optional in the same way as MaxLen on GetData: omitting it sends
        /// Type.Missing.
        /// </summary>
        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddBuffer(short BufferIndex, [Optional] [MarshalAs(UnmanagedType.Struct)] object BufferLen);

        [DispId(29)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Open();

        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Pause();

        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Start();

        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Stop();

        /// <summary>
        /// AboutBox sits outside the 20–32 run used by the other methods, but its id must still
        /// match the one on `_DWaveIn.AboutBox`.
        /// </summary>
        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Adding a handler to any of these events makes the runtime attach a sink implementing
        /// `_DWaveInEvents` to the COM object. The handler then runs when the object fires the
        /// matching event dispatch id.
        /// </summary>
        public virtual extern event _DWaveInEvents_OnPausedFlagChangeEventHandler OnPausedFlagChange;
        public virtual extern event _DWaveInEvents_OnBusyFlagChangeEventHandler OnBusyFlagChange;
        /// <summary>
        /// OnDone hands the handler a buffer index, a byte count and a stop flag, in the order
        /// declared by `_DWaveInEvents.OnDone`.
        /// </summary>
        public virtual extern event _DWaveInEvents_OnDoneEventHandler OnDone;
        public virtual extern event _DWaveInEvents_OnOpenEventHandler OnOpen;
        public virtual extern event _DWaveInEvents_OnCloseEventHandler OnClose;
    }
}
