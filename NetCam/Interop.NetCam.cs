/*
 * Declares the handler signatures for the configuration callbacks of the _ISIPCtrlEvents event
 * interface, with one delegate for each kind of setting: motion detection, image, device encoding,
 * caption, SMTP, FTP, SIP, network and recording. Every delegate returns void and takes only
 * parameters marked In, so a handler receives a copy of the settings and cannot pass anything back
 * through the call. Numeric settings arrive as int and text settings as string, and nothing here
 * checks their ranges.
 */
namespace NetCam
{


    /// <summary>
    /// Receives the motion detection settings as 19 ints. Sensitivity comes first, then three areas
    /// that share one layout: enable, x, y, w, h. That puts area 2 at positions 7 to 11 (a2enable
    /// through a2_h) and area 3 at positions 12 to 16, with DOenable, smtpenable and ftpenable last
    /// at positions 17 to 19. Because every parameter has the same type, a handler that reads them
    /// in the wrong order still compiles and silently swaps values.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] int sensitivity, [System.Runtime.InteropServices.InAttribute()] int a1enable, [System.Runtime.InteropServices.InAttribute()] int a1_x, [System.Runtime.InteropServices.InAttribute()] int a1_y, [System.Runtime.InteropServices.InAttribute()] int a1_w, [System.Runtime.InteropServices.InAttribute()] int a1_h, [System.Runtime.InteropServices.InAttribute()] int a2enable, [System.Runtime.InteropServices.InAttribute()] int a2_x, [System.Runtime.InteropServices.InAttribute()] int a2_y, [System.Runtime.InteropServices.InAttribute()] int a2_w, [System.Runtime.InteropServices.InAttribute()] int a2_h, [System.Runtime.InteropServices.InAttribute()] int a3enable, [System.Runtime.InteropServices.InAttribute()] int a3_x, [System.Runtime.InteropServices.InAttribute()] int a3_y, [System.Runtime.InteropServices.InAttribute()] int a3_w, [System.Runtime.InteropServices.InAttribute()] int a3_h, [System.Runtime.InteropServices.InAttribute()] int DOenable, [System.Runtime.InteropServices.InAttribute()] int smtpenable, [System.Runtime.InteropServices.InAttribute()] int ftpenable);

    /// <summary>
    /// Raised with the camera's image adjustment settings. ComVisible(false) keeps this delegate
    /// out of what is exported back to COM.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVImageConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] int brightness, [System.Runtime.InteropServices.InAttribute()] int contrast, [System.Runtime.InteropServices.InAttribute()] int saturation, [System.Runtime.InteropServices.InAttribute()] int hue, [System.Runtime.InteropServices.InAttribute()] int autoWB, [System.Runtime.InteropServices.InAttribute()] int autoAE, [System.Runtime.InteropServices.InAttribute()] int colortemp, [System.Runtime.InteropServices.InAttribute()] int rotate, [System.Runtime.InteropServices.InAttribute()] int freq);

    /// <summary>
    /// Receives six encoding ints in the order resolution, vbrcbr, videobitrate, framerate,
    /// quality, pratio. Since they all share one type, the compiler cannot catch arguments passed
    /// in the wrong position.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVDeviceConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] int resolution, [System.Runtime.InteropServices.InAttribute()] int vbrcbr, [System.Runtime.InteropServices.InAttribute()] int videobitrate, [System.Runtime.InteropServices.InAttribute()] int framerate, [System.Runtime.InteropServices.InAttribute()] int quality, [System.Runtime.InteropServices.InAttribute()] int pratio);

    /// <summary>
    /// Receives three int switches for the caption: showstat, showip and showtime.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVCaptionConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] int showstat, [System.Runtime.InteropServices.InAttribute()] int showip, [System.Runtime.InteropServices.InAttribute()] int showtime);

    /// <summary>
    /// Receives the mail settings as nine strings, with up to three recipients in to, to2 and to3.
    /// The password arrives as an ordinary managed string, so it stays readable in memory for as
    /// long as a handler keeps a reference to it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVSmtpConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] string server, [System.Runtime.InteropServices.InAttribute()] string username, [System.Runtime.InteropServices.InAttribute()] string password, [System.Runtime.InteropServices.InAttribute()] string from, [System.Runtime.InteropServices.InAttribute()] string to, [System.Runtime.InteropServices.InAttribute()] string to2, [System.Runtime.InteropServices.InAttribute()] string to3, [System.Runtime.InteropServices.InAttribute()] string subject, [System.Runtime.InteropServices.InAttribute()] string message);

    /// <summary>
    /// Receives the FTP server, username and password as strings, in that order.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVFtpConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] string server, [System.Runtime.InteropServices.InAttribute()] string username, [System.Runtime.InteropServices.InAttribute()] string password);

    /// <summary>
    /// Receives the SIP settings entirely as strings, including sipPort, stunPort and clientPort. A
    /// handler that needs numeric ports must parse them and cope with text that is not a number,
    /// for example by using int.TryParse.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVSipConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] string sipIP, [System.Runtime.InteropServices.InAttribute()] string sipPort, [System.Runtime.InteropServices.InAttribute()] string phone, [System.Runtime.InteropServices.InAttribute()] string username, [System.Runtime.InteropServices.InAttribute()] string password, [System.Runtime.InteropServices.InAttribute()] string stunIP, [System.Runtime.InteropServices.InAttribute()] string stunPort, [System.Runtime.InteropServices.InAttribute()] string clientPort);

    /// <summary>
    /// Receives ip_mode as an int, followed by eight strings. ipaddr and netcam_fixedip_addr are
    /// separate parameters, and the PPPoE credentials come last.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVNetworkConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] int ip_mode, [System.Runtime.InteropServices.InAttribute()] string ipaddr, [System.Runtime.InteropServices.InAttribute()] string netcam_fixedip_addr, [System.Runtime.InteropServices.InAttribute()] string netcam_sub_netmask, [System.Runtime.InteropServices.InAttribute()] string netcam_default_gateway, [System.Runtime.InteropServices.InAttribute()] string netcam_pri_dns, [System.Runtime.InteropServices.InAttribute()] string netcam_sec_dns, [System.Runtime.InteropServices.InAttribute()] string pppoe_username, [System.Runtime.InteropServices.InAttribute()] string pppoe_password);

    /// <summary>
    /// Receives the recording path as a string, followed by maxfilesize and loopenable as ints.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    public delegate void _ISIPCtrlEvents_LR_EVRecordingConfigCbkEventHandler([System.Runtime.InteropServices.InAttribute()] string path, [System.Runtime.InteropServices.InAttribute()] int maxfilesize, [System.Runtime.InteropServices.InAttribute()] int loopenable);
}
