/*
 * Manages subscriptions to a COM source's diagram drawing and view events through add and remove
 * accessors that all follow one pattern. An add call takes the instance lock and opens the
 * connection point through Init on first use. It then advises a new sink helper that holds the
 * handler and the cookie the source returned, and appends that helper to the shared helper list. A
 * remove call scans the list for the first helper whose field for that event equals the handler
 * and unadvises it by its cookie. When the last helper goes, it releases the connection point and
 * clears both fields, so a later add starts over.
 */
namespace SolsaDex
{
    using System;
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;
    using System.Threading;

	//=========================================================================
	//Class implementing SolsaDex.DUCCDiagramEvents events
    internal sealed partial class _DUCCDiagramEvents_EventProvider : _DUCCDiagramEvents_Event, IDisposable
	{
		/// <summary>
		/// Unsubscribes one DoDrawCloseBezier handler. Each call removes only the first matching
		/// helper, so a handler added twice needs two removes. A handler that was never added, or a
		/// call made after every helper is gone, changes nothing.
		/// </summary>
		public void remove_DoDrawCloseBezier (_DUCCDiagramEvents_DoDrawCloseBezierEventHandler handler)
		{
			// Locking on the instance makes this call wait for every other add and remove accessor
			// of the provider, since they all change the same list and connection point.
			Monitor.Enter (this);
			try
			{       
				// The list is null before the first add and after the last remove, so in those
				// states there is nothing to unsubscribe.
				if (m_aEventSinkHelpers != null)
				{
					// The count is read once before the loop. That is enough because the loop
					// exits right after its single RemoveAt, and the same value later shows
					// whether the removed helper was the last one.
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						// The list holds helpers for every event kind, and each helper has only
						// the delegate field its add accessor set, so the null check skips helpers
						// of other events. Delegate equality compares target and method, so a
						// handler built again from the same method on the same instance still
						// matches.
						if ((sinkHelper.m_DoDrawCloseBezierDelegate != null) && (sinkHelper.m_DoDrawCloseBezierDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							// The cookie stored at add time names this one advise to the source.
							// Unadvise comes before any release because it needs the live
							// connection point wrapper.
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							// count is the size before RemoveAt, so a value of 1 means the list is
							// now empty. Example: with two helpers, count is 2, one is removed,
							// and the connection point stays open for the other.
							if (count == 1)           
							{
								// Releasing the wrapper and nulling both fields puts the provider
								// back in its unsubscribed state. That is what makes the next add
								// accessor call Init again.
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Leaving the loop here keeps index and count from running past the
							// end of the list, which has just shrunk by one.
							break;
						}
					}
				}
			}
			finally
			{
				// Exiting in finally releases the lock even when Unadvise or the release throws.
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawBezierLine handler by giving it its own sink helper and its own
		/// advise instead of sharing an existing helper. Each add therefore produces one more
		/// cookie and one more list entry.
		/// </summary>
		public void add_DoDrawBezierLine (_DUCCDiagramEvents_DoDrawBezierLineEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				// A null connection point marks the unsubscribed state. Init must leave both the
				// connection point and the helper list usable, because the lines below use both
				// without checking.
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				// The helper is the object the source calls back, and it is registered with the
				// source before the handler is stored in it.
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				// Advise hands back the cookie through the out parameter. If it throws, the helper
				// never reaches the list, and the finally block still releases the lock.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				// The cookie stays on the helper because the matching remove accessor needs it to
				// unadvise exactly this registration.
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawBezierLineDelegate = handler;
				// List order is subscription order, and remove accessors scan from the front, so
				// among duplicates the earliest one is removed first.
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Follows the same unsubscribe steps but matches on the DoDrawBezierLine field. A delegate
		/// subscribed to a different event is never removed here, even if it is the same delegate.
		/// </summary>
		public void remove_DoDrawBezierLine (_DUCCDiagramEvents_DoDrawBezierLineEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						// Example: helper A is for DoDrawStatic at index 0 and helper B is for
						// DoDrawBezierLine at index 1. Removing B's handler skips A because A's
						// field here is null, removes B, and keeps the connection point because
						// count was 2.
						if ((sinkHelper.m_DoDrawBezierLineDelegate != null) && (sinkHelper.m_DoDrawBezierLineDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawStatic handler. The only part specific to this event is which
		/// delegate field of the helper receives the handler.
		/// </summary>
		public void add_DoDrawStatic (_DUCCDiagramEvents_DoDrawStaticEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					// Init runs under the lock, so two threads adding at once cannot both see a
					// null connection point and both open it.
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawStaticDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawStatic handler with the shared steps: scan, remove from the list,
		/// unadvise, and release when the list empties.
		/// </summary>
		public void remove_DoDrawStatic (_DUCCDiagramEvents_DoDrawStaticEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawStaticDelegate != null) && (sinkHelper.m_DoDrawStaticDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							// Example: one helper left, for DoDrawStatic, so count is 1. After the
							// unadvise the wrapper is released and both fields become null.
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawButton handler. No check is made for an existing subscription, so
		/// adding the same delegate twice creates two helpers with separate cookies.
		/// </summary>
		public void add_DoDrawButton (_DUCCDiagramEvents_DoDrawButtonEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawButtonDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawButton handler. With duplicates, each call removes the earliest
		/// matching helper and leaves the rest advised.
		/// </summary>
		public void remove_DoDrawButton (_DUCCDiagramEvents_DoDrawButtonEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawButtonDelegate != null) && (sinkHelper.m_DoDrawButtonDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawImage handler through a newly advised helper whose other delegate
		/// fields stay null.
		/// </summary>
		public void add_DoDrawImage (_DUCCDiagramEvents_DoDrawImageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawImageDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawImage handler. If none of the helpers' DoDrawImage fields match,
		/// the loop ends without a change.
		/// </summary>
		public void remove_DoDrawImage (_DUCCDiagramEvents_DoDrawImageEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawImageDelegate != null) && (sinkHelper.m_DoDrawImageDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawPort handler. Example: add, remove, add calls Init twice, because the
		/// remove cleared the connection point.
		/// </summary>
		public void add_DoDrawPort (_DUCCDiagramEvents_DoDrawPortEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawPortDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawPort handler. The helper leaves the list before Unadvise runs, so
		/// if Unadvise throws, the list no longer holds it.
		/// </summary>
		public void remove_DoDrawPort (_DUCCDiagramEvents_DoDrawPortEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawPortDelegate != null) && (sinkHelper.m_DoDrawPortDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DrawCustomRect handler. It shares the one list and connection point with
		/// every other event's subscriptions.
		/// </summary>
		public void add_DrawCustomRect (_DUCCDiagramEvents_DrawCustomRectEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DrawCustomRectDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DrawCustomRect handler. The connection point is released only when this
		/// removal empties the whole list, not just the last DrawCustomRect helper.
		/// </summary>
		public void remove_DrawCustomRect (_DUCCDiagramEvents_DrawCustomRectEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DrawCustomRectDelegate != null) && (sinkHelper.m_DrawCustomRectDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawLinkNormal handler under the instance lock, and the lock is released
		/// in finally on every exit.
		/// </summary>
		public void add_DoDrawLinkNormal (_DUCCDiagramEvents_DoDrawLinkNormalEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawLinkNormalDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawLinkNormal handler by matching on delegate equality, not on
		/// reference identity of the helper.
		/// </summary>
		public void remove_DoDrawLinkNormal (_DUCCDiagramEvents_DoDrawLinkNormalEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawLinkNormalDelegate != null) && (sinkHelper.m_DoDrawLinkNormalDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawLinkUpRight handler. Each subscription holds its own cookie from the
		/// source.
		/// </summary>
		public void add_DoDrawLinkUpRight (_DUCCDiagramEvents_DoDrawLinkUpRightEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawLinkUpRightDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawLinkUpRight handler. Calling it while the provider is unsubscribed
		/// returns at once, because the list is null.
		/// </summary>
		public void remove_DoDrawLinkUpRight (_DUCCDiagramEvents_DoDrawLinkUpRightEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawLinkUpRightDelegate != null) && (sinkHelper.m_DoDrawLinkUpRightDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawCornerLink handler, opening the connection point first if no
		/// subscription is active.
		/// </summary>
		public void add_DoDrawCornerLink (_DUCCDiagramEvents_DoDrawCornerLinkEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawCornerLinkDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawCornerLink handler. Example: three helpers and count 3; the match
		/// is removed and unadvised, and the connection point stays open for the remaining two.
		/// </summary>
		public void remove_DoDrawCornerLink (_DUCCDiagramEvents_DoDrawCornerLinkEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawCornerLinkDelegate != null) && (sinkHelper.m_DoDrawCornerLinkDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoDrawBezierLink handler. The cookie is set on the helper only after Advise
		/// returns.
		/// </summary>
		public void add_DoDrawBezierLink (_DUCCDiagramEvents_DoDrawBezierLinkEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoDrawBezierLinkDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoDrawBezierLink handler. At most one helper is unadvised per call
		/// because of the break after the first match.
		/// </summary>
		public void remove_DoDrawBezierLink (_DUCCDiagramEvents_DoDrawBezierLinkEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoDrawBezierLinkDelegate != null) && (sinkHelper.m_DoDrawBezierLinkDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoRotate handler with a helper advised separately from any other handler's
		/// helper.
		/// </summary>
		public void add_DoRotate (_DUCCDiagramEvents_DoRotateEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoRotateDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoRotate handler. Helpers of other events sitting before the match in the
		/// list are left untouched.
		/// </summary>
		public void remove_DoRotate (_DUCCDiagramEvents_DoRotateEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoRotateDelegate != null) && (sinkHelper.m_DoRotateDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a RotateAngle handler. Both the list and the connection point must be
		/// non-null after the Init check for the later lines to work.
		/// </summary>
		public void add_RotateAngle (_DUCCDiagramEvents_RotateAngleEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_RotateAngleDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a RotateAngle handler, releasing the COM wrapper only when the list size
		/// before removal was 1.
		/// </summary>
		public void remove_RotateAngle (_DUCCDiagramEvents_RotateAngleEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_RotateAngleDelegate != null) && (sinkHelper.m_RotateAngleDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoCmdAutoPan handler. The new helper is added to the list only once its
		/// Advise has succeeded.
		/// </summary>
		public void add_DoCmdAutoPan (_DUCCDiagramEvents_DoCmdAutoPanEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoCmdAutoPanDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoCmdAutoPan handler. A null handler never matches, because delegate
		/// Equals returns false for a null argument.
		/// </summary>
		public void remove_DoCmdAutoPan (_DUCCDiagramEvents_DoCmdAutoPanEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoCmdAutoPanDelegate != null) && (sinkHelper.m_DoCmdAutoPanDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoInitialUpdate handler through the same lazy-Init, advise and store steps.
		/// </summary>
		public void add_DoInitialUpdate (_DUCCDiagramEvents_DoInitialUpdateEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoInitialUpdateDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoInitialUpdate handler by unadvising the cookie that was recorded when
		/// it was added.
		/// </summary>
		public void remove_DoInitialUpdate (_DUCCDiagramEvents_DoInitialUpdateEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoInitialUpdateDelegate != null) && (sinkHelper.m_DoInitialUpdateDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoSizeCanvas handler, serialized with all other accessors through the
		/// instance lock.
		/// </summary>
		public void add_DoSizeCanvas (_DUCCDiagramEvents_DoSizeCanvasEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoSizeCanvasDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoSizeCanvas handler. Once the last helper of any event is removed, the
		/// next add of any event reinitializes.
		/// </summary>
		public void remove_DoSizeCanvas (_DUCCDiagramEvents_DoSizeCanvasEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoSizeCanvasDelegate != null) && (sinkHelper.m_DoSizeCanvasDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoInitCreateShape handler with its own advised helper and cookie.
		/// </summary>
		public void add_DoInitCreateShape (_DUCCDiagramEvents_DoInitCreateShapeEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoInitCreateShapeDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Unsubscribes a DoInitCreateShape handler, matching only on that event's delegate field
		/// of each helper.
		/// </summary>
		public void remove_DoInitCreateShape (_DUCCDiagramEvents_DoInitCreateShapeEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_aEventSinkHelpers != null)
				{
					int count = m_aEventSinkHelpers.Count;
					for (int index = 0; index < count; index++)
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper) (m_aEventSinkHelpers[index]);
						if ((sinkHelper.m_DoInitCreateShapeDelegate != null) && (sinkHelper.m_DoInitCreateShapeDelegate.Equals (handler)))
						{
							m_aEventSinkHelpers.RemoveAt (index);
							m_ConnectionPoint.Unadvise (sinkHelper.m_dwCookie);
							if (count == 1)           
							{
								Marshal.ReleaseComObject (m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit (this);
			}
		}

		/// <summary>
		/// Subscribes a DoReadData handler. Like every add accessor here, it opens the connection
		/// point on first use and appends one advised helper per call.
		/// </summary>
		public void add_DoReadData (_DUCCDiagramEvents_DoReadDataEventHandler handler)
		{
			Monitor.Enter (this);
			try
			{       
				if (m_ConnectionPoint == null)
				{
					Init();
				}

				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper ();
				int cookie = default(int);
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoReadDataDelegate = handler;
				m_aEventSinkHelpers.Add (sinkHelper);
			}
			finally
			{
				Monitor.Exit (this);
			}
		}
	}
}
