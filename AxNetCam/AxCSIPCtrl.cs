/*
 * Wraps a COM control, identified by a class ID, as a Windows Forms control so .NET code can call
 * it and handle its events. Once the host has created the underlying object, AttachInterfaces
 * casts it to ISIPCtrl and stores it. Each public method then forwards its arguments unchanged to
 * that interface, and throws if none is stored. CreateSink registers a sink object built around
 * this control for the _ISIPCtrlEvents connection point, and the internal RaiseOn methods pass a
 * sender and argument object to the handlers added through the public events. The remaining
 * classes each hold one event's values.
 */
namespace AxNetCam {
    using NetCam;
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    using Microsoft.Win32;
    using System.Security.Permissions;
    
    
    /// <summary>
    /// AxHost creates the COM object from the string given to the base constructor, and this
    /// attribute carries the same class ID, so the two must change together. DefaultEvent makes the
    /// designer choose LR_EVDeviceConfigCbk when it generates a handler for the control, and
    /// DesignTimeVisible lets designers show the control.
    /// </summary>
    [ClsidAttribute("{8E2D0D74-4FDC-4C41-ABF6-4CFCD015E0C1}")]
    [DefaultEvent("LR_EVDeviceConfigCbk")]
    [DesignTimeVisible(true)]
    public class AxCSIPCtrl : AxHost {
        
        /// <summary>
        /// Typed interface to the hosted COM object. It is null until AttachInterfaces succeeds,
        /// and every public method checks it before forwarding a call.
        /// </summary>
        private ISIPCtrl ocx;
        
        /// <summary>
        /// Sink object handed to the connection point in CreateSink. Holding it in a field keeps it
        /// referenced for as long as this control is.
        /// </summary>
        private AxCSIPCtrlEventMulticaster eventMulticaster;
        
        /// <summary>
        /// Handle to the connection-point subscription made in CreateSink, which DetachSink uses to
        /// disconnect. It stays null if CreateSink fails before assigning it.
        /// </summary>
        private AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Each of the nine fields from here stores the combined handlers for one public event
        /// below. The add and remove accessors change it with += and -=, and a field is null
        /// whenever its event has no handlers.
        /// </summary>
        private _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent;
        
        private _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent;

        private _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler _ISIPCtrlEvents_LR_EVSipConfigCbkEvent;

        private _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent;

        private _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent;

        private _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent;

        private _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent;

        private _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler _ISIPCtrlEvents_LR_EVImageConfigCbkEvent;

        /// <summary>
        /// Backs LR_EVDeviceConfigCbk, which the class attribute also names as the designer's
        /// default event.
        /// </summary>
        private _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent;
        
        /// <summary>
        /// Hands the class ID to AxHost, which uses it to create the COM object later. ocx is still
        /// null when this constructor returns, so no wrapper method can be used yet.
        /// </summary>
        public AxCSIPCtrl() : 
                base("8E2D0D74-4FDC-4C41-ABF6-4CFCD015E0C1") {
        }
        
