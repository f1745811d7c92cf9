/*
 * Exposes a second COM class with the same shape as WaveInClass: `new WaveOutClass()` activates
 * the COM object named by the Guid attribute. Each extern call is forwarded through `_DWaveOut` by
 * dispatch id. Callbacks arrive through `_DWaveOutEvents` and surface as the five managed events.
 * It offers SetData and Restart where WaveInClass has GetData and Start, and keeps no managed
 * state.
 */
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;

namespace WaveInterfaceLib
{

    /// <summary>
    /// The ComSourceInterfaces string lists `_DWaveOutEvents` as the only source interface,
    /// null-separated and ending in a double null.
    /// </summary>
    [Guid("6F5DADEA-BD87-11D1-AEFE-444553540000")]
    [TypeLibType(34)]
    [ClassInterface(ClassInterfaceType.None)]
    [ComSourceInterfaces("WaveInterfaceLib._DWaveOutEvents\0\0")]
    [ComImport]
    public class WaveOutClass : _DWaveOut, WaveOut, _DWaveOutEvents_Event
    {

        /// <summary>
        /// Dispatch ids follow `_DWaveOut`, not WaveInClass. Names shared by both classes sit at
        /// different ids here: Pause is 23 here but 30 there, Stop is 25 against 32, and Open is 32
        /// against 29. Ids therefore cannot be copied across.
        /// </summary>
        [DispId(20)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Close();

        [DispId(21)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern bool QueryOpen();

        /// <summary>
        /// The two attributes appear in a different order here than on the neighbouring members;
        /// attribute order has no effect.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(22)]
        public virtual extern int GetBufferAddress(short BufferIndex);
        [DispId(23)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Pause();

        /// <summary>
        /// Restart has id 24 and exists only on this class. WaveInClass has Start at 31 instead.
        /// </summary>
        [DispId(24)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Restart();

        [DispId(25)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Stop();

        /// <summary>
        /// Data and MaxLen are marshaled as VARIANTs. Leaving MaxLen out in C# sends Type.Missing,
        /// which COM treats as a missing optional argument.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(26)]
        public virtual extern void SetData([MarshalAs(UnmanagedType.Struct)] object Data, short BufferIndex, [Optional] [MarshalAs(UnmanagedType.Struct)] object MaxLen);

        /// <summary>
        /// The four Cnv methods run 27 to 30 here, three above their ids on WaveInClass, because
        /// Pause, Restart and Stop come first.
        /// </summary>
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(27)]
        public virtual extern int CnvBytesToMillisec(int Bytes);

        [DispId(28)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int CnvBytesToSamples(int Bytes);

        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [DispId(29)]
        public virtual extern int CnvMillisecToBytes(int Millisec);

        [DispId(30)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern int CnvSamplesToBytes(int Samples);

        /// <summary>
        /// BufferLen is optional; omitting it passes Type.Missing through to the COM object.
        /// </summary>
        [DispId(31)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AddBuffer(short BufferIndex, [Optional] [MarshalAs(UnmanagedType.Struct)] object BufferLen);

        [DispId(32)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void Open();

        [DispId(-552)]
        [MethodImpl(MethodImplOptions.PreserveSig | MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        public virtual extern void AboutBox();

        /// <summary>
        /// Adding a handler makes the runtime attach a `_DWaveOutEvents` sink to the COM object.
        /// Each event then fires when the object invokes the matching id on that sink.
        /// </summary>
        public virtual extern event _DWaveOutEvents_OnPausedFlagChangeEventHandler OnPausedFlagChange;
        public virtual extern event _DWaveOutEvents_OnBusyFlagChangeEventHandler OnBusyFlagChange;
        /// <summary>
        /// OnDone here passes only a buffer index and a stop flag, with no byte count as on
        /// WaveInClass.
        /// </summary>
        public virtual extern event _DWaveOutEvents_OnDoneEventHandler OnDone;
        public virtual extern event _DWaveOutEvents_OnOpenEventHandler OnOpen;
        public virtual extern event _DWaveOutEvents_OnCloseEventHandler OnClose;
    }
}
