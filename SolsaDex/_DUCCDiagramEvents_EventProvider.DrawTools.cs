/*
 * Subscribes and unsubscribes delegates for diagram dialog and drawing-tool events by registering
 * one sink object per handler with a COM connection point. Each add method calls Init only when no
 * connection point is held. It then advises a fresh sink, stores the returned cookie on that sink
 * and appends the sink to m_aEventSinkHelpers. Each remove method scans that list for the first
 * sink whose field for its own event equals the handler and unadvises that sink by its cookie.
 * When that sink was the only entry, the remove method releases the connection point and nulls
 * both fields, so the next add starts over through Init. All of these methods lock this instance,
 * which keeps their changes to the shared list and connection point from interleaving.
 */
namespace SolsaDex {
    using System.Runtime.InteropServices;
    using System;
    
    
    internal sealed partial class _DUCCDiagramEvents_EventProvider : _DUCCDiagramEvents_Event, System.IDisposable {

        /// <summary>
        /// Registers handler by advising a new sink that carries only this delegate, so each call
        /// makes its own connection. Subscribing the same handler twice creates two sinks with two
        /// cookies, and both stay registered until remove_DoShowFillDlg has been called twice.
        /// </summary>
        public void add_DoShowFillDlg(_DUCCDiagramEvents_DoShowFillDlgEventHandler handler)
        {
            // Every add and remove method in this file locks this same instance. As a result, the
            // null check, Init and the list update below cannot interleave with a teardown running
            // in a remove method.
            System.Threading.Monitor.Enter(this);
            try
            {
                // A null connection point means either that nothing has subscribed yet or that a
                // remove method tore everything down. The lines after this rely on Init having set
                // both m_ConnectionPoint and m_aEventSinkHelpers, because they use both without
                // checking.
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // Advise hands the sink to the connection point and returns a cookie for that
                // registration. If Advise throws, the sink never reaches the list, and the finally
                // block still releases the lock.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                // The cookie is the only key that Unadvise accepts later, so it is stored on the
                // sink before the sink is listed.
                sinkHelper.m_dwCookie = cookie;
                // Only the field for this event is set here, and remove_DoShowFillDlg finds the
                // sink by this field alone.
                sinkHelper.m_DoShowFillDlgDelegate = handler;
                // The list is what the remove methods search, so a sink that was advised but never
                // listed could not be unadvised from this code.
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                // Exit sits in finally so it pairs with the Enter above on every path, including
                // an exception thrown from Init or Advise.
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Unsubscribes at most one sink: the first one, in list order, whose DoShowFillDlg
        /// delegate equals handler. A handler that was never added matches nothing, and so does
        /// null, because a non-null delegate's Equals(null) is false; in both cases the call
        /// changes nothing.
        /// </summary>
        public void remove_DoShowFillDlg(_DUCCDiagramEvents_DoShowFillDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                // The list is null before the first add and after the last sink has been removed,
                // so a remove in either state returns without doing anything.
                if ((this.m_aEventSinkHelpers != null))
                {
                    // count is read once, before any removal. It serves both as the loop bound
                    // and, after a match, as the test for whether the removed sink was the last
                    // one, because RemoveAt does not update this local.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // This guard skips an empty list. Without it, the do-while body would read
                    // element zero before the bound is ever tested.
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // Sinks registered for other events have a null value in this field
                            // and are passed over. Delegate Equals compares target and method, so
                            // a handler built again from the same method and target still matches.
                            if (((sinkHelper.m_DoShowFillDlgDelegate != null) 
                                        && sinkHelper.m_DoShowFillDlgDelegate.Equals(handler)))
                            {
                                // RemoveAt shifts the later entries down. That does no harm here,
                                // because the loop breaks straight after a match.
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise, given the stored cookie, detaches this sink from the
                                // connection point; by this point the sink is already out of the
                                // list.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // count still holds the size from before RemoveAt. For example,
                                // with three sinks count is 3, so the connection point is kept for
                                // the two that remain; with one sink count is 1, and the teardown
                                // below runs.
                                if ((1 < count))
                                {
                                    break;
                                }
                                // Releasing the connection point and nulling it together with the
                                // list restores the state the add methods test for, so the next
                                // add calls Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            // index advances only when the entry did not match, because a match
                            // always leaves the loop through break.
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Follows the same subscription path as add_DoShowFillDlg but stores handler in
        /// m_DoShowShadowDlgDelegate. That is the only field remove_DoShowShadowDlg matches on, so
        /// this handler cannot be removed through another event's remove method.
        /// </summary>
        public void add_DoShowShadowDlg(_DUCCDiagramEvents_DoShowShadowDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // Each call advises its own sink, so n subscriptions to this event produce n
                // cookies and n list entries.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoShowShadowDlgDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first sink whose shadow-dialog delegate equals handler. For example, with
        /// the list [fill F, shadow S, shadow S], count is 3. Index 0 is skipped because its shadow
        /// field is null, and index 1 matches and is removed and unadvised. Since 3 &gt; 1, the
        /// connection point is kept and the list becomes [fill F, shadow S].
        /// </summary>
        public void remove_DoShowShadowDlg(_DUCCDiagramEvents_DoShowShadowDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoShowShadowDlgDelegate != null) 
                                        && sinkHelper.m_DoShowShadowDlgDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Only a list that held exactly one sink before this call reaches
                                // the teardown below.
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes handler to the event-dialog event. There is one connection point for all the
        /// events in this file, created on the first add of any of them, so a first add here reuses
        /// it when another event created it earlier.
        /// </summary>
        public void add_DoShowEventDlg(_DUCCDiagramEvents_DoShowEventDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                // cookie starts at zero, but Advise assigns it through the out parameter before it
                // is stored.
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoShowEventDlgDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one matching event-dialog sink, or nothing when none matches. The scan runs in
        /// insertion order, so when the same handler was added more than once, the oldest
        /// registration is the one unadvised.
        /// </summary>
        public void remove_DoShowEventDlg(_DUCCDiagramEvents_DoShowEventDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoShowEventDlgDelegate != null) 
                                        && sinkHelper.m_DoShowEventDlgDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // For example, if the list held a single sink for this handler,
                                // count is 1 and 1 < 1 is false. The connection point is then
                                // released and both fields are set to null.
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes handler to the custom-dialog event with a fresh sink and its own cookie. The
        /// lock is held from the null check through the list update.
        /// </summary>
        public void add_DoShowCustomDlg(_DUCCDiagramEvents_DoShowCustomDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // This sink carries only the custom-dialog delegate, so remove_DoCustomDlg can
                // find it, but no other remove method will match it.
                sinkHelper.m_DoShowCustomDlgDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first custom-dialog sink that matches handler. Sinks for other events are
        /// left in place, even when they come before the match in the list.
        /// </summary>
        public void remove_DoShowCustomDlg(_DUCCDiagramEvents_DoShowCustomDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoShowCustomDlgDelegate != null) 
                                        && sinkHelper.m_DoShowCustomDlgDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                // Unadvise runs even when this is the last sink, so the sink is
                                // detached before the connection point itself is released.
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                // ReleaseComObject decrements the reference count of the runtime
                                // wrapper around the connection point. The field is nulled right
                                // after, so nothing here uses the released wrapper again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a selection handler. For example, on an instance with no connection point,
        /// the first call runs Init, advises sink 1 and lists it. A second call with another
        /// handler skips Init and lists sink 2 beside it.
        /// </summary>
        public void add_DoDrawSelect(_DUCCDiagramEvents_DoDrawSelectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // The handler is held only by this sink, so the sink's list entry is what keeps it
                // reachable for remove_DoDrawSelect.
                sinkHelper.m_DoDrawSelectDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first select sink whose delegate equals handler. After two adds of the same
        /// handler, two calls are needed to remove both sinks, one sink per call.
        /// </summary>
        public void remove_DoDrawSelect(_DUCCDiagramEvents_DoDrawSelectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawSelectDelegate != null) 
                                        && sinkHelper.m_DoDrawSelectDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    // Breaking here stops after a single removal, even when more
                                    // sinks match, and never reads past the shortened list.
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a line-drawing handler, which the sink holds in m_DoDrawLineDelegate.
        /// </summary>
        public void add_DoDrawLine(_DUCCDiagramEvents_DoDrawLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                // A new sink for every call keeps each registration separately removable by its
                // own cookie.
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first line sink equal to handler. For example, with [line L1, line L2] and a
        /// request to remove L2, count is 2 and index 0 fails Equals, so index becomes 1. Index 1
        /// matches and is removed and unadvised, and since 1 &lt; 2 the list becomes [line L1] with
        /// the connection point kept.
        /// </summary>
        public void remove_DoDrawLine(_DUCCDiagramEvents_DoDrawLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawLineDelegate != null) 
                                        && sinkHelper.m_DoDrawLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an arrow-line handler through the shared connection point, which is created
        /// by Init only when it is currently null.
        /// </summary>
        public void add_DoDrawArrowLine(_DUCCDiagramEvents_DoDrawArrowLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawArrowLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first arrow-line sink that matches handler and leaves every other entry and
        /// its registration untouched.
        /// </summary>
        public void remove_DoDrawArrowLine(_DUCCDiagramEvents_DoDrawArrowLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    // The while test uses this original size. That works only because every path
                    // that shrinks the list also breaks out of the loop at once.
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawArrowLineDelegate != null) 
                                        && sinkHelper.m_DoDrawArrowLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                // After this teardown, later remove calls see a null list and
                                // return at once, until an add calls Init again.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a cross-line handler. If Init throws, the exception leaves this method before
        /// any sink is created, and the lock is still released.
        /// </summary>
        public void add_DoDrawCrossLine(_DUCCDiagramEvents_DoDrawCrossLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawCrossLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first cross-line sink equal to handler. The match does not have to be the
        /// same delegate instance: an equal target and method is enough.
        /// </summary>
        public void remove_DoDrawCrossLine(_DUCCDiagramEvents_DoDrawCrossLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawCrossLineDelegate != null) 
                                        && sinkHelper.m_DoDrawCrossLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // When count was greater than one, other sinks of any event still
                                // depend on the connection point, so only this sink's registration
                                // is dropped.
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an arrow-Bézier-line handler. Each call adds exactly one list entry and one
        /// connection-point registration.
        /// </summary>
        public void add_DoDrawArrowBezierLine(_DUCCDiagramEvents_DoDrawArrowBezierLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawArrowBezierLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first arrow-Bézier-line sink that matches handler. If nothing matches, the
        /// loop runs all count entries and the call returns without change.
        /// </summary>
        public void remove_DoDrawArrowBezierLine(_DUCCDiagramEvents_DoDrawArrowBezierLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawArrowBezierLineDelegate != null) 
                                        && sinkHelper.m_DoDrawArrowBezierLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                // This branch is reached only when the removed sink was the sole
                                // entry. Here the list became empty, so the list and the
                                // connection point are dropped together.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a dimension-line handler. The order Init, Advise, store cookie, set delegate,
        /// then list keeps a sink out of the list until it holds a valid cookie.
        /// </summary>
        public void add_DoDrawDimLine(_DUCCDiagramEvents_DoDrawDimLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawDimLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first dimension-line sink that equals handler, together with its
        /// connection-point registration.
        /// </summary>
        public void remove_DoDrawDimLine(_DUCCDiagramEvents_DoDrawDimLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    // The list can exist and still be empty, for instance if Init ran and Advise
                    // then threw. In that case count is 0 and the do-while is skipped.
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawDimLineDelegate != null) 
                                        && sinkHelper.m_DoDrawDimLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a free-line handler. Taking the lock before the null check keeps two
        /// concurrent first subscriptions from both running Init.
        /// </summary>
        public void add_DoDrawFreeLine(_DUCCDiagramEvents_DoDrawFreeLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawFreeLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first free-line sink that equals handler. For example, with [ellipse E, free
        /// F], count is 2 and index 1 matches. Since 1 &lt; 2, the list becomes [ellipse E] and the
        /// connection point stays alive for E.
        /// </summary>
        public void remove_DoDrawFreeLine(_DUCCDiagramEvents_DoDrawFreeLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawFreeLineDelegate != null) 
                                        && sinkHelper.m_DoDrawFreeLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a closed free-line handler by advising and listing one new sink.
        /// </summary>
        public void add_DoDrawFreeCloseLine(_DUCCDiagramEvents_DoDrawFreeCloseLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawFreeCloseLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first closed free-line sink that matches handler. A sink for the open
        /// free-line event never matches here, because its closed-line field is null.
        /// </summary>
        public void remove_DoDrawFreeCloseLine(_DUCCDiagramEvents_DoDrawFreeCloseLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawFreeCloseLineDelegate != null) 
                                        && sinkHelper.m_DoDrawFreeCloseLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                // Both fields are nulled here together. The add methods test only
                                // m_ConnectionPoint, and they rely on Init to rebuild the list.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a polyline handler. The cookie from Advise is kept on the sink so that
        /// remove_DoDrawPolyLine can later unadvise exactly this registration.
        /// </summary>
        public void add_DoDrawPolyLine(_DUCCDiagramEvents_DoDrawPolyLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawPolyLineDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first polyline sink that equals handler. For example, with one polyline sink
        /// P, count is 1 and index 0 matches. The sink is removed and unadvised, and since 1 &lt; 1
        /// is false the connection point is released and both fields become null.
        /// </summary>
        public void remove_DoDrawPolyLine(_DUCCDiagramEvents_DoDrawPolyLineEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawPolyLineDelegate != null) 
                                        && sinkHelper.m_DoDrawPolyLineDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a polygon handler with its own sink and cookie, under the same instance lock
        /// as the other events.
        /// </summary>
        public void add_DoDrawPolygon(_DUCCDiagramEvents_DoDrawPolygonEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawPolygonDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first polygon sink that equals handler and, if it was the only sink of any
        /// kind, releases the connection point as well.
        /// </summary>
        public void remove_DoDrawPolygon(_DUCCDiagramEvents_DoDrawPolygonEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            // The null test comes first so that Equals is never called on a sink's
                            // unset polygon field.
                            if (((sinkHelper.m_DoDrawPolygonDelegate != null) 
                                        && sinkHelper.m_DoDrawPolygonDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes an ellipse handler. Repeated adds of the same handler are not merged, because
        /// each one gets its own sink.
        /// </summary>
        public void add_DoDrawEllipse(_DUCCDiagramEvents_DoDrawEllipseEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawEllipseDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes one ellipse sink that equals handler, the earliest in the list. Later duplicates
        /// stay registered and still hold their handler.
        /// </summary>
        public void remove_DoDrawEllipse(_DUCCDiagramEvents_DoDrawEllipseEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawEllipseDelegate != null) 
                                        && sinkHelper.m_DoDrawEllipseDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    // With count above one, the connection point and the list stay
                                    // in place for the remaining sinks.
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a rectangle handler by advising a new sink on the connection point, which
        /// Init creates lazily.
        /// </summary>
        public void add_DoDrawRectangle(_DUCCDiagramEvents_DoDrawRectangleEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawRectangleDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first rectangle sink that matches handler. For example, with [rect R, rect
        /// R], count is 2 and index 0 matches and is removed. Since 1 &lt; 2, the list becomes
        /// [rect R], and a second call is needed to remove the other one.
        /// </summary>
        public void remove_DoDrawRectangle(_DUCCDiagramEvents_DoDrawRectangleEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawRectangleDelegate != null) 
                                        && sinkHelper.m_DoDrawRectangleDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a rounded-rectangle handler and lists its sink once the cookie has been
        /// stored.
        /// </summary>
        public void add_DoDrawRoundRect(_DUCCDiagramEvents_DoDrawRoundRectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                sinkHelper.m_DoDrawRoundRectDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes the first rounded-rectangle sink that equals handler, unadvising it before any
        /// release of the connection point.
        /// </summary>
        public void remove_DoDrawRoundRect(_DUCCDiagramEvents_DoDrawRoundRectEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_aEventSinkHelpers != null))
                {
                    int count = this.m_aEventSinkHelpers.Count;
                    int index = 0;
                    if ((0 < count))
                    {
                        do
                        {
                            SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = ((SolsaDex._DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[index]));
                            if (((sinkHelper.m_DoDrawRoundRectDelegate != null) 
                                        && sinkHelper.m_DoDrawRoundRectDelegate.Equals(handler)))
                            {
                                this.m_aEventSinkHelpers.RemoveAt(index);
                                this.m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if ((1 < count))
                                {
                                    break;
                                }
                                // Reached only when count was 1. Nulling the fields after the
                                // release leaves the instance ready for a fresh Init on the next
                                // add.
                                System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                                this.m_ConnectionPoint = null;
                                this.m_aEventSinkHelpers = null;
                                break;
                            }
                            index = (index + 1);
                        }
                        while ((index < count));
                    }
                }
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Subscribes a closed-Bézier handler with a new sink, a stored cookie and a list entry, in
        /// the same order as the other add methods.
        /// </summary>
        public void add_DoDrawCloseBezier(_DUCCDiagramEvents_DoDrawCloseBezierEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                if ((this.m_ConnectionPoint == null))
                {
                    this.Init();
                }
                SolsaDex._DUCCDiagramEvents_SinkHelper sinkHelper = new SolsaDex._DUCCDiagramEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(sinkHelper, out cookie);
                sinkHelper.m_dwCookie = cookie;
                // Only the closed-Bézier field is set on this sink, so a search that matches on
                // another event's field will never find it.
                sinkHelper.m_DoDrawCloseBezierDelegate = handler;
                this.m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
