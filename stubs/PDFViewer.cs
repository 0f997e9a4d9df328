// Stand-in for the component's viewer control. Page rendering is a renderer and is not rebuilt:
// the viewer keeps its document, page number and zoom, and draws nothing.
namespace PDFtoolkitX.Stubs {
    using System;

    [System.Runtime.InteropServices.Guid("bcab6e58-0f0c-4c10-aa94-edaef277f7f3")]
    public class PDFViewer : ComponentStandIn, gtPDFViewerX {
        private bool active;

        public PDFViewer() {
            Zoom = 100;
        }

        public int PageNo { get; set; }
        public bool IsFirst { get; set; }
        public bool IsLast { get; set; }
        public string About { get; set; }

        /// <summary>
        /// Activating the viewer shows the first page of its document.
        /// </summary>
        public bool Active {
            get { return active; }
            set {
                active = value;
                if (value)
                    PageNo = 1;
            }
        }

        public TxBevelKind BevelKind { get; set; }
        public TxBevelCut BevelInner { get; set; }
        public TxBevelCut BevelOuter { get; set; }
        public uint Color { get; set; }
        public TxCursor DragCursor { get; set; }
        public TxDragMode DragMode { get; set; }
        public bool DockSite { get; set; }
        public TxgtTextOutputPrecision TextOutputPrecision { get; set; }
        public bool UseDockManager { get; set; }
        public string Version { get; set; }
        public float Zoom { get; set; }
        public bool Enabled { get; set; }
        public bool Visible { get; set; }
        public int BevelWidth { get; set; }
        public int BorderWidth { get; set; }
        public bool BevelEdgeLeft { get; set; }
        public bool BevelEdgeTop { get; set; }
        public bool BevelEdgeRight { get; set; }
        public bool BevelEdgeBottom { get; set; }
        public int VertScrollBarButtonSize { get; set; }
        public uint VertScrollBarColor { get; set; }
        public ushort VertScrollBarIncrement { get; set; }
        public ushort VertScrollBarMargin { get; set; }
        public bool VertScrollBarParentColor { get; set; }
        public int VertScrollBarPosition { get; set; }
        public int VertScrollBarRange { get; set; }
        public int VertScrollBarSize { get; set; }
        public bool VertScrollBarSmooth { get; set; }
        public TxgtScrollbarStyle VertScrollBarStyle { get; set; }
        public int VertScrollBarThumbSize { get; set; }
        public bool VertScrollBarTracking { get; set; }
        public bool VertScrollBarVisible { get; set; }
        public int HorzScrollBarButtonSize { get; set; }
        public uint HorzScrollBarColor { get; set; }
        public ushort HorzScrollBarIncrement { get; set; }
        public ushort HorzScrollBarMargin { get; set; }
        public bool HorzScrollBarParentColor { get; set; }
        public int HorzScrollBarPosition { get; set; }
        public int HorzScrollBarRange { get; set; }
        public int HorzScrollBarSize { get; set; }
        public bool HorzScrollBarSmooth { get; set; }
        public TxgtScrollbarStyle HorzScrollBarStyle { get; set; }
        public int HorzScrollBarThumbSize { get; set; }
        public bool HorzScrollBarTracking { get; set; }
        public bool HorzScrollBarVisible { get; set; }
        public gtPDFDocumentX PDFDocument { get; set; }
        public int ID { get; set; }
        public uint SearchHighlightColor { get; set; }
        public TxgtRotationAngle RotationAngle { get; set; }
        /// <summary>
        /// Refresh, Reset, InitiateAction, the two auto-range switches and GetStandardZoomValue all
        /// throw NotSupportedException here, where the real control carries them out.
        /// </summary>
        public void Refresh() { throw new NotSupportedException(); }
        public void Reset() { throw new NotSupportedException(); }
        public bool ActivateLicense(string licenseKey) { return false; }
        public void AboutBox() { throw new NotSupportedException(); }
        public void InitiateAction() { throw new NotSupportedException(); }
        public void EnableAutoRange() { throw new NotSupportedException(); }
        public void DisableAutoRange() { throw new NotSupportedException(); }
        public float GetStandardZoomValue(TxgtPDFStdZoomType zoomType) { throw new NotSupportedException(); }

        /// <summary>
        /// Prints every page of the document once.
        /// </summary>
        public void PrintDoc() {
            new PDFPrinter { PDFDocument = PDFDocument, Copies = 1, FromPage = 1, ToPage = PDFDocument.GetPageCount() }.PrintDoc();
        }

        public void Prior() {
            if (PageNo > 1)
                PageNo--;
        }

        public void Next() {
            if (PageNo < PDFDocument.GetPageCount())
                PageNo++;
        }

        public void Last() {
            PageNo = PDFDocument.GetPageCount();
        }

        /// <summary>
        /// This throws here, whereas the real viewer moves to the given page; in this stub only
        /// First, Prior, Next and Last change PageNo.
        /// </summary>
        public void GoToPage(int aPageNo) { throw new NotSupportedException(); }

        public void First() {
            PageNo = 1;
        }
    }
}
