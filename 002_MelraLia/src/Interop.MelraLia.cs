/*
 * Subscribes .NET delegates to COM events through the standard connection-point mechanism, with
 * one provider class for each of two event interfaces that share the same layout. The connection
 * point is looked up lazily on the first add_ call and kept until the last subscriber is removed,
 * when it is released so that a later add_ looks it up again. Each subscription gets its own sink
 * helper that is advised separately, so one delegate maps to one COM connection and one cookie.
 * All add_ and remove_ methods lock on the provider instance, so the fields change under that lock
 * only.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;
using System.Collections;
using System.Threading;

namespace MelraLia
{
	internal sealed partial class __Class_Actical_EventProvider : __Class_Actical_Event, IDisposable
	{
		/// <summary>
		/// Wraps the COM object passed to the constructor; the only interface through which the
		/// connection point is found.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		/// <summary>
		/// Sink helpers for live subscriptions, in the order they were added; null before the first
		/// add_ and again after the last removal, always together with m_ConnectionPoint.
		/// </summary>
		private ArrayList m_aEventSinkHelpers;
		/// <summary>
		/// Null means no live subscription; add_ methods test this field to decide whether Init
		/// must run first.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Looks up the connection point for the event interface identified by the GUID below and
		/// starts an empty sink list; called only from the add_ methods while the lock is held.
		/// </summary>
		private void Init()
		{
			IConnectionPoint tmp;
			
			Guid IID = new Guid(new byte[16] { 180, 214, 26, 244, 71, 58, 195, 70, 178, 28, 110, 233, 116, 204, 17, 128 });
			m_ConnectionPointContainer.FindConnectionPoint(ref IID, out tmp);
			m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)tmp;
			m_aEventSinkHelpers = new ArrayList();
		}
		
		/// <summary>
		/// Creates a new sink, advises it on the connection point and records the cookie and
		/// delegate so remove_CommEventError can find and unadvise it later; adding the same
		/// delegate twice creates two separate connections.
		/// </summary>
		public void add_CommEventError(__Class_Actical_CommEventErrorEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				// The sink's other delegate fields stay null, which is what lets the remove_
				// methods for the other events skip this sink.
				__Class_Actical_SinkHelper tmpSink = new __Class_Actical_SinkHelper();
				int tmpCookie;
				// Advise runs before the sink is stored, so if it throws, nothing is added to the
				// list.
				m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
				tmpSink.m_dwCookie = tmpCookie;
				tmpSink.m_CommEventErrorDelegate = value;
				m_aEventSinkHelpers.Add(tmpSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Removes only the first sink whose CommEventError delegate equals value, so a handler
		/// added twice needs two calls; if nothing was ever added, or value matches no sink, it
		/// does nothing.
		/// </summary>
		public void remove_CommEventError(__Class_Actical_CommEventErrorEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				// Null here means every subscription is already gone and the connection point has
				// been released.
				if (m_aEventSinkHelpers != null)
				{
					int num = m_aEventSinkHelpers.Count;
					for (int i = 0; i < num; i++)
					{
						__Class_Actical_SinkHelper eventSinkHelper = (__Class_Actical_SinkHelper)m_aEventSinkHelpers[i];
						// The null check skips sinks created for the other two events, whose field
						// for this event was never set.
						if (eventSinkHelper.m_CommEventErrorDelegate != null && eventSinkHelper.m_CommEventErrorDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							// num is the count before RemoveAt, so 1 means the list is now empty;
							// for example, with two subscribers the first removal sees num 2 and
							// keeps the connection, the second sees num 1 and releases it.
							if (num == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								m_aEventSinkHelpers = null;
							}
							// Leaving at once also matters because the list has shrunk and num is
							// now stale.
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

		public void add_CommProgress(__Class_Actical_CommProgressEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__Class_Actical_SinkHelper tmpSink = new __Class_Actical_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
				tmpSink.m_dwCookie = tmpCookie;
				tmpSink.m_CommProgressDelegate = value;
				m_aEventSinkHelpers.Add(tmpSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Same scan as remove_CommEventError, but it matches on the CommProgress delegate field.
		/// </summary>
		public void remove_CommProgress(__Class_Actical_CommProgressEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int num = m_aEventSinkHelpers.Count;
					for (int i = 0; i < num; i++)
					{
						__Class_Actical_SinkHelper eventSinkHelper = (__Class_Actical_SinkHelper)m_aEventSinkHelpers[i];
						if (eventSinkHelper.m_CommProgressDelegate != null && eventSinkHelper.m_CommProgressDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (num == 1)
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
		/// Same sequence as the other add_ methods; the first add_ for any of the three events
		/// triggers Init.
		/// </summary>
		public void add_AbortAcknowledged(__Class_Actical_AbortAcknowledgedEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__Class_Actical_SinkHelper tmpSink = new __Class_Actical_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
				tmpSink.m_dwCookie = tmpCookie;
				tmpSink.m_AbortAcknowledgedDelegate = value;
				m_aEventSinkHelpers.Add(tmpSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_AbortAcknowledged(__Class_Actical_AbortAcknowledgedEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int num = m_aEventSinkHelpers.Count;
					for (int i = 0; i < num; i++)
					{
						__Class_Actical_SinkHelper eventSinkHelper = (__Class_Actical_SinkHelper)m_aEventSinkHelpers[i];
						if (eventSinkHelper.m_AbortAcknowledgedDelegate != null && eventSinkHelper.m_AbortAcknowledgedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (num == 1)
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
		/// Only casts and stores the COM object; the connection point is not looked up until the
		/// first add_ call, and the cast throws InvalidCastException if the object does not
		/// implement IConnectionPointContainer.
		/// </summary>
		public __Class_Actical_EventProvider(object RCWObject)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObject;
		}

		/// <summary>
		/// Runs the class's Finalize and then removes this instance from the finalization queue so
		/// the garbage collector does not finalize it as well.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}

	internal sealed partial class __Class_DenverLogger_EventProvider : __Class_DenverLogger_Event, IDisposable
	{
		/// <summary>
		/// Same three fields and pairing rule as in the provider above, applied to this event
		/// interface.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;
		private ArrayList m_aEventSinkHelpers;
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Differs from the other provider's Init only in the interface GUID it passes to
		/// FindConnectionPoint.
		/// </summary>
		private void Init()
		{
			IConnectionPoint tmp;
			
			Guid IID = new Guid(new byte[16] { 244, 157, 242, 3, 127, 103, 46, 64, 159, 249, 142, 226, 12, 43, 72, 244 });
			m_ConnectionPointContainer.FindConnectionPoint(ref IID, out tmp);
			m_ConnectionPoint = (System.Runtime.InteropServices.ComTypes.IConnectionPoint)tmp;
			m_aEventSinkHelpers = new ArrayList();
		}
		
		/// <summary>
		/// Runs under the lock on this instance, so a concurrent remove_ cannot null
		/// m_ConnectionPoint between the Init check and Advise.
		/// </summary>
		public void add_CommEventError(__Class_DenverLogger_CommEventErrorEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__Class_DenverLogger_SinkHelper tmpSink = new __Class_DenverLogger_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
				tmpSink.m_dwCookie = tmpCookie;
				tmpSink.m_CommEventErrorDelegate = value;
				m_aEventSinkHelpers.Add(tmpSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Matches by Equals, so a delegate instance equal to the one that was added removes that
		/// subscription.
		/// </summary>
		public void remove_CommEventError(__Class_DenverLogger_CommEventErrorEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int num = m_aEventSinkHelpers.Count;
					for (int i = 0; i < num; i++)
					{
						__Class_DenverLogger_SinkHelper eventSinkHelper = (__Class_DenverLogger_SinkHelper)m_aEventSinkHelpers[i];
						if (eventSinkHelper.m_CommEventErrorDelegate != null && eventSinkHelper.m_CommEventErrorDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (num == 1)
							{
								Marshal.ReleaseComObject(m_ConnectionPoint);
								m_ConnectionPoint = null;
								// With both fields null, the next add_ call runs Init again and
								// builds a new list.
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

		public void add_CommProgress(__Class_DenverLogger_CommProgressEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__Class_DenverLogger_SinkHelper tmpSink = new __Class_DenverLogger_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
				tmpSink.m_dwCookie = tmpCookie;
				tmpSink.m_CommProgressDelegate = value;
				m_aEventSinkHelpers.Add(tmpSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		public void remove_CommProgress(__Class_DenverLogger_CommProgressEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int num = m_aEventSinkHelpers.Count;
					for (int i = 0; i < num; i++)
					{
						__Class_DenverLogger_SinkHelper eventSinkHelper = (__Class_DenverLogger_SinkHelper)m_aEventSinkHelpers[i];
						if (eventSinkHelper.m_CommProgressDelegate != null && eventSinkHelper.m_CommProgressDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (num == 1)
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
		/// The sink stores only the AbortAcknowledged delegate; the cookie returned by Advise is
		/// what Unadvise needs later.
		/// </summary>
		public void add_AbortAcknowledged(__Class_DenverLogger_AbortAcknowledgedEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_ConnectionPoint == null)
				{
					Init();
				}
				__Class_DenverLogger_SinkHelper tmpSink = new __Class_DenverLogger_SinkHelper();
				int tmpCookie;
				m_ConnectionPoint.Advise(tmpSink, out tmpCookie);
				tmpSink.m_dwCookie = tmpCookie;
				tmpSink.m_AbortAcknowledgedDelegate = value;
				m_aEventSinkHelpers.Add(tmpSink);
			}
			finally
			{
				Monitor.Exit(this);
			}
		}

		/// <summary>
		/// Only sinks whose AbortAcknowledged delegate was set are candidates; the connection point
		/// is released only when the removed sink was the last one in the list.
		/// </summary>
		public void remove_AbortAcknowledged(__Class_DenverLogger_AbortAcknowledgedEventHandler value)
		{
			Monitor.Enter(this);
			try
			{
				if (m_aEventSinkHelpers != null)
				{
					int num = m_aEventSinkHelpers.Count;
					for (int i = 0; i < num; i++)
					{
						__Class_DenverLogger_SinkHelper eventSinkHelper = (__Class_DenverLogger_SinkHelper)m_aEventSinkHelpers[i];
						if (eventSinkHelper.m_AbortAcknowledgedDelegate != null && eventSinkHelper.m_AbortAcknowledgedDelegate.Equals(value))
						{
							m_aEventSinkHelpers.RemoveAt(i);
							m_ConnectionPoint.Unadvise(eventSinkHelper.m_dwCookie);
							if (num == 1)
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
		/// The connection point and sink list stay null until an add_ method is called.
		/// </summary>
		public __Class_DenverLogger_EventProvider(object RCWObject)
		{
			m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)RCWObject;
		}

		/// <summary>
		/// Follows the same Finalize then SuppressFinalize order as the provider above.
		/// </summary>
		public void Dispose()
		{
			Finalize();
			GC.SuppressFinalize(this);
		}
	}
}
