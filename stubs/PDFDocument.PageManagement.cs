namespace PDFtoolkitX.Stubs {
    using System;

    public partial class PDFDocument {
        public void SetPageCropBox(string pageRange, double left, double top, double right, double bottom) { throw new NotSupportedException(); }
        public void AddPageLevelJavaScriptAction(gtPDFJavaScriptActionX action, TxgtPageActionTriggers triggerType, int pageNo) { throw new NotSupportedException(); }
        public void AddPageLevelGoToAction(IgtPDFGoToActionX action, TxgtPageActionTriggers triggerType, int pageNo) { throw new NotSupportedException(); }
        public gtPDFFileAttachmentX CreatePDFFileAttachment() { throw new NotSupportedException(); }
        public void InsertFileAttachment(gtPDFFileAttachmentX fileAttachment, int page) { throw new NotSupportedException(); }
        public object ExtractText(string pageRange) { throw new NotSupportedException(); }
        public void InsertPagesFrom(string fileName, string pageRange, int insertAfterPage) { throw new NotSupportedException(); }
        public void AppendPagesFrom(string fileName, string pageRange) { throw new NotSupportedException(); }
        public void DeletePages(string pageRange) { throw new NotSupportedException(); }
        public void RemoveExistingPageActions(int aPageNo, TxgtPageActionTriggers aTriggerType) { throw new NotSupportedException(); }
        public void InsertBlankPageAt(int pageNumber, double pageWidth, double pageHeight) { throw new NotSupportedException(); }
        public void StitchSideBySide(int aStitchToPageNo, int aStitchFromPageNo) { throw new NotSupportedException(); }
        public void Stitch(int aStitchToPageNo, int aStitchFromPageNo) { throw new NotSupportedException(); }
    }
}
