/*
 * Connects .NET event handlers to a COM object's outgoing event interface through the
 * connection-point protocol. The constructor stores the object's connection-point container. The
 * first add_ call runs Init, which looks up a single connection point and creates the sink list
 * shared by every event. Each add_ method builds a fresh sink, advises it on that connection point
 * and stores the handler in the sink's field for its own event, so every registration has its own
 * cookie. Each remove_ method unadvises the first sink holding an equal handler for its event, and
 * releases the connection point once no sink is left.
 */
namespace ImageEnXLibrary
{
    using System;
    using System.Collections;
    using System.Reflection;
    using System.Threading;
    using System.Runtime.InteropServices;
    internal sealed partial class IImageEnMultiXEvents_EventProvider : IDisposable
    {
        /// <summary>
        /// Registers one OnProgress handler by giving it its own sink and its own Advise call; the
        /// sink is what remove_OnProgress later searches for. Adding the same handler twice creates
        /// two sinks, two cookies and two list entries, so two remove calls are needed to detach it
        /// fully.
        /// </summary>
        public void add_OnProgress(IImageEnMultiXEvents_OnProgressEventHandler handler)
        {
            // Monitor.Enter sets lockTaken only once the lock is actually held, so the finally
            // block calls Exit only when the monitor was acquired, even if Enter itself is
            // interrupted by an exception.
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                // A null connection point means either that no handler has been added since
                // construction or that the last one was removed; in both cases Init must run
                // before Advise, because it also recreates the list that Add needs below.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                // If Advise throws, the sink never reaches the list, so a later remove finds
                // nothing for it.
                // The cookie is the only value Unadvise accepts, so it is kept on the sink it
                // belongs to.
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                // Only the OnProgress field is set, and the sink's other event fields stay null;
                // that is how the remove_ methods for other events skip over this sink.
                sinkHelper.m_OnProgressDelegate = handler;

                // The list is shared by all event kinds, so it holds sinks of every event in the
                // order they were added, and every remove_ scans it from index 0.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Detaches a single OnProgress registration: the first sink in the list whose OnProgress
        /// field equals the handler. A handler that was never added, or a call made while the list
        /// is null, changes nothing.
        /// </summary>
        public void remove_OnProgress(IImageEnMultiXEvents_OnProgressEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                // A null list means Init has not run since construction, or the last sink has been
                // removed; either way there is nothing to find and no connection point to unadvise
                // from.
                if (m_aEventSinkHelpers != null)
                {
                    // count is read before anything is removed and is compared below to tell
                    // whether the sink being removed is the last one in the list.
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            // The null test comes first because a sink made by another add_ method
                            // has null in this field, and calling Equals on it would throw.
                            // Delegate equality compares the target and the method, so a new
                            // delegate over the same method and object still matches.
                            if (sinkHelper.m_OnProgressDelegate != null && sinkHelper.m_OnProgressDelegate.Equals(handler))
                            {
                                // Example: with the list [OnProgress A, OnClick B, OnProgress A],
                                // removing A matches index 0; that entry is removed and its cookie
                                // unadvised, leaving [OnClick B, OnProgress A]. count was 3, so
                                // the connection point stays.
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // count is the size before RemoveAt, so count <= 1 means the list
                                // is now empty. The connection point is released and both fields
                                // are nulled, which makes the next add_ call run Init again and
                                // any remove_ return at the null check.
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Leaving the loop right after the removal means the stale count
                                // and the now-shifted indices are never used again.
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Follows the same steps as add_OnProgress, with the handler kept in the OnViewChange
        /// field; sinks for this event and for all the others share one connection point and one
        /// list.
        /// </summary>
        public void add_OnViewChange(IImageEnMultiXEvents_OnViewChangeEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                // Each call hands the connection point a new sink and writes the returned cookie
                // straight into that sink's field, so the two are paired before the sink joins the
                // list.
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnViewChangeDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Scans the shared list in index order and stops at the first sink whose OnViewChange
        /// handler equals the argument; sinks registered for any other event are passed over.
        /// </summary>
        public void remove_OnViewChange(IImageEnMultiXEvents_OnViewChangeEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnViewChangeDelegate != null && sinkHelper.m_OnViewChangeDelegate.Equals(handler))
                            {
                                // The sink leaves the list first; then its cookie, saved when
                                // add_OnViewChange advised it, is passed to Unadvise.
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Example: if this was the only sink (count 1), the list is now
                                // empty, so the connection point is released and the next add_ of
                                // any event finds it null and calls Init.
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Adds an OnImageSelect handler. Like every add_ method here it runs under the instance
        /// lock, so concurrent add and remove calls on this provider cannot interleave between
        /// Init, Advise and the list update.
        /// </summary>
        public void add_OnImageSelect(IImageEnMultiXEvents_OnImageSelectEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                // Init runs only while the lock is held, so two threads adding the first handlers
                // at the same time cannot both create a connection point.
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnImageSelectDelegate = handler;

                // If Advise throws, this Add is never reached, and the finally block still
                // releases the lock.
                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes the earliest OnImageSelect registration equal to the handler; if the same
        /// handler was added twice, the second sink stays advised until another call removes it.
        /// </summary>
        public void remove_OnImageSelect(IImageEnMultiXEvents_OnImageSelectEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    // The guard keeps the do-while from reading index 0 of an empty list, which
                    // can exist when Init ran but the Advise that followed it threw.
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnImageSelectDelegate != null && sinkHelper.m_OnImageSelectDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                // Unadvise ends delivery only for this cookie; every remaining
                                // sink keeps its own cookie and stays connected.
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    // ReleaseComObject drops the runtime wrapper's reference to
                                    // the connection point, so it is done only after the last
                                    // advised sink has gone.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnDrawProgress handler through the same lock, lazy Init, Advise and Add
        /// sequence as the other add_ methods.
        /// </summary>
        public void add_OnDrawProgress(IImageEnMultiXEvents_OnDrawProgressEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                // A sink carries one handler at most, so an OnDrawProgress handler never shares a
                // sink with a handler for another event.
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnDrawProgressDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Applies the same first-match search as remove_OnProgress, but compares the sink's
        /// OnDrawProgress field.
        /// </summary>
        public void remove_OnDrawProgress(IImageEnMultiXEvents_OnDrawProgressEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnDrawProgressDelegate != null && sinkHelper.m_OnDrawProgressDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                // Example: for the list [OnDrawProgress H], count is 1; after
                                // RemoveAt the list is empty, so the connection point is released
                                // and both fields become null.
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnClick handler; the connection point is looked up only when the first
        /// handler of any event arrives.
        /// </summary>
        public void add_OnClick(IImageEnMultiXEvents_OnClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnClickDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Matching uses only the OnClick field, so a delegate that was added under a different
        /// event never matches here, even if it wraps the same method.
        /// </summary>
        public void remove_OnClick(IImageEnMultiXEvents_OnClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnClickDelegate != null && sinkHelper.m_OnClickDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    // Nulling the list instead of clearing it makes the
                                    // m_aEventSinkHelpers != null check the single test for an
                                    // empty registration state.
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnDblClick handler with its own sink and cookie, independent of any sinks
        /// already in the list.
        /// </summary>
        public void add_OnDblClick(IImageEnMultiXEvents_OnDblClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnDblClickDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one OnDblClick registration; other events' sinks and their cookies are left
        /// untouched.
        /// </summary>
        public void remove_OnDblClick(IImageEnMultiXEvents_OnDblClickEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            // A null handler argument never matches, because the stored field is
                            // checked for null first and a delegate's Equals(null) returns false.
                            if (sinkHelper.m_OnDblClickDelegate != null && sinkHelper.m_OnDblClickDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnKeyPress handler; the sink and its cookie join the shared list only after
        /// Advise has returned successfully.
        /// </summary>
        public void add_OnKeyPress(IImageEnMultiXEvents_OnKeyPressEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnKeyPressDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes the first OnKeyPress sink whose handler equals the argument and unadvises it.
        /// </summary>
        public void remove_OnKeyPress(IImageEnMultiXEvents_OnKeyPressEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnKeyPressDelegate != null && sinkHelper.m_OnKeyPressDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            // When the sink at index i does not match, the scan moves on; reaching
                            // count without any match ends the loop with the list and the
                            // connection point unchanged.
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnMouseDown handler. Because every add_ call creates a new sink, each
        /// registration receives its own notifications through the single shared connection point.
        /// </summary>
        public void add_OnMouseDown(IImageEnMultiXEvents_OnMouseDownEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnMouseDownDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one OnMouseDown registration, searching from the front of the list shared by all
        /// events.
        /// </summary>
        public void remove_OnMouseDown(IImageEnMultiXEvents_OnMouseDownEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnMouseDownDelegate != null && sinkHelper.m_OnMouseDownDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                // The cookie passed here is the one stored on this sink by
                                // add_OnMouseDown, so only this registration is disconnected.
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnMouseMove handler following the same lock, lazy Init, Advise and Add
        /// steps.
        /// </summary>
        public void add_OnMouseMove(IImageEnMultiXEvents_OnMouseMoveEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnMouseMoveDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes the first matching OnMouseMove registration; a handler that is not in the list
        /// leaves every field as it was.
        /// </summary>
        public void remove_OnMouseMove(IImageEnMultiXEvents_OnMouseMoveEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnMouseMoveDelegate != null && sinkHelper.m_OnMouseMoveDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    // Releasing here is safe only because count showed this was
                                    // the last sink; while any other sink remains, the connection
                                    // point is kept.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnMouseUp handler; the lock is the instance itself, so any other code that
        /// locks on this provider also waits on these calls.
        /// </summary>
        public void add_OnMouseUp(IImageEnMultiXEvents_OnMouseUpEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnMouseUpDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one OnMouseUp registration by delegate equality on that field alone.
        /// </summary>
        public void remove_OnMouseUp(IImageEnMultiXEvents_OnMouseUpEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnMouseUpDelegate != null && sinkHelper.m_OnMouseUpDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    // After this release, m_ConnectionPoint is null, so a later
                                    // add_ of any kind looks it up again through Init.
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnImageDeselect handler on a new sink advised on the shared connection
        /// point.
        /// </summary>
        public void add_OnImageDeselect(IImageEnMultiXEvents_OnImageDeselectEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnImageDeselectDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes the earliest OnImageDeselect sink equal to the handler, then unadvises it by its
        /// own cookie.
        /// </summary>
        public void remove_OnImageDeselect(IImageEnMultiXEvents_OnImageDeselectEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnImageDeselectDelegate != null && sinkHelper.m_OnImageDeselectDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    // With both fields null, later remove_ calls return at the
                                    // first check and later add_ calls start over from Init.
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnFinishWork handler; its sink stays in the list until remove_OnFinishWork
        /// is called with an equal delegate.
        /// </summary>
        public void add_OnFinishWork(IImageEnMultiXEvents_OnFinishWorkEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnFinishWorkDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes one OnFinishWork registration; the scan is linear in the size of the shared
        /// list, which grows by one entry with each add_ call.
        /// </summary>
        public void remove_OnFinishWork(IImageEnMultiXEvents_OnFinishWorkEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnFinishWorkDelegate != null && sinkHelper.m_OnFinishWorkDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    // Example: list [OnFinishWork F] with count 1, removing F
                                    // empties the list, releases the connection point and nulls
                                    // both fields.
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnImageDraw handler using the same sequence as every other add_ method in
        /// this class.
        /// </summary>
        public void add_OnImageDraw(IImageEnMultiXEvents_OnImageDrawEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnImageDrawDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes the first OnImageDraw sink whose handler equals the argument.
        /// </summary>
        public void remove_OnImageDraw(IImageEnMultiXEvents_OnImageDrawEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnImageDrawDelegate != null && sinkHelper.m_OnImageDrawDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    // The connection point is nulled only after ReleaseComObject,
                                    // so no field is left holding a released wrapper.
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Registers an OnBeforeImageDraw handler on its own sink and cookie.
        /// </summary>
        public void add_OnBeforeImageDraw(IImageEnMultiXEvents_OnBeforeImageDrawEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_ConnectionPoint == null)
                {
                    this.Init();
                }
                IImageEnMultiXEvents_SinkHelper sinkHelper = new IImageEnMultiXEvents_SinkHelper();
                m_ConnectionPoint.Advise(sinkHelper, out sinkHelper.m_dwCookie);
                sinkHelper.m_OnBeforeImageDrawDelegate = handler;

                m_aEventSinkHelpers.Add(sinkHelper);
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Removes the first OnBeforeImageDraw registration that matches; like the other remove_
        /// methods, it removes at most one sink per call.
        /// </summary>
        public void remove_OnBeforeImageDraw(IImageEnMultiXEvents_OnBeforeImageDrawEventHandler handler)
        {
            bool lockTaken = false;
            try
            {
                Monitor.Enter(this, ref lockTaken);
                if (m_aEventSinkHelpers != null)
                {
                    int count = m_aEventSinkHelpers.Count;
                    int i = 0;
                    if (0 < count)
                    {
                        do
                        {
                            IImageEnMultiXEvents_SinkHelper sinkHelper = (IImageEnMultiXEvents_SinkHelper)m_aEventSinkHelpers[i];
                            if (sinkHelper.m_OnBeforeImageDrawDelegate != null && sinkHelper.m_OnBeforeImageDrawDelegate.Equals(handler))
                            {
                                m_aEventSinkHelpers.RemoveAt(i);
                                m_ConnectionPoint.Unadvise(sinkHelper.m_dwCookie);
                                if (count <= 1)
                                {
                                    Marshal.ReleaseComObject(m_ConnectionPoint);
                                    m_ConnectionPoint = null;
                                    m_aEventSinkHelpers = null;
                                }
                                // Stopping here means a second sink with an equal handler further
                                // down the list is left in place.
                                break;
                            }
                            ++i;
                        }
                        while (i < count);
                    }
                }
            }
            finally
            {
                if (lockTaken)
                {
                    Monitor.Exit(this);
                }
            }
        }

        /// <summary>
        /// Only stores the container, and no COM call is made until the first add_ runs Init. The
        /// cast asks the object for IConnectionPointContainer and throws InvalidCastException if it
        /// is not supported; a null container passes the cast and fails only when Init uses it.
        /// </summary>
        public IImageEnMultiXEvents_EventProvider(object container)
        {
            m_ConnectionPointContainer = (System.Runtime.InteropServices.ComTypes.IConnectionPointContainer)container;
        }

        /// <summary>
        /// Invokes the class's Finalize method through reflection so that disposing does the same
        /// work as finalization, then calls SuppressFinalize so the garbage collector does not run
        /// it again for this instance.
        /// </summary>
        public void Dispose()
        {
            typeof(IImageEnMultiXEvents_EventProvider).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);
            GC.SuppressFinalize(this);
        }

        /// <summary>
        /// Called only from the add_ methods, while the instance lock is held and no connection
        /// point is stored. It asks the container for the connection point of the event interface
        /// named by the GUID, then starts a new, empty sink list.
        /// </summary>
        private void Init()
        {
            // The Guid(byte[]) constructor requires exactly 16 bytes and throws for any other
            // length.
            Guid g = new Guid(new byte[] { 45, 230, 62, 86, 208, 174, 92, 75, 149, 15, 141, 223, 52, 84, 56, 178 });
            m_ConnectionPointContainer.FindConnectionPoint(ref g, out m_ConnectionPoint);
            // The list is created only after the lookup returns, so a FindConnectionPoint that
            // throws leaves the list as it was.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
    }
}
