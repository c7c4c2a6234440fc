/*
 * Connects a COM object's connection-point events to .NET delegates. The provider wraps an object
 * that must implement IConnectionPointContainer. On the first subscription it looks up one
 * connection point. Each add_ call then creates a fresh sink helper, advises it, stores the
 * returned cookie on it and keeps it in a list. When the COM source calls a method on a helper,
 * the helper forwards the call to the single delegate set for that event and passes ref arguments
 * through. Each remove_ call unadvises the first matching helper, and dropping the last one
 * releases the connection point so the next add_ starts over.
 */
using System;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.ComTypes;

namespace SelriTia
{
	/// <summary>
	/// COM callback object handed to IConnectionPoint.Advise. The provider sets exactly one
	/// delegate field on each helper it creates. When the source calls any other event method on
	/// that helper, the method finds its field null and does nothing. ClassInterfaceType.None means
	/// COM sees only the implemented event interface.
	/// </summary>
	[TypeLibType(TypeLibTypeFlags.FHidden)]
	[ClassInterface(ClassInterfaceType.None)]
	public sealed class IBririBexComEvents_SinkHelper : IBririBexComEvents
	{
		/// <summary>
		/// Cookie returned by Advise for this helper, and 0 until the provider assigns it. The
		/// provider passes it to Unadvise when the helper is removed, so it must stay matched to
		/// the connection point it came from.
		/// </summary>
		public int m_dwCookie;

		/// <summary>
		/// The delegate fields are public so the provider can fill them in after construction. Null
		/// means nobody subscribed to that event through this helper.
		/// </summary>
		public IBririBexComEvents_OnAckTimeOutEventHandler m_OnAckTimeOutDelegate;

		public IBririBexComEvents_OnRespTimeOutEventHandler m_OnRespTimeOutDelegate;

		public IBririBexComEvents_OnFailedEventHandler m_OnFailedDelegate;

		public IBririBexComEvents_OnConnectEventHandler m_OnConnectDelegate;

		public IBririBexComEvents_OnShowRespEventHandler m_OnShowRespDelegate;

		public IBririBexComEvents_OnPrintRespEventHandler m_OnPrintRespDelegate;

		public IBririBexComEvents_OnProcessOKEventHandler m_OnProcessOKDelegate;

		public IBririBexComEvents_OnDisconnectEventHandler m_OnDisconnectDelegate;

		public IBririBexComEvents_OnDecisEventEventHandler m_OnDecisEventDelegate;

		public IBririBexComEvents_OnDataReqEventEventHandler m_OnDataReqEventDelegate;

		public IBririBexComEvents_OnWaitingEventHandler m_OnWaitingDelegate;

		/// <summary>
		/// Each callback only invokes its delegate when the field is set. A helper created for a
		/// different event therefore ignores this call.
		/// </summary>
		public void OnAckTimeOut()
		{
			if (m_OnAckTimeOutDelegate != null) {
				m_OnAckTimeOutDelegate();
			}
		}

		/// <summary>
		/// Same forwarding rule as OnAckTimeOut, using the response-timeout delegate.
		/// </summary>
		public void OnRespTimeOut()
		{
			if (m_OnRespTimeOutDelegate != null) {
				m_OnRespTimeOutDelegate();
			}
		}

		/// <summary>
		/// Forwards the failure notification when this helper holds a failure handler.
		/// </summary>
		public void OnFailed()
		{
			if (m_OnFailedDelegate != null) {
				m_OnFailedDelegate();
			}
		}

		/// <summary>
		/// Forwards the connect notification when this helper holds a connect handler.
		/// </summary>
		public void OnConnect()
		{
			if (m_OnConnectDelegate != null) {
				m_OnConnectDelegate();
			}
		}

		/// <summary>
		/// b is passed by reference into the handler. Any value the handler writes is what the COM
		/// caller sees after the call returns. With no handler, b comes back unchanged.
		/// </summary>
		public void OnShowResp(string a, ref short b)
		{
			if (m_OnShowRespDelegate != null) {
				m_OnShowRespDelegate(a, ref b);
			}
		}

		/// <summary>
		/// Forwards three ints and a string. Only e is by reference, so only a change to e travels
		/// back to the COM caller.
		/// </summary>
		public void OnPrintResp(string a, int b, int c, int d, ref short e)
		{
			if (m_OnPrintRespDelegate != null) {
				m_OnPrintRespDelegate(a, b, c, d, ref e);
			}
		}

