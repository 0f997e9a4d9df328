namespace PDFtoolkitX.Stubs {
    using System;

    public partial class PDFDocument {
        public int GetTotalPDFElementsInPage(int pageNo) { throw new NotSupportedException(); }
        public gtPDFPathElementX GetPDFPathElementAt(int index, int pageNo) { throw new NotSupportedException(); }
        public gtPDFFormElementX GetPDFFormElementAt(int index, int pageNo) { throw new NotSupportedException(); }
        public gtPDFImageElementX GetPDFImageElementAt(int index, int pageNo) { throw new NotSupportedException(); }
        public gtPDFTextElementX GetPDFTextElementAt(int index, int pageNo) { throw new NotSupportedException(); }
        public TxPDFElementType GetPDFElementTypeAt(int index, int pageNo) { throw new NotSupportedException(); }
        public object ExtractTextFormatted(int pageNo) { throw new NotSupportedException(); }
        public void ActivateLinks() { throw new NotSupportedException(); }
    }
}
