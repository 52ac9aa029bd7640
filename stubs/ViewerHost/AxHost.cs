// Stand-in for System.Windows.Forms.AxHost, compiled into AxInterop.VIEWPR32Lib: Mono's AxHost throws
// on Linux as soon as its window is created. It holds only the members that AxViewPro and the Designer
// use. It creates the control whose [Guid] is the CLSID given to it, as COM would, docks the control's
// window in itself, hands the control out late-bound (LateBound) and connects event sinks to it.
using System.ComponentModel;
using System.Drawing;
using System.Runtime.InteropServices;

namespace System.Windows.Forms
{
    public class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object control;
        private object ocx;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        protected delegate void AboutBoxDelegate();

        public enum ActiveXInvokeKind { MethodInvoke, PropertyGet, PropertySet }

        public class State
        {
        }

        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            public ClsidAttribute(string clsid)
            {
            }
        }

        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base(kind + " of " + name + " before the control was created.")
            {
            }
        }

        /// <summary>Connects a sink to the control's events until Disconnect.</summary>
        public class ConnectionPointCookie
        {
            private readonly object source;
            private readonly object cookie;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = source;
                cookie = LateBound.Call(source, "Advise", sink);
            }

            public void Disconnect()
            {
                LateBound.Call(source, "Unadvise", cookie);
            }
        }

        public State OcxState { get; set; }

        public void BeginInit()
        {
        }

        /// <summary>Creates the control, as the real host does once the form has set it up.</summary>
        public void EndInit()
        {
            if (control != null)
            {
                return;
            }
            Type type = Array.Find(typeof(AxHost).Assembly.GetTypes(),
                t => t.IsClass && t.IsDefined(typeof(GuidAttribute), false) && t.GUID == clsid);
            control = Activator.CreateInstance(type);
            ocx = LateBound.Wrap(control);
            Control window = (Control)LateBound.Call(ocx, "get_Window");
            window.Dock = DockStyle.Fill;
            Controls.Add(window);
            AttachInterfaces();
            CreateSink();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && control != null)
            {
                DetachSink();
            }
            base.Dispose(disposing);
        }

        public object GetOcx()
        {
            return ocx;
        }

        protected bool PropsValid()
        {
            return control != null;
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

        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle((int)color);
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return (uint)ColorTranslator.ToOle(color);
        }

        /// <summary>The picture handed to the control: a late-bound object that stands for stdole.StdPicture.</summary>
        protected static object GetIPictureFromPicture(Image image)
        {
            return image == null ? null : LateBound.Wrap(image);
        }

        protected static Image GetPictureFromIPicture(object picture)
        {
            return (Image)LateBound.Unwrap(picture);
        }
    }
}
