/*
 * Bridges COM connection-point events to .NET delegates for four event interfaces. Each provider
 * keeps the connection point container passed to its constructor. On the first subscription, Init
 * looks up the connection point for one outgoing interface IID and creates the list of sink
 * helpers. Every add method creates a new sink helper, advises it to get a cookie, stores the
 * handler in it and keeps it in the shared list. Remove methods search that list, unadvise the
 * matching helper and release the connection point when the last helper goes. All add and remove
 * calls lock on the provider instance.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Security;
using System.Threading;

namespace RcsClient
{
    #pragma warning disable 1591

    // Wrapper class for sink helper _ITerminalOptionsEvents_SinkHelper
    internal sealed partial class _ITerminalOptionsEvents_EventProvider : _ITerminalOptionsEvents_Event, IDisposable
    {
        // Methods
        private void Init()
        {
            // Runs lazily on the first subscription and again after the last one is removed,
            // because removal nulls both the connection point and the helper list.
            // IID of the outgoing event interface; it must match the one the COM object exposes,
            // or FindConnectionPoint fails and no subscription can be made.
            Guid iid = new Guid(0xB4968C37, 0x6F1E, 0x4FDB, 0xB0, 0x1B, 0xD5, 0x40, 0xCB, 0xE4, 0x49, 0x6C);
            // If the container has no connection point for this IID, the call fails and
            // m_ConnectionPoint stays null, so the caller's Advise cannot proceed.
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            // A fresh list is made each time Init runs, so helpers from an earlier subscription
            // cycle never carry over.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// The container is the COM object that raises the events; the provider only holds it and
        /// connects lazily.
        /// </summary>
        public _ITerminalOptionsEvents_EventProvider(object container)
        {
            // The cast fails with an InvalidCastException if the object does not expose a
            // connection point container, so construction fails before any subscription.
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Dispose runs Cleanup first, then suppresses finalization so that teardown is not
        /// repeated by a finalizer.
        /// </summary>
        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }


        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Holds one sink helper per subscribed handler, in subscription order; it is null before
        /// the first add and after the last remove.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Null means "not connected"; the add methods test this field to decide whether Init must
        /// run first.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
    }


    // Wrapper class for sink helper _IFileManagerEvents_SinkHelper
    internal sealed partial class _IFileManagerEvents_EventProvider : _IFileManagerEvents_Event, IDisposable
    {
        // Methods
        private void Init()
        {
            // Outgoing interface IID for file manager events; FindConnectionPoint matches it
            // against the container's connection points.
            Guid iid = new Guid(0x18ACDF78, 0xE237, 0x4B92, 0x87, 0x22, 0x8E, 0x4F, 0x22, 0xD7, 0xDE, 0xE1);
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            // The list is shared by OnConnection and OnError helpers, so it may hold a mix of
            // both.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Each call gets its own helper and cookie, so adding the same handler twice advises twice
        /// and needs two removes.
        /// </summary>
        public void add_OnConnection(_IFileManagerEvents_OnConnectionEventHandler value)
        {
            // Locking on the instance serializes add and remove, which both read and replace
            // m_ConnectionPoint and the list.
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    // Reconnects after a remove has emptied the list and released the connection
                    // point, as well as on first use.
                    Init();
                }
                _IFileManagerEvents_SinkHelper helper = new _IFileManagerEvents_SinkHelper();
                // Advise registers the helper with the COM object and returns the cookie that
                // Unadvise later needs to detach this exact helper.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                // Only this event's delegate field is assigned, so the helper forwards just
                // OnConnection.
                helper.m_OnConnectionDelegate = value;
                // Adding to the list after Advise succeeds means a failed Advise leaves no orphan
                // entry behind.
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                // Releasing in finally keeps the lock from being held if Init or Advise throws.
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// A handler that was never added falls through the loop and the call does nothing.
        /// </summary>
        public void remove_OnConnection(_IFileManagerEvents_OnConnectionEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                // Nothing was ever added, or the last handler is already gone.
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                // The loop bound is read once, but the method returns right after the one
                // RemoveAt, so the shifted list is never indexed.
                for (int i = 0; i < count; i++)
                {
                    _IFileManagerEvents_SinkHelper helper = (_IFileManagerEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // The null check skips helpers added for other events, whose OnConnection
                    // field was never set; Equals matches on target and method, not identity.
                    if ((helper.m_OnConnectionDelegate != null) && helper.m_OnConnectionDelegate.Equals(value))
                    {
                        // Only the first match is removed; a handler added twice keeps its second
                        // helper.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count is the size before RemoveAt. Example: with two handlers, the first
                        // remove sees count 2 and keeps the connection; the second sees count 1
                        // and tears it down.
                        if (count == 1)
                        {
                            // The connection point is released only when no helper of any event
                            // kind remains, since OnConnection and OnError share it.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Nulling both fields puts the provider back in its initial state, so
                            // the next add runs Init again.
                            m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Same pattern as add_OnConnection, but it sets the OnError field of a new helper in the
        /// same shared list.
        /// </summary>
        public void add_OnError(_IFileManagerEvents_OnErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _IFileManagerEvents_SinkHelper helper = new _IFileManagerEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnErrorDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Mirrors remove_OnConnection, matching on the OnError field; a list emptied by removing
        /// an OnConnection helper also returns early here.
        /// </summary>
        public void remove_OnError(_IFileManagerEvents_OnErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _IFileManagerEvents_SinkHelper helper = (_IFileManagerEvents_SinkHelper)m_aEventSinkHelpers[i];
                    // Helpers created for OnConnection have a null OnError field and are skipped
                    // by this check.
                    if ((helper.m_OnErrorDelegate != null) && helper.m_OnErrorDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// As with the other providers, no connection is made until the first handler is added.
        /// </summary>
        public _IFileManagerEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Cleanup runs before suppression, so finalization is skipped only after teardown has been
        /// attempted.
        /// </summary>
        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }


        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        /// <summary>
        /// Shared by the OnConnection and OnError helpers; the count check in remove treats them as
        /// one pool.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
    }


    // Wrapper class for sink helper _IFileManagerOptionsEvents_SinkHelper
    internal sealed partial class _IFileManagerOptionsEvents_EventProvider : _IFileManagerOptionsEvents_Event, IDisposable
    {
        // Methods
        private void Init()
        {
            // Outgoing interface IID for file manager option events, looked up on the container by
            // Init.
            Guid iid = new Guid(0xF69FD986, 0xF8D9, 0x42E1, 0xAD, 0xB5, 0xB5, 0x84, 0x16, 0xD1, 0xD6, 0x73);
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Holds only the container; Init fills in the connection point and the list later.
        /// </summary>
        public _IFileManagerOptionsEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }


        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        private UCOMIConnectionPoint m_ConnectionPoint;
    }


    // Wrapper class for sink helper _ITerminalEvents_SinkHelper
    internal sealed partial class _ITerminalEvents_EventProvider : _ITerminalEvents_Event, IDisposable
    {
        // Methods
        private void Init()
        {
            // Outgoing interface IID for terminal events; all three terminal event kinds connect
            // through the one connection point found here.
            Guid iid = new Guid(0xEE365B56, 0x6EEB, 0x4307, 0xAA, 0x26, 0x6D, 0x74, 0xA2, 0x2E, 0x49, 0x46);
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }

        /// <summary>
        /// Uses the same lazy-connect, advise, then store sequence as the other add methods,
        /// setting only the OnAuthCompleted field.
        /// </summary>
        public void add_OnAuthCompleted(_ITerminalEvents_OnAuthCompletedEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _ITerminalEvents_SinkHelper helper = new _ITerminalEvents_SinkHelper();
                // The cookie is written into the helper so that remove can later unadvise this one
                // registration.
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnAuthCompletedDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Searches the list for a helper whose OnAuthCompleted field equals the handler; helpers
        /// for OnConnection or OnError are skipped.
        /// </summary>
        public void remove_OnAuthCompleted(_ITerminalEvents_OnAuthCompletedEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _ITerminalEvents_SinkHelper helper = (_ITerminalEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnAuthCompletedDelegate != null) && helper.m_OnAuthCompletedDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // The connection is torn down only when this was the last helper of any of
                        // the three kinds.
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Shares the list and connection point with OnAuthCompleted and OnError subscriptions.
        /// </summary>
        public void add_OnConnection(_ITerminalEvents_OnConnectionEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _ITerminalEvents_SinkHelper helper = new _ITerminalEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnConnectionDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removing an OnConnection handler while OnError handlers remain keeps the connection
        /// point alive.
        /// </summary>
        public void remove_OnConnection(_ITerminalEvents_OnConnectionEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _ITerminalEvents_SinkHelper helper = (_ITerminalEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnConnectionDelegate != null) && helper.m_OnConnectionDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count == 1)
                        {
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Each added OnError handler costs one Advise on the shared terminal connection point.
        /// </summary>
        public void add_OnError(_ITerminalEvents_OnErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                {
                    Init();
                }
                _ITerminalEvents_SinkHelper helper = new _ITerminalEvents_SinkHelper();
                m_ConnectionPoint.Advise(helper, out helper.m_dwCookie);
                helper.m_OnErrorDelegate = value;
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Returns quietly if the list is null, meaning no handler of any kind is currently
        /// subscribed.
        /// </summary>
        public void remove_OnError(_ITerminalEvents_OnErrorEventHandler value)
        {
            Monitor.Enter(this);
            try
            {
                if (m_aEventSinkHelpers == null) return;
                int count = m_aEventSinkHelpers.Count;
                for (int i = 0; i < count; i++)
                {
                    _ITerminalEvents_SinkHelper helper = (_ITerminalEvents_SinkHelper)m_aEventSinkHelpers[i];
                    if ((helper.m_OnErrorDelegate != null) && helper.m_OnErrorDelegate.Equals(value))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if (count == 1)
                        {
                            // After this release, the next add on any of the three events runs
                            // Init to find the connection point again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }
                        return;
                    }
                }
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// The argument must be the terminal COM object that implements the connection point
        /// container.
        /// </summary>
        public _ITerminalEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (UCOMIConnectionPointContainer)container;
        }

        /// <summary>
        /// Same teardown order as the other providers: Cleanup, then suppression of finalization.
        /// </summary>
        public void Dispose()
        {
            Cleanup();
            GC.SuppressFinalize(this);
        }


        // Fields
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        private System.Collections.ArrayList m_aEventSinkHelpers;
        /// <summary>
        /// Set by Init and cleared by the last successful remove; a null value means the next add
        /// must reconnect.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint;
    }
    #pragma warning restore 1591
}
