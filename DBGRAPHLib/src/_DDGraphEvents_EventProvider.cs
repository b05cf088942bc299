/*
 * Routes events from a COM connection point to managed delegates for ReadyStateChange, mouse, key,
 * click and double-click events. The constructor only stores the connection point container. The
 * first add_ call runs Init, which looks up the connection point and creates an empty helper list.
 * Each add_ creates its own sink helper holding one delegate and advises it, keeping the returned
 * cookie. Each remove_ unadvises the first helper whose matching delegate equals the handler, and
 * after the last one is removed it releases the connection point, so a later add_ starts over.
 * Every add_ and remove_ locks on the provider instance.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
using System.Threading;

namespace DBGRAPHLib
{
	internal sealed partial class _DDGraphEvents_EventProvider : _DDGraphEvents_Event, IDisposable
	{
		/// <summary>
		/// The COM object given to the constructor, used only by Init to find the connection point.
		/// </summary>
		private UCOMIConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// Helpers currently advised, one per added handler. It is null before the first add_ and
		/// after the last remove_.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Null means no connection is held; every add_ checks it to decide whether to run Init.
		/// </summary>
		private UCOMIConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Runs under the caller's lock and only while no connection point is held.
		/// FindConnectionPoint fills m_ConnectionPoint through its out parameter, using the
		/// interface ID built from the bytes below.
		/// </summary>
		private void Init()
		{
			Guid iid = new Guid(new byte[16]
			{
				162,
				231,
				131,
				16,
				159,
				121,
				213,
				17,
				158,
				136,
				0,
				128,
				173,
				137,
				75,
				114
			});
			m_ConnectionPointContainer.FindConnectionPoint(ref iid, out m_ConnectionPoint);
			// Replaces the null list left by a full release, so add_ can always append after Init.
			m_aEventSinkHelpers = new ArrayList();
		}

		/// <summary>
		/// ReadyStateChange subscription. Every other add_ method repeats these steps and differs
		/// only in which delegate field of the helper it sets.
		/// </summary>
		public void add_ReadyStateChange(_DDGraphEvents_ReadyStateChangeEventHandler h)
		{
			// Locking on the instance keeps Init, Advise and list updates from interleaving with
			// other add_ or remove_ calls.
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				// Each handler gets its own Advise and cookie, so adding the same handler twice
				// registers two helpers and it is called twice per event.
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_ReadyStateChangeDelegate = h;
				// If Advise throws, execution never gets here, so the list holds only helpers that
				// were advised. The finally below still releases the lock.
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Handler removal. Every other remove_ method repeats this search against its own delegate
		/// field.
		/// </summary>
		public void remove_ReadyStateChange(_DDGraphEvents_ReadyStateChangeEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				// A null list yields 0, so removing a handler when nothing is connected leaves the
				// method with no effect.
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					// Helpers created for other events leave this field null, so only
					// ReadyStateChange helpers can match, and the first equal one wins.
					if (helper.m_ReadyStateChangeDelegate != null && helper.m_ReadyStateChangeDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						// The cookie saved by add_ identifies exactly this helper's registration.
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						// count was read before RemoveAt, so 1 means the list is now empty. For
						// example, with two helpers count is 2 and the connection point stays.
						// With one, it is released and both fields are reset to null, so the next
						// add_ calls Init again.
						if (count == 1)
						{
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = null;
							m_aEventSinkHelpers = null;
						}
						// Stops after one removal, and it also keeps the loop from indexing past
						// the list, which RemoveAt shortened while count stayed the same.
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
		/// Same steps as add_ReadyStateChange, storing the handler in the helper's MouseUp field.
		/// </summary>
		public void add_MouseUp(_DDGraphEvents_MouseUpEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_MouseUpDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose MouseUp field equals the handler. Otherwise it removes,
		/// unadvises and releases exactly as remove_ReadyStateChange does.
		/// </summary>
		public void remove_MouseUp(_DDGraphEvents_MouseUpEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_MouseUpDelegate != null && helper.m_MouseUpDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the MouseMove field.
		/// </summary>
		public void add_MouseMove(_DDGraphEvents_MouseMoveEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_MouseMoveDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose MouseMove field equals the handler and removes just the
		/// first.
		/// </summary>
		public void remove_MouseMove(_DDGraphEvents_MouseMoveEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_MouseMoveDelegate != null && helper.m_MouseMoveDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the MouseDown field.
		/// </summary>
		public void add_MouseDown(_DDGraphEvents_MouseDownEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_MouseDownDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose MouseDown field equals the handler and removes just the
		/// first.
		/// </summary>
		public void remove_MouseDown(_DDGraphEvents_MouseDownEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_MouseDownDelegate != null && helper.m_MouseDownDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the KeyUp field.
		/// </summary>
		public void add_KeyUp(_DDGraphEvents_KeyUpEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_KeyUpDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose KeyUp field equals the handler. A list shared with other
		/// event kinds is released only when no helpers of any kind remain.
		/// </summary>
		public void remove_KeyUp(_DDGraphEvents_KeyUpEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_KeyUpDelegate != null && helper.m_KeyUpDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the KeyPress field.
		/// </summary>
		public void add_KeyPress(_DDGraphEvents_KeyPressEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_KeyPressDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose KeyPress field equals the handler and removes just the first.
		/// </summary>
		public void remove_KeyPress(_DDGraphEvents_KeyPressEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_KeyPressDelegate != null && helper.m_KeyPressDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the KeyDown field.
		/// </summary>
		public void add_KeyDown(_DDGraphEvents_KeyDownEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_KeyDownDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose KeyDown field equals the handler and removes just the first.
		/// </summary>
		public void remove_KeyDown(_DDGraphEvents_KeyDownEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_KeyDownDelegate != null && helper.m_KeyDownDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the DblClick field.
		/// </summary>
		public void add_DblClick(_DDGraphEvents_DblClickEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_DblClickDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose DblClick field equals the handler and removes just the first.
		/// </summary>
		public void remove_DblClick(_DDGraphEvents_DblClickEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_DblClickDelegate != null && helper.m_DblClickDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// Same steps as the other add_ methods, using the Click field.
		/// </summary>
		public void add_Click(_DDGraphEvents_ClickEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				int pdwCookie = 0;
				_DDGraphEvents_SinkHelper helper = new _DDGraphEvents_SinkHelper();
				m_ConnectionPoint.Advise(helper, out pdwCookie);
				helper.m_dwCookie = pdwCookie;
				helper.m_ClickDelegate = h;
				m_aEventSinkHelpers.Add(helper);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches only helpers whose Click field equals the handler and removes just the first.
		/// </summary>
		public void remove_Click(_DDGraphEvents_ClickEventHandler h)
		{
			Monitor.Enter(this);
			try
			{
				int count = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;
				for (int i = 0; i < count; i++)
				{
					_DDGraphEvents_SinkHelper helper = (_DDGraphEvents_SinkHelper)m_aEventSinkHelpers[i];
					if (helper.m_ClickDelegate != null && helper.m_ClickDelegate.Equals(h))
					{
						m_aEventSinkHelpers.RemoveAt(i);
						m_ConnectionPoint.Unadvise(helper.m_dwCookie);
						if (count == 1)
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
		/// The cast throws InvalidCastException if the object does not implement the container
		/// interface. No COM call is made until the first add_.
		/// </summary>
		public _DDGraphEvents_EventProvider(object RCWofConnectionPointContainer)
		{
			m_ConnectionPointContainer = (UCOMIConnectionPointContainer)RCWofConnectionPointContainer;
		}

		/// <summary>
		/// Runs this instance's finalizer through reflection; invoking the virtual Finalize
		/// dispatches to the most derived override. SuppressFinalize then keeps the garbage
		/// collector from running it a second time.
		/// </summary>
		public void Dispose()
		{
			typeof(object).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null);
			GC.SuppressFinalize(this);
		}
	}
}
