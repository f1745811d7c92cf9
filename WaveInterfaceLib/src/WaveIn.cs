/*
 * Declares the recording COM object for .NET code. Because WaveIn is a ComImport interface with a
 * CoClass attribute, `new WaveIn()` creates a WaveInClass object, and callers use it through this
 * one interface for both the _DWaveIn dispatch members and the events. When a handler is added to
 * or removed from one of those events, the runtime sends the call to the
 * _DWaveInEvents_EventProvider type named in the ComEventInterface attribute, which connects the
 * handler to the object's _DWaveInEvents sink.
 */
using System.Runtime.InteropServices;

namespace WaveInterfaceLib
{
    /// <summary>
    /// Coclass interface of WaveInClass: the dispatch members of _DWaveIn and the events of _DWaveInEvents.
    /// </summary>
    [Guid("6F5DADE4-BD87-11D1-AEFE-444553540000")]
    [CoClass(typeof(WaveInClass))]
    [ComImport]
    public interface WaveIn : _DWaveIn, _DWaveInEvents_Event
    {
    }

    /// <summary>
    /// The events of _DWaveInEvents as .NET events; _DWaveInEvents_EventProvider adds and removes their sinks.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(_DWaveInEvents), typeof(_DWaveInEvents_EventProvider))]
    public interface _DWaveInEvents_Event
    {
        /// <summary>
        /// Each event has its own delegate type. Adding or removing a handler on a WaveIn object
        /// goes through the event provider rather than through a field on the object.
        /// </summary>
        event _DWaveInEvents_OnPausedFlagChangeEventHandler OnPausedFlagChange;
        event _DWaveInEvents_OnBusyFlagChangeEventHandler OnBusyFlagChange;
        event _DWaveInEvents_OnDoneEventHandler OnDone;
        event _DWaveInEvents_OnOpenEventHandler OnOpen;
        event _DWaveInEvents_OnCloseEventHandler OnClose;
    }

    internal sealed partial class _DWaveInEvents_EventProvider
    {
        /// <summary>
        /// These are explicit implementations, so the events are reachable only through
        /// _DWaveInEvents_Event. Each accessor passes the delegate unchanged to the provider's add_
        /// or remove_ method with the same event name.
        /// </summary>
        event _DWaveInEvents_OnPausedFlagChangeEventHandler _DWaveInEvents_Event.OnPausedFlagChange { add { add_OnPausedFlagChange(value); } remove { remove_OnPausedFlagChange(value); } }
        event _DWaveInEvents_OnBusyFlagChangeEventHandler _DWaveInEvents_Event.OnBusyFlagChange { add { add_OnBusyFlagChange(value); } remove { remove_OnBusyFlagChange(value); } }
        event _DWaveInEvents_OnDoneEventHandler _DWaveInEvents_Event.OnDone { add { add_OnDone(value); } remove { remove_OnDone(value); } }
        event _DWaveInEvents_OnOpenEventHandler _DWaveInEvents_Event.OnOpen { add { add_OnOpen(value); } remove { remove_OnOpen(value); } }
        event _DWaveInEvents_OnCloseEventHandler _DWaveInEvents_Event.OnClose { add { add_OnClose(value); } remove { remove_OnClose(value); } }
    }
}
