// Stand-in for ActiveX hosting (System.Windows.Forms.AxHost), which Mono does not provide: the
// component wrappers derive from this control instead. It creates the component stand-in whose
// Guid is the wrapper's CLSID and hands the component's events on to the wrapper's sink.
namespace AxPDFtoolkitX {
    using System;
    using System.ComponentModel;
    using System.Linq;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using PDFtoolkitX.Stubs;

    public class ActiveXHost : Control, ISupportInitialize {
        private readonly Guid clsid;
        private object ocx;

        public ActiveXHost(string clsid) {
            this.clsid = new Guid(clsid);
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public AxHost.State OcxState { get; set; }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public ContainerControl ContainingControl { get; set; }

        public new virtual bool Enabled {
            get { return base.Enabled; }
            set { base.Enabled = value; }
        }

        public void BeginInit() { }

        public void EndInit() {
            GetOcx();
        }

        /// <summary>
        /// The component behind this control, created on first use.
        /// </summary>
        public object GetOcx() {
            if (ocx == null) {
                Type type = typeof(ActiveXHost).Assembly.GetTypes().First(
                    t => t.IsDefined(typeof(GuidAttribute), false) && t.GUID == clsid);
                ocx = Activator.CreateInstance(type);
                AttachInterfaces();
                CreateSink();
            }
            return ocx;
        }

        protected bool PropsValid() {
            return ocx != null;
        }

        protected virtual void AttachInterfaces() { }
        protected virtual void CreateSink() { }
        protected virtual void DetachSink() { }

        protected delegate void AboutBoxDelegate();

        /// <summary>
        /// The delegate is dropped here, unlike AxHost, which keeps it for showing the control's
        /// about box.
        /// </summary>
        protected void SetAboutBoxDelegate(AboutBoxDelegate d) { }

        protected static System.Drawing.Color GetColorFromOleColor(uint color) {
            return System.Drawing.ColorTranslator.FromOle((int)color);
        }

        protected static uint GetOleColorFromColor(System.Drawing.Color color) {
            return (uint)System.Drawing.ColorTranslator.ToOle(color);
        }

        /// <summary>
        /// A null font gives DefaultFont in this stub, unlike AxHost, which gives null; underline
        /// and strikeout are not carried over.
        /// </summary>
        protected static System.Drawing.Font GetFontFromIFont(object font) {
            var f = font as stdole.IFontDisp;
            if (f == null)
                return DefaultFont;
            var style = (f.Bold ? System.Drawing.FontStyle.Bold : 0) | (f.Italic ? System.Drawing.FontStyle.Italic : 0);
            return new System.Drawing.Font(f.Name, (float)f.Size, style);
        }

        protected static object GetIFontFromFont(System.Drawing.Font font) {
            return new FontDisp { Name = font.Name, Size = (decimal)font.Size, Bold = font.Bold, Italic = font.Italic };
        }

        protected override void Dispose(bool disposing) {
            if (disposing && ocx != null)
                DetachSink();
            base.Dispose(disposing);
        }

        /// <summary>
        /// Connects an event sink to the component's events until Disconnect.
        /// </summary>
        public class ConnectionPointCookie {
            private readonly ComponentStandIn source;
            private readonly object sink;

            public ConnectionPointCookie(object source, object sink, Type eventInterface) {
                this.source = (ComponentStandIn)source;
                this.sink = sink;
                this.source.Sinks.Add(sink);
            }

            public void Disconnect() {
                source.Sinks.Remove(sink);
            }
        }
    }
}
