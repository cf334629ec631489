/*
 * Bridges .NET event subscriptions to a COM connection point for the _ISIPCtrlEvents source
 * interface, with one add/remove pair per callback kind. The first add of any kind calls Init,
 * which asks the container for the connection point and creates the shared helper list. Each add
 * then creates its own _ISIPCtrlEvents_SinkHelper, advises it, stores the returned cookie and the
 * handler on it, and appends it to the list. Each remove finds the first helper holding an equal
 * handler of its own kind, drops it and unadvises its cookie; if it was the only helper left of
 * any kind, it releases the connection point so a later add starts over. Every add and remove runs
 * under a lock on the instance.
 */
using System.Reflection;
using System.Runtime.InteropServices;

namespace NetCam
{
    using System;
    using System.Threading;
    using System.Collections;

    // Connection point container that manages connections on behalf of the COM object.
    // This object must connect to and manage the connection points for all IIDs declared 
    // as source interfaces for the COM class.
    internal sealed partial class _ISIPCtrlEvents_EventProvider : _ISIPCtrlEvents_Event, IDisposable
    {
        /// <summary>
        /// The container handed to the constructor; it is read only by Init, to look up the
        /// connection point for the source interface.
        /// </summary>
        private UCOMIConnectionPointContainer m_ConnectionPointContainer;
        // List of all the advise sinks
        private ArrayList m_aEventSinkHelpers = null;
        /// <summary>
        /// Null before the first add and again after the last helper is removed; every add method
        /// tests this field to decide whether Init must run. A single connection point serves all
        /// callback kinds.
        /// </summary>
        private UCOMIConnectionPoint m_ConnectionPoint = null;

        // Constructor
        public _ISIPCtrlEvents_EventProvider(Object ConnectionPointContainer)
        {
            // The cast asks the object for the container interface; an object that does not
            // provide it throws InvalidCastException here, not later at the first add.
            m_ConnectionPointContainer = ((UCOMIConnectionPointContainer)ConnectionPointContainer);
        }

