// Stand-in for System.Windows.Forms.AxHost, the Windows host of ActiveX controls. Mono has no COM, and
// its own AxHost throws from ContainingControl, ConnectionPointCookie and CreateHandle. This file is
// linked into AxInterop.RalraNo, where it takes precedence over the framework's class (warning CS0436).
// It is a plain Control that keeps only the members the wrappers and the forms designer code use.
// Where the Windows host asks COM to create the control registered under the wrapper's CLSID, this one
// creates the class of the wrapper's assembly that carries that CLSID as its Guid, then lets the
// wrapper attach its interface (AttachInterfaces) and connect its event sink (CreateSink).
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Proxies;

namespace System.Windows.Forms
{
    public abstract class AxHost : Control, ISupportInitialize
    {
        private readonly Guid clsid;
        private object instance;
        private bool initializing;

        protected AxHost(string clsid)
        {
            this.clsid = new Guid(clsid);
        }

        /// <summary>The form that contains the control; the designer code sets it.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ContainerControl ContainingControl { get; set; }

        /// <summary>The persisted state of the control; kept as set, since there is no COM state to load.</summary>
        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public State OcxState { get; set; }

        /// <summary>Hidden in Control, virtual here so that wrappers can forward it to the control.</summary>
        public new virtual bool Enabled
        {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        public void BeginInit()
        {
            initializing = true;
        }

        /// <summary>As the Windows host does by the end of InitializeComponent: creates the control.</summary>
        public void EndInit()
        {
            initializing = false;
            CreateInstance();
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (!initializing)
                CreateInstance();
        }

        private void CreateInstance()
        {
            if (instance != null)
                return;
            Type type = GetType().Assembly.GetTypes().FirstOrDefault(t => t.IsClass && !t.IsAbstract
                && !typeof(AxHost).IsAssignableFrom(t) && t.IsDefined(typeof(GuidAttribute), false) && t.GUID == clsid);
            if (type == null)
                throw new InvalidOperationException("No class with the Guid {" + clsid + "} in " + GetType().Assembly.GetName().Name + " stands in for the control.");
            const BindingFlags Any = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic;
            object created = type.GetConstructor(Any, null, new[] { typeof(Control) }, null) != null
                ? Activator.CreateInstance(type, Any, null, new object[] { this }, null)
                : Activator.CreateInstance(type, true);
            RealProxy proxy = created as RealProxy;
            instance = proxy != null ? proxy.GetTransparentProxy() : created;
            AttachInterfaces();
            CreateSink();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && instance != null)
            {
                DetachSink();
                instance = null;
            }
            base.Dispose(disposing);
        }

        protected object GetOcx()
        {
            return instance;
        }

        protected virtual void AttachInterfaces() { }

        protected virtual void CreateSink() { }

        protected virtual void DetachSink() { }

        protected bool PropsValid()
        {
            return instance != null && !initializing;
        }

        protected delegate void AboutBoxDelegate();

        private AboutBoxDelegate aboutBox;

        protected void SetAboutBoxDelegate(AboutBoxDelegate d)
        {
            aboutBox = d;
        }

        public void ShowAboutBox()
        {
            aboutBox?.Invoke();
        }

        protected static Color GetColorFromOleColor(uint color)
        {
            return ColorTranslator.FromOle(unchecked((int)color));
        }

        protected static uint GetOleColorFromColor(Color color)
        {
            return unchecked((uint)ColorTranslator.ToOle(color));
        }

        /// <summary>There are no OLE pictures here: only an Image (or nothing) passes through.</summary>
        protected static Image GetPictureFromIPicture(object picture)
        {
            return picture as Image;
        }

        protected static object GetIPictureFromPicture(Image image)
        {
            if (image == null)
                return null;
            throw new NotSupportedException("OLE pictures are not available without COM.");
        }

        /// <summary>The persisted state of a control (opaque here).</summary>
        [Serializable]
        public class State
        {
        }

        public enum ActiveXInvokeKind
        {
            MethodInvoke,
            PropertyGet,
            PropertySet
        }

        /// <summary>Thrown by the wrappers when a member is used while no control is attached.</summary>
        public class InvalidActiveXStateException : Exception
        {
            public InvalidActiveXStateException() { }

            public InvalidActiveXStateException(string name, ActiveXInvokeKind kind)
                : base("The control is not created: cannot " + (kind == ActiveXInvokeKind.MethodInvoke ? "invoke " : kind == ActiveXInvokeKind.PropertyGet ? "get " : "set ") + name + ".")
            {
            }
        }

        /// <summary>The CLSID of the control a wrapper hosts.</summary>
        [AttributeUsage(AttributeTargets.Class, Inherited = false)]
        public sealed class ClsidAttribute : Attribute
        {
            private readonly string value;

            public ClsidAttribute(string clsid)
            {
                value = clsid;
            }

            public string Value
            {
                get { return value; }
            }
        }

        /// <summary>Connects an event sink to the control: the stand-in control keeps its sinks.</summary>
        public class ConnectionPointCookie
        {
            private AxRalraNo.StandIn source;
            private readonly object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface)
            {
                this.source = (RemotingServices.IsTransparentProxy(source) ? RemotingServices.GetRealProxy(source) : source) as AxRalraNo.StandIn;
                if (this.source == null)
                    throw new ArgumentException("The control has no connection point for " + eventInterface.Name + ".", "source");
                if (!eventInterface.IsInstanceOfType(sink))
                    throw new InvalidCastException("The sink does not implement " + eventInterface.Name + ".");
                this.sink = sink;
                this.source.Sinks.Add(sink);
            }

            public void Disconnect()
            {
                if (source != null)
                    source.Sinks.Remove(sink);
                source = null;
            }
        }
    }
}
