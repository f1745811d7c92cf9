/*
 * Connects .NET delegates to a COM connection point. Each add_ method looks up the connection
 * point on the container given to the constructor if it is not set yet, wraps the handler in a new
 * sink helper, advises that sink and stores it in a list. Each remove_ method finds the first sink
 * holding an equal delegate of its own event kind, unadvises it with the stored cookie and drops
 * it. All five event kinds share one connection point and one list, and every add and remove locks
 * on the instance. When the last sink goes, both are released and nulled, so the next add starts
 * again from the lookup.
 */
namespace WaveInterfaceLib
{
    using System.Runtime.InteropServices;
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Threading;

    /// <summary>
    /// Handles advising events.
    /// </summary>
    [ComVisible(false)]
    internal sealed partial class _DWaveInEvents_EventProvider : _DWaveInEvents_Event, IDisposable
    {
        /// <summary>
        /// The connection point container.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;

        /// <summary>
        /// <see cref="ArrayList"/> of <see cref="_DWaveInEvents_SinkHelper"/>.
        /// </summary>
        private ArrayList m_aEventSinkHelpers;

        /// <summary>
        /// The connection point to use.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Lazily inits the connection point.
        /// </summary>
        private void Init()
        {
            UCOMIConnectionPoint pPoint = null;
            // The Guid(byte[]) constructor needs exactly 16 bytes; the id they form chooses which
            // outgoing interface of the container is looked up.
            Guid tmp = new Guid(new byte[] { 0xE5, 0xAD, 0x5D, 0x6F, 0x87, 0xBD, 0xD1, 0x11, 0xAE, 0xFE, 0x44, 0x45, 0x53, 0x54, 0x00, 0x00 });
            // The point comes back through the out parameter; a failing HRESULT surfaces as an
            // exception, so neither field below is set and the next add tries the lookup again.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmp, out pPoint);
            m_ConnectionPoint = pPoint;
            // A fresh, empty list is paired with each newly found connection point; Init runs only
            // while m_ConnectionPoint is null.
            m_aEventSinkHelpers = new ArrayList();
        }