        // Method that implements the IDisposable interface
        public void Dispose()
        {
            // Force the destructor to be called
            typeof(Object).GetMethod("Finalize", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(this, null);

            // Prevent the destructor from being called twice
            GC.SuppressFinalize(this);
        }

        // Method that finds the connection point for the source interface 
        // and creates the list of advise sinks
        private void Init()
        {
            // Filled by the out parameter of FindConnectionPoint below.
            UCOMIConnectionPoint connectionPoint = null;
            // The IID of the source interface whose connection point is requested. The sink helper
            // must implement that same interface for Advise to succeed.
            Guid iid = typeof(_ISIPCtrlEvents).GUID;

            // A failing lookup surfaces as an exception before any field is assigned, so
            // m_ConnectionPoint stays null and the next add calls Init again.
            m_ConnectionPointContainer.FindConnectionPoint(ref iid, out connectionPoint);

            // Assigned only after a successful lookup, which keeps the null test in the add
            // methods an exact "not yet initialized" check.
            m_ConnectionPoint = connectionPoint;
            // A fresh list is created on each Init; the remove methods null the list whenever they
            // release the connection point, so no earlier helpers carry over.
            m_aEventSinkHelpers = new ArrayList();
        }


        // _ISIPCtrlEvents_Event Members

        public void add_LR_EVSmtpConfigCbk(_ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler handler)
        {
            // Locking on the instance serializes every add and remove of every kind, because they
            // all share m_ConnectionPoint and the helper list.
            Monitor.Enter(this);
            try
            {
                // Lazy setup: the connection point is looked up on the first subscription of any
                // kind, or on the first one after the last helper was removed.
                if (m_ConnectionPoint == null)
                    Init();

                // Each subscription gets its own helper and its own Advise call, so three added
                // handlers mean three separate advisory connections with three cookies.
                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                // If Advise throws, the helper is never added to the list, and the finally block
                // still releases the lock.
                m_ConnectionPoint.Advise(helper, out cookie);
                // The cookie is the only key Unadvise accepts later, so it must stay on the helper
                // that owns it.
                helper.m_dwCookie = cookie;
                // Only this kind's delegate is set on the helper. The remove methods for other
                // kinds skip the helper because they test their own delegate field for null.
                helper.m_LR_EVSmtpConfigCbkDelegate = handler;

                // Helpers are kept in add order, and removal scans from the front. If the same
                // handler was added twice, the earliest registration is the one removed first.
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        /// <summary>
        /// Removes at most one registration per call, so a handler that was added twice needs two
        /// calls to remove both registrations.
        /// </summary>
        public void remove_LR_EVSmtpConfigCbk(_ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // The count is taken before any removal. The last-listener test below depends on
                // this pre-removal value. With no list, before the first add or after the last
                // remove, the count is 0 and nothing is removed.
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                // The bound is fixed before the loop, but this does no harm, because the loop
                // breaks right after the only RemoveAt.
                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // Delegate Equals matches on the same target and method, so a newly created
                    // delegate for the same method and object still matches.
                    if ((null != helper.m_LR_EVSmtpConfigCbkDelegate) && (true == helper.m_LR_EVSmtpConfigCbkDelegate.Equals(handler)))
                    {
                        // The helper leaves the list before Unadvise runs; if Unadvise throws, the
                        // list no longer holds the helper.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // The count covers helpers of every kind. With one Smtp and one Ftp
                        // handler the count is 2, so removing the Smtp handler keeps the
                        // connection point alive; removing the Ftp handler afterwards sees 1 and
                        // tears it down.
                        if (1 >= nSinkCount)
                        {
                            // Releases the runtime wrapper's reference to the COM connection point
                            // once no helper is advised on it.
                            Marshal.ReleaseComObject(m_ConnectionPoint);
                            // Clearing both fields returns the provider to its initial state, so
                            // the next add passes the null test and runs Init again.
                            m_ConnectionPoint = null;
                            m_aEventSinkHelpers = null;
                        }

                        // Stopping after the first match limits the call to one removal and keeps
                        // i from running past the list, which is now shorter than nSinkCount.
                        break;
                    }
                }

            }
            finally
            {
                // The lock is released in finally, so an exception from Advise, Unadvise or the
                // release does not leave the instance locked.
                Monitor.Exit(this);
            }
        }
  
        /// <summary>
        /// Same subscription steps as the Smtp add, but the handler is stored in the helper's Ftp
        /// delegate field.
        /// </summary>
        public void add_LR_EVFtpConfigCbk(_ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // The null check sits inside the lock, so two threads cannot both run Init.
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                // A new cookie comes back for each Advise, even when the same handler is added
                // again.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LR_EVFtpConfigCbkDelegate = handler;

                // The helper joins the same list used by every other kind, which is what the
                // removers' last-helper count relies on.
                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVFtpConfigCbk(_ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // The count is taken before removal; a null list, before the first add or after
                // teardown, yields 0 and the loop does nothing.
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // Helpers that hold another kind of callback have a null Ftp field and are
                    // passed over.
                    if ((null != helper.m_LR_EVFtpConfigCbkDelegate) && (true == helper.m_LR_EVFtpConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // Tears down only when the removed helper was the sole entry across all
                        // kinds.
                        if (1 >= nSinkCount)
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
        /// Same subscription steps, storing the handler in the helper's Sip delegate field.
        /// </summary>
        public void add_LR_EVSipConfigCbk(_ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                // The helper is advised as a sink for the source interface Init looked up.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LR_EVSipConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVSipConfigCbk(_ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // Pre-removal count of helpers of all kinds, or 0 when no list exists.
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // Matches the first helper whose Sip delegate equals the handler; a handler
                    // never added leaves everything unchanged.
                    if ((null != helper.m_LR_EVSipConfigCbkDelegate) && (true == helper.m_LR_EVSipConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // Only the last remaining helper triggers release of the shared connection
                        // point.
                        if (1 >= nSinkCount)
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
        /// Same subscription steps, storing the handler in the Network delegate field.
        /// </summary>
        public void add_LR_EVNetworkConfigCbk(_ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                // Advise runs under the lock, so the helper and its cookie reach the list
                // together.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LR_EVNetworkConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVNetworkConfigCbk(_ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                // Snapshot of the shared list size before this removal, or 0 without a list.
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    if ((null != helper.m_LR_EVNetworkConfigCbkDelegate) && (true == helper.m_LR_EVNetworkConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // With a count above 1, the connection point stays in place for the
                        // remaining helpers.
                        if (1 >= nSinkCount)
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
        /// Same subscription steps, storing the handler in the Recording delegate field.
        /// </summary>
        public void add_LR_EVRecordingConfigCbk(_ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                // The cookie from this Advise is what the Recording remove passes to Unadvise.
                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LR_EVRecordingConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVRecordingConfigCbk(_ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // Only the Recording field is compared, so the same handler object added under
                    // another kind is not removed here.
                    if ((null != helper.m_LR_EVRecordingConfigCbkDelegate) && (true == helper.m_LR_EVRecordingConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (1 >= nSinkCount)
                        {
                            // After this release the remove methods find no list and return at
                            // once, until an add runs Init again.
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
        /// Same subscription steps, storing the handler in the Caption delegate field.
        /// </summary>
        public void add_LR_EVCaptionConfigCbk(_ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The Caption field is the one the matching remove checks before comparing.
                helper.m_LR_EVCaptionConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVCaptionConfigCbk(_ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // The first helper whose Caption delegate equals the handler is removed; later
                    // duplicates stay registered.
                    if ((null != helper.m_LR_EVCaptionConfigCbkDelegate) && (true == helper.m_LR_EVCaptionConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (1 >= nSinkCount)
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
        /// Same subscription steps, storing the handler in the MotionDetect delegate field.
        /// </summary>
        public void add_LR_EVMotionDetectConfigCbk(_ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // Other delegate fields on this helper are left unset by this method.
                helper.m_LR_EVMotionDetectConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVMotionDetectConfigCbk(_ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    if ((null != helper.m_LR_EVMotionDetectConfigCbkDelegate) && (true == helper.m_LR_EVMotionDetectConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        // The same last-helper test on the shared count decides whether to release
                        // the connection point.
                        if (1 >= nSinkCount)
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
        /// Same subscription steps, storing the handler in the Image delegate field.
        /// </summary>
        public void add_LR_EVImageConfigCbk(_ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LR_EVImageConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVImageConfigCbk(_ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // Null Image fields belong to helpers of other kinds and are skipped.
                    if ((null != helper.m_LR_EVImageConfigCbkDelegate) && (true == helper.m_LR_EVImageConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (1 >= nSinkCount)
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
        /// Same subscription steps, storing the handler in the Device delegate field.
        /// </summary>
        public void add_LR_EVDeviceConfigCbk(_ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                if (m_ConnectionPoint == null)
                    Init();

                _ISIPCtrlEvents_SinkHelper helper = new _ISIPCtrlEvents_SinkHelper();
                int cookie = 0;

                m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_LR_EVDeviceConfigCbkDelegate = handler;

                m_aEventSinkHelpers.Add(helper);
            }
            finally
            {
                Monitor.Exit(this);
            }
        }

        public void remove_LR_EVDeviceConfigCbk(_ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler handler)
        {
            Monitor.Enter(this);
            try
            {
                int nSinkCount = m_aEventSinkHelpers == null ? 0 : m_aEventSinkHelpers.Count;

                for (int i = 0; i < nSinkCount; i++)
                {
                    _ISIPCtrlEvents_SinkHelper helper = ((_ISIPCtrlEvents_SinkHelper)(m_aEventSinkHelpers[i]));

                    // The first equal Device handler is removed, and the break below stops the
                    // scan.
                    if ((null != helper.m_LR_EVDeviceConfigCbkDelegate) && (true == helper.m_LR_EVDeviceConfigCbkDelegate.Equals(handler)))
                    {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                        if (1 >= nSinkCount)
                        {
                            // Release and clearing happen only when the removed helper was the
                            // only one in the list.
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
    }
}