		/// <summary>
		/// Forwards the seven strings in the same order the source supplied them. There is no
		/// return path to the caller.
		/// </summary>
		public void OnProcessOK(string a, string b, string c, string d, string e, string f, string g)
		{
			if (m_OnProcessOKDelegate != null) {
				m_OnProcessOKDelegate(a, b, c, d, e, f, g);
			}
		}

		/// <summary>
		/// Forwards the disconnect notification when this helper holds a disconnect handler.
		/// </summary>
		public void OnDisconnect()
		{
			if (m_OnDisconnectDelegate != null) {
				m_OnDisconnectDelegate();
			}
		}

		/// <summary>
		/// d is a ref string, so the handler can replace it and the new reference goes back across
		/// the COM boundary. If no handler is set, d keeps the caller's value.
		/// </summary>
		public void OnDecisEvent(string a, string b, string c, ref string d)
		{
			if (m_OnDecisEventDelegate != null) {
				m_OnDecisEventDelegate(a, b, c, ref d);
			}
		}

		/// <summary>
		/// Same shape as OnDecisEvent: three inputs and a ref string d that the handler may
		/// overwrite for the caller.
		/// </summary>
		public void OnDataReqEvent(string a, string b, string c, ref string d)
		{
			if (m_OnDataReqEventDelegate != null) {
				m_OnDataReqEventDelegate(a, b, c, ref d);
			}
		}

		/// <summary>
		/// a is a ref int that the handler may change before it returns to the COM caller.
		/// </summary>
		public void OnWaiting(ref int a)
		{
			if (m_OnWaitingDelegate != null) {
				m_OnWaitingDelegate(ref a);
			}
		}

		/// <summary>
		/// Internal, so only code in this assembly creates helpers. The provider's add_ methods do
		/// this. The assignments repeat the field defaults: cookie 0 and every delegate null.
		/// </summary>
		internal IBririBexComEvents_SinkHelper()
		{
			m_dwCookie = 0;
			m_OnAckTimeOutDelegate = null;
			m_OnRespTimeOutDelegate = null;
			m_OnFailedDelegate = null;
			m_OnConnectDelegate = null;
			m_OnShowRespDelegate = null;
			m_OnPrintRespDelegate = null;
			m_OnProcessOKDelegate = null;
			m_OnDisconnectDelegate = null;
			m_OnDecisEventDelegate = null;
			m_OnDataReqEventDelegate = null;
			m_OnWaitingDelegate = null;
		}
	}

	internal sealed partial class IBririBexComEvents_EventProvider : IBririBexComEvents_Event, IDisposable
	{
		/// <summary>
		/// Set once in the constructor and used only by Init. It is not released by the remove_
		/// methods.
		/// </summary>
		private IConnectionPointContainer m_ConnectionPointContainer;

		/// <summary>
		/// One entry per successful add_ call, holding helpers for every event type mixed together.
		/// The field is null before the first add_ and again after the last helper is removed.
		/// </summary>
		private System.Collections.ArrayList m_aEventSinkHelpers;

		/// <summary>
		/// Null means not yet initialised, or torn down after the last removal. The add_ methods
		/// test it to decide whether Init must run first.
		/// </summary>
		private IConnectionPoint m_ConnectionPoint;

		/// <summary>
		/// Asks the container for the connection point of the event interface identified by the
		/// GUID built from the byte array. It then starts an empty helper list. If
		/// FindConnectionPoint throws, m_ConnectionPoint stays null and the next add_ call tries
		/// again. Init is only called while m_ConnectionPoint is null, so replacing the list never
		/// discards live helpers.
		/// </summary>
		private void Init()
		{
			IConnectionPoint connectionPoint = (IConnectionPoint)null;
			Guid guid = new Guid(new byte[16] {85, 104, 231, 87, 112, 248, 104, 77, 142, 182, 174, 125, 173, 95, 160, 45});
			m_ConnectionPointContainer.FindConnectionPoint(ref guid, out connectionPoint);
			m_ConnectionPoint = (IConnectionPoint)connectionPoint;
			m_aEventSinkHelpers = new System.Collections.ArrayList();
		}

