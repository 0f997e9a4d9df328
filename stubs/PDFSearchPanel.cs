// Stand-in for the component's search panel control.
namespace PDFtoolkitX.Stubs {
    using System;

    [System.Runtime.InteropServices.Guid("0d6b0d7e-8ee4-48e9-b6e0-c421faa7be24")]
    public class PDFSearchPanel : ComponentStandIn, gtPDFSearchPanelX {
        public string About { get; set; }
        public bool Active { get; set; }
        public bool AutoSize { get; set; }
        public TxBevelCut BevelInner { get; set; }
        public TxBevelCut BevelOuter { get; set; }
        public TxBorderStyle BorderStyle { get; set; }
        public bool Ctl3D { get; set; }
        public uint Color { get; set; }
        public bool UseDockManager { get; set; }
        public bool Enabled { get; set; }
        public bool FullRepaint { get; set; }
        public stdole.IFontDisp Font { get; set; }
        public gtPDFDocumentX PDFDocument { get; set; }
        public gtPDFViewerX PDFViewer { get; set; }
        public int BevelWidth { get; set; }
        public bool DockSite { get; set; }
        public bool Visible { get; set; }
        public string Version { get; set; }
        public bool ParentColor { get; set; }
        public bool ParentCtl3D { get; set; }
        public bool Locked { get; set; }
        /// <summary>
        /// Every key is refused here and AboutBox throws, whereas the real control accepts a valid
        /// key and shows its about box.
        /// </summary>
        public bool ActivateLicense(string licenseKey) { return false; }
        public void AboutBox() { throw new NotSupportedException(); }
    }
}
