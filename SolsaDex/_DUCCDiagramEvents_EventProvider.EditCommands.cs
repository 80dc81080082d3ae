/*
 * Connects .NET delegates for a set of diagram events to a COM connection point, using one sink
 * helper object per registered handler. Each add_ method calls Init when no connection point is
 * held, advises a new _DUCCDiagramEvents_SinkHelper, stores the returned cookie and the handler on
 * it, and appends it to m_aEventSinkHelpers. Each remove_ method finds the first helper whose
 * delegate field for that event equals the handler and unadvises it by its cookie. If that helper
 * was the last one in the list, the method also releases the connection point and nulls both
 * fields, so the next add starts over through Init. Every method locks on the instance itself, so
 * registration and removal for all events are serialized against each other.
 */
namespace SolsaDex {
    using System.Runtime.InteropServices;
    
    
    internal sealed partial class _DUCCDiagramEvents_EventProvider : _DUCCDiagramEvents_Event, System.IDisposable {
        
        /// <summary>
        /// Removes only the first helper whose DoReadData delegate equals the handler. If the same
        /// handler was added twice, there are two separate helpers and a second call is needed for
        /// the second one. A handler that was never added, or a call made while m_aEventSinkHelpers
        /// is null, leaves everything unchanged.
        /// </summary>
        public void remove_DoReadData(_DUCCDiagramEvents_DoReadDataEventHandler handler) {
            // Every add_ and remove_ method in this class takes this same monitor. A remove
            // therefore never sees the list between an Advise and the Add that records its helper.
            System.Threading.Monitor.Enter(this);
            try {
                // Null means no handler of any kind is registered, either before the first add or
                // after the last remove cleared the list.
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    // RemoveAt inside the loop is harmless because every matching path breaks
                    // right after it, so the shifted indices are never read.
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Helpers created by the other add_ methods have no DoReadData delegate
                        // set, so the null check skips them. Delegate Equals compares target and
                        // method, so a new delegate over the same method and object still matches.
                        if (((sinkHelper.m_DoReadDataDelegate != null) 
                                    && sinkHelper.m_DoReadDataDelegate.Equals(handler))) {
                            // The helper leaves the list before Unadvise runs. If Unadvise throws,
                            // the entry is already gone and the exception leaves through finally
                            // with the lock released.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // count still holds the length from before RemoveAt, so count > 1 means at
                            // least one other helper, for this or any other event, is still
                            // advised and the shared connection point must stay.
                            if ((count > 1)) {
                                break;
                            }
                            // Reached only when count was 1, meaning this helper was the only
                            // entry. The wrapper is released and both fields are nulled, which is
                            // what makes the next add_ call go through Init again.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                // Runs even when Unadvise or ReleaseComObject throws, so the monitor is always
                // exited.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each call creates and advises a new helper, even for a handler that is already
        /// registered. One handler added twice therefore receives two callbacks per event and must
        /// be removed twice.
        /// </summary>
        public void add_DoWriteData(_DUCCDiagramEvents_DoWriteDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // The connection point is null before the first registration and after the last
                // removal. The code relies on Init to set both m_ConnectionPoint and
                // m_aEventSinkHelpers, because both are dereferenced below.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // Advise hands the helper to the COM source and returns the cookie that Unadvise
                // needs later. If Advise throws, nothing has been added to the list and finally
                // still releases the lock.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Only the DoWriteData field is set on this helper, which is how
                // remove_DoWriteData tells it apart from helpers for the other events.
                sinkHelper.m_DoWriteDataDelegate = handler;
                // The helper is appended only after Advise succeeded and the cookie was stored, so
                // every list entry has a cookie that can be unadvised.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows the removal pattern of remove_DoReadData, keyed on m_DoWriteDataDelegate.
        /// Example: with helpers [DoWriteData A, DoCut B], removing A reads count 2 and matches at
        /// i 0. It then unadvises A's cookie and breaks at count &gt; 1, keeping the connection
        /// point for B.
        /// </summary>
        public void remove_DoWriteData(_DUCCDiagramEvents_DoWriteDataEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A null handler never matches, because Equals(null) on a delegate is
                        // false, so the call does nothing.
                        if (((sinkHelper.m_DoWriteDataDelegate != null) 
                                    && sinkHelper.m_DoWriteDataDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Continuing the example, a later removal of B reads count 1, fails
                            // this test and falls through to release the connection point.
                            if ((count > 1)) {
                                break;
                            }
                            // After this the list is null, so any further remove_ call on any
                            // event skips the loop entirely until an add_ rebuilds state.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoExport handler; the only difference from the other add_ methods is which
        /// delegate field on the helper is filled.
        /// </summary>
        public void add_DoExport(_DUCCDiagramEvents_DoExportEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                // Using a separate helper per handler, rather than one shared helper, gives each
                // registration its own cookie so it can be unadvised on its own.
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is kept on the helper because the remove path has only the handler
                // and must find the cookie through the matching helper.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoExportDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoExport helper matching the handler, scanning in registration order.
        /// </summary>
        public void remove_DoExport(_DUCCDiagramEvents_DoExportEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The scan runs over the list shared by all events, so its cost grows with
                        // the total number of registered handlers, not just DoExport ones.
                        if (((sinkHelper.m_DoExportDelegate != null) 
                                    && sinkHelper.m_DoExportDelegate.Equals(handler))) {
                            // Removing from the list and unadvising form one step under the lock;
                            // no other method can see the helper unlisted but still advised.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // ReleaseComObject drops the runtime wrapper's reference to the
                            // connection point; the field is nulled right after so no code uses
                            // the released wrapper.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoUndo handler by advising a new helper and recording it in the shared list.
        /// </summary>
        public void add_DoUndo(_DUCCDiagramEvents_DoUndoEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // On a fresh instance, or after the last handler for any event was removed, this
                // is the path that rebuilds the connection.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // The cookie starts at 0 only to satisfy the out argument; the value that matters
                // is the one Advise writes.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoUndoDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoUndo helper whose delegate equals the handler; handlers registered
        /// for other events are never touched.
        /// </summary>
        public void remove_DoUndo(_DUCCDiagramEvents_DoUndoEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The null check must come first: without it, calling Equals on a helper
                        // that serves another event would throw on its null DoUndo field.
                        if (((sinkHelper.m_DoUndoDelegate != null) 
                                    && sinkHelper.m_DoUndoDelegate.Equals(handler))) {
                            // The index i is valid here because the list is not changed between
                            // reading Count and this RemoveAt while the lock is held.
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            // Nulling the list together with the connection point keeps the two
                            // fields in step: both null or both set.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoRedo handler; the sequence Init-if-needed, Advise, store cookie, store
        /// delegate, add to list matches every other add_ method.
        /// </summary>
        public void add_DoRedo(_DUCCDiagramEvents_DoRedoEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // The helper passed to Advise is the object the COM source calls back. It must
                // stay in m_aEventSinkHelpers so remove_DoRedo can find it by delegate.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoRedoDelegate = handler;
                // Storing the handler after Advise means the helper has no DoRedo delegate during
                // the Advise call itself.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one DoRedo registration; repeated identical handlers are removed one per call,
        /// earliest first.
        /// </summary>
        public void remove_DoRedo(_DUCCDiagramEvents_DoRedoEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        // The cast assumes every list entry is a _DUCCDiagramEvents_SinkHelper,
                        // which holds because only the add_ methods populate the list.
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        if (((sinkHelper.m_DoRedoDelegate != null) 
                                    && sinkHelper.m_DoRedoDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // Example: three helpers registered for any mix of events give count
                            // 3. Removing one keeps the connection point, leaving two helpers
                            // still advised.
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoCut handler; a later remove_DoCut with an equal delegate undoes exactly
        /// one such call.
        /// </summary>
        public void add_DoCut(_DUCCDiagramEvents_DoCutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie stored here is the handle remove_DoCut passes to Unadvise.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoCutDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Detaches one DoCut registration. With count &gt; 1 the shared connection point stays for the
        /// remaining helpers.
        /// </summary>
        public void remove_DoCut(_DUCCDiagramEvents_DoCutEventHandler handler) {
            // The lock covers the whole search, so concurrent add_ calls cannot add entries while
            // the index scan runs.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Example: list [DoCut A, DoCopy B, DoCut C] and remove_DoCut(C). At i 0,
                        // A is not equal; at i 1, the DoCut field is null; at i 2, it matches.
                        if (((sinkHelper.m_DoCutDelegate != null) 
                                    && sinkHelper.m_DoCutDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            // In that example count is 3, so the method breaks and A and B stay
                            // advised through the same connection point.
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // The break is needed because count still holds the old length;
                            // continuing would index past the end of the shortened list.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoCopy handler against the shared connection point, creating it first via
        /// Init if none is held.
        /// </summary>
        public void add_DoCopy(_DUCCDiagramEvents_DoCopyEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // Advise is called on the same m_ConnectionPoint for every event. One connection
                // point serves all helpers, and each helper dispatches only the delegate field it
                // carries.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoCopyDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoCopy helper equal to the handler. If none matches, the loop ends
        /// without changing the list or the connection.
        /// </summary>
        public void remove_DoCopy(_DUCCDiagramEvents_DoCopyEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equality is value-based for delegates, so passing a newly created
                        // delegate for the same method and target is enough to find the
                        // registration.
                        if (((sinkHelper.m_DoCopyDelegate != null) 
                                    && sinkHelper.m_DoCopyDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // This teardown path runs only when the removed helper was the last
                            // one, no matter which event it served.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoPaste handler; each call adds exactly one entry to m_aEventSinkHelpers.
        /// </summary>
        public void add_DoPaste(_DUCCDiagramEvents_DoPasteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // A failing Advise propagates to the caller and skips the list add, so no entry
                // without a cookie is recorded.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoPasteDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoPaste helper matching the handler; the search order is insertion
        /// order of the shared list.
        /// </summary>
        public void remove_DoPaste(_DUCCDiagramEvents_DoPasteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The helper is fetched by index because the loop may remove it; a foreach
                        // over the list could not call RemoveAt.
                        if (((sinkHelper.m_DoPasteDelegate != null) 
                                    && sinkHelper.m_DoPasteDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // Releasing here instead of on every removal keeps the connection
                            // point alive while any handler for any event remains.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoClear handler, starting the COM connection lazily on first use.
        /// </summary>
        public void add_DoClear(_DUCCDiagramEvents_DoClearEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // Each helper gets its own cookie from Advise, so two helpers for the same handler
                // are still distinct COM connections.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoClearDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoClear helper whose delegate equals the handler and unadvises only
        /// that helper's cookie.
        /// </summary>
        public void remove_DoClear(_DUCCDiagramEvents_DoClearEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The DoClear field is checked rather than the helper's type, because one
                        // helper type serves every event.
                        if (((sinkHelper.m_DoClearDelegate != null) 
                                    && sinkHelper.m_DoClearDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            // When this nulls the connection point, the next add_ for any event
                            // sees null and calls Init before using it.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoClearAll handler; this is separate from DoClear and has its own delegate
        /// field on the helper.
        /// </summary>
        public void add_DoClearAll(_DUCCDiagramEvents_DoClearAllEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoClearAllDelegate = handler;
                // The helper is added last, after Advise succeeded and both cookie and delegate
                // are stored.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoClearAll helper matching the handler; DoClear helpers are not
        /// considered.
        /// </summary>
        public void remove_DoClearAll(_DUCCDiagramEvents_DoClearAllEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // A helper carries only the one delegate its add_ method set, so matching
                        // on m_DoClearAllDelegate cannot pick up another event's registration.
                        if (((sinkHelper.m_DoClearAllDelegate != null) 
                                    && sinkHelper.m_DoClearAllDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            // Nulling this field is what the add_ methods test to decide whether
                            // Init must run again.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoSelectAll handler by advising a new helper on the shared connection point.
        /// </summary>
        public void add_DoSelectAll(_DUCCDiagramEvents_DoSelectAllEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // The out cookie identifies this one advise; it is unique per Advise call, not per
                // handler or per event.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoSelectAllDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoSelectAll registration equal to the handler.
        /// </summary>
        public void remove_DoSelectAll(_DUCCDiagramEvents_DoSelectAllEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only helpers with a non-null DoSelectAll delegate take part in the
                        // comparison.
                        if (((sinkHelper.m_DoSelectAllDelegate != null) 
                                    && sinkHelper.m_DoSelectAllDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // After the list is nulled, the loop guard in every remove_ method
                            // short-circuits until the next add_.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoSetShowGrid handler with the same advise-and-record sequence as the other
        /// events.
        /// </summary>
        public void add_DoSetShowGrid(_DUCCDiagramEvents_DoSetShowGridEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The helper keeps a reference to the handler, so the handler stays reachable
                // until remove_DoSetShowGrid takes the helper out of the list.
                sinkHelper.m_DoSetShowGridDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoSetShowGrid helper matching the handler; further identical
        /// registrations stay in place.
        /// </summary>
        public void remove_DoSetShowGrid(_DUCCDiagramEvents_DoSetShowGridEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Delegate Equals means a handler built from a lambda matches only if the
                        // same delegate instance or an equal one is passed back.
                        if (((sinkHelper.m_DoSetShowGridDelegate != null) 
                                    && sinkHelper.m_DoSetShowGridDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Together with the null connection point, this returns the instance
                            // to its state before any registration.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoGridPropChange handler; like every add_, it holds the instance lock for
        /// the whole sequence.
        /// </summary>
        public void add_DoGridPropChange(_DUCCDiagramEvents_DoGridPropChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is written before the delegate, and both are in place before the
                // helper enters the list.
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoGridPropChangeDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes one DoGridPropChange registration and unadvises it with the cookie saved on its
        /// helper.
        /// </summary>
        public void remove_DoGridPropChange(_DUCCDiagramEvents_DoGridPropChangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Entries for other events fail the null check and are passed over without
                        // calling Equals.
                        if (((sinkHelper.m_DoGridPropChangeDelegate != null) 
                                    && sinkHelper.m_DoGridPropChangeDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // Both fields are cleared together so no later call finds a list that
                            // points to a released connection point.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoSetDesignMode handler, creating the connection through Init if none is
        /// held.
        /// </summary>
        public void add_DoSetDesignMode(_DUCCDiagramEvents_DoSetDesignModeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoSetDesignModeDelegate = handler;
                // Appending keeps removal order stable: among equal handlers, the one added first
                // is found and removed first.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoSetDesignMode helper equal to the handler; nothing happens if none
        /// is registered.
        /// </summary>
        public void remove_DoSetDesignMode(_DUCCDiagramEvents_DoSetDesignModeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // The loop bound is the count read before any removal, which is only safe
                        // because the method breaks right after removing.
                        if (((sinkHelper.m_DoSetDesignModeDelegate != null) 
                                    && sinkHelper.m_DoSetDesignModeDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // At this point no helper is advised, so dropping the list loses no
                            // registration.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoSetSnapToGrid handler on the shared connection point.
        /// </summary>
        public void add_DoSetSnapToGrid(_DUCCDiagramEvents_DoSetSnapToGridEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoSetSnapToGridDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoSetSnapToGrid helper whose delegate equals the handler.
        /// </summary>
        public void remove_DoSetSnapToGrid(_DUCCDiagramEvents_DoSetSnapToGridEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Example: list [DoSetSnapToGrid A] and remove_DoSetSnapToGrid(A) read
                        // count 1. A matches at i 0, is unadvised, and the count test fails, so
                        // the connection is released.
                        if (((sinkHelper.m_DoSetSnapToGridDelegate != null) 
                                    && sinkHelper.m_DoSetSnapToGridDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            // The connection point is nulled right after release so the next add_
                            // cannot call Advise on a released wrapper.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoSetGlueToHandle handler, one helper and one cookie per call.
        /// </summary>
        public void add_DoSetGlueToHandle(_DUCCDiagramEvents_DoSetGlueToHandleEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // Advise makes the COM source hold the helper as a sink until Unadvise is called
                // with this cookie.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoSetGlueToHandleDelegate = handler;
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoSetGlueToHandle registration that matches the handler.
        /// </summary>
        public void remove_DoSetGlueToHandle(_DUCCDiagramEvents_DoSetGlueToHandleEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Only the DoSetGlueToHandle field is compared; a handler also registered
                        // for another event keeps that other registration.
                        if (((sinkHelper.m_DoSetGlueToHandleDelegate != null) 
                                    && sinkHelper.m_DoSetGlueToHandleDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            // The shared list is dropped only when it held this single helper, as
                            // the count test above ensures.
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoSetShowPort handler with the common advise-and-record sequence.
        /// </summary>
        public void add_DoSetShowPort(_DUCCDiagramEvents_DoSetShowPortEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoSetShowPortDelegate = handler;
                // The list entry is the only record linking this cookie to the handler, and
                // remove_DoSetShowPort relies on it.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first DoSetShowPort helper matching the handler and unadvises its cookie.
        /// </summary>
        public void remove_DoSetShowPort(_DUCCDiagramEvents_DoSetShowPortEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_aEventSinkHelpers != null)) {
                    int count = m_aEventSinkHelpers.Count;
                    for (int i = 0; (i < count); i = (i + 1)) {
                        _DUCCDiagramEvents_SinkHelper sinkHelper = ((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                        // Equals is called on the stored delegate, not the argument, so a null
                        // handler argument causes no exception and simply matches nothing.
                        if (((sinkHelper.m_DoSetShowPortDelegate != null) 
                                    && sinkHelper.m_DoSetShowPortDelegate.Equals(handler))) {
                            m_aEventSinkHelpers.RemoveAt(i);
                            m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                            if ((count > 1)) {
                                break;
                            }
                            // Release happens only after Unadvise, so the connection point is
                            // still valid for that last call.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                            break;
                        }
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Registers a DoZoomPercent handler by advising a new helper and appending it to the
        /// shared list.
        /// </summary>
        public void add_DoZoomPercent(_DUCCDiagramEvents_DoZoomPercentEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // As in every add_, a null connection point means no registration exists yet or
                // all were removed, and Init rebuilds the connection.
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // The returned cookie is the only handle for later unadvising this helper, so it
                // is stored on the helper.
                m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoZoomPercentDelegate = handler;
                // Only the DoZoomPercent field is set, keeping this helper invisible to the
                // removal search of any other event.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally {
                // The monitor is exited in finally whether Init, Advise or the list add succeeds
                // or throws.
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