		/// <summary>
		/// Runs under lock(this), so subscribe and unsubscribe calls on one provider are
		/// serialised. Each call creates a new helper and advises it. Adding the same handler twice
		/// gives two helpers and two cookies, so the handler runs twice per event. The delegate is
		/// assigned after Advise, and a callback arriving in between finds it null and is ignored.
		/// If Advise throws, the helper is never added to the list.
		/// </summary>
		public void add_OnAckTimeOut(IBririBexComEvents_OnAckTimeOutEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnAckTimeOutDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Scans the list from index 0 for the first helper whose ack-timeout delegate equals
		/// handler, using Delegate.Equals, which compares target and method. Only that one helper
		/// is removed and unadvised, so a handler added twice needs two remove calls. If nothing
		/// matches, or the list is null or empty, the method returns without change.
		/// </summary>
		public void remove_OnAckTimeOut(IBririBexComEvents_OnAckTimeOutEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				// count is taken before any removal and is also the loop bound. This is safe
				// because the loop stops right after the one RemoveAt.
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					// Helpers created for other events have this field null. The null test skips
					// them before Equals is called.
					if (aeventSinkHelper.m_OnAckTimeOutDelegate != null && ((Delegate)aeventSinkHelper.m_OnAckTimeOutDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						// count still holds the size before removal, so count <= 1 means this
						// helper was the only one left. For example, with helpers [A ack, B resp],
						// removing A's handler matches at index 0 with count 2, so the connection
						// point is kept and B stays advised. Removing B afterwards sees count 1
						// and tears everything down.
						if (count <= 1) {
							// Unadvise has already run above, so the connection point is released
							// only after its last sink is detached. Nulling both fields makes the
							// next add_ call run Init again.
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Same steps as add_OnAckTimeOut, storing the handler in m_OnRespTimeOutDelegate on a new
		/// advised helper.
		/// </summary>
		public void add_OnRespTimeOut(IBririBexComEvents_OnRespTimeOutEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnRespTimeOutDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Removes the first helper whose response-timeout delegate equals handler. It releases the
		/// connection point only when that helper was the sole list entry, whichever event it
		/// served.
		/// </summary>
		public void remove_OnRespTimeOut(IBririBexComEvents_OnRespTimeOutEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnRespTimeOutDelegate != null && ((Delegate)aeventSinkHelper.m_OnRespTimeOutDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Creates and advises a new helper carrying the failure handler, initialising the
		/// connection point first if needed.
		/// </summary>
		public void add_OnFailed(IBririBexComEvents_OnFailedEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnFailedDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Same first-match removal as remove_OnAckTimeOut, keyed on m_OnFailedDelegate.
		/// </summary>
		public void remove_OnFailed(IBririBexComEvents_OnFailedEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnFailedDelegate != null && ((Delegate)aeventSinkHelper.m_OnFailedDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Adds a connect subscriber as its own advised helper with its own cookie.
		/// </summary>
		public void add_OnConnect(IBririBexComEvents_OnConnectEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnConnectDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Unadvises the first helper holding an equal connect handler, and tears down the
		/// connection point if it was the last helper.
		/// </summary>
		public void remove_OnConnect(IBririBexComEvents_OnConnectEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnConnectDelegate != null && ((Delegate)aeventSinkHelper.m_OnConnectDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Subscribes a handler whose ref short argument lets it hand a value back to the COM
		/// source.
		/// </summary>
		public void add_OnShowResp(IBririBexComEvents_OnShowRespEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnShowRespDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Finds the first helper whose show-response delegate equals handler, then removes it from
		/// the list before calling Unadvise with its cookie.
		/// </summary>
		public void remove_OnShowResp(IBririBexComEvents_OnShowRespEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnShowRespDelegate != null && ((Delegate)aeventSinkHelper.m_OnShowRespDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Creates a dedicated helper for the print-response handler and records the cookie from
		/// Advise on it.
		/// </summary>
		public void add_OnPrintResp(IBririBexComEvents_OnPrintRespEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnPrintRespDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Same teardown rule as the other remove_ methods: the connection point is released only
		/// when count was 1 before the removal.
		/// </summary>
		public void remove_OnPrintResp(IBririBexComEvents_OnPrintRespEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnPrintRespDelegate != null && ((Delegate)aeventSinkHelper.m_OnPrintRespDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Advises a new helper carrying the seven-string completion handler.
		/// </summary>
		public void add_OnProcessOK(IBririBexComEvents_OnProcessOKEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnProcessOKDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Removes at most one helper per call, the earliest one added with an equal completion
		/// handler.
		/// </summary>
		public void remove_OnProcessOK(IBririBexComEvents_OnProcessOKEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnProcessOKDelegate != null && ((Delegate)aeventSinkHelper.m_OnProcessOKDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Adds a disconnect subscriber as a separate advised helper.
		/// </summary>
		public void add_OnDisconnect(IBririBexComEvents_OnDisconnectEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnDisconnectDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// First-match removal keyed on m_OnDisconnectDelegate. A handler that is not found leaves
		/// the list and connection point untouched.
		/// </summary>
		public void remove_OnDisconnect(IBririBexComEvents_OnDisconnectEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnDisconnectDelegate != null && ((Delegate)aeventSinkHelper.m_OnDisconnectDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Subscribes a handler that receives three strings and may rewrite the fourth, which is
		/// passed by reference.
		/// </summary>
		public void add_OnDecisEvent(IBririBexComEvents_OnDecisEventEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnDecisEventDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Removes and unadvises the first helper whose decision-event delegate equals handler.
		/// </summary>
		public void remove_OnDecisEvent(IBririBexComEvents_OnDecisEventEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnDecisEventDelegate != null && ((Delegate)aeventSinkHelper.m_OnDecisEventDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Creates and advises a helper for the data-request handler, whose ref string reply goes
		/// back to the source.
		/// </summary>
		public void add_OnDataReqEvent(IBririBexComEvents_OnDataReqEventEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnDataReqEventDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Same removal walk as the others. Helpers for other events are skipped by the null test
		/// on their data-request field.
		/// </summary>
		public void remove_OnDataReqEvent(IBririBexComEvents_OnDataReqEventEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnDataReqEventDelegate != null && ((Delegate)aeventSinkHelper.m_OnDataReqEventDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Adds a waiting handler, the only one that receives a ref int, on its own advised helper.
		/// </summary>
		public void add_OnWaiting(IBririBexComEvents_OnWaitingEventHandler handler)
		{
			lock (this) {
				if (m_ConnectionPoint == null)
					Init();
				IBririBexComEvents_SinkHelper sinkHelper = new IBririBexComEvents_SinkHelper();
				int pdwCookie = 0;
				m_ConnectionPoint.Advise((object)sinkHelper, out pdwCookie);
				sinkHelper.m_dwCookie = pdwCookie;
				sinkHelper.m_OnWaitingDelegate = handler;
				((System.Collections.IList)m_aEventSinkHelpers).Add((object)sinkHelper);
			}
		}

		/// <summary>
		/// Removes the first matching waiting handler. When it was the last helper, the connection
		/// point is released and the list reset to null.
		/// </summary>
		public void remove_OnWaiting(IBririBexComEvents_OnWaitingEventHandler handler)
		{
			lock (this) {
				if (m_aEventSinkHelpers == null)
					return;
				int count = ((System.Collections.ICollection)m_aEventSinkHelpers).Count;
				int index = 0;
				if (0 >= count)
					return;
				do {
					IBririBexComEvents_SinkHelper aeventSinkHelper = (IBririBexComEvents_SinkHelper)m_aEventSinkHelpers[index];
					if (aeventSinkHelper.m_OnWaitingDelegate != null && ((Delegate)aeventSinkHelper.m_OnWaitingDelegate).Equals((object)handler)) {
						((System.Collections.IList)m_aEventSinkHelpers).RemoveAt(index);
						m_ConnectionPoint.Unadvise(aeventSinkHelper.m_dwCookie);
						if (count <= 1) {
							Marshal.ReleaseComObject(m_ConnectionPoint);
							m_ConnectionPoint = (IConnectionPoint)null;
							m_aEventSinkHelpers = (System.Collections.ArrayList)null;
							break;
						}
						else
							break;
					}
					else
						checked { ++index; }
				}
				while (index < count);
			}
		}

		/// <summary>
		/// Only stores the container. No COM connection work happens until the first add_ call. The
		/// cast throws InvalidCastException when the object does not implement
		/// IConnectionPointContainer.
		/// </summary>
		public IBririBexComEvents_EventProvider(object container)
		{
			this.m_ConnectionPointContainer = (IConnectionPointContainer)container;
		}

		/// <summary>
		/// Calls the type's non-public Finalize through reflection to run its cleanup now. It then
		/// suppresses finalization so that cleanup is not run a second time when the garbage
		/// collector reclaims the object.
		/// </summary>
		public void Dispose()
		{
			GetType().GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
			GC.SuppressFinalize((object)this);
		}
	}

}
