/*
 * Turns each callback of the _ISIPCtrlEvents interface into an event on the AxCSIPCtrl it was
 * built with. Every callback method packs its arguments into the matching event-args object and
 * calls the parent's Raise method for that callback. The parent reference is the only shared
 * state. It is set once in the constructor, and every callback depends on it.
 */
namespace AxNetCam
{
    using NetCam;

    public class AxCSIPCtrlEventMulticaster : _ISIPCtrlEvents
    {
        private AxCSIPCtrl parent;

        /// <summary>
        /// The reference is stored without a check. If it is null, every callback throws
        /// NullReferenceException at its Raise call.
        /// </summary>
        public AxCSIPCtrlEventMulticaster(AxCSIPCtrl parent)
        {
            this.parent = parent;
        }

        public virtual void LR_EVSmtpConfigCbk(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message)
        {
            _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent(server, username, password, from, to, to2, to3, subject, message);
            // The parent is passed as the sender, so handlers see the control rather than this
            // forwarding object.
            parent.RaiseOnLR_EVSmtpConfigCbk(parent, e);
        }

        /// <summary>
        /// Each method is virtual, so a subclass can intercept one callback and still forward the
        /// rest.
        /// </summary>
        public virtual void LR_EVFtpConfigCbk(string server, string username, string password)
        {
            _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent(server, username, password);
            parent.RaiseOnLR_EVFtpConfigCbk(parent, e);
        }

        public virtual void LR_EVSipConfigCbk(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort)
        {
            _ISIPCtrlEvents_LR_EVSipConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVSipConfigCbkEvent(sipIP, sipPort, phone, username, password, stunIP, stunPort, clientPort);
            parent.RaiseOnLR_EVSipConfigCbk(parent, e);
        }

        /// <summary>
        /// ip_mode is forwarded as a raw int, with no mapping to named modes here.
        /// </summary>
        public virtual void LR_EVNetworkConfigCbk(int ip_mode, string ipaddr, string netcam_fixedip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password)
        {
            _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent(ip_mode, ipaddr, netcam_fixedip_addr, netcam_sub_netmask, netcam_default_gateway, netcam_pri_dns, netcam_sec_dns, pppoe_username, pppoe_password);
            parent.RaiseOnLR_EVNetworkConfigCbk(parent, e);
        }

        public virtual void LR_EVRecordingConfigCbk(string path, int maxfilesize, int loopenable)
        {
            _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent(path, maxfilesize, loopenable);
            parent.RaiseOnLR_EVRecordingConfigCbk(parent, e);
        }

        public virtual void LR_EVCaptionConfigCbk(int showstat, int showip, int showtime)
        {
            _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent(showstat, showip, showtime);
            parent.RaiseOnLR_EVCaptionConfigCbk(parent, e);
        }

        /// <summary>
        /// The arguments are three areas, each with an enable flag followed by x, y, w and h, then
        /// the three action flags. They are passed to the event constructor by position, and every
        /// one is an int. A swapped pair would still compile and would only show up as wrong values
        /// in handlers.
        /// </summary>
        public virtual void LR_EVMotionDetectConfigCbk(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int dOenable, int smtpenable, int ftpenable)
        {
            _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent(sensitivity, a1enable, a1_x, a1_y, a1_w, a1_h, a2enable, a2_x, a2_y, a2_w, a2_h, a3enable, a3_x, a3_y, a3_w, a3_h, dOenable, smtpenable, ftpenable);
            parent.RaiseOnLR_EVMotionDetectConfigCbk(parent, e);
        }

        public virtual void LR_EVImageConfigCbk(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq)
        {
            // The arguments are passed by position and all share one type, so their order must
            // match the event constructor exactly.
            _ISIPCtrlEvents_LR_EVImageConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVImageConfigCbkEvent(brightness, contrast, saturation, hue, autoWB, autoAE, colortemp, rotate, freq);
            parent.RaiseOnLR_EVImageConfigCbk(parent, e);
        }

        public virtual void LR_EVDeviceConfigCbk(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio)
        {
            // The same positional rule applies here: all six ints must stay in the constructor's
            // order.
            _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent e = new _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent(resolution, vbrcbr, videobitrate, framerate, quality, pratio);
            parent.RaiseOnLR_EVDeviceConfigCbk(parent, e);
        }
    }
}
