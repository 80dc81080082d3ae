/*
 * Connects managed handlers for a set of diagram events to a COM connection point, giving each
 * subscribed handler its own sink helper object. Each add method locks the instance and calls Init
 * when no connection point is held. It then advises a fresh helper, stores the returned cookie and
 * the handler on it, and appends it to the shared helper list. Each remove method, under the same
 * lock, finds the first helper whose field for that event equals the handler, drops it from the
 * list and unadvises its cookie. When that helper was the only entry, the connection point is
 * released and both shared fields become null, so the next add starts again from Init.
 */
namespace SolsaDex {
    using System;
    using System.Runtime.InteropServices;
    
    
    /// <summary>
    ///Event Provider Support Class
    ///Implements the event interface and alerts ActiveX control client to event firing
    ///</summary>
    internal sealed partial class _DUCCDiagramEvents_EventProvider :
           _DUCCDiagramEvents_Event, 
                IDisposable
    {
        
        /// <summary>
        /// Detaches the first sink helper whose BeforeRemoveShape delegate equals handler. Helpers
        /// added for other events leave this field null, so the null check before Equals skips
        /// them.
        /// </summary>
        public void remove_BeforeRemoveShape(_DUCCDiagramEvents_BeforeRemoveShapeEventHandler handler)
        {
            // Locking on the instance serialises this method with the other add and remove methods
            // here, so the helper list and the connection point are changed by one of them at a
            // time.
            System.Threading.Monitor.Enter(this);
            try
            {
				// The list is null after the last sink has been removed further down. In that
				// state the call returns without effect instead of throwing.
				if (m_aEventSinkHelpers != null)
				{
					// count is a snapshot of the list length. This is safe only because the loop always
					// breaks straight after a RemoveAt, so the shifted indices are never read.
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (sinkHelper.m_BeforeRemoveShapeDelegate != null && sinkHelper.m_BeforeRemoveShapeDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								// Unadvise takes the cookie that Advise returned in the matching
								// add method, so only this sink's connection ends and the other
								// sinks keep theirs.
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// The count was taken before RemoveAt, so count greater than 1 means
								// other sinks remain and the shared connection point must stay
								// open for them. Only when this was the last sink is the
								// connection point released below.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								// Nulling both fields after the release puts the provider back in
								// the state that makes the next add call Init. It also keeps later
								// calls from reaching the released wrapper.
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                // Exit sits in finally, so the lock is released even when Unadvise or
                // ReleaseComObject throws.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'ActionDoneEventHandler'
        ///</summary>
        public void add_ActionDone(_DUCCDiagramEvents_ActionDoneEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Init runs only while no connection point is held. The lines below use both
				// m_ConnectionPoint and m_aEventSinkHelpers, so this method relies on Init leaving
				// both of them set.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				// Each handler gets its own helper and its own Advise call. Adding two handlers
				// therefore makes two connections, each with its own cookie, rather than one
				// shared sink.
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				// The cookie is kept on the helper because the remove method needs it for
				// Unadvise. If Advise throws, the helper never joins the list, and finally still
				// releases the lock.
				sinkHelper.m_dwCookie=cookie;
				// Only this one delegate field is set. The helper's fields for other events stay
				// null, which is what lets each remove method match only helpers of its own event.
				sinkHelper.m_ActionDoneDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only the first equal entry is removed. If the same handler was added twice, two helpers
        /// exist, so two remove calls are needed, each unadvising one cookie.
        /// </summary>
        public void remove_ActionDone(_DUCCDiagramEvents_ActionDoneEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					// Example: with three helpers and a match at index 1, the loop reads indices 0
					// and 1, removes index 1 and breaks. Two helpers remain and the connection
					// point stays open.
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Delegate equality compares target and method, so a handler rebuilt
							// from the same instance and method still matches. A null handler
							// matches nothing, because Equals(null) on a delegate is false.
							if (sinkHelper.m_ActionDoneDelegate != null && sinkHelper.m_ActionDoneDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							// When no helper matches, i reaches count and the loop ends with the
							// list and the connection point unchanged.
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeDragShapeEventHandler'
        ///</summary>
        public void add_BeforeDragShape(_DUCCDiagramEvents_BeforeDragShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// After a full teardown by a remove method both fields are null, so this check
				// sends the call back through Init to build a new connection point and list.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				// Advise hands the helper object itself to the connection point as the sink, and
				// the out cookie identifies this one connection.
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				sinkHelper.m_BeforeDragShapeDelegate = handler;
				// The helper is appended only after Advise succeeds, so every list entry carries a
				// cookie that a remove method can pass to Unadvise.
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                // This finally block releases the lock on every path, including a throw from Init
                // or from Advise.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The scan is the same as in the other remove methods, but the match test reads only the
        /// BeforeDragShape field.
        /// </summary>
        public void remove_BeforeDragShape(_DUCCDiagramEvents_BeforeDragShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (sinkHelper.m_BeforeDragShapeDelegate != null && sinkHelper.m_BeforeDragShapeDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// This is the same teardown rule as above. When count was 1, this
								// sink was the last one and the connection point is released.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							// The index advances only past helpers that do not match, so each
							// entry up to the snapshot count is checked at most once.
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeShapeDropEventHandler'
        ///</summary>
        public void add_BeforeShapeDrop(_DUCCDiagramEvents_BeforeShapeDropEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Only m_ConnectionPoint is tested here. The add relies on the list being non-null
				// whenever the connection point is, which the remove methods keep by nulling both
				// together.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// Example: subscribing handlers A and B here creates two helpers with two cookies.
				// Both sinks are advised on the same connection point, and removing A later leaves
				// B's helper in place.
				sinkHelper.m_BeforeShapeDropDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeShapeDrop(_DUCCDiagramEvents_BeforeShapeDropEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				// This guard also covers a second remove of a handler whose sink was the last one.
				// The first call nulled the list, so the second returns here.
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (sinkHelper.m_BeforeShapeDropDelegate != null && sinkHelper.m_BeforeShapeDropDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Example: with two helpers, count is 2. Removing one leaves one
								// entry, and the break keeps the connection point and the list
								// alive for it.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeDeleteShapeEventHandler'
        ///</summary>
        public void add_BeforeDeleteShape(_DUCCDiagramEvents_BeforeDeleteShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
                
				// The Init check and the Advise that follows run under the same lock, so two
				// threads adding at once cannot both see a null connection point and initialise it
				// twice.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// The handler is stored after Advise, so the helper already holds its cookie when
				// it joins the list.
				sinkHelper.m_BeforeDeleteShapeDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeDeleteShape(_DUCCDiagramEvents_BeforeDeleteShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Only helpers made by add_BeforeDeleteShape have this field set, so
							// helpers for the other events fail the null check and are passed
							// over.
							if (sinkHelper.m_BeforeDeleteShapeDelegate != null && sinkHelper.m_BeforeDeleteShapeDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count>1) break;
								// This release is reached only when count was 1 at the start,
								// meaning the matched helper was the list's sole entry.
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								// With the list null, later remove calls stop at the guard, and
								// the next add rebuilds both fields through Init.
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeChangeLinkPortEventHandler'
        ///</summary>
        public void add_BeforeChangeLinkPort(_DUCCDiagramEvents_BeforeChangeLinkPortEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// The connection point is shared by all event kinds. A BeforeChangeLinkPort
				// handler added while other kinds are subscribed reuses it and skips Init.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				// The cookie starts at zero, and Advise overwrites it through the out parameter
				// before it is stored.
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				sinkHelper.m_BeforeChangeLinkPortDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                // Releasing the lock in finally lets a later add or remove proceed even if this
                // call threw partway.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeChangeLinkPort(_DUCCDiagramEvents_BeforeChangeLinkPortEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Matching reads only the BeforeChangeLinkPort field. A handler that
							// was never added here scans the whole list and changes nothing.
							if (sinkHelper.m_BeforeChangeLinkPortDelegate != null && sinkHelper.m_BeforeChangeLinkPortDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								// The helper is removed from the list before Unadvise runs, and
								// count still holds the length from before the removal.
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeLinkAddedEventHandler'
        ///</summary>
        public void add_BeforeLinkAdded(_DUCCDiagramEvents_BeforeLinkAddedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// A handler added after a teardown triggers Init again, because the remove that
				// emptied the list also nulled the connection point.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// The same handler may be added more than once, and each call appends another
				// helper with its own cookie.
				sinkHelper.m_BeforeLinkAddedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeLinkAdded(_DUCCDiagramEvents_BeforeLinkAddedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					// count is taken under the lock, so no add can grow the list while this loop
					// reads it.
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (sinkHelper.m_BeforeLinkAddedDelegate != null && sinkHelper.m_BeforeLinkAddedDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Example: count is 1 and the match is at index 0. The test fails,
								// so the code goes on to release the connection point and null
								// both fields.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeDrawLinkEventHandler'
        ///</summary>
        public void add_BeforeDrawLink(_DUCCDiagramEvents_BeforeDrawLinkEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				// The add logic here is the same as in every other add method, and only the
				// delegate field it fills differs.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				sinkHelper.m_BeforeDrawLinkDelegate = handler;
				// After this append the helper stays in the list until a remove_BeforeDrawLink
				// call with an equal handler takes it out.
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeDrawLink(_DUCCDiagramEvents_BeforeDrawLinkEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// A helper whose BeforeDrawLink field is null, because it was added
							// for another event, is skipped before Equals is called.
							if (sinkHelper.m_BeforeDrawLinkDelegate != null && sinkHelper.m_BeforeDrawLinkDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeLinkCreatedEventHandler'
        ///</summary>
        public void add_BeforeLinkCreated(_DUCCDiagramEvents_BeforeLinkCreatedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Init is reached only with the lock held, because the check sits inside the try
				// that follows Enter.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// The helper is tied to BeforeLinkCreated by this assignment alone, since every
				// helper is built with the same constructor.
				sinkHelper.m_BeforeLinkCreatedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeLinkCreated(_DUCCDiagramEvents_BeforeLinkCreatedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							if (sinkHelper.m_BeforeLinkCreatedDelegate != null && sinkHelper.m_BeforeLinkCreatedDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Any other sink still in the list keeps the connection point
								// open, whatever event it was added for.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'AllowEditingEventHandler'
        ///</summary>
        public void add_AllowEditing(_DUCCDiagramEvents_AllowEditingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// When another event kind already holds a sink, the connection point is set and
				// this add goes straight to Advise.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				// The returned cookie belongs to this connection alone. Reusing another helper's
				// cookie would unadvise the wrong sink.
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				sinkHelper.m_AllowEditingDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_AllowEditing(_DUCCDiagramEvents_AllowEditingEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// For an AllowEditing handler added twice, this test matches the
							// earlier helper first, because the scan starts at index 0.
							if (sinkHelper.m_AllowEditingDelegate != null && sinkHelper.m_AllowEditingDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Reaching the release requires that no sink of any event kind
								// remain, because count includes helpers of all kinds.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'DocModifiedEventHandler'
        ///</summary>
        public void add_DocModified(_DUCCDiagramEvents_DocModifiedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// The connection point is created lazily, so no COM connection exists before the
				// first add of any event kind.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// This field is the only link between the helper and a DocModified handler, and
				// remove_DocModified compares against it.
				sinkHelper.m_DocModifiedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_DocModified(_DUCCDiagramEvents_DocModifiedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Equals is called on the stored delegate rather than on handler, so a
							// null handler is compared without a null dereference.
							if (sinkHelper.m_DocModifiedDelegate != null && sinkHelper.m_DocModifiedDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								// Unadvise is called for every match, even when the connection
								// point is released right after.
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'AfterTextEnterEventHandler'
        ///</summary>
        public void add_AfterTextEnter(_DUCCDiagramEvents_AfterTextEnterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Init runs before the helper exists, so a failure there leaves the list with no
				// partly built entry.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// If the handler passed is null, the helper stores a null AfterTextEnter field,
				// and no remove call can match it later.
				sinkHelper.m_AfterTextEnterDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_AfterTextEnter(_DUCCDiagramEvents_AfterTextEnterEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Only an AfterTextEnter handler equal to the stored one triggers
							// removal, and the first such entry wins.
							if (sinkHelper.m_AfterTextEnterDelegate != null && sinkHelper.m_AfterTextEnterDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Example: count is 4, and after this removal three entries
								// remain, so the method breaks and keeps the connection point.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'ButtonClickedEventHandler'
        ///</summary>
        public void add_ButtonClicked(_DUCCDiagramEvents_ButtonClickedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// As in the other add methods, the lock is held from the Init check through the
				// list append.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// A ButtonClicked handler gets a helper of its own, separate from any helpers for
				// other events that wrap the same method.
				sinkHelper.m_ButtonClickedDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_ButtonClicked(_DUCCDiagramEvents_ButtonClickedEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// A null field marks a helper added for another event, and the check
							// skips it.
							if (sinkHelper.m_ButtonClickedDelegate != null && sinkHelper.m_ButtonClickedDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// The break also stops the scan, so a second equal ButtonClicked
								// helper further on is kept for a later remove.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'InitLinkShapeEventHandler'
        ///</summary>
        public void add_InitLinkShape(_DUCCDiagramEvents_InitLinkShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// This check is the only place an add method starts a connection point, and it
				// runs on the first add after creation or after a full teardown.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// The delegate is stored after the cookie, so the helper is fully set up by the
				// time it is appended.
				sinkHelper.m_InitLinkShapeDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_InitLinkShape(_DUCCDiagramEvents_InitLinkShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// The match test uses this event's field only, as in each remove
							// method.
							if (sinkHelper.m_InitLinkShapeDelegate != null && sinkHelper.m_InitLinkShapeDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// When other sinks remain, the connection point and the list both
								// stay as they are, apart from the one removed entry.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'DoShowProtDlgEventHandler'
        ///</summary>
        public void add_DoShowProtDlg(_DUCCDiagramEvents_DoShowProtDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Adding a DoShowProtDlg handler always advises a new sink, even when an equal
				// handler is already in the list.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// The handler is held in the DoShowProtDlg field of this one helper.
				sinkHelper.m_DoShowProtDlgDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_DoShowProtDlg(_DUCCDiagramEvents_DoShowProtDlgEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// The scan visits helpers in the order they were added, so the oldest
							// equal subscription is removed first.
							if (sinkHelper.m_DoShowProtDlgDelegate != null && sinkHelper.m_DoShowProtDlgDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// The snapshot count includes the entry just removed, so a value
								// of 1 means the list is now empty.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeDrawToImageEventHandler'
        ///</summary>
        public void add_BeforeDrawToImage(_DUCCDiagramEvents_BeforeDrawToImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// The connection point is reused across all event kinds once Init has set it.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// Only this field links the helper to BeforeDrawToImage. The cookie above ties it
				// to its COM connection.
				sinkHelper.m_BeforeDrawToImageDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeDrawToImage(_DUCCDiagramEvents_BeforeDrawToImageEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// A helper passes this test only if it was created by
							// add_BeforeDrawToImage with a delegate equal to handler.
							if (sinkHelper.m_BeforeDrawToImageDelegate != null && sinkHelper.m_BeforeDrawToImageDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// Once the list is empty, the shared connection point is released
								// instead of being kept with no sinks.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'BeforeDoubleClickOnShapeEventHandler'
        ///</summary>
        public void add_BeforeDoubleClickOnShape(_DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Init is called under the lock, so it never runs at the same time as a teardown
				// in a remove method.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// If this helper is later the last one removed, the whole connection point is
				// released along with it.
				sinkHelper.m_BeforeDoubleClickOnShapeDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        public void remove_BeforeDoubleClickOnShape(_DUCCDiagramEvents_BeforeDoubleClickOnShapeEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// Unequal or null BeforeDoubleClickOnShape fields send the loop on to
							// the next index.
							if (sinkHelper.m_BeforeDoubleClickOnShapeDelegate != null && sinkHelper.m_BeforeDoubleClickOnShapeDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// A count above 1 means at least one helper is still listed after
								// the RemoveAt above.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        ///Add/Remove for event type 'OnSwitchOpenEventHandler'
        ///</summary>
        public void add_OnSwitchOpen(_DUCCDiagramEvents_OnSwitchOpenEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {

				// Both shared fields are recreated together after a teardown, because the remove
				// path nulls both before the next add arrives here.
				if (m_ConnectionPoint==null) Init();
				_DUCCDiagramEvents_SinkHelper sinkHelper=new _DUCCDiagramEvents_SinkHelper();
				int cookie=0;
				m_ConnectionPoint.Advise(sinkHelper,out cookie);
				sinkHelper.m_dwCookie=cookie;
				// The OnSwitchOpen handler is attached to the new helper, whose cookie is already
				// set.
				sinkHelper.m_OnSwitchOpenDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);


            }
            finally
            {
                System.Threading.Monitor.Exit(this);
            }
        }

        public void remove_OnSwitchOpen(_DUCCDiagramEvents_OnSwitchOpenEventHandler handler)
        {
            System.Threading.Monitor.Enter(this);
            try
            {
				if (m_aEventSinkHelpers != null)
				{
					int count=m_aEventSinkHelpers.Count;
					int i=0;
					if (0<count)
					{
						do
						{
							_DUCCDiagramEvents_SinkHelper sinkHelper=((_DUCCDiagramEvents_SinkHelper)(m_aEventSinkHelpers[i]));
							// This is the same first-match search as the other remove methods,
							// applied to the OnSwitchOpen field.
							if (sinkHelper.m_OnSwitchOpenDelegate != null && sinkHelper.m_OnSwitchOpenDelegate.Equals(handler))
							{
								m_aEventSinkHelpers.RemoveAt(i);
								m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
								// When this was the last sink, the lines below release the
								// connection point and null both fields.
								if (count>1) break;
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint=null;
								m_aEventSinkHelpers=null;
								break;
							}
							i++;
						}
						while (i<count);
					}
				}

            }
            finally
            {
                // The lock is released here on both the normal and the exception path, ending the
                // last remove method.
                System.Threading.Monitor.Exit(this);
            }
        }
    }
}
