// Stand-in for the camera's native ActiveX control (class id 8E2D0D74-4FDC-4C41-ABF6-4CFCD015E0C1)
// and the camera behind it. It keeps each group of settings as a camera that nobody has set up
// yet would, answers each Get with the stored values through the connected sinks' callbacks, and
// writes one line to standard output for each command that it is given.
namespace Stubs
{
    using System;
    using System.Collections.Generic;
    using System.Linq;
    using System.Runtime.InteropServices;
    using NetCam;

    [Guid("8E2D0D74-4FDC-4C41-ABF6-4CFCD015E0C1")]
    public class CameraControl : ISIPCtrl
    {
        internal readonly List<_ISIPCtrlEvents> Sinks = new List<_ISIPCtrlEvents>();

        private string address = "";
        private string phone = "";
        private int ipMode = 1;
        private string[] network = { "", "", "", "", "", "", "" };
        private int[] device = { 0, 0, 512, 30, 10, 10 };
        private int[] image = { 100, 16, 16, 50, 0, 0, 0, 0, 0 };
        private int[] motion = new int[19];
        private int[] caption = new int[3];
        private string recordingPath = "";
        private int[] recording = new int[2];
        private string[] sip = { "", "", "", "", "", "", "", "" };
        private string[] ftp = { "", "", "" };
        private string[] smtp = { "", "", "", "", "", "", "", "", "" };

        private static void Print(string command, params object[] args)
        {
            Console.WriteLine(command + "(" + string.Join(", ", args.Select(a => a is string ? "\"" + a + "\"" : a)) + ")");
        }

        private void Raise(Action<_ISIPCtrlEvents> callback)
        {
            foreach (_ISIPCtrlEvents sink in Sinks.ToArray())
                callback(sink);
        }

        public void LR_Start() { Print("LR_Start"); }

        public void LR_End() { Print("LR_End"); }

        public void LR_CamConnect(string ip, string phone)
        {
            Print("LR_CamConnect", ip, phone);
            address = ip;
            this.phone = phone;
        }

        public void LR_EndCamConnect() { Print("LR_EndCamConnect"); }

        public void LR_SetNetworkConfig(int ip_mode, string netcam_ip_addr, string netcam_sub_netmask, string netcam_default_gateway, string netcam_pri_dns, string netcam_sec_dns, string pppoe_username, string pppoe_password)
        {
            Print("LR_SetNetworkConfig", ip_mode, netcam_ip_addr, netcam_sub_netmask, netcam_default_gateway, netcam_pri_dns, netcam_sec_dns, pppoe_username, pppoe_password);
            ipMode = ip_mode;
            address = netcam_ip_addr;
            network = new[] { netcam_ip_addr, netcam_sub_netmask, netcam_default_gateway, netcam_pri_dns, netcam_sec_dns, pppoe_username, pppoe_password };
        }

        public void LR_GetNetworkConfig()
        {
            string[] n = network;
            Raise(s => s.LR_EVNetworkConfigCbk(ipMode, address, n[0], n[1], n[2], n[3], n[4], n[5], n[6]));
        }

        public void LR_SetDeviceConfig(int resolution, int vbrcbr, int videobitrate, int framerate, int quality, int pratio)
        {
            Print("LR_SetDeviceConfig", resolution, vbrcbr, videobitrate, framerate, quality, pratio);
            device = new[] { resolution, vbrcbr, videobitrate, framerate, quality, pratio };
        }

        public void LR_GetDeviceConfig()
        {
            int[] d = device;
            Raise(s => s.LR_EVDeviceConfigCbk(d[0], d[1], d[2], d[3], d[4], d[5]));
        }

        public void LR_SetImageConfig(int brightness, int contrast, int saturation, int hue, int autoWB, int autoAE, int colortemp, int rotate, int freq)
        {
            Print("LR_SetImageConfig", brightness, contrast, saturation, hue, autoWB, autoAE, colortemp, rotate, freq);
            image = new[] { brightness, contrast, saturation, hue, autoWB, autoAE, colortemp, rotate, freq };
        }

        public void LR_GetImageConfig()
        {
            int[] i = image;
            Raise(s => s.LR_EVImageConfigCbk(i[0], i[1], i[2], i[3], i[4], i[5], i[6], i[7], i[8]));
        }

