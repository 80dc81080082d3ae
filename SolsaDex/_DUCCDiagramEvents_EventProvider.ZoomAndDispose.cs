/*
 * Subscribes and unsubscribes .NET delegates on a COM connection point, with one
 * _DUCCDiagramEvents_SinkHelper per subscription. Each add_ method calls Init when no connection
 * point exists yet, registers a new helper with Advise, stores the returned cookie and the handler
 * in it, and appends it to m_aEventSinkHelpers. Each remove_ method drops the first helper whose
 * slot for that event equals the handler and calls Unadvise with its cookie. Removing the last
 * helper releases the connection point and nulls both fields, so a later add starts over through
 * Init. Dispose and the finalizer share Cleanup, and every path locks on the instance.
 */
using System;
using System.Runtime.InteropServices.ComTypes;
using System.Runtime.InteropServices;
using System.Threading;

namespace SolsaDex
{
	/// <summary>
	///	Helper class that provides Add/Remove implementation for
	///	events that are fired through the source interface '_DUCCDiagramEvents'.
	/// </summary>	
	internal sealed partial class _DUCCDiagramEvents_EventProvider : _DUCCDiagramEvents_Event, IDisposable
	{
		/// <summary>
		/// Looks only at the DoZoomPercent slot of each helper, so a handler added for a different
		/// event is never removed here. A handler that is not found, or a list that is already
		/// null, makes the call a no-op.
		/// </summary>
		public void remove_DoZoomPercent(_DUCCDiagramEvents_DoZoomPercentEventHandler handler)
		{
			// Every add, remove and Cleanup locks the same object, so the list, the connection
			// point and the Init call never change under a concurrent subscriber.
			Monitor.Enter(this);
			try
			{
				// Null means nothing is subscribed: either no add has run yet, or the last helper
				// was removed, or Cleanup has run.
				if (m_aEventSinkHelpers != null) 
				{
					// Reading the count once is sound only because the loop breaks right after
					// RemoveAt, so the shortened list is never indexed with the old bound.
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						// Delegate Equals compares target and method, so a new delegate built from
						// the same instance method still matches. Helpers created by other add_
						// methods leave this slot null and are skipped.
						if ((sinkHelper.m_DoZoomPercentDelegate != null) && (sinkHelper.m_DoZoomPercentDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							// The cookie kept by the add method is the only handle that identifies
							// this sink to the connection point.
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// The count was read before RemoveAt, so a value of 1 means the list
							// is now empty. Example: one helper, cnt = 1, it matches, the list
							// becomes empty, the connection point is released and both fields
							// become null. The next add then finds m_ConnectionPoint null and
							// calls Init again.
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Stops after one match, so a handler added twice needs two remove
							// calls.
							break;
						}
					}
				}
			}
			finally
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Each call makes a separate sink and a separate Advise, even for a handler that is
		/// already subscribed. Adding the same handler twice therefore makes it run twice per event
		/// until it is removed twice.
		/// </summary>
		public void add_DoZoomIn(_DUCCDiagramEvents_DoZoomInEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					// The lines below dereference both m_ConnectionPoint and m_aEventSinkHelpers,
					// so they depend on Init leaving both non-null.
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				// Advise runs before the helper joins the list. If it throws, the list is
				// unchanged and the finally block still releases the lock.
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				// Kept on the helper because the remove methods and Cleanup pass it back to
				// Unadvise.
				sinkHelper.m_dwCookie = cookie;
				// Only this one slot is set, which is what lets remove_DoZoomIn tell this helper
				// apart from helpers added for other events.
				sinkHelper.m_DoZoomInDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same search as remove_DoZoomPercent, keyed on m_DoZoomInDelegate.
		/// </summary>
		public void remove_DoZoomIn(_DUCCDiagramEvents_DoZoomInEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomInDelegate != null) && (sinkHelper.m_DoZoomInDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							// Releasing here and nulling both fields lets add_DoZoomIn detect the
							// empty state through m_ConnectionPoint alone.
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same steps as add_DoZoomIn; the handler goes into m_DoZoomOutDelegate.
		/// </summary>
		public void add_DoZoomOut(_DUCCDiagramEvents_DoZoomOutEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomOutDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Example with list [A added by add_DoZoomIn, B added by add_DoZoomOut] and a handler
		/// equal to B's. At i = 0, A's DoZoomOut slot is null, so A is skipped. At i = 1, B matches
		/// and RemoveAt(1) and Unadvise run. cnt was 2, so the connection point stays open for A.
		/// </summary>
		public void remove_DoZoomOut(_DUCCDiagramEvents_DoZoomOutEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomOutDelegate != null) && (sinkHelper.m_DoZoomOutDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same pattern as the other add methods, storing the handler in m_DoZoomToFitPageDelegate.
		/// </summary>
		public void add_DoZoomToFitPage(_DUCCDiagramEvents_DoZoomToFitPageEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomToFitPageDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Matches on m_DoZoomToFitPageDelegate only. The connection point is released only when
		/// the removed helper was the sole entry in the list.
		/// </summary>
		public void remove_DoZoomToFitPage(_DUCCDiagramEvents_DoZoomToFitPageEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomToFitPageDelegate != null) && (sinkHelper.m_DoZoomToFitPageDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Lazy Init, Advise, cookie, then list append, as in add_DoZoomIn, for the
		/// DoZoomToFitPageHeight slot.
		/// </summary>
		public void add_DoZoomToFitPageHeight(_DUCCDiagramEvents_DoZoomToFitPageHeightEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomToFitPageHeightDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Searches the DoZoomToFitPageHeight slot. Matching is by delegate equality, not by
		/// reference to the delegate object that was added.
		/// </summary>
		public void remove_DoZoomToFitPageHeight(_DUCCDiagramEvents_DoZoomToFitPageHeightEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomToFitPageHeightDelegate != null) && (sinkHelper.m_DoZoomToFitPageHeightDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Adds one sink per call for DoZoomToFitPageWidth; the cookie goes on the helper before it
		/// is listed.
		/// </summary>
		public void add_DoZoomToFitPageWidth(_DUCCDiagramEvents_DoZoomToFitPageWidthEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomToFitPageWidthDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes the first DoZoomToFitPageWidth helper that matches. Helpers after it keep their
		/// positions shifted down by one.
		/// </summary>
		public void remove_DoZoomToFitPageWidth(_DUCCDiagramEvents_DoZoomToFitPageWidthEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomToFitPageWidthDelegate != null) && (sinkHelper.m_DoZoomToFitPageWidthDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription steps, filling m_DoZoomToFitSelectDelegate.
		/// </summary>
		public void add_DoZoomToFitSelect(_DUCCDiagramEvents_DoZoomToFitSelectEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomToFitSelectDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Unsubscribes one DoZoomToFitSelect helper. An empty or missing match leaves every field
		/// as it was.
		/// </summary>
		public void remove_DoZoomToFitSelect(_DUCCDiagramEvents_DoZoomToFitSelectEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomToFitSelectDelegate != null) && (sinkHelper.m_DoZoomToFitSelectDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription steps, filling m_DoZoomToRectDelegate.
		/// </summary>
		public void add_DoZoomToRect(_DUCCDiagramEvents_DoZoomToRectEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomToRectDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one DoZoomToRect helper and tears down the connection point if it was the last
		/// one.
		/// </summary>
		public void remove_DoZoomToRect(_DUCCDiagramEvents_DoZoomToRectEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomToRectDelegate != null) && (sinkHelper.m_DoZoomToRectDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription steps, filling m_DoZoomToSelectionDelegate.
		/// </summary>
		public void add_DoZoomToSelection(_DUCCDiagramEvents_DoZoomToSelectionEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoZoomToSelectionDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Searches the DoZoomToSelection slot; other events' helpers are skipped because that slot
		/// is null on them.
		/// </summary>
		public void remove_DoZoomToSelection(_DUCCDiagramEvents_DoZoomToSelectionEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoZoomToSelectionDelegate != null) && (sinkHelper.m_DoZoomToSelectionDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription steps, filling m_DoShowHeaderAndFooterDlgDelegate.
		/// </summary>
		public void add_DoShowHeaderAndFooterDlg(_DUCCDiagramEvents_DoShowHeaderAndFooterDlgEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoShowHeaderAndFooterDlgDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one DoShowHeaderAndFooterDlg helper; duplicate subscriptions need one call each.
		/// </summary>
		public void remove_DoShowHeaderAndFooterDlg(_DUCCDiagramEvents_DoShowHeaderAndFooterDlgEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoShowHeaderAndFooterDlgDelegate != null) && (sinkHelper.m_DoShowHeaderAndFooterDlgDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription steps, filling m_DoShowTextDlgDelegate.
		/// </summary>
		public void add_DoShowTextDlg(_DUCCDiagramEvents_DoShowTextDlgEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoShowTextDlgDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one DoShowTextDlg helper by delegate equality and unadvises its cookie.
		/// </summary>
		public void remove_DoShowTextDlg(_DUCCDiagramEvents_DoShowTextDlgEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoShowTextDlgDelegate != null) && (sinkHelper.m_DoShowTextDlgDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Same subscription steps, filling m_DoShowBulletsDlgDelegate.
		/// </summary>
		public void add_DoShowBulletsDlg(_DUCCDiagramEvents_DoShowBulletsDlgEventHandler handler) 
		{
			Monitor.Enter(this);
			try 
			{
				if (m_ConnectionPoint == null) 
				{
					Init();
				}
				_DUCCDiagramEvents_SinkHelper sinkHelper = new _DUCCDiagramEvents_SinkHelper();

				int cookie;
				m_ConnectionPoint.Advise(sinkHelper, out cookie);
				sinkHelper.m_dwCookie = cookie;
				sinkHelper.m_DoShowBulletsDlgDelegate = handler;
				m_aEventSinkHelpers.Add(sinkHelper);
			}
			finally 
			{
				Monitor.Exit(this);
			}
		}
		/// <summary>
		/// Removes one DoShowBulletsDlg helper. As in every remove method, it returns quietly when
		/// nothing matches.
		/// </summary>
		public void remove_DoShowBulletsDlg(_DUCCDiagramEvents_DoShowBulletsDlgEventHandler handler)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null) 
				{
					int cnt = m_aEventSinkHelpers.Count;
					for (int i = 0; i < cnt; i++) 
					{
						_DUCCDiagramEvents_SinkHelper sinkHelper = (_DUCCDiagramEvents_SinkHelper)m_aEventSinkHelpers[i];
						if ((sinkHelper.m_DoShowBulletsDlgDelegate != null) && (sinkHelper.m_DoShowBulletsDlgDelegate.Equals(handler)))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
							if (cnt == 1) // Removing the last element
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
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
				Monitor.Exit(this);
			}
		}

		/// <summary>
		///	Initializes a new instance of the _DUCCDiagramEvents_EventProvider class.
		/// </summary>	
		public _DUCCDiagramEvents_EventProvider(Object objInit) 
		{
			// The cast runs at construction, so an object that does not expose
			// IConnectionPointContainer fails here with InvalidCastException instead of at the
			// first add. A null argument passes the cast and is stored as null.
			m_ConnectionPointContainer = (IConnectionPointContainer)objInit;
		}

		/// <summary>
		///	IDisposable::Dispose() implementation
		/// </summary>	
		public void Dispose() 
		{
			// Cleanup nulls both fields, so a later add would call Init and subscribe again.
			Cleanup();
			// Cleanup has already run, so the finalizer is skipped to avoid a second pass.
			System.GC.SuppressFinalize(this);
		}

		/// <summary>
		///	Finalizer: the same cleanup, for a provider that was never disposed.
		/// </summary>
		~_DUCCDiagramEvents_EventProvider()
		{
			// Reached only when Dispose was never called, because Dispose suppresses finalization.
			Cleanup();
		}

		/// <summary>
		///	Unadvises every sink and releases the connection point. It runs from the finalizer too,
		///	so it swallows what the control throws.
		/// </summary>
		private void Cleanup()
		{
			// Takes the same lock as the add and remove methods, so no subscription can change
			// while sinks are being unadvised.
			Monitor.Enter(this);
			try
			{
				// A null connection point means nothing is subscribed. It also covers a second
				// Cleanup call, which then only re-nulls the fields.
				if (m_ConnectionPoint != null)
				{
					// Each remaining cookie is unadvised before the connection point is released,
					// because Unadvise goes through that same reference.
					foreach (_DUCCDiagramEvents_SinkHelper sinkHelper in m_aEventSinkHelpers)
						m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
					Marshal.ReleaseComObject(m_ConnectionPoint);
				}
			}
			catch (Exception)
			{
			}
			finally
			{
				// Set in finally, so the provider ends in the empty state even when Unadvise or
				// the release threw. A later add then goes through Init.
				m_ConnectionPoint = null;
				m_aEventSinkHelpers = null;
				Monitor.Exit(this);
			}
		}
	}
}
