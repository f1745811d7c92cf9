/*
 * Declares the playback COM object in the same way as WaveIn. WaveOut is a ComImport interface
 * with a CoClass attribute, so `new WaveOut()` creates a WaveOutClass object that exposes the
 * _DWaveOut dispatch members and the _DWaveOutEvents events together. The ComEventInterface
 * attribute names _DWaveOutEvents_EventProvider as the type that receives each add and remove of
 * an event handler, so handler subscriptions reach the object's _DWaveOutEvents sink through that
 * provider.
 */
using System.Runtime.InteropServices;

namespace WaveInterfaceLib
{
    /// <summary>
    /// Coclass interface of WaveOutClass: the dispatch members of _DWaveOut and the events of _DWaveOutEvents.
    /// </summary>
    [Guid("6F5DADE8-BD87-11D1-AEFE-444553540000")]
    [CoClass(typeof(WaveOutClass))]
    [ComImport]
    public interface WaveOut : _DWaveOut, _DWaveOutEvents_Event
    {
    }

    /// <summary>
    /// The events of _DWaveOutEvents as .NET events; _DWaveOutEvents_EventProvider adds and removes their sinks.
    /// </summary>
    [ComVisible(false)]
    [ComEventInterface(typeof(_DWaveOutEvents), typeof(_DWaveOutEvents_EventProvider))]
    public interface _DWaveOutEvents_Event
    {
        /// <summary>
        /// These are the playback counterparts of WaveIn's events, and each has its own delegate
        /// type. Subscribing to them on a WaveOut object runs through the event provider type named
        /// above.
        /// </summary>
        event _DWaveOutEvents_OnPausedFlagChangeEventHandler OnPausedFlagChange;
        event _DWaveOutEvents_OnBusyFlagChangeEventHandler OnBusyFlagChange;
        event _DWaveOutEvents_OnDoneEventHandler OnDone;
        event _DWaveOutEvents_OnOpenEventHandler OnOpen;
        event _DWaveOutEvents_OnCloseEventHandler OnClose;
    }

    internal sealed partial class _DWaveOutEvents_EventProvider
    {
        /// <summary>
        /// The explicit interface syntax ties each accessor to _DWaveOutEvents_Event. Each accessor
        /// forwards the handler unchanged to the provider's add_ or remove_ method with the same
        /// event name.
        /// </summary>
        event _DWaveOutEvents_OnPausedFlagChangeEventHandler _DWaveOutEvents_Event.OnPausedFlagChange { add { add_OnPausedFlagChange(value); } remove { remove_OnPausedFlagChange(value); } }
        event _DWaveOutEvents_OnBusyFlagChangeEventHandler _DWaveOutEvents_Event.OnBusyFlagChange { add { add_OnBusyFlagChange(value); } remove { remove_OnBusyFlagChange(value); } }
        event _DWaveOutEvents_OnDoneEventHandler _DWaveOutEvents_Event.OnDone { add { add_OnDone(value); } remove { remove_OnDone(value); } }
        event _DWaveOutEvents_OnOpenEventHandler _DWaveOutEvents_Event.OnOpen { add { add_OnOpen(value); } remove { remove_OnOpen(value); } }
        event _DWaveOutEvents_OnCloseEventHandler _DWaveOutEvents_Event.OnClose { add { add_OnClose(value); } remove { remove_OnClose(value); } }
    }
}