        public void LR_SetMotionDetectConfig(int sensitivity, int a1enable, int a1_x, int a1_y, int a1_w, int a1_h, int a2enable, int a2_x, int a2_y, int a2_w, int a2_h, int a3enable, int a3_x, int a3_y, int a3_w, int a3_h, int DOenable, int smtpenable, int ftpenable)
        {
            motion = new[] { sensitivity, a1enable, a1_x, a1_y, a1_w, a1_h, a2enable, a2_x, a2_y, a2_w, a2_h, a3enable, a3_x, a3_y, a3_w, a3_h, DOenable, smtpenable, ftpenable };
            Print("LR_SetMotionDetectConfig", motion.Cast<object>().ToArray());
        }

        public void LR_GetMotionDetectConfig()
        {
            int[] m = motion;
            Raise(s => s.LR_EVMotionDetectConfigCbk(m[0], m[1], m[2], m[3], m[4], m[5], m[6], m[7], m[8], m[9], m[10], m[11], m[12], m[13], m[14], m[15], m[16], m[17], m[18]));
        }

        public void LR_SetCaptionConfig(int showstat, int showip, int showtime)
        {
            Print("LR_SetCaptionConfig", showstat, showip, showtime);
            caption = new[] { showstat, showip, showtime };
        }

        public void LR_GetCaptionConfig()
        {
            int[] c = caption;
            Raise(s => s.LR_EVCaptionConfigCbk(c[0], c[1], c[2]));
        }

        public void LR_SetRecordingConfig(string path, int maxfilesize, int loopenable)
        {
            Print("LR_SetRecordingConfig", path, maxfilesize, loopenable);
            recordingPath = path;
            recording = new[] { maxfilesize, loopenable };
        }

        public void LR_GetRecordingConfig()
        {
            string path = recordingPath;
            int[] r = recording;
            Raise(s => s.LR_EVRecordingConfigCbk(path, r[0], r[1]));
        }

        public void LR_SetSipConfig(string sipIP, string sipPort, string phone, string username, string password, string stunIP, string stunPort, string clientPort)
        {
            Print("LR_SetSipConfig", sipIP, sipPort, phone, username, password, stunIP, stunPort, clientPort);
            sip = new[] { sipIP, sipPort, phone, username, password, stunIP, stunPort, clientPort };
        }

        public void LR_GetSipConfig()
        {
            string[] p = sip;
            Raise(s => s.LR_EVSipConfigCbk(p[0], p[1], p[2], p[3], p[4], p[5], p[6], p[7]));
        }

        public void LR_SetFTPConfig(string server, string username, string password)
        {
            Print("LR_SetFTPConfig", server, username, password);
            ftp = new[] { server, username, password };
        }

        public void LR_GetFTPConfig()
        {
            string[] f = ftp;
            Raise(s => s.LR_EVFtpConfigCbk(f[0], f[1], f[2]));
        }

        public void LR_SetSMTPConfig(string server, string username, string password, string from, string to, string to2, string to3, string subject, string message)
        {
            Print("LR_SetSMTPConfig", server, username, password, from, to, to2, to3, subject, message);
            smtp = new[] { server, username, password, from, to, to2, to3, subject, message };
        }

        public void LR_GetSMTPConfig()
        {
            string[] m = smtp;
            Raise(s => s.LR_EVSmtpConfigCbk(m[0], m[1], m[2], m[3], m[4], m[5], m[6], m[7], m[8]));
        }

        public void LR_PTZ(int turn, int speed) { Print("LR_PTZ", turn, speed); }

        public void LR_Zoom(int zoom) { Print("LR_Zoom", zoom); }

        public void LR_Cruise(int cruise) { Print("LR_Cruise", cruise); }

        public void LR_Pan() { Print("LR_Pan"); }

        public void LR_PTZStop() { Print("LR_PTZStop"); }

        public void LR_StartRecording() { Print("LR_StartRecording"); }

        public void LR_StopRecording() { Print("LR_StopRecording"); }

        public void LR_TakeSnapshot() { Print("LR_TakeSnapshot"); }

        public void SendMessageA(int call_id, string ip, string phone, string msg) { Print("SendMessageA", call_id, ip, phone, msg); }

        public void LR_SetVideoPortRange(int startport, int range) { Print("LR_SetVideoPortRange", startport, range); }

        public void LR_SetAudioPortRange(int startport, int range) { Print("LR_SetAudioPortRange", startport, range); }

        public void LR_SetUserName(string name) { Print("LR_SetUserName", name); }

        public void LR_SetServerAddress(string addr) { Print("LR_SetServerAddress", addr); }

        public void LR_SetFocus() { Print("LR_SetFocus"); }
    }
}
