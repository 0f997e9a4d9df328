namespace PDFtoolkitX.Stubs {
    using System;

    public partial class PDFDocument {
        public gtPDFEncryptionX Encryption { get; set; }
        public gtMergeOptionsX MergeOptions { get; set; }
        public gtBookmarkAttributeX CreateBookmarkAttribute() { throw new NotSupportedException(); }
        public gtPDFDestinationX GetDestination() { throw new NotSupportedException(); }
        public void AddCustomPDFInfo(gtCustomPDFInfoX pDFInfo) { throw new NotSupportedException(); }
        public gtCustomPDFInfoX CreateCustomPDFInfo() { throw new NotSupportedException(); }
        public gtPDFDocumentLevelActionX CreatePDFDocumentLevelAction() { throw new NotSupportedException(); }
        public void AddDocumentLevelAction(gtPDFDocumentLevelActionX docAction) { throw new NotSupportedException(); }
        public gtTextWatermarkTemplateX GetTextWatermark() { throw new NotSupportedException(); }
        public void InsertTextWatermark(gtTextWatermarkTemplateX textWatermark) { throw new NotSupportedException(); }
        public void SetPageMode(TxgtPageMode pageMode) { throw new NotSupportedException(); }
        public gtPDFOutlineX CreateNewBookmark(string title, gtPDFDestinationX destination, gtBookmarkAttributeX outLineAttribute) { throw new NotSupportedException(); }
        public void AddThumbnailByStream(int page, long stream, int streamSize, TxgtImageType imageType) { throw new NotSupportedException(); }
        public void CompressDocument(TxgtCompressionFilter compressionType, TxgtCompressionLevel compressionLevel) { throw new NotSupportedException(); }
        public void MergeDocs(object docList) { throw new NotSupportedException(); }
        public void RemoveExistingDocActions(TxgtDocActionTriggers aTriggerType) { throw new NotSupportedException(); }
    }
}
