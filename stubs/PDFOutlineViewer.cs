// Stand-in for the component's outline viewer control.
namespace PDFtoolkitX.Stubs {
    using System;

    [System.Runtime.InteropServices.Guid("4bef6175-d5da-4a07-9ba6-665b86bf0ece")]
    public class PDFOutlineViewer : ComponentStandIn, gtPDFOutlineViewerX {
        public bool Active { get; set; }
        public gtPDFDocumentX PDFDocument { get; set; }
        public gtPDFViewerX PDFViewer { get; set; }
        /// <summary>
        /// AboutBox throws here, where the real control shows its about box.
        /// </summary>
        public void AboutBox() { throw new NotSupportedException(); }
    }
}
