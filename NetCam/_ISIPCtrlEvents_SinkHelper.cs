/*
 * Forwards each _ISIPCtrlEvents callback unchanged, argument for argument, to the delegate in its
 * matching field, and drops the callback when that field is null. Its fields are public so the
 * event provider can fill in the cookie and a delegate after creating it. The provider's finalizer
 * later reads the cookie back to unadvise this helper.
 */
namespace NetCam
{
    /// <summary>
    /// One advised sink of _ISIPCtrlEvents_EventProvider: it holds the cookie of its connection
    /// and the one delegate that its add method set, and passes each callback on to that delegate.
    /// </summary>
    public sealed class _ISIPCtrlEvents_SinkHelper : _ISIPCtrlEvents
    {
        /// <summary>
        /// Holds the cookie returned when this helper was advised on the connection point. The
        /// provider's finalizer hands it to Unadvise, so it must stay the value of this helper's
        /// own connection.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// There are nine delegate fields, one per callback. A field left null means that callback
        /// is not passed on by this helper.
        /// </summary>
        public _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler m_LR_EVSmtpConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler m_LR_EVFtpConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler m_LR_EVSipConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler m_LR_EVNetworkConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler m_LR_EVRecordingConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler m_LR_EVCaptionConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler m_LR_EVMotionDetectConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler m_LR_EVImageConfigCbkDelegate;
        public _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler m_LR_EVDeviceConfigCbkDelegate;

        public void LR_EVSmtpConfigCbk(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message)
        {
            // The null check lets the control call any of the nine methods on every connected
            // helper without error; a helper whose field for this callback is unset just returns.
            if (m_LR_EVSmtpConfigCbkDelegate != null)
                m_LR_EVSmtpConfigCbkDelegate(server, username, password, from, to, to2, to3, subject, message);
        }

        public void LR_EVFtpConfigCbk(string server, string username, string password)
        {
            if (m_LR_EVFtpConfigCbkDelegate != null)
                m_LR_EVFtpConfigCbkDelegate(server, username, password);
        }

        public void LR_EVSipConfigCbk(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort)
        {
            if (m_LR_EVSipConfigCbkDelegate != null)
                m_LR_EVSipConfigCbkDelegate(sipIP, sipPort, phone, username, password, stunIP, stunPort, clientPort);
        }

        /// <summary>
        /// ipaddr and netcam_fixedip_addr are passed in their own places rather than merged, so a
        /// handler sees both.
        /// </summary>
        public void LR_EVNetworkConfigCbk(int ip_mode, string ipaddr, string netcam_fixedip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password)
        {
            if (m_LR_EVNetworkConfigCbkDelegate != null)
                m_LR_EVNetworkConfigCbkDelegate(ip_mode, ipaddr, netcam_fixedip_addr, netcam_sub_netmask, netcam_default_gateway, netcam_pri_dns, netcam_sec_dns, pppoe_username, pppoe_password);
        }

        public void LR_EVRecordingConfigCbk(string path, int maxfilesize, int loopenable)
        {
            if (m_LR_EVRecordingConfigCbkDelegate != null)
                m_LR_EVRecordingConfigCbkDelegate(path, maxfilesize, loopenable);
        }

        public void LR_EVCaptionConfigCbk(int showstat, int showip, int showtime)
        {
            if (m_LR_EVCaptionConfigCbkDelegate != null)
                m_LR_EVCaptionConfigCbkDelegate(showstat, showip, showtime);
        }

        /// <summary>
        /// All 19 values keep their positions. The parameter is named dOenable here where
        /// LR_SetMotionDetectConfig names it DOenable, but it is the same 17th value.
        /// </summary>
        public void LR_EVMotionDetectConfigCbk(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int dOenable, int smtpenable, int ftpenable)
        {
            if (m_LR_EVMotionDetectConfigCbkDelegate != null)
                m_LR_EVMotionDetectConfigCbkDelegate(sensitivity, a1enable, a1_x, a1_y, a1_w, a1_h, a2enable, a2_x, a2_y, a2_w, a2_h, a3enable, a3_x, a3_y, a3_w, a3_h, dOenable, smtpenable, ftpenable);
        }

        public void LR_EVImageConfigCbk(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq)
        {
            if (m_LR_EVImageConfigCbkDelegate != null)
                m_LR_EVImageConfigCbkDelegate(brightness, contrast, saturation, hue, autoWB, autoAE, colortemp, rotate, freq);
        }

        /// <summary>
        /// A handler registered for device settings gets the six ints exactly in the order the
        /// control sent them.
        /// </summary>
        public void LR_EVDeviceConfigCbk(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio)
        {
            if (m_LR_EVDeviceConfigCbkDelegate != null)
                m_LR_EVDeviceConfigCbkDelegate(resolution, vbrcbr, videobitrate, framerate, quality, pratio);
        }
    }
}
