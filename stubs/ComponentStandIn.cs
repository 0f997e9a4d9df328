namespace PDFtoolkitX.Stubs {
    using System.Collections.Generic;

    /// <summary>
    /// A component stand-in: the event sinks connected to it through the host's cookie.
    /// </summary>
    public class ComponentStandIn {
        internal readonly List<object> Sinks = new List<object>();
    }

    /// <summary>
    /// A font as the component's objects hold it.
    /// </summary>
    public class FontDisp : stdole.Font, stdole.IFontDisp {
        public string Name { get; set; } = "Arial";
        public decimal Size { get; set; } = 12;
        public bool Bold { get; set; }
        public bool Italic { get; set; }
        public bool Underline { get; set; }
        public bool Strikethrough { get; set; }
        public short Weight { get; set; }
        public short Charset { get; set; }
    }
}
