// Stand-in for the ActiveX container, System.Windows.Forms.AxHost, which hosts no ActiveX control
// off Windows. It holds only what AxCSIPCtrl and Form1.Designer.vb use. In place of the COM class
// registry it creates the control from the class of this assembly whose Guid is the class id.
namespace AxNetCam
{
    using System;
    using System.ComponentModel;
    using System.Windows.Forms;
    using NetCam;
    using Stubs;

    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object ocx;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        public System.Windows.Forms.AxHost.State OcxState { get; set; }

        public void BeginInit()
        {
        }

        public void EndInit()
        {
            CreateOcx();
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            CreateOcx();
            base.OnHandleCreated(e);
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && ocx != null)
                DetachSink();
            base.Dispose(disposing);
        }

        // Creates the control once, then lets the wrapper attach to it and connect its sink.
        private void CreateOcx()
        {
            if (ocx != null)
                return;
            Type type = Array.Find(typeof(AxHost).Assembly.GetTypes(), t => t.IsClass && t.GUID == clsid);
            ocx = Activator.CreateInstance(type);
            AttachInterfaces();
            CreateSink();
        }

        public object GetOcx()
        {
            return ocx;
        }

        protected virtual void AttachInterfaces()
        {
        }

        protected virtual void CreateSink()
        {
        }

        protected virtual void DetachSink()
        {
        }

        [AttributeUsage(AttributeTargets.Class)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
            }
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(name + " (" + kind + "): the ActiveX control has not been created")
            {
            }
        }

        // Connects a sink to the control's callbacks until Disconnect.
        public class ConnectionPointCookie
        {
            private readonly CameraControl source;
            private readonly _ISIPCtrlEvents sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = (CameraControl)source;
                this.sink = (_ISIPCtrlEvents)sink;
                this.source.Sinks.Add(this.sink);
            }

            public void Disconnect()
            {
                source.Sinks.Remove(sink);
            }
        }
    }
}
