/*
 * Exposes a registered COM object, identified by the GUID below, to managed code as a creatable
 * class that connects to a network camera, pushes settings to it, asks for settings back and
 * drives pan, tilt and zoom. Every method is extern, so the managed side holds no state and checks
 * nothing: each call is marshalled straight to the COM object, with strings converted to BSTRs and
 * integers passed as they are. The Get methods have no return value or out parameter, so whatever
 * they produce has to arrive by another route, and the nine events at the end are the class's only
 * inbound members. Any required order among the connect, start, record and end calls is kept by
 * the COM object, not by this class.
 */
namespace NetCam
{
    /// <summary>
    /// ComImport with this GUID makes new CSIPCtrlClass() create the COM class registered under
    /// that CLSID instead of a managed object; if no class is registered there, construction throws
    /// a COMException. ClassInterfaceType.None means no class interface is generated, so members
    /// are reached through the implemented interfaces, and the ComSourceInterfaces string names one
    /// event interface followed by its double-null terminator.
    /// </summary>
    [global::System.Runtime.InteropServices.ComImportAttribute()]
    [global::System.Runtime.InteropServices.GuidAttribute("8E2D0D74-4FDC-4C41-ABF6-4CFCD015E0C1")]
    [global::System.Runtime.InteropServices.TypeLibTypeAttribute(global::System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    [global::System.Runtime.InteropServices.ComSourceInterfacesAttribute("NetCam._ISIPCtrlEvents\0\0")]
    public class CSIPCtrlClass : NetCam.ISIPCtrl, NetCam.CSIPCtrl, NetCam._ISIPCtrlEvents_Event
    {
        /// <summary>
        /// ip and phone cross as BSTRs, and a null string reaches the COM object as a null BSTR;
        /// how an empty or malformed address is handled is decided there. A failing HRESULT from
        /// this or any other method here surfaces as an exception in the caller rather than as a
        /// return code, because none of them use PreserveSig.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(1)]
        public virtual extern void LR_CamConnect([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ip, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string phone);

        /// <summary>
        /// Takes no arguments, so whatever it starts works on state the COM object already holds
        /// from earlier calls; this class keeps none of that state itself.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual extern void LR_Start();

        /// <summary>
        /// Carries no address, so it acts on whatever connection the COM object is tracking;
        /// calling it without a prior LR_CamConnect is not blocked on the managed side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual extern void LR_EndCamConnect();

        /// <summary>
        /// call_id is passed as a plain 32-bit integer with no range check, followed by three BSTR
        /// strings; all four are inbound only and the method returns nothing, so a reply has no
        /// path back through this call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual extern void SendMessageA([global::System.Runtime.InteropServices.InAttribute()] int call_id, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string ip, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string phone, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string msg);

        /// <summary>
        /// Has no parameters, so any recording settings must already sit in the COM object;
        /// LR_SetRecordingConfig is the only member here that carries a path, a file size and a
        /// loop flag.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual extern void LR_StartRecording();

        /// <summary>
        /// Pairs by name with LR_StartRecording, but the managed side tracks no recording flag, so
        /// a second call or a call before any start is simply forwarded.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual extern void LR_StopRecording();

        /// <summary>
        /// Returns nothing and takes no path, so where the captured image goes is decided entirely
        /// by the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual extern void LR_TakeSnapshot();

        /// <summary>
        /// Six integers go across in fixed positional order. Because they share one type, swapping
        /// two arguments compiles cleanly and is caught, if at all, only by the COM object; a
        /// bitrate of 0 or a negative frame rate is forwarded unchanged.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual extern void LR_SetDeviceConfig([global::System.Runtime.InteropServices.InAttribute()] int resolution, [global::System.Runtime.InteropServices.InAttribute()] int vbrcbr, [global::System.Runtime.InteropServices.InAttribute()] int videobitrate, [global::System.Runtime.InteropServices.InAttribute()] int framerate, [global::System.Runtime.InteropServices.InAttribute()] int quality, [global::System.Runtime.InteropServices.InAttribute()] int pratio);

        /// <summary>
        /// Nine integers, brightness through freq, are sent in this order with no validation;
        /// autoWB and autoAE are ints rather than bools, so any nonzero value is forwarded as is
        /// and its meaning is left to the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual extern void LR_SetImageConfig([global::System.Runtime.InteropServices.InAttribute()] int brightness, [global::System.Runtime.InteropServices.InAttribute()] int contrast, [global::System.Runtime.InteropServices.InAttribute()] int saturation, [global::System.Runtime.InteropServices.InAttribute()] int hue, [global::System.Runtime.InteropServices.InAttribute()] int autoWB, [global::System.Runtime.InteropServices.InAttribute()] int autoAE, [global::System.Runtime.InteropServices.InAttribute()] int colortemp, [global::System.Runtime.InteropServices.InAttribute()] int rotate, [global::System.Runtime.InteropServices.InAttribute()] int freq);

        /// <summary>
        /// Takes 19 integers: sensitivity, then three areas of five values each (enable, x, y, w,
        /// h), then three trailing flags, so 1 + 3 × 5 + 3 = 19. An area whose enable is 0 still
        /// has its four geometry values sent, and nothing here checks that x + w or y + h stays
        /// inside the frame.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual extern void LR_SetMotionDetectConfig([global::System.Runtime.InteropServices.InAttribute()] int sensitivity, [global::System.Runtime.InteropServices.InAttribute()] int a1enable, [global::System.Runtime.InteropServices.InAttribute()] int a1_x, [global::System.Runtime.InteropServices.InAttribute()] int a1_y, [global::System.Runtime.InteropServices.InAttribute()] int a1_w, [global::System.Runtime.InteropServices.InAttribute()] int a1_h, [global::System.Runtime.InteropServices.InAttribute()] int a2enable, [global::System.Runtime.InteropServices.InAttribute()] int a2_x, [global::System.Runtime.InteropServices.InAttribute()] int a2_y, [global::System.Runtime.InteropServices.InAttribute()] int a2_w, [global::System.Runtime.InteropServices.InAttribute()] int a2_h, [global::System.Runtime.InteropServices.InAttribute()] int a3enable, [global::System.Runtime.InteropServices.InAttribute()] int a3_x, [global::System.Runtime.InteropServices.InAttribute()] int a3_y, [global::System.Runtime.InteropServices.InAttribute()] int a3_w, [global::System.Runtime.InteropServices.InAttribute()] int a3_h, [global::System.Runtime.InteropServices.InAttribute()] int DOenable, [global::System.Runtime.InteropServices.InAttribute()] int smtpenable, [global::System.Runtime.InteropServices.InAttribute()] int ftpenable);

        /// <summary>
        /// All three switches are required on every call, so changing one means supplying values
        /// for the other two as well.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual extern void LR_SetCaptionConfig([global::System.Runtime.InteropServices.InAttribute()] int showstat, [global::System.Runtime.InteropServices.InAttribute()] int showip, [global::System.Runtime.InteropServices.InAttribute()] int showtime);

        /// <summary>
        /// path crosses as a BSTR while maxfilesize and loopenable are plain integers; neither the
        /// unit of maxfilesize nor whether path exists is checked on the managed side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual extern void LR_SetRecordingConfig([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string path, [global::System.Runtime.InteropServices.InAttribute()] int maxfilesize, [global::System.Runtime.InteropServices.InAttribute()] int loopenable);

        /// <summary>
        /// Has no return value or out parameter; LR_EVDeviceConfigCbk is the member named for the
        /// same settings, so a handler should be attached to it before this call if the reply comes
        /// back that way.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual extern void LR_GetDeviceConfig();

        /// <summary>
        /// Like LR_GetDeviceConfig, returns nothing; the matching inbound member by name is
        /// LR_EVImageConfigCbk.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual extern void LR_GetImageConfig();

        /// <summary>
        /// Returns nothing; LR_EVMotionDetectConfigCbk is the event named for these settings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual extern void LR_GetMotionDetectConfig();

        /// <summary>
        /// Returns nothing; LR_EVCaptionConfigCbk is the event named for these settings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual extern void LR_GetCaptionConfig();

        /// <summary>
        /// Returns nothing; LR_EVRecordingConfigCbk is the event named for these settings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual extern void LR_GetRecordingConfig();

        /// <summary>
        /// Two integers passed unchecked. For example, startport 65000 with range 1000 gives an end
        /// of 66000, beyond the 65535 limit of a TCP or UDP port, and this wrapper forwards both
        /// values without complaint.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual extern void LR_SetVideoPortRange([global::System.Runtime.InteropServices.InAttribute()] int startport, [global::System.Runtime.InteropServices.InAttribute()] int range);

        /// <summary>
        /// Same two-integer shape as LR_SetVideoPortRange; nothing here stops the audio and video
        /// ranges from overlapping, so keeping them apart falls to the caller or the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual extern void LR_SetAudioPortRange([global::System.Runtime.InteropServices.InAttribute()] int startport, [global::System.Runtime.InteropServices.InAttribute()] int range);

        /// <summary>
        /// Does not release the runtime callable wrapper, so the COM object stays alive until the
        /// wrapper is finalized or Marshal.ReleaseComObject is called on it.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(20)]
        public virtual extern void LR_End();

        /// <summary>
        /// A single BSTR; null and empty names pass through without any managed-side check.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(21)]
        public virtual extern void LR_SetUserName([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string name);

        /// <summary>
        /// The address is a free-form string rather than a parsed IP type, so any format checking
        /// happens inside the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(22)]
        public virtual extern void LR_SetServerAddress([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string addr);

        /// <summary>
        /// One integer ip_mode followed by seven strings; every string must be supplied on each
        /// call, even those a given ip_mode may not use, because none of the parameters are
        /// optional. pppoe_password crosses as an ordinary BSTR like the rest.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(23)]
        public virtual extern void LR_SetNetworkConfig([global::System.Runtime.InteropServices.InAttribute()] int ip_mode, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string netcam_ip_addr, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string netcam_sub_netmask, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string netcam_default_gateway, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string netcam_pri_dns, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string netcam_sec_dns, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string pppoe_username, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string pppoe_password);

        /// <summary>
        /// Returns nothing; LR_EVNetworkConfigCbk is the event named for these settings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(24)]
        public virtual extern void LR_GetNetworkConfig();

        /// <summary>
        /// Returns nothing; the matching event is spelled LR_EVFtpConfigCbk, with different casing
        /// from this method.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(25)]
        public virtual extern void LR_GetFTPConfig();

        /// <summary>
        /// Takes only server, username and password, in that order, as strings; there is no
        /// separate port or mode argument, so the COM object receives nothing else for FTP from
        /// this call.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(26)]
        public virtual extern void LR_SetFTPConfig([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string server, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string username, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string password);

        /// <summary>
        /// Returns nothing; the matching event is spelled LR_EVSmtpConfigCbk.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(27)]
        public virtual extern void LR_GetSMTPConfig();

        /// <summary>
        /// Nine strings in fixed order: server, username, password, a sender, three recipient slots
        /// (to, to2, to3), a subject and a message. Unused recipient slots still need an argument,
        /// and because all nine are strings the compiler cannot catch a swapped pair such as
        /// subject and message.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(28)]
        public virtual extern void LR_SetSMTPConfig([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string server, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string username, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string password, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string from, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string to, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string to2, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string to3, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string subject, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string message);

        /// <summary>
        /// turn and speed are raw integers whose meaning is set by the COM object. The class keeps
        /// no motion state, so if the camera keeps moving after this call, only a later call such
        /// as LR_PTZStop can change that from the managed side.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(29)]
        public virtual extern void LR_PTZ([global::System.Runtime.InteropServices.InAttribute()] int turn, [global::System.Runtime.InteropServices.InAttribute()] int speed);

        /// <summary>
        /// A single unchecked integer; whatever scale or direction it encodes is defined by the COM
        /// object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual extern void LR_Zoom([global::System.Runtime.InteropServices.InAttribute()] int zoom);

        /// <summary>
        /// A single unchecked integer, forwarded as given.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual extern void LR_Cruise([global::System.Runtime.InteropServices.InAttribute()] int cruise);

        /// <summary>
        /// Unlike LR_PTZ, takes no direction or speed, so those come from the COM object's own
        /// settings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual extern void LR_Pan();

        /// <summary>
        /// Forwarded even when no LR_PTZ, LR_Pan or LR_Cruise call came first, since the wrapper
        /// records none of them.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual extern void LR_PTZStop();

        /// <summary>
        /// Eight strings, where sipPort, stunPort and clientPort are strings rather than the
        /// integers used by the port-range setters; any parsing of those ports happens inside the
        /// COM object, so a non-numeric port is not rejected at compile time.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(34)]
        public virtual extern void LR_SetSipConfig([global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sipIP, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string sipPort, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string phone, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string username, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string password, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string stunIP, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string stunPort, [global::System.Runtime.InteropServices.InAttribute()] [global::System.Runtime.InteropServices.MarshalAsAttribute(global::System.Runtime.InteropServices.UnmanagedType.BStr)] string clientPort);

        /// <summary>
        /// Returns nothing; LR_EVSipConfigCbk is the event named for these settings.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(35)]
        public virtual extern void LR_GetSipConfig();

        /// <summary>
        /// Takes no target argument, so what receives focus is decided by the COM object.
        /// </summary>
        [global::System.Runtime.CompilerServices.MethodImplAttribute(global::System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [global::System.Runtime.InteropServices.DispIdAttribute(36)]
        public virtual extern void LR_SetFocus();

        /// <summary>
        /// Adding a handler to this or any event below makes the runtime connect to the COM
        /// object's _ISIPCtrlEvents source interface through its connection point, and removing the
        /// last handler disconnects it. Handlers run on whatever thread the COM object raises the
        /// event on, so UI code may need to marshal back to its own thread.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler LR_EVSmtpConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetFTPConfig and LR_GetFTPConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler LR_EVFtpConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetSipConfig and LR_GetSipConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler LR_EVSipConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetNetworkConfig and LR_GetNetworkConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler LR_EVNetworkConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetRecordingConfig and LR_GetRecordingConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler LR_EVRecordingConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetCaptionConfig and LR_GetCaptionConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler LR_EVCaptionConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetMotionDetectConfig and LR_GetMotionDetectConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler LR_EVMotionDetectConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetImageConfig and LR_GetImageConfig.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler LR_EVImageConfigCbk;

        /// <summary>
        /// Named for the same settings as LR_SetDeviceConfig and LR_GetDeviceConfig; no event here
        /// is named for the connect, recording, snapshot or PTZ calls.
        /// </summary>
        public virtual extern event _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler LR_EVDeviceConfigCbk;
    }
}
