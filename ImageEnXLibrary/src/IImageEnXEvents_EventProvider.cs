/*
 * Connects a COM source object's connection-point events to .NET delegates. Each add_ method finds
 * one connection point on the source the first time it is needed. It then wraps the given delegate
 * in a new IImageEnXEvents_SinkHelper, advises that helper as a sink and records it in a list.
 * Each remove_ method finds the first recorded helper holding an equal delegate for the same
 * event, unadvises it by its cookie and drops it. Every event shares that one connection point and
 * one helper list, and a lock on the provider guards them. When the last helper goes, the
 * connection point is released and both shared fields return to null, so the next add looks the
 * connection point up again.
 */
using System;
using System.Collections;
using System.Runtime.InteropServices;
namespace ImageEnXLibrary
{
	internal sealed partial class IImageEnXEvents_EventProvider:IDisposable
	{
		/// <summary>
		/// Looks up the connection point for one outgoing interface on the container the
		/// constructor stored, then starts a fresh, empty helper list. Callers run it only under
		/// the lock and only while m_ConnectionPoint is null, so after the last remove has torn the
		/// provider down, the next add rebuilds it here.
		/// </summary>
		private void Init()
		{
            // The 16 bytes are the interface ID handed to FindConnectionPoint, and the
            // Guid(byte[]) constructor rejects an array of any other length. The value sits in a
            // local because FindConnectionPoint takes the ID by ref.
            Guid tempGuid = new Guid(new byte[] { 0x9c, 0xEC, 0xc1, 0x7f, 0x77, 0x49, 0xeb, 0x46, 0x9f, 0x98, 0x1c, 0xcf, 0xb1, 0x04, 0x19, 0xc3});
            // A container that does not offer this interface returns a failing HRESULT, which
            // interop raises as an exception. The add that triggered Init then fails before any
            // helper is created, and the list below is not replaced.
            m_ConnectionPointContainer.FindConnectionPoint(ref tempGuid, out this.m_ConnectionPoint);
			// Replaces whatever list was there. Callers reach Init only when the connection point
			// is null, and after a teardown the list has been set to null along with it.
			this.m_aEventSinkHelpers = new System.Collections.ArrayList();
		}
		/// <summary>
		/// Subscribes one delegate to OnMouseWheel by giving it its own sink helper and its own
		/// connection on the shared connection point.
		/// </summary>
		public void add_OnMouseWheel (IImageEnXEvents_OnMouseWheelEventHandler myDelegate)
		{
			// The lock makes the null test, Init and the list append one step. Without it, two
			// threads adding at once could both run Init, and one thread's helpers could end up in
			// a list the other thread replaced.
			lock (this)
			{
				// The connection point, not the list, decides whether Init runs. After a teardown
				// both are null, so the list is recreated here before Add uses it.
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				// A fresh helper per subscription lets remove_ disconnect exactly one delegate
				// through that helper's own cookie without disturbing any other subscriber.
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				// Advise runs before the helper is stored. If it throws, nothing is added to the
				// list, and the connection point stays set up for a later add.
				// The cookie is the only way to disconnect this one sink later; remove passes it
				// back to Unadvise.
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				// Only the OnMouseWheel field is set on this helper, and remove_OnMouseWheel
				// matches on that field alone. That is how one shared list can hold helpers for
				// every event.
				tempSinkHelper.m_OnMouseWheelDelegate = myDelegate;
				// Appending comes last, after the helper has both its cookie and its delegate, so
				// the list holds only helpers that were advised successfully.
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Disconnects the first recorded helper whose OnMouseWheel delegate equals the one given.
		/// A delegate that matches no helper leaves the list, the cookies and the connection point
		/// as they were.
		/// </summary>
		public void remove_OnMouseWheel (IImageEnXEvents_OnMouseWheelEventHandler myDelegate)
		{
			lock (this)
			{
				// A null list means nothing is connected, as after the last helper's removal. The
				// method then returns without touching the connection point, instead of
				// dereferencing null.
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				// The count is read once, before any removal. Besides bounding the loop, it tells
				// whether the helper about to go is the last in the shared list, counting helpers
				// of every event, not only OnMouseWheel.
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					// The null test keeps Equals from being called on an empty field. Delegate
					// Equals compares type, target and method, so a separately created delegate
					// for the same method on the same object also matches.
					if ((tempSinkHelper.m_OnMouseWheelDelegate != null) && ((tempSinkHelper.m_OnMouseWheelDelegate .Equals(myDelegate))))
					{
						// The helper leaves the list before Unadvise runs, so if Unadvise throws,
						// the helper is already gone and no later remove can match it.
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						// The cookie that Advise returned names this helper's connection. After
						// Unadvise, the source no longer holds this helper as a sink.
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						// Example: with helpers for OnMouseWheel, OnClick and OnKeyDown, tempCount
						// is 3, so removing the wheel handler just breaks and keeps the connection
						// point for the other two. With only the wheel handler left, tempCount is
						// 1 and the else branch tears everything down.
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							// ReleaseComObject drops this wrapper's hold on the connection point.
							// The field is cleared right after, so no later add or remove reuses
							// the released wrapper; the next add sees null and calls Init.
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							// Nulling the list as well keeps the two fields in step. remove_
							// methods test the list and add_ methods test the connection point,
							// and each reads null as "nothing connected".
							this.m_aEventSinkHelpers = null ;
						}
						// Stopping after the first match means each call removes at most one
						// helper. It also keeps the loop from reading the shrunken or nulled list
						// with the stale bound tempCount.
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnKeyDown with the same four steps as every add_ here: Init if needed, one
		/// new helper, one Advise, then the helper joins the shared list.
		/// </summary>
		public void add_OnKeyDown (IImageEnXEvents_OnKeyDownEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnKeyDownDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Searches the shared list in insertion order. When the same delegate was added twice, the
		/// earlier helper is disconnected first and the later one stays connected until a second
		/// call.
		/// </summary>
		public void remove_OnKeyDown (IImageEnXEvents_OnKeyDownEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnKeyDownDelegate != null) && ((tempSinkHelper.m_OnKeyDownDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Each call opens a separate connection on the one shared connection point, so n
		/// subscriptions across all events mean n Advise cookies and n list entries.
		/// </summary>
		public void add_OnVirtualKey (IImageEnXEvents_OnVirtualKeyEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnVirtualKeyDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Matching only the OnVirtualKey field means a delegate subscribed here to some other
		/// event is not removed by this method.
		/// </summary>
		public void remove_OnVirtualKey (IImageEnXEvents_OnVirtualKeyEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnVirtualKeyDelegate != null) && ((tempSinkHelper.m_OnVirtualKeyDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						// The test uses the size from before RemoveAt. It is true exactly when at
						// least one helper, for any event, stays connected after this one goes.
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// If Init throws here, nothing has been created for this call yet. The exception reaches
		/// the caller of the event add, and the lock statement releases the lock on the way out.
		/// </summary>
		public void add_OnLayerNotify (IImageEnXEvents_OnLayerNotifyEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnLayerNotifyDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// A call that finds no match runs the whole loop and changes nothing.
		/// </summary>
		public void remove_OnLayerNotify (IImageEnXEvents_OnLayerNotifyEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnLayerNotifyDelegate != null) && ((tempSinkHelper.m_OnLayerNotifyDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// The lock is held across the Advise call into the COM source, so other adds and removes
		/// on this provider wait until that call returns.
		/// </summary>
		public void add_OnProgress (IImageEnXEvents_OnProgressEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnProgressDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// The order is fixed: the helper leaves the list, its own connection is undone by cookie,
		/// and only if it was the sole helper is the connection point itself released.
		/// </summary>
		public void remove_OnProgress (IImageEnXEvents_OnProgressEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnProgressDelegate != null) && ((tempSinkHelper.m_OnProgressDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// No check looks for an equal delegate already in the list. Duplicates are accepted, and
		/// each one is advised as a separate connection.
		/// </summary>
		public void add_OnSelectObject (IImageEnXEvents_OnSelectObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnSelectObjectDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Example: the list holds [OnSelectObject d, OnClick e, OnSelectObject d]. Removing d
		/// scans from index 0, removes and unadvises that first entry, sees tempCount 3 and stops,
		/// leaving [OnClick e, OnSelectObject d].
		/// </summary>
		public void remove_OnSelectObject (IImageEnXEvents_OnSelectObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnSelectObjectDelegate != null) && ((tempSinkHelper.m_OnSelectObjectDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// After a full teardown by any remove_, this add finds m_ConnectionPoint null and asks the
		/// stored container for the connection point again through Init.
		/// </summary>
		public void add_OnMeasureHint (IImageEnXEvents_OnMeasureHintEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnMeasureHintDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Returns at once when the list is null. The connection point is not checked, since the
		/// teardown branch clears both fields together.
		/// </summary>
		public void remove_OnMeasureHint (IImageEnXEvents_OnMeasureHintEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnMeasureHintDelegate != null) && ((tempSinkHelper.m_OnMeasureHintDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// The cookie is written straight into the helper's m_dwCookie field through the out
		/// argument, so each cookie is stored on the helper it identifies.
		/// </summary>
		public void add_OnVectorialChanged (IImageEnXEvents_OnVectorialChangedEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnVectorialChangedDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Only helpers with an equal delegate in the OnVectorialChanged field qualify.
		/// remove_OnBeforeVectorialChanged reads a separate field, so the two never remove each
		/// other's helpers.
		/// </summary>
		public void remove_OnVectorialChanged (IImageEnXEvents_OnVectorialChangedEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnVectorialChangedDelegate != null) && ((tempSinkHelper.m_OnVectorialChangedDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// A null myDelegate is stored as it is. The helper is still advised and listed, but no
		/// remove_OnDragLenEnd can match it, because matching requires a non-null field.
		/// </summary>
		public void add_OnDragLenEnd (IImageEnXEvents_OnDragLenEndEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnDragLenEndDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Passing null matches nothing, because the field test rejects empty fields before Equals
		/// is reached.
		/// </summary>
		public void remove_OnDragLenEnd (IImageEnXEvents_OnDragLenEndEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnDragLenEndDelegate != null) && ((tempSinkHelper.m_OnDragLenEndDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Works the same whether this is the first subscription of any event or a later one; only
		/// the first add after construction or teardown pays for Init.
		/// </summary>
		public void add_OnViewChange (IImageEnXEvents_OnViewChangeEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnViewChangeDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// When this is the only helper left, RemoveAt empties the list. The method then releases
		/// and clears the connection point rather than keeping it with no sinks recorded.
		/// </summary>
		public void remove_OnViewChange (IImageEnXEvents_OnViewChangeEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnViewChangeDelegate != null) && ((tempSinkHelper.m_OnViewChangeDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// The lock object is the provider itself, shared by every add_ and remove_ here, so
		/// subscriptions to different events are also serialized against each other.
		/// </summary>
		public void add_OnImageChange (IImageEnXEvents_OnImageChangeEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnImageChangeDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// The cookie is read after RemoveAt. The local tempSinkHelper still references the helper,
		/// so taking it out of the list first does not lose its cookie.
		/// </summary>
		public void remove_OnImageChange (IImageEnXEvents_OnImageChangeEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnImageChangeDelegate != null) && ((tempSinkHelper.m_OnImageChangeDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// OnSelectionChange and OnSelectionChanging use separate delegate fields on the helper, so
		/// a subscription to one is invisible to the other's remove_.
		/// </summary>
		public void add_OnSelectionChange (IImageEnXEvents_OnSelectionChangeEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnSelectionChangeDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Index and count refer to the list as it stood on entry. Since the loop never continues
		/// past a removal, indices never shift under it.
		/// </summary>
		public void remove_OnSelectionChange (IImageEnXEvents_OnSelectionChangeEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnSelectionChangeDelegate != null) && ((tempSinkHelper.m_OnSelectionChangeDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnSelectionChanging, storing the delegate only in that event's field on a
		/// new helper.
		/// </summary>
		public void add_OnSelectionChanging (IImageEnXEvents_OnSelectionChangingEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnSelectionChangingDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Unsubscribes one OnSelectionChanging helper and leaves helpers of OnSelectionChange
		/// untouched, even when they hold an equal-looking handler.
		/// </summary>
		public void remove_OnSelectionChanging (IImageEnXEvents_OnSelectionChangingEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnSelectionChangingDelegate != null) && ((tempSinkHelper.m_OnSelectionChangingDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// A remove_ can find the helper only after it is listed, and the lock keeps any remove_
		/// from looking before this add finishes.
		/// </summary>
		public void add_OnMouseInSel (IImageEnXEvents_OnMouseInSelEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnMouseInSelDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// An empty but non-null list can occur, for example when Advise failed right after Init
		/// created the list. tempCount is then 0 and the loop does not run.
		/// </summary>
		public void remove_OnMouseInSel (IImageEnXEvents_OnMouseInSelEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnMouseInSelDelegate != null) && ((tempSinkHelper.m_OnMouseInSelDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Returns with the lock released and the new helper as the last element of the list. A
		/// later identical add_OnClick puts its helper after this one, and removals take the
		/// earlier one first.
		/// </summary>
		public void add_OnClick (IImageEnXEvents_OnClickEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnClickDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Example: one OnClick helper is alone in the list. tempCount is 1, RemoveAt empties the
		/// list and Unadvise disconnects it. Since 1 is not greater than 1, the connection point is
		/// released and both fields become null.
		/// </summary>
		public void remove_OnClick (IImageEnXEvents_OnClickEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnClickDelegate != null) && ((tempSinkHelper.m_OnClickDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnDblClick. This is independent of any OnClick subscription, which keeps
		/// its own helper and cookie.
		/// </summary>
		public void add_OnDblClick (IImageEnXEvents_OnDblClickEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnDblClickDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes one OnDblClick helper at most. Calling it once per earlier add is how all
		/// duplicate subscriptions of one delegate are undone.
		/// </summary>
		public void remove_OnDblClick (IImageEnXEvents_OnDblClickEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnDblClickDelegate != null) && ((tempSinkHelper.m_OnDblClickDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnKeyPress with one helper per call. If Advise throws, the connection
		/// point found by Init stays in place for later adds.
		/// </summary>
		public void add_OnKeyPress (IImageEnXEvents_OnKeyPressEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnKeyPressDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// The whole search and any teardown run under the provider lock, so a concurrent add
		/// cannot see the list between RemoveAt and the fields being nulled.
		/// </summary>
		public void remove_OnKeyPress (IImageEnXEvents_OnKeyPressEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnKeyPressDelegate != null) && ((tempSinkHelper.m_OnKeyPressDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnNewObject. The helper's cookie is the only record of this connection
		/// that remove_OnNewObject later uses.
		/// </summary>
		public void add_OnNewObject (IImageEnXEvents_OnNewObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnNewObjectDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// If the matched helper is not the last one, only its own connection ends and the shared
		/// connection point keeps serving the rest.
		/// </summary>
		public void remove_OnNewObject (IImageEnXEvents_OnNewObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnNewObjectDelegate != null) && ((tempSinkHelper.m_OnNewObjectDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnMouseMove. Every subscription adds one entry to the shared list,
		/// regardless of which event it is for.
		/// </summary>
		public void add_OnMouseMove (IImageEnXEvents_OnMouseMoveEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnMouseMoveDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Unadvise runs for the matched helper in both branches. The release of the connection
		/// point comes after it, so the connection is undone before the connection point wrapper is
		/// dropped.
		/// </summary>
		public void remove_OnMouseMove (IImageEnXEvents_OnMouseMoveEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnMouseMoveDelegate != null) && ((tempSinkHelper.m_OnMouseMoveDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnMouseDown. It needs only that the constructor stored a container; Init
		/// is reached from here when no connection point is held.
		/// </summary>
		public void add_OnMouseDown (IImageEnXEvents_OnMouseDownEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnMouseDownDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// tempCount counts helpers for all events, so this removal tears down the connection point
		/// only when no handler of any kind remains.
		/// </summary>
		public void remove_OnMouseDown (IImageEnXEvents_OnMouseDownEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnMouseDownDelegate != null) && ((tempSinkHelper.m_OnMouseDownDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnMouseUp through its own helper and connection, like its OnMouseDown and
		/// OnMouseMove counterparts.
		/// </summary>
		public void add_OnMouseUp (IImageEnXEvents_OnMouseUpEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnMouseUpDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// A delegate whose type or target differs from the stored one fails Equals and is skipped.
		/// The scan then moves on to the next helper.
		/// </summary>
		public void remove_OnMouseUp (IImageEnXEvents_OnMouseUpEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnMouseUpDelegate != null) && ((tempSinkHelper.m_OnMouseUpDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnKeyUp. The helper is advised before its delegate field is filled in, and
		/// it is listed only after both.
		/// </summary>
		public void add_OnKeyUp (IImageEnXEvents_OnKeyUpEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnKeyUpDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes the first matching OnKeyUp helper. Later matches stay in the list and stay
		/// connected.
		/// </summary>
		public void remove_OnKeyUp (IImageEnXEvents_OnKeyUpEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnKeyUpDelegate != null) && ((tempSinkHelper.m_OnKeyUpDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnSpecialKey with its own helper, separate from the OnKeyDown, OnKeyUp,
		/// OnKeyPress and OnVirtualKey subscriptions.
		/// </summary>
		public void add_OnSpecialKey (IImageEnXEvents_OnSpecialKeyEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnSpecialKeyDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Matching is by the OnSpecialKey field alone. Helpers added for other key events do not
		/// match here, even if they hold the same delegate.
		/// </summary>
		public void remove_OnSpecialKey (IImageEnXEvents_OnSpecialKeyEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnSpecialKeyDelegate != null) && ((tempSinkHelper.m_OnSpecialKeyDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnTextKeyDown. The lock keeps the list append from racing with a teardown
		/// in a concurrent remove_.
		/// </summary>
		public void add_OnTextKeyDown (IImageEnXEvents_OnTextKeyDownEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnTextKeyDownDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// After the teardown branch the list is null, so a repeat call for the same delegate
		/// returns at the null check instead of scanning.
		/// </summary>
		public void remove_OnTextKeyDown (IImageEnXEvents_OnTextKeyDownEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnTextKeyDownDelegate != null) && ((tempSinkHelper.m_OnTextKeyDownDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnDShowNewFrame. As with every add_ here, the connection is made before
		/// this method returns.
		/// </summary>
		public void add_OnDShowNewFrame (IImageEnXEvents_OnDShowNewFrameEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnDShowNewFrameDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes one OnDShowNewFrame helper. When other helpers remain, the connection point and
		/// their cookies stay valid.
		/// </summary>
		public void remove_OnDShowNewFrame (IImageEnXEvents_OnDShowNewFrameEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnDShowNewFrameDelegate != null) && ((tempSinkHelper.m_OnDShowNewFrameDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnDShowEvent through a new helper and cookie on the shared connection
		/// point.
		/// </summary>
		public void add_OnDShowEvent (IImageEnXEvents_OnDShowEventEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnDShowEventDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Returns quietly when no helper matches. No exception signals that the delegate was not
		/// subscribed.
		/// </summary>
		public void remove_OnDShowEvent (IImageEnXEvents_OnDShowEventEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnDShowEventDelegate != null) && ((tempSinkHelper.m_OnDShowEventDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnUserSelectObject. This is independent of OnSelectObject, whose helpers
		/// use a different delegate field.
		/// </summary>
		public void add_OnUserSelectObject (IImageEnXEvents_OnUserSelectObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnUserSelectObjectDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes the first OnUserSelectObject helper holding an equal delegate, leaving
		/// OnSelectObject subscriptions alone.
		/// </summary>
		public void remove_OnUserSelectObject (IImageEnXEvents_OnUserSelectObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnUserSelectObjectDelegate != null) && ((tempSinkHelper.m_OnUserSelectObjectDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnUserDeselectObject with the same lazy Init, Advise and append sequence
		/// as every other add_.
		/// </summary>
		public void add_OnUserDeselectObject (IImageEnXEvents_OnUserDeselectObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnUserDeselectObjectDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// When this removal empties the list, the connection point is released here and the next
		/// add of any event repeats Init.
		/// </summary>
		public void remove_OnUserDeselectObject (IImageEnXEvents_OnUserDeselectObjectEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnUserDeselectObjectDelegate != null) && ((tempSinkHelper.m_OnUserDeselectObjectDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnFinishWork. The new helper joins the same list that every remove_ counts
		/// when deciding on teardown.
		/// </summary>
		public void add_OnFinishWork (IImageEnXEvents_OnFinishWorkEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnFinishWorkDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Breaks after the first match. The loop's bound was read before RemoveAt and would no
		/// longer fit the shortened list.
		/// </summary>
		public void remove_OnFinishWork (IImageEnXEvents_OnFinishWorkEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnFinishWorkDelegate != null) && ((tempSinkHelper.m_OnFinishWorkDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnActivateTextEdit. Its partner OnDeactivateTextEdit needs a separate
		/// subscription, because each helper carries one delegate field set by its add.
		/// </summary>
		public void add_OnActivateTextEdit (IImageEnXEvents_OnActivateTextEditEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnActivateTextEditDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes one OnActivateTextEdit helper. An OnDeactivateTextEdit subscription for the same
		/// delegate remains connected.
		/// </summary>
		public void remove_OnActivateTextEdit (IImageEnXEvents_OnActivateTextEditEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnActivateTextEditDelegate != null) && ((tempSinkHelper.m_OnActivateTextEditDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnDeactivateTextEdit with a helper of its own, advised and then listed
		/// under the provider lock.
		/// </summary>
		public void add_OnDeactivateTextEdit (IImageEnXEvents_OnDeactivateTextEditEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnDeactivateTextEditDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes one OnDeactivateTextEdit helper by delegate equality, releasing the connection
		/// point only if it was the sole helper in the list.
		/// </summary>
		public void remove_OnDeactivateTextEdit (IImageEnXEvents_OnDeactivateTextEditEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnDeactivateTextEditDelegate != null) && ((tempSinkHelper.m_OnDeactivateTextEditDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Subscribes to OnBeforeVectorialChanged. Its field on the helper is separate from
		/// OnVectorialChanged, so the two subscriptions are made and undone independently.
		/// </summary>
		public void add_OnBeforeVectorialChanged (IImageEnXEvents_OnBeforeVectorialChangedEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_ConnectionPoint == null)
				{
					this.Init() ;
				}
				IImageEnXEvents_SinkHelper tempSinkHelper = new IImageEnXEvents_SinkHelper() ;
				this.m_ConnectionPoint.Advise(tempSinkHelper, out tempSinkHelper.m_dwCookie) ;
				tempSinkHelper.m_OnBeforeVectorialChangedDelegate = myDelegate;
				this.m_aEventSinkHelpers.Add(tempSinkHelper) ;
			}
		}
		/// <summary>
		/// Removes the first OnBeforeVectorialChanged helper with an equal delegate. The teardown
		/// rule is the same as elsewhere: the shared connection point goes only when the list held
		/// just this helper.
		/// </summary>
		public void remove_OnBeforeVectorialChanged (IImageEnXEvents_OnBeforeVectorialChangedEventHandler myDelegate)
		{
			lock (this)
			{
				if (this.m_aEventSinkHelpers == null)
				{
					return ;
				}
				int tempCount = this.m_aEventSinkHelpers.Count;
				for(int index =0 ; index < tempCount ; index++)
				{
					IImageEnXEvents_SinkHelper tempSinkHelper = (IImageEnXEvents_SinkHelper) this.m_aEventSinkHelpers[index] ;
					if ((tempSinkHelper.m_OnBeforeVectorialChangedDelegate != null) && ((tempSinkHelper.m_OnBeforeVectorialChangedDelegate .Equals(myDelegate))))
					{
						this.m_aEventSinkHelpers.RemoveAt (index) ;
						this.m_ConnectionPoint.Unadvise (tempSinkHelper.m_dwCookie) ;
						if (tempCount > 1)
						{
							break ;
						}
						else
						{
							Marshal.ReleaseComObject(this.m_ConnectionPoint) ;
							this.m_ConnectionPoint = null ;
							this.m_aEventSinkHelpers = null ;
						}
						break ;
					}
				}
			}
		}
		/// <summary>
		/// Only stores the source and looks up no connection point. The cast throws
		/// InvalidCastException here if the object does not implement IConnectionPointContainer,
		/// and the first add later uses this field through Init.
		/// </summary>
		public IImageEnXEvents_EventProvider(Object sourceObj)
		{
			this.m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer) sourceObj;
		}
		/// <summary>
		/// Calls, through reflection, the non-public instance Finalize method that GetMethod finds
		/// for this type, then stops the garbage collector from finalizing this object later.
		/// </summary>
		public void Dispose()
		{
			// BindingFlags Instance and NonPublic let GetMethod see a protected or private
			// Finalize. Invoke runs it on this instance with no arguments.
			typeof(IImageEnXEvents_EventProvider).GetMethod("Finalize", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).Invoke(this, null) ;
			// Suppressing finalization after the explicit call keeps the garbage collector from
			// running the finalizer a second time for this object.
			GC.SuppressFinalize(this) ;
		}
	}
}
