/*
 * Declares the camera control's COM surface as three interfaces. ISIPCtrl carries the commands:
 * connecting, camera movement (LR_PTZ, LR_Zoom, LR_Cruise, LR_Pan), recording and snapshots, and a
 * Set and a Get for each settings group. _ISIPCtrlEvents is the sink the control calls back, and
 * _ISIPCtrlEvents_Event exposes those callbacks as .NET events that the runtime routes to
 * _ISIPCtrlEvents_EventProvider. Every Get returns void, so a caller reads settings by handling
 * the matching LR_EV…ConfigCbk callback, whose parameters follow the Set's order; the network one
 * adds one argument.
 */
namespace NetCam
{
    /// <summary>
    /// The camera control's methods, as CSIPCtrlClass declares them.
    /// </summary>
    public interface ISIPCtrl
    {
        void LR_CamConnect(string ip, string phone);
        void LR_Start();
        void LR_EndCamConnect();
        void SendMessageA(int call_id, string ip, string phone, string msg);
        void LR_StartRecording();
        void LR_StopRecording();
        void LR_TakeSnapshot();
        /// <summary>
        /// Takes the six device values as plain ints in the order LR_EVDeviceConfigCbk reports
        /// them, so a read-modify-write can pass each callback argument straight back into this
        /// call.
        /// </summary>
        void LR_SetDeviceConfig(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio);
        void LR_SetImageConfig(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq);
        /// <summary>
        /// The 19 ints run in this order: sensitivity; then three areas of five values each
        /// (enable, x, y, w, h); then the DO, SMTP and FTP enables. For example, the third area's
        /// width, a3_w, is the 15th argument.
        /// </summary>
        void LR_SetMotionDetectConfig(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int DOenable, int smtpenable, int ftpenable);
        void LR_SetCaptionConfig(int showstat, int showip, int showtime);
        /// <summary>
        /// The path is the only string among the recording settings, and LR_EVRecordingConfigCbk
        /// returns it first, ahead of maxfilesize and loopenable.
        /// </summary>
        void LR_SetRecordingConfig(string path, int maxfilesize, int loopenable);
        void LR_GetDeviceConfig();
        void LR_GetImageConfig();
        void LR_GetMotionDetectConfig();
        void LR_GetCaptionConfig();
        void LR_GetRecordingConfig();
        void LR_SetVideoPortRange(int startport, int range);
        void LR_SetAudioPortRange(int startport, int range);
        void LR_End();
        void LR_SetUserName(string name);
        void LR_SetServerAddress(string addr);
        /// <summary>
        /// Takes eight values, one fewer than LR_EVNetworkConfigCbk reports, so copying callback
        /// arguments back into this call means leaving out the callback's second one.
        /// </summary>
        void LR_SetNetworkConfig(int ip_mode, string netcam_ip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password);
        void LR_GetNetworkConfig();
        void LR_GetFTPConfig();
        void LR_SetFTPConfig(string server, string username, string password);
        void LR_GetSMTPConfig();
        void LR_SetSMTPConfig(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message);
        void LR_PTZ(int turn, int speed);
        void LR_Zoom(int zoom);
        void LR_Cruise(int cruise);
        void LR_Pan();
        void LR_PTZStop();
        /// <summary>
        /// The SIP settings travel as strings, ports included, both here and in LR_EVSipConfigCbk,
        /// so ports are passed as text and are not checked as numbers on this side.
        /// </summary>
        void LR_SetSipConfig(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort);
        void LR_GetSipConfig();
        void LR_SetFocus();
    }

    /// <summary>
    /// The coclass interface: the control's methods and its events together.
    /// </summary>
    public interface CSIPCtrl : ISIPCtrl, _ISIPCtrlEvents_Event
    {
    }

    /// <summary>
    /// The event sink interface that the control calls back on each connected sink.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("3B28F5E7-F9CE-466B-A425-179933748593")]
    public interface _ISIPCtrlEvents
    {
        /// <summary>
        /// The nine SMTP strings arrive in the order LR_SetSMTPConfig takes them, so a handler can
        /// store them and pass them back unchanged.
        /// </summary>
        void LR_EVSmtpConfigCbk(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message);
        void LR_EVFtpConfigCbk(string server, string username, string password);
        void LR_EVSipConfigCbk(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort);
        /// <summary>
        /// ipaddr, the second argument, has no counterpart in LR_SetNetworkConfig; the remaining
        /// eight follow that method's order.
        /// </summary>
        void LR_EVNetworkConfigCbk(int ip_mode, string ipaddr, string netcam_fixedip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password);
        void LR_EVRecordingConfigCbk(string path, int maxfilesize, int loopenable);
        void LR_EVCaptionConfigCbk(int showstat, int showip, int showtime);
        void LR_EVMotionDetectConfigCbk(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int dOenable, int smtpenable, int ftpenable);
        void LR_EVImageConfigCbk(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq);
        void LR_EVDeviceConfigCbk(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio);
    }

    /// <summary>
    /// The control's callbacks as .NET events; for a COM object the runtime serves them through
    /// _ISIPCtrlEvents_EventProvider.
    /// </summary>
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(_ISIPCtrlEvents), typeof(_ISIPCtrlEvents_EventProvider))]
    public interface _ISIPCtrlEvents_Event
    {
        /// <summary>
        /// Each event mirrors the _ISIPCtrlEvents method of the same name, so adding a handler here
        /// is how a .NET caller receives that callback.
        /// </summary>
        event _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler LR_EVSmtpConfigCbk;
        event _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler LR_EVFtpConfigCbk;
        event _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler LR_EVSipConfigCbk;
        event _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler LR_EVNetworkConfigCbk;
        event _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler LR_EVRecordingConfigCbk;
        event _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler LR_EVCaptionConfigCbk;
        event _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler LR_EVMotionDetectConfigCbk;
        event _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler LR_EVImageConfigCbk;
        event _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler LR_EVDeviceConfigCbk;
    }
}
