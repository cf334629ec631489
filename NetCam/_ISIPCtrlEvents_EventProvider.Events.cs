/*
 * Implements the provider's side of _ISIPCtrlEvents_Event by passing every add and remove to the
 * matching add_ and remove_ method of this class, and tears the COM connection down in the
 * finalizer. The teardown reads two pieces of state: the connection point and the list of sink
 * helpers. It unadvises each helper with its own cookie before the connection point itself is
 * released.
 */
namespace NetCam
{
    using System;
    using System.Runtime.InteropServices;
    using System.Threading;

    internal sealed partial class _ISIPCtrlEvents_EventProvider
    {
        /// <summary>
        /// These events are implemented explicitly, so they are reachable only through an
        /// _ISIPCtrlEvents_Event reference, which is why EventProviderTests casts the provider to
        /// that interface.
        /// </summary>
        event _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVSmtpConfigCbk
        {
            add { add_LR_EVSmtpConfigCbk(value); }
            remove { remove_LR_EVSmtpConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVFtpConfigCbk
        {
            add { add_LR_EVFtpConfigCbk(value); }
            remove { remove_LR_EVFtpConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVSipConfigCbk
        {
            add { add_LR_EVSipConfigCbk(value); }
            remove { remove_LR_EVSipConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVNetworkConfigCbk
        {
            add { add_LR_EVNetworkConfigCbk(value); }
            remove { remove_LR_EVNetworkConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVRecordingConfigCbk
        {
            add { add_LR_EVRecordingConfigCbk(value); }
            remove { remove_LR_EVRecordingConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVCaptionConfigCbk
        {
            add { add_LR_EVCaptionConfigCbk(value); }
            remove { remove_LR_EVCaptionConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVMotionDetectConfigCbk
        {
            add { add_LR_EVMotionDetectConfigCbk(value); }
            remove { remove_LR_EVMotionDetectConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVImageConfigCbk
        {
            add { add_LR_EVImageConfigCbk(value); }
            remove { remove_LR_EVImageConfigCbk(value); }
        }

        event _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler _ISIPCtrlEvents_Event.LR_EVDeviceConfigCbk
        {
            add { add_LR_EVDeviceConfigCbk(value); }
            remove { remove_LR_EVDeviceConfigCbk(value); }
        }

        // Unadvises every helper still listed and releases the connection point; Dispose calls it.
        ~_ISIPCtrlEvents_EventProvider()
        {
            // Locks on the instance so the teardown runs as one step against any other code
            // holding the same lock.
            Monitor.Enter(this);
            try
            {
                // A null connection point means nothing was connected or teardown already ran;
                // because the point is set to null at the end, a second run does nothing.
                if (m_ConnectionPoint != null)
                {
                    // Each helper has to be unadvised before ReleaseComObject, because Unadvise is
                    // called on the connection point and cannot be once it is released.
                    foreach (_ISIPCtrlEvents_SinkHelper helper in m_aEventSinkHelpers)
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);

                    Marshal.ReleaseComObject(m_ConnectionPoint);
                    m_ConnectionPoint = null;
                    m_aEventSinkHelpers = null;
                }
            }
            catch (Exception)
            {
            }
            finally
            {
                // Exits in finally so the lock is freed even when unadvising or releasing throws.
                Monitor.Exit(this);
            }
        }
    }
}
