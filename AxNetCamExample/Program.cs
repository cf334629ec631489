// Example: the AxCSIPCtrl calls that NetcamVB does not make. It sets the recording, caption and
// motion detection settings from its command line, reads each back through its event, and makes
// each of the other calls once.
namespace AxNetCamExample
{
    using System;
    using System.ComponentModel;
    using System.Linq;
    using System.Windows.Forms;
    using AxNetCam;

    internal static class Program
    {
        private static int Main(string[] args)
        {
            if (args.Length != 25)
            {
                Console.Error.WriteLine("usage: AxNetCamExample path maxfilesize loopenable showstat showip showtime"
                    + " sensitivity a1enable a1_x a1_y a1_w a1_h a2enable a2_x a2_y a2_w a2_h a3enable a3_x a3_y a3_w a3_h"
                    + " DOenable smtpenable ftpenable");
                return 1;
            }
            int[] n = args.Skip(1).Select(int.Parse).ToArray();

            // Hosted as Form1.Designer.vb hosts it: EndInit creates the control.
            Form form = new Form();
            AxCSIPCtrl ax = new AxCSIPCtrl();
            ((ISupportInitialize)ax).BeginInit();
            form.Controls.Add(ax);
            ((ISupportInitialize)ax).EndInit();

            ax.LR_EVRecordingConfigCbk += (sender, e) => Show("LR_EVRecordingConfigCbk", e);
            ax.LR_EVCaptionConfigCbk += (sender, e) => Show("LR_EVCaptionConfigCbk", e);
            ax.LR_EVMotionDetectConfigCbk += (sender, e) => Show("LR_EVMotionDetectConfigCbk", e);

            ax.LR_Start();
            ax.LR_SetRecordingConfig(args[0], n[0], n[1]);
            ax.LR_GetRecordingConfig();
            ax.LR_SetCaptionConfig(n[2], n[3], n[4]);
            ax.LR_GetCaptionConfig();
            ax.LR_SetMotionDetectConfig(n[5], n[6], n[7], n[8], n[9], n[10], n[11], n[12], n[13], n[14], n[15], n[16], n[17], n[18], n[19], n[20], n[21], n[22], n[23]);
            ax.LR_GetMotionDetectConfig();

            ax.LR_StartRecording();
            ax.LR_StopRecording();
            ax.LR_TakeSnapshot();
            ax.SendMessageA(1, "127.0.0.1", "1001", "hello");
            ax.LR_SetVideoPortRange(10000, 10);
            ax.LR_SetAudioPortRange(10100, 10);
            ax.LR_SetUserName("example");
            ax.LR_SetServerAddress("127.0.0.1");
            ax.LR_SetFocus();
            ax.LR_End();
            form.Dispose();
            return 0;
        }

        // Prints each field of an event, one a line.
        private static void Show(string name, object e)
        {
            Console.WriteLine(name + ":");
            foreach (var field in e.GetType().GetFields())
                Console.WriteLine("  " + field.Name + " = " + field.GetValue(e));
        }
    }
}
