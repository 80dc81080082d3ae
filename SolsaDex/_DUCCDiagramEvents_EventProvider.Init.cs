/*
 * Bridges COM connection-point events from a diagram source to .NET delegates. Each add_ method
 * lazily finds one connection point through the container, advises a fresh sink helper on it, and
 * stores the returned cookie and the handler on that helper. Each remove_ method finds the first
 * helper holding an equal delegate of its own event kind, unadvises it by cookie and drops it from
 * the list. All methods share the connection point and the helper list, and all lock on this
 * instance so that lazy initialization, list edits and teardown do not interleave. When a removal
 * takes out the only remaining helper, the connection point is released and both fields are
 * cleared, so the next add runs Init again.
 */
namespace SolsaDex {
using System.Runtime.InteropServices;

internal sealed partial class _DUCCDiagramEvents_EventProvider : _DUCCDiagramEvents_Event, System.IDisposable {

    /// <summary>
    /// Source object that Init queries for the event connection point. Init dereferences it without
    /// a null check, so it must be set before the first add_ call.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPointContainer m_ConnectionPointContainer;

    /// <summary>
    /// Holds every advised sink helper, one per successful add_ call, in the order added. It is
    /// null before the first add and again after the last helper is removed. Remove methods scan it
    /// front to back, so when a handler is duplicated the earliest entry goes first.
    /// </summary>
    private System.Collections.ArrayList m_aEventSinkHelpers;

    /// <summary>
    /// Connection point shared by all sink helpers. It also serves as the initialized flag: every
    /// add_ method calls Init while it is null.
    /// </summary>
    private System.Runtime.InteropServices.ComTypes.IConnectionPoint m_ConnectionPoint;

    /// <summary>
    /// Looks up the connection point for one event interface, identified by the GUID below, and
    /// starts an empty helper list. It is called only from the add_ methods, under the lock,
    /// whenever m_ConnectionPoint is null, and it replaces any previous list.
    /// </summary>
    private void Init() {
        System.Runtime.InteropServices.ComTypes.IConnectionPoint tempConnectionPoint = null;
        // Interface identifier built from its 16-byte form. FindConnectionPoint takes it by ref,
        // hence the local variable.
        System.Guid tempGuid = new System.Guid(new byte[] {
                    163,
                    245,
                    242,
                    100,
                    63,
                    226,
                    59,
                    78,
                    173,
                    220,
                    70,
                    7,
                    157,
                    203,
                    241,
                    165});
        // If the container does not offer this interface, the failure HRESULT surfaces as an
        // exception before either field is assigned, so the object stays uninitialized and a later
        // add retries.
        this.m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid, out tempConnectionPoint);
        this.m_ConnectionPoint = tempConnectionPoint;
        // The list is created only after the connection point is obtained, so after a successful
        // Init both fields are non-null together.
        this.m_aEventSinkHelpers = new System.Collections.ArrayList();
    }