        /// <summary>
        /// Custom accessors keep handlers in a named private field rather than one the language
        /// generates, so that RaiseOnLR_EVSmtpConfigCbk can read and invoke that same field.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler LR_EVSmtpConfigCbk {
            // Synchronized locks on this instance for the whole accessor, so concurrent add and
            // remove calls on one control run one at a time. Every accessor in this class carries
            // the same attribute.
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate combination appends the handler. Adding the same handler twice makes it
                // run twice per event.
                _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Removal drops the last matching occurrence. Removing a handler that was never
                // added leaves the field unchanged and does not throw.
                _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent -= value;
            }
        }

        /// <summary>
        /// FTP settings handlers. The argument holds the same three strings that LR_SetFTPConfig
        /// takes, in the same order.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler LR_EVFtpConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent -= value;
            }
        }

        /// <summary>
        /// SIP settings handlers. The argument's eight strings follow LR_SetSipConfig's parameter
        /// order.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler LR_EVSipConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVSipConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVSipConfigCbkEvent -= value;
            }
        }

        /// <summary>
        /// Network settings handlers. The argument type carries one more string than
        /// LR_SetNetworkConfig accepts.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler LR_EVNetworkConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent -= value;
            }
        }

        /// <summary>
        /// Recording settings handlers. The argument mirrors LR_SetRecordingConfig's path,
        /// maxfilesize and loopenable.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler LR_EVRecordingConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent -= value;
            }
        }

        public event _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler LR_EVCaptionConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent -= value;
            }
        }
        
        /// <summary>
        /// Motion detection handlers. The argument's nineteen ints follow
        /// LR_SetMotionDetectConfig's parameter order.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler LR_EVMotionDetectConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent -= value;
            }
        }

        /// <summary>
        /// Image settings handlers. The argument's nine ints follow LR_SetImageConfig's parameter
        /// order.
        /// </summary>
        public event _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler LR_EVImageConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVImageConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVImageConfigCbkEvent -= value;
            }
        }
        
        public event _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler LR_EVDeviceConfigCbk {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent += value;
            }
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent -= value;
            }
        }
        
        /// <summary>
        /// Each wrapper below has this shape. If AttachInterfaces has not stored an interface, it
        /// throws InvalidActiveXStateException with its own name and MethodInvoke; otherwise it
        /// calls the same-named interface method with its arguments unchanged. For example, calling
        /// LR_SetFocus while ocx is null throws with the name "LR_SetFocus", and the COM object is
        /// not touched.
        /// </summary>
        public virtual void LR_SetFocus() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetFocus", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Nothing here catches exceptions, so any error the COM call raises reaches the
            // caller.
            this.ocx.LR_SetFocus();
        }
        
        /// <summary>
        /// Returns nothing, so settings cannot come back through this call. LR_EVSipConfigCbk's
        /// argument holds the same eight values that LR_SetSipConfig takes.
        /// </summary>
        public virtual void LR_GetSipConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetSipConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetSipConfig();
        }
        
        /// <summary>
        /// Ports are passed as strings rather than integers, and every parameter is a string, so a
        /// misordered argument still compiles. The order matches the SIP event argument's fields,
        /// so values received in an event can be passed straight back.
        /// </summary>
        public virtual void LR_SetSipConfig(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetSipConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetSipConfig(sipIP, sipPort, phone, username, password, stunIP, stunPort, clientPort);
        }
        
        public virtual void LR_PTZStop() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_PTZStop", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_PTZStop();
        }
        
        public virtual void LR_Pan() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_Pan", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_Pan();
        }
        
        /// <summary>
        /// The int is forwarded as it is, and this class checks no range.
        /// </summary>
        public virtual void LR_Cruise(int cruise) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_Cruise", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_Cruise(cruise);
        }
        
        public virtual void LR_Zoom(int zoom) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_Zoom", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_Zoom(zoom);
        }
        
        /// <summary>
        /// turn and speed are forwarded in that order. Both are int, so swapping them at a call
        /// site compiles without warning.
        /// </summary>
        public virtual void LR_PTZ(int turn, int speed) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_PTZ", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_PTZ(turn, speed);
        }
        
        /// <summary>
        /// Nine strings, all positional. Keep their order in step with the SMTP event argument's
        /// fields, because every parameter has the same type and a mismatch would not be caught.
        /// </summary>
        public virtual void LR_SetSMTPConfig(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetSMTPConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetSMTPConfig(server, username, password, from, to, to2, to3, subject, message);
        }
        
        /// <summary>
        /// Matches by name LR_EVSmtpConfigCbk, whose argument fields mirror this setter's nine
        /// parameters.
        /// </summary>
        public virtual void LR_GetSMTPConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetSMTPConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetSMTPConfig();
        }
        
        public virtual void LR_SetFTPConfig(string server, string username, string password) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetFTPConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetFTPConfig(server, username, password);
        }
        
        /// <summary>
        /// Returns nothing. LR_EVFtpConfigCbk's argument carries server, username and password in
        /// the order LR_SetFTPConfig takes them.
        /// </summary>
        public virtual void LR_GetFTPConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetFTPConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetFTPConfig();
        }
        
        public virtual void LR_GetNetworkConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetNetworkConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetNetworkConfig();
        }
        
        /// <summary>
        /// Takes eight values, but the network event argument has nine, with ipaddr placed before
        /// netcam_fixedip_addr. When copying an event's values into this call, netcam_ip_addr must
        /// be taken from one of those two fields. The other seven values line up by name and order.
        /// </summary>
        public virtual void LR_SetNetworkConfig(int ip_mode, string netcam_ip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetNetworkConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetNetworkConfig(ip_mode, netcam_ip_addr, netcam_sub_netmask, netcam_default_gateway, netcam_pri_dns, netcam_sec_dns, pppoe_username, pppoe_password);
        }
        
        /// <summary>
        /// Only forwards the string, and this class stores no copy of it.
        /// </summary>
        public virtual void LR_SetServerAddress(string addr) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetServerAddress", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetServerAddress(addr);
        }
        
        public virtual void LR_SetUserName(string name) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetUserName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetUserName(name);
        }
        
        public virtual void LR_End() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_End", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_End();
        }
        
        /// <summary>
        /// Both ints are forwarded in this order. Audio and video ranges are set by separate calls
        /// of the same shape.
        /// </summary>
        public virtual void LR_SetAudioPortRange(int startport, int range) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetAudioPortRange", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetAudioPortRange(startport, range);
        }
        
        public virtual void LR_SetVideoPortRange(int startport, int range) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetVideoPortRange", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetVideoPortRange(startport, range);
        }

        /// <summary>
        /// Each of the five getters from here returns nothing and matches by name an event whose
        /// argument holds the values of the corresponding setter further down.
        /// </summary>
        public virtual void LR_GetRecordingConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetRecordingConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetRecordingConfig();
        }
        
        public virtual void LR_GetCaptionConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetCaptionConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetCaptionConfig();
        }
        
        public virtual void LR_GetMotionDetectConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetMotionDetectConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetMotionDetectConfig();
        }
        
        public virtual void LR_GetImageConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetImageConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetImageConfig();
        }
        
        public virtual void LR_GetDeviceConfig() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_GetDeviceConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_GetDeviceConfig();
        }
        
        /// <summary>
        /// loopenable is an int rather than a bool, as in the recording event argument, which lists
        /// the three values in this same order.
        /// </summary>
        public virtual void LR_SetRecordingConfig(string path, int maxfilesize, int loopenable) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetRecordingConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetRecordingConfig(path, maxfilesize, loopenable);
        }
        
        /// <summary>
        /// Three int flags in the order showstat, showip, showtime, matching the caption event
        /// argument's fields.
        /// </summary>
        public virtual void LR_SetCaptionConfig(int showstat, int showip, int showtime) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetCaptionConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetCaptionConfig(showstat, showip, showtime);
        }
        
        /// <summary>
        /// Nineteen ints: sensitivity, then three groups of five, each an enable flag followed by
        /// x, y, w and h for a1, a2 and a3, then dOenable, smtpenable and ftpenable. All are int,
        /// so swapping a1_x and a1_y still compiles. The order is identical to the motion event
        /// argument's fields.
        /// </summary>
        public virtual void LR_SetMotionDetectConfig(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int dOenable, int smtpenable, int ftpenable) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetMotionDetectConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetMotionDetectConfig(sensitivity, a1enable, a1_x, a1_y, a1_w, a1_h, a2enable, a2_x, a2_y, a2_w, a2_h, a3enable, a3_x, a3_y, a3_w, a3_h, dOenable, smtpenable, ftpenable);
        }
        
        /// <summary>
        /// Nine ints in the image event argument's order, so an event's fields can be sent back in
        /// sequence after one value is changed.
        /// </summary>
        public virtual void LR_SetImageConfig(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetImageConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetImageConfig(brightness, contrast, saturation, hue, autoWB, autoAE, colortemp, rotate, freq);
        }
        
        /// <summary>
        /// Six ints in the same order as the device event argument's fields.
        /// </summary>
        public virtual void LR_SetDeviceConfig(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_SetDeviceConfig", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_SetDeviceConfig(resolution, vbrcbr, videobitrate, framerate, quality, pratio);
        }
        
        public virtual void LR_TakeSnapshot() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_TakeSnapshot", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_TakeSnapshot();
        }
        
        /// <summary>
        /// Start and stop are separate forwarded calls. This class keeps no recording state, so a
        /// repeated call reaches the COM object as it is.
        /// </summary>
        public virtual void LR_StopRecording() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_StopRecording", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_StopRecording();
        }
        
        public virtual void LR_StartRecording() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_StartRecording", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_StartRecording();
        }
        
        /// <summary>
        /// call_id is the only int, and the three strings follow in the order ip, phone, msg.
        /// </summary>
        public virtual void SendMessageA(int call_id, string ip, string phone, string msg) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("SendMessageA", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SendMessageA(call_id, ip, phone, msg);
        }
        
        public virtual void LR_EndCamConnect() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_EndCamConnect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_EndCamConnect();
        }
        
        public virtual void LR_Start() {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_Start", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_Start();
        }
        
        /// <summary>
        /// Both strings are forwarded in the order ip, phone, the same order SendMessageA uses
        /// after call_id.
        /// </summary>
        public virtual void LR_CamConnect(string ip, string phone) {
            if ((this.ocx == null)) {
                throw new AxHost.InvalidActiveXStateException("LR_CamConnect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.LR_CamConnect(ip, phone);
        }
        
        /// <summary>
        /// AxHost calls this to connect events. It reads ocx, so it depends on AttachInterfaces
        /// having run first. Any exception is swallowed and cookie is left without a new value, so
        /// the control still loads and its events are simply never raised.
        /// </summary>
        protected override void CreateSink() {
            try {
                // A new sink is built on each call, so a later CreateSink replaces the references
                // to the earlier sink and cookie.
                this.eventMulticaster = new AxCSIPCtrlEventMulticaster(this);
                // The third argument names the event interface the sink answers to. The cookie
                // records the subscription so that DetachSink can end it.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(_ISIPCtrlEvents));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Ends the subscription made in CreateSink. If CreateSink never assigned cookie, the call
        /// on null throws and the catch absorbs it, so this method never throws.
        /// </summary>
        protected override void DetachSink() {
            try {
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// Casts what GetOcx returns to ISIPCtrl. If the object lacks that interface, the cast
        /// throws, the exception is swallowed and ocx keeps its earlier value, so the public
        /// methods then throw InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                this.ocx = ((ISIPCtrl)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        
        /// <summary>
        /// This class never calls the nine RaiseOn methods itself. Being internal, they take an
        /// event's sender and argument object from code in this assembly. Each one invokes the
        /// stored handlers only when at least one is attached, so an event with no handler is
        /// dropped without error.
        /// </summary>
        internal void RaiseOnLR_EVSmtpConfigCbk(object sender, _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent(sender, e);
            }
        }
        
        internal void RaiseOnLR_EVFtpConfigCbk(object sender, _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVFtpConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVFtpConfigCbkEvent(sender, e);
            }
        }

        internal void RaiseOnLR_EVSipConfigCbk(object sender, _ISIPCtrlEvents_LR_EVSipConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVSipConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVSipConfigCbkEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Passes the nine-field network argument unchanged, with both ipaddr and
        /// netcam_fixedip_addr intact.
        /// </summary>
        internal void RaiseOnLR_EVNetworkConfigCbk(object sender, _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent(sender, e);
            }
        }

        internal void RaiseOnLR_EVRecordingConfigCbk(object sender, _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent(sender, e);
            }
        }
        
        internal void RaiseOnLR_EVCaptionConfigCbk(object sender, _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent(sender, e);
            }
        }
        
        internal void RaiseOnLR_EVMotionDetectConfigCbk(object sender, _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent(sender, e);
            }
        }

        internal void RaiseOnLR_EVImageConfigCbk(object sender, _ISIPCtrlEvents_LR_EVImageConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVImageConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVImageConfigCbkEvent(sender, e);
            }
        }
        
        /// <summary>
        /// Handlers run synchronously on the calling thread in the order they were added, and an
        /// exception from one stops the rest of the list.
        /// </summary>
        internal void RaiseOnLR_EVDeviceConfigCbk(object sender, _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent e) {
            if ((this._ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent != null)) {
                this._ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent(sender, e);
            }
        }
    }

    /// <summary>
    /// Holds one SMTP callback's values in public mutable fields. The constructor sets them once
    /// and does not validate them, and the field order matches LR_SetSMTPConfig's parameters.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent {
        public string server;

        public string username;

        public string password;

        public string from;

        public string to;

        public string to2;

        public string to3;

        public string subject;

        public string message;

        /// <summary>
        /// Copies each argument into the same-named field, so null strings are stored as null.
        /// </summary>
        public _ISIPCtrlEvents_LR_EVSmtpConfigCbkEvent(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message) {
            this.server = server;
            this.username = username;
            this.password = password;
            this.from = from;
            this.to = to;
            this.to2 = to2;
            this.to3 = to3;
            this.subject = subject;
            this.message = message;
        }
    }
    
    /// <summary>
    /// Holds one FTP callback's three strings, in LR_SetFTPConfig's order.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent {

        public string server;

        public string username;

        public string password;

        public _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent(string server, string username, string password) {
            this.server = server;
            this.username = username;
            this.password = password;
        }
    }

    /// <summary>
    /// Holds one SIP callback's eight strings, ports included as text, in LR_SetSipConfig's order.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVSipConfigCbkEvent {
        public string sipIP;

        public string sipPort;

        public string phone;

        public string username;

        public string password;

        public string stunIP;

        public string stunPort;

        public string clientPort;

        public _ISIPCtrlEvents_LR_EVSipConfigCbkEvent(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort) {
            this.sipIP = sipIP;
            this.sipPort = sipPort;
            this.phone = phone;
            this.username = username;
            this.password = password;
            this.stunIP = stunIP;
            this.stunPort = stunPort;
            this.clientPort = clientPort;
        }
    }

    /// <summary>
    /// Holds one network callback's values. There are nine fields here against the eight parameters
    /// of LR_SetNetworkConfig.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent {

        /// <summary>
        /// ip_mode is the only int field, and the rest are strings.
        /// </summary>
        public int ip_mode;

        /// <summary>
        /// Has no matching parameter in LR_SetNetworkConfig, which takes a single address string
        /// where this class has ipaddr and netcam_fixedip_addr.
        /// </summary>
        public string ipaddr;

        public string netcam_fixedip_addr;

        public string netcam_sub_netmask;

        public string netcam_default_gateway;

        public string netcam_pri_dns;

        public string netcam_sec_dns;

        public string pppoe_username;

        public string pppoe_password;

        public _ISIPCtrlEvents_LR_EVNetworkConfigCbkEvent(int ip_mode, string ipaddr, string netcam_fixedip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password) {
            this.ip_mode = ip_mode;
            this.ipaddr = ipaddr;
            this.netcam_fixedip_addr = netcam_fixedip_addr;
            this.netcam_sub_netmask = netcam_sub_netmask;
            this.netcam_default_gateway = netcam_default_gateway;
            this.netcam_pri_dns = netcam_pri_dns;
            this.netcam_sec_dns = netcam_sec_dns;
            this.pppoe_username = pppoe_username;
            this.pppoe_password = pppoe_password;
        }
    }

    /// <summary>
    /// Holds one recording callback's path, size limit and loop flag, each as given to the
    /// constructor.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent {
        
        public string path;

        public int maxfilesize;

        public int loopenable;

        public _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent(string path, int maxfilesize, int loopenable) {
            this.path = path;
            this.maxfilesize = maxfilesize;
            this.loopenable = loopenable;
        }
    }
    
    /// <summary>
    /// Holds one caption callback's three int flags.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent {
        
        public int showstat;
        
        public int showip;
        
        public int showtime;
        
        public _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent(int showstat, int showip, int showtime) {
            this.showstat = showstat;
            this.showip = showip;
            this.showtime = showtime;
        }
    }
    
    /// <summary>
    /// Holds one motion detection callback's nineteen ints, grouped by the a1, a2 and a3 prefixes
    /// as in the setter.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent {
        
        public int sensitivity;
        
        public int a1enable;
        
        public int a1_x;
        
        public int a1_y;
        
        public int a1_w;
        
        public int a1_h;
        
        public int a2enable;
        
        public int a2_x;
        
        public int a2_y;
        
        public int a2_w;
        
        public int a2_h;
        
        public int a3enable;
        
        public int a3_x;
        
        public int a3_y;
        
        public int a3_w;
        
        public int a3_h;

        public int dOenable;

        public int smtpenable;

        public int ftpenable;

        /// <summary>
        /// Assigns all nineteen values in parameter order. Every value is an int, so a swapped
        /// argument at the call site goes undetected here.
        /// </summary>
        public _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int dOenable, int smtpenable, int ftpenable) {
            this.sensitivity = sensitivity;
            this.a1enable = a1enable;
            this.a1_x = a1_x;
            this.a1_y = a1_y;
            this.a1_w = a1_w;
            this.a1_h = a1_h;
            this.a2enable = a2enable;
            this.a2_x = a2_x;
            this.a2_y = a2_y;
            this.a2_w = a2_w;
            this.a2_h = a2_h;
            this.a3enable = a3enable;
            this.a3_x = a3_x;
            this.a3_y = a3_y;
            this.a3_w = a3_w;
            this.a3_h = a3_h;
            this.dOenable = dOenable;
            this.smtpenable = smtpenable;
            this.ftpenable = ftpenable;
        }
    }
    
    /// <summary>
    /// Holds one image callback's nine ints in LR_SetImageConfig's order.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVImageConfigCbkEvent {
        
        public int brightness;
        
        public int contrast;
        
        public int saturation;
        
        public int hue;
        
        public int autoWB;
        
        public int autoAE;
        
        public int colortemp;
        
        public int rotate;
        
        public int freq;
        
        public _ISIPCtrlEvents_LR_EVImageConfigCbkEvent(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq) {
            this.brightness = brightness;
            this.contrast = contrast;
            this.saturation = saturation;
            this.hue = hue;
            this.autoWB = autoWB;
            this.autoAE = autoAE;
            this.colortemp = colortemp;
            this.rotate = rotate;
            this.freq = freq;
        }
    }
    
    /// <summary>
    /// Holds one device callback's six ints in LR_SetDeviceConfig's order.
    /// </summary>
    public class _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent {
        
        public int resolution;
        
        public int vbrcbr;
        
        public int videobitrate;
        
        public int framerate;
        
        public int quality;
        
        public int pratio;
        
        /// <summary>
        /// Copies each int into the same-named field, and no range is checked.
        /// </summary>
        public _ISIPCtrlEvents_LR_EVDeviceConfigCbkEvent(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio) {
            this.resolution = resolution;
            this.vbrcbr = vbrcbr;
            this.videobitrate = videobitrate;
            this.framerate = framerate;
            this.quality = quality;
            this.pratio = pratio;
        }
    }
}