        /// <summary>
        /// Adds an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnPausedFlagChangeEventHandler"/>.</param>
        public void add_OnPausedFlagChange(_DWaveInEvents_OnPausedFlagChangeEventHandler handler)
        {
            // Locking on the instance keeps two concurrent adds from both seeing a null connection
            // point and running Init twice, and keeps the list from being changed by two calls at
            // once.
            Monitor.Enter(this);
            try
            {
                // The lookup happens only for the first handler of any kind, or the first one
                // after every handler was removed.
                if (null == m_ConnectionPoint)
                {
                    Init();
                }

                // Every add gets its own sink and its own advise connection, even when the same
                // handler is added twice; a sink carries only one delegate.
                _DWaveInEvents_SinkHelper sinkHelper = new _DWaveInEvents_SinkHelper();
                // Advise writes the connection's cookie straight into the sink, and remove later
                // hands that cookie to Unadvise. If Advise throws, the sink never reaches the list
                // and the finally block still releases the lock.
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnPausedFlagChangeDelegate = handler;
                // Remove searches only this list, so a sink that is not in it cannot be unadvised
                // through these methods.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Exiting in finally means an exception from Init or Advise does not leave the
                // lock held.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnPausedFlagChangeEventHandler"/>.</param>
        public void remove_OnPausedFlagChange(_DWaveInEvents_OnPausedFlagChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // A null list means nothing is registered, either because nothing was ever added
                // or because everything was removed. Then size is 0, the loop is skipped, and
                // removing an unknown handler does nothing.
                int size = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < size; i++)
                {
                    _DWaveInEvents_SinkHelper sinkHelper = (_DWaveInEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Sinks made for other event kinds have null in this field and are skipped.
                    // Equals compares delegates by value, so a new delegate for the same target
                    // and method still matches.
                    if ((null != sinkHelper.m_OnPausedFlagChangeDelegate) && sinkHelper.m_OnPausedFlagChangeDelegate.Equals(handler))
                    {
                        // RemoveAt inside the loop works only because of the break right after it;
                        // each call removes just the first matching sink.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // size holds the count before RemoveAt, so 1 means the list is now empty.
                        // Example: with two sinks, removing one sees size 2 and keeps the point;
                        // removing the other sees 1 and releases it.
                        if (1 == size)
                        {
                            // Releasing the wrapper and nulling both fields sends the next add
                            // back through Init.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnBusyFlagChangeEventHandler"/>.</param>
        public void add_OnBusyFlagChange(_DWaveInEvents_OnBusyFlagChangeEventHandler handler)
        {
            // Same steps as the paused-flag add: lock, set up on first use, then one advised sink
            // per handler.
            Monitor.Enter(this);
            try
            {
                if (null == m_ConnectionPoint)
                {
                    Init();
                }

                _DWaveInEvents_SinkHelper sinkHelper = new _DWaveInEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnBusyFlagChangeDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnBusyFlagChangeEventHandler"/>.</param>
        public void remove_OnBusyFlagChange(_DWaveInEvents_OnBusyFlagChangeEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // As in the other removes, a null list gives size 0 and the call does nothing.
                int size = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < size; i++)
                {
                    _DWaveInEvents_SinkHelper sinkHelper = (_DWaveInEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Only sinks created by add_OnBusyFlagChange have this field set.
                    if ((null != sinkHelper.m_OnBusyFlagChangeDelegate) && sinkHelper.m_OnBusyFlagChangeDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        // The count before removal was 1, so the last sink of any kind is gone.
                        if (1 == size)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnDoneEventHandler"/>.</param>
        public void add_OnDone(_DWaveInEvents_OnDoneEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (null == m_ConnectionPoint)
                {
                    Init();
                }

                // A new sink per call; adding the same handler twice needs two removes to
                // disconnect both.
                _DWaveInEvents_SinkHelper sinkHelper = new _DWaveInEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnDoneDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnDoneEventHandler"/>.</param>
        public void remove_OnDone(_DWaveInEvents_OnDoneEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int size = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < size; i++)
                {
                    _DWaveInEvents_SinkHelper sinkHelper = (_DWaveInEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Matches only sinks whose done delegate is set and equal to the handler.
                    if ((null != sinkHelper.m_OnDoneDelegate) && sinkHelper.m_OnDoneDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (1 == size)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnOpenEventHandler"/>.</param>
        public void add_OnOpen(_DWaveInEvents_OnOpenEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // The connection point is shared with all other event kinds, so it may already
                // exist here.
                if (null == m_ConnectionPoint)
                {
                    Init();
                }

                _DWaveInEvents_SinkHelper sinkHelper = new _DWaveInEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnOpenDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnOpenEventHandler"/>.</param>
        public void remove_OnOpen(_DWaveInEvents_OnOpenEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int size = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < size; i++)
                {
                    _DWaveInEvents_SinkHelper sinkHelper = (_DWaveInEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Sinks are searched in the order they were added, so the earliest equal open
                    // handler is removed.
                    if ((null != sinkHelper.m_OnOpenDelegate) && sinkHelper.m_OnOpenDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (1 == size)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Adds an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnCloseEventHandler"/>.</param>
        public void add_OnClose(_DWaveInEvents_OnCloseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (null == m_ConnectionPoint)
                {
                    Init();
                }

                _DWaveInEvents_SinkHelper sinkHelper = new _DWaveInEvents_SinkHelper();
                // The cookie written here is the only link between this sink and its advise
                // connection.
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnCloseDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes an event handler.
        /// </summary>
        /// <param name="handler"><see cref="_DWaveInEvents_OnCloseEventHandler"/>.</param>
        public void remove_OnClose(_DWaveInEvents_OnCloseEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int size = (null == m_aEventSinkHelpers) ? 0 : m_aEventSinkHelpers.Count;
                for (int i = 0; i < size; i++)
                {
                    _DWaveInEvents_SinkHelper sinkHelper = (_DWaveInEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // An equal close handler is unadvised by its own cookie; other sinks stay
                    // connected.
                    if ((null != sinkHelper.m_OnCloseDelegate) && sinkHelper.m_OnCloseDelegate.Equals(handler))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                        if (1 == size)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Initializes a new instance of the <see cref="_DWaveInEvents_EventProvider"/> class.
        /// </summary>
        /// <param name="connectionPointContainer"><see cref="UCOMIConnectionPointContainer"/>.</param>
        public _DWaveInEvents_EventProvider(Object connectionPointContainer)
        {
            // The cast happens once, here, so an object without the container interface fails with
            // InvalidCastException at construction and not at the first add.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)connectionPointContainer;
        }

        /// <summary>
        /// Runs the finalizer's cleanup and suppresses later finalization.
        /// </summary>
        public void Dispose()
        {
            // Looks up a non-public instance method named Finalize by reflection and calls it
            // directly.
            GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            // Stops the garbage collector from running that cleanup a second time later.
            GC.SuppressFinalize(this);
        }
    }
}