    /// <summary>
    /// Subscribes handler to OnSwitchClose by advising a new sink helper of its own on the shared
    /// connection point. Every subscription, even a repeat of the same delegate, gets a separate
    /// helper and cookie.
    /// </summary>
    public void add_OnSwitchClose(_DUCCDiagramEvents_OnSwitchCloseEventHandler handler) {
        // Every add_ and remove_ method locks this same object, so Init, Advise and the list
        // update run as one step with respect to other subscribers.
        lock (this) {
            // Null means the object was never initialized or was torn down by the last removal. In
            // either case Init builds a fresh connection point and list.
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            // Registers the helper with the COM source as an event sink. The returned cookie is
            // the only handle for detaching that helper later.
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            // Kept on the helper so the matching remove_ method can pass it to Unadvise.
            tempSinkHelper.m_dwCookie = tempCookie;
            // Only the OnSwitchClose field is assigned here, and remove_OnSwitchClose matches
            // helpers solely through this field.
            tempSinkHelper.m_OnSwitchCloseDelegate = handler;
            // The helper is appended only after Advise returns, so a failing Advise leaves no list
            // entry without a cookie.
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes handler from OnSwitchClose by detaching the first helper whose OnSwitchClose
    /// delegate equals it. A handler that was never added, or a call made before any add, changes
    /// nothing.
    /// </summary>
    public void remove_OnSwitchClose(_DUCCDiagramEvents_OnSwitchCloseEventHandler handler) {
        lock (this) {
            // The list is null before the first add and after teardown, and in both cases there is
            // nothing to remove.
            if ((this.m_aEventSinkHelpers != null)) {
                // Count is captured before the loop. The loop breaks right after its single
                // RemoveAt, so the stale bound is never used to index past the shrunk list.
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    // Delegate Equals compares target and method, so a separately created delegate
                    // for the same method and object still matches. The null check passes over
                    // helpers whose OnSwitchClose field was never set.
                    if (((currentSink.m_OnSwitchCloseDelegate != null) 
                                && currentSink.m_OnSwitchCloseDelegate.Equals(handler))) {
                        // Removes the entry at the matched index, and later helpers shift down by
                        // one.
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        // Detaches the helper from the COM source using the cookie Advise
                        // returned, so the source stops calling it.
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        // tempCount is the size before removal, so 1 means this was the last
                        // helper. For example, with two subscribers the first removal sees 2 and
                        // keeps the connection point, and the second sees 1 and tears it down.
                        if ((tempCount == 1)) {
                            // Releases the runtime wrapper's reference to the connection point.
                            // The field is nulled right after, so no later call goes through the
                            // released wrapper.
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            // Clearing the list as well returns the object to its uninitialized
                            // state, so the next add_ call runs Init.
                            this.m_aEventSinkHelpers = null;
                        }
                        // Only the first match is removed, so a handler added twice needs two
                        // remove calls.
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to DoStatusChange with the same lazy Init, Advise and append sequence as
    /// add_OnSwitchClose. The handler goes into the helper's DoStatusChange field.
    /// </summary>
    public void add_DoStatusChange(_DUCCDiagramEvents_DoStatusChangeEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            // Each call advises a new helper, so the source holds one sink per subscription across
            // all event kinds, not one per event name.
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_DoStatusChangeDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Removes the earliest helper whose DoStatusChange delegate equals handler and unadvises it by
    /// its cookie.
    /// </summary>
    public void remove_DoStatusChange(_DUCCDiagramEvents_DoStatusChangeEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_DoStatusChangeDelegate != null) 
                                && currentSink.m_DoStatusChangeDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        // The teardown test counts helpers of every event kind, so the connection
                        // point stays alive while any other subscription remains, such as an
                        // OnSwitchClose one.
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterSizePoint. The cookie and the delegate are both stored on the
    /// helper inside the lock.
    /// </summary>
    public void add_AfterSizePoint(_DUCCDiagramEvents_AfterSizePointEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterSizePointDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterSizePoint. Helpers of other events in the list are skipped by the
    /// null check on the AfterSizePoint field.
    /// </summary>
    public void remove_AfterSizePoint(_DUCCDiagramEvents_AfterSizePointEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterSizePointDelegate != null) 
                                && currentSink.m_AfterSizePointDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        // A helper list holding just this AfterSizePoint entry gives tempCount 1,
                        // so the connection point is released and the next add reinitializes.
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveLinkPoint, creating the connection point on first use or
    /// after a full teardown.
    /// </summary>
    public void add_AfterMoveLinkPoint(_DUCCDiagramEvents_AfterMoveLinkPointEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveLinkPointDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Detaches the first AfterMoveLinkPoint helper with an equal delegate. Calls that find no
    /// match leave the list and the connection point as they are.
    /// </summary>
    public void remove_AfterMoveLinkPoint(_DUCCDiagramEvents_AfterMoveLinkPointEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveLinkPointDelegate != null) 
                                && currentSink.m_AfterMoveLinkPointDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        // Example: with one AfterMoveLinkPoint and one AfterSizePoint helper,
                        // removing the first sees tempCount 2 and keeps the connection point open.
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveCenterPoint through a newly advised helper appended to the
    /// shared list.
    /// </summary>
    public void add_AfterMoveCenterPoint(_DUCCDiagramEvents_AfterMoveCenterPointEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveCenterPointDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterMoveCenterPoint. The match uses delegate Equals rather than reference
    /// identity.
    /// </summary>
    public void remove_AfterMoveCenterPoint(_DUCCDiagramEvents_AfterMoveCenterPointEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveCenterPointDelegate != null) 
                                && currentSink.m_AfterMoveCenterPointDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        // Unadvise runs after the list removal and before any release, while
                        // m_ConnectionPoint is still valid.
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveAnchor. The numbered anchor events below follow the same
    /// pattern and differ only in which delegate field of the helper they set.
    /// </summary>
    public void add_AfterMoveAnchor(_DUCCDiagramEvents_AfterMoveAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveAnchorDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterMoveAnchor. Only the AfterMoveAnchor field is consulted, so an equal
    /// delegate registered under another anchor event is left alone.
    /// </summary>
    public void remove_AfterMoveAnchor(_DUCCDiagramEvents_AfterMoveAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveAnchorDelegate != null) 
                                && currentSink.m_AfterMoveAnchorDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveSecondAnchor and records it in that event's own helper field.
    /// </summary>
    public void add_AfterMoveSecondAnchor(_DUCCDiagramEvents_AfterMoveSecondAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveSecondAnchorDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Removes the first helper holding an equal AfterMoveSecondAnchor delegate, unadvises it, and
    /// releases the connection point if it was the last helper of any kind.
    /// </summary>
    public void remove_AfterMoveSecondAnchor(_DUCCDiagramEvents_AfterMoveSecondAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveSecondAnchorDelegate != null) 
                                && currentSink.m_AfterMoveSecondAnchorDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveThirdAnchor. Init runs first if the connection point was
    /// never created or was released.
    /// </summary>
    public void add_AfterMoveThirdAnchor(_DUCCDiagramEvents_AfterMoveThirdAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveThirdAnchorDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterMoveThirdAnchor by scanning the shared list in insertion order for
    /// the first equal delegate.
    /// </summary>
    public void remove_AfterMoveThirdAnchor(_DUCCDiagramEvents_AfterMoveThirdAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveThirdAnchorDelegate != null) 
                                && currentSink.m_AfterMoveThirdAnchorDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveFourAnchor with its own advised helper and cookie.
    /// </summary>
    public void add_AfterMoveFourAnchor(_DUCCDiagramEvents_AfterMoveFourAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveFourAnchorDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterMoveFourAnchor. If the list is null, the whole body is skipped.
    /// </summary>
    public void remove_AfterMoveFourAnchor(_DUCCDiagramEvents_AfterMoveFourAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveFourAnchorDelegate != null) 
                                && currentSink.m_AfterMoveFourAnchorDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        // True only when this removal empties the list of helpers of every event
                        // kind.
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterMoveFiveAnchor. The new helper is appended at the end, so it is
    /// matched after any earlier equal subscriptions.
    /// </summary>
    public void add_AfterMoveFiveAnchor(_DUCCDiagramEvents_AfterMoveFiveAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterMoveFiveAnchorDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterMoveFiveAnchor, unadvising by the cookie stored when the helper was
    /// added.
    /// </summary>
    public void remove_AfterMoveFiveAnchor(_DUCCDiagramEvents_AfterMoveFiveAnchorEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterMoveFiveAnchorDelegate != null) 
                                && currentSink.m_AfterMoveFiveAnchorDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterAddPoint through a new sink helper advised on the shared
    /// connection point.
    /// </summary>
    public void add_AfterAddPoint(_DUCCDiagramEvents_AfterAddPointEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterAddPointDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterAddPoint. Helpers whose AfterAddPoint field is unset are passed over.
    /// </summary>
    public void remove_AfterAddPoint(_DUCCDiagramEvents_AfterAddPointEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterAddPointDelegate != null) 
                                && currentSink.m_AfterAddPointDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterDeletePoint, lazily initializing under the shared lock.
    /// </summary>
    public void add_AfterDeletePoint(_DUCCDiagramEvents_AfterDeletePointEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterDeletePointDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes the first equal AfterDeletePoint delegate and stops scanning after that single
    /// match.
    /// </summary>
    public void remove_AfterDeletePoint(_DUCCDiagramEvents_AfterDeletePointEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterDeletePointDelegate != null) 
                                && currentSink.m_AfterDeletePointDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterRemoveShape and appends its helper only after Advise has returned
    /// a cookie.
    /// </summary>
    public void add_AfterRemoveShape(_DUCCDiagramEvents_AfterRemoveShapeEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterRemoveShapeDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterRemoveShape. Removing the sole remaining helper also releases the
    /// connection point and clears the list.
    /// </summary>
    public void remove_AfterRemoveShape(_DUCCDiagramEvents_AfterRemoveShapeEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterRemoveShapeDelegate != null) 
                                && currentSink.m_AfterRemoveShapeDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterResizeShape with a dedicated helper, even if the same delegate is
    /// already subscribed.
    /// </summary>
    public void add_AfterResizeShape(_DUCCDiagramEvents_AfterResizeShapeEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterResizeShapeDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterResizeShape by detaching the earliest helper with an equal delegate.
    /// </summary>
    public void remove_AfterResizeShape(_DUCCDiagramEvents_AfterResizeShapeEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterResizeShapeDelegate != null) 
                                && currentSink.m_AfterResizeShapeDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterRotateShape via the shared connection point, creating it if
    /// needed.
    /// </summary>
    public void add_AfterRotateShape(_DUCCDiagramEvents_AfterRotateShapeEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterRotateShapeDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterRotateShape. A null or unknown handler matches nothing, so no state
    /// changes.
    /// </summary>
    public void remove_AfterRotateShape(_DUCCDiagramEvents_AfterRotateShapeEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterRotateShapeDelegate != null) 
                                && currentSink.m_AfterRotateShapeDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to AfterAddShape, storing the cookie on the new helper so it can be
    /// unadvised later.
    /// </summary>
    public void add_AfterAddShape(_DUCCDiagramEvents_AfterAddShapeEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_AfterAddShapeDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }

    /// <summary>
    /// Unsubscribes from AfterAddShape. The size captured before removal decides whether the
    /// connection point is released.
    /// </summary>
    public void remove_AfterAddShape(_DUCCDiagramEvents_AfterAddShapeEventHandler handler) {
        lock (this) {
            if ((this.m_aEventSinkHelpers != null)) {
                int tempCount = this.m_aEventSinkHelpers.Count;
                for (int helperIndex = 0; (helperIndex < tempCount); helperIndex = (helperIndex + 1)) {
                    _DUCCDiagramEvents_SinkHelper currentSink = ((_DUCCDiagramEvents_SinkHelper)(this.m_aEventSinkHelpers[helperIndex]));
                    if (((currentSink.m_AfterAddShapeDelegate != null) 
                                && currentSink.m_AfterAddShapeDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(helperIndex);
                        this.m_ConnectionPoint.Unadvise(currentSink.m_dwCookie);
                        if ((tempCount == 1)) {
                            System.Runtime.InteropServices.Marshal.ReleaseComObject(this.m_ConnectionPoint);
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
        }
    }

    /// <summary>
    /// Subscribes handler to BeforeRemoveShape with the same lock, lazy Init, Advise and append
    /// sequence as the other add_ methods.
    /// </summary>
    public void add_BeforeRemoveShape(_DUCCDiagramEvents_BeforeRemoveShapeEventHandler handler) {
        lock (this) {
            if ((this.m_ConnectionPoint == null)) {
                this.Init();
            }
            _DUCCDiagramEvents_SinkHelper tempSinkHelper = new _DUCCDiagramEvents_SinkHelper();
            int tempCookie = 0;
            // This helper's cookie is distinct from those of all other subscriptions, so
            // unadvising it leaves other handlers attached.
            this.m_ConnectionPoint.Advise(tempSinkHelper, out tempCookie);
            tempSinkHelper.m_dwCookie = tempCookie;
            tempSinkHelper.m_BeforeRemoveShapeDelegate = handler;
            this.m_aEventSinkHelpers.Add(tempSinkHelper);
        }
    }
}
}
