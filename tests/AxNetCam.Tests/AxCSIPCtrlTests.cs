/*
 * Runs the AxCSIPCtrl wrapper hosted on a form. It checks that settings written with a Set come
 * back through the matching Get's event, with each value in its own field and with the wrapper as
 * sender. It also checks that a call made before the control exists throws, naming the call.
 */
namespace AxNetCam.Tests
{
    using System.ComponentModel;
    using System.Windows.Forms;
    using Xunit;

    public class AxCSIPCtrlTests
    {
        // Hosts the wrapper as Form1.Designer.vb does: EndInit creates the control.
        private static AxCSIPCtrl Hosted(Form form)
        {
            // AxHost creates the control in EndInit, not at construction, so the wrapper has to go
            // through BeginInit and EndInit. AxHost's null check keeps a later handle creation
            // from making a second control.
            AxCSIPCtrl ax = new AxCSIPCtrl();
            ((ISupportInitialize)ax).BeginInit();
            form.Controls.Add(ax);
            ((ISupportInitialize)ax).EndInit();
            return ax;
        }

        /// <summary>
        /// Uses distinct values so any shifted or swapped parameter shows. For example, were a1_x
        /// and a1_y swapped anywhere on the way, motion.a1_x would read 4 instead of 3.
        /// </summary>
        [Fact]
        public void RecordingCaptionAndMotionDetectSettingsComeBackEachInItsOwnField()
        {
            using (Form form = new Form())
            {
                AxCSIPCtrl ax = Hosted(form);
                _ISIPCtrlEvents_LR_EVRecordingConfigCbkEvent recording = null;
                _ISIPCtrlEvents_LR_EVCaptionConfigCbkEvent caption = null;
                _ISIPCtrlEvents_LR_EVMotionDetectConfigCbkEvent motion = null;
                ax.LR_EVRecordingConfigCbk += (sender, e) => recording = e;
                ax.LR_EVCaptionConfigCbk += (sender, e) => caption = e;
                ax.LR_EVMotionDetectConfigCbk += (sender, e) => motion = e;

                // Each Get follows its own Set, and each handler keeps only the last event it
                // received.
                ax.LR_SetRecordingConfig("/tmp/rec", 2048, 1);
                ax.LR_GetRecordingConfig();
                ax.LR_SetCaptionConfig(2, 3, 4);
                ax.LR_GetCaptionConfig();
                ax.LR_SetMotionDetectConfig(1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19);
                ax.LR_GetMotionDetectConfig();

                Assert.Equal(new object[] { "/tmp/rec", 2048, 1 }, new object[] { recording.path, recording.maxfilesize, recording.loopenable });
                Assert.Equal(new[] { 2, 3, 4 }, new[] { caption.showstat, caption.showip, caption.showtime });
                Assert.Equal(new[] { 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19 }, new[] {
                    motion.sensitivity, motion.a1enable, motion.a1_x, motion.a1_y, motion.a1_w, motion.a1_h,
                    motion.a2enable, motion.a2_x, motion.a2_y, motion.a2_w, motion.a2_h,
                    motion.a3enable, motion.a3_x, motion.a3_y, motion.a3_w, motion.a3_h,
                    motion.dOenable, motion.smtpenable, motion.ftpenable });
            }
        }

        /// <summary>
        /// ax is never hosted, so EndInit never runs, no control is created and the call must
        /// throw. The message check relies on AxHost's exception putting the name it was given at
        /// the start of its message.
        /// </summary>
        [Fact]
        public void CallBeforeTheControlExistsThrowsNamingTheCall()
        {
            using (AxCSIPCtrl ax = new AxCSIPCtrl())
            {
                var error = Assert.Throws<AxNetCam.AxHost.InvalidActiveXStateException>(() => ax.LR_GetFTPConfig());
                Assert.Contains("LR_GetFTPConfig", error.Message);
            }
        }

        /// <summary>
        /// The sender must be the wrapper itself, not the underlying control, so a handler can tell
        /// which hosted control raised the event.
        /// </summary>
        [Fact]
        public void CallbackReachesItsHandlerWithTheWrapperAsSender()
        {
            using (Form form = new Form())
            {
                AxCSIPCtrl ax = Hosted(form);
                object from = null;
                _ISIPCtrlEvents_LR_EVFtpConfigCbkEvent ftp = null;
                ax.LR_EVFtpConfigCbk += (sender, e) => { from = sender; ftp = e; };

                ax.LR_SetFTPConfig("server", "user", "secret");
                ax.LR_GetFTPConfig();

                Assert.Same(ax, from);
                Assert.Equal(new[] { "server", "user", "secret" }, new[] { ftp.server, ftp.username, ftp.password });
            }
        }
    }
}
