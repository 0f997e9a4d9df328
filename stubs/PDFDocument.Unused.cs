// Members of the component's document interface that neither sample program calls.
namespace PDFtoolkitX.Stubs {
    using System;

    public partial class PDFDocument {
        /// <summary>
        /// These are plain stored properties in this stub. IsEncrypted, IsOwner and PDFVersion keep
        /// whatever value is set, and start as false or null, instead of reporting them from the
        /// loaded document as the component does.
        /// </summary>
        public bool IsEncrypted { get; set; }
        public bool IsOwner { get; set; }
        public bool EMailAfterSave { get; set; }
        public string About { get; set; }
        public bool DoubleBuffered { get; set; }
        public bool AlignDisabled { get; set; }
        public int VisibleDockClientCount { get; set; }
        public bool Enabled { get; set; }
        public bool Visible { get; set; }
        public gtEmailInfoX EmailInfo { get; set; }
        public gtPDFViewerPreferencesX ViewerPreferences { get; set; }
        public string LocalizationFile { get; set; }
        public string FileName { get; set; }
        public int DocID { get; set; }
        public string Version { get; set; }
        public string PDFVersion { get; set; }
        /// <summary>
        /// In this stub, every method from here to the end of the class throws
        /// NotSupportedException, whereas the component carries out the named operation.
        /// </summary>
        public void SaveAs(int pageNo, string fileName, TxgtFormat outputFormat, TxgtTextOutputPrecision textOutputPrecision, int rotationAngle) { throw new NotSupportedException(); }
        public gtRectangleWatermarkTemplateX GetRectangleWatermark() { throw new NotSupportedException(); }
        public void InsertRectangleWatermark(gtRectangleWatermarkTemplateX rectangleWatermark) { throw new NotSupportedException(); }
        public gtCircleWaterMarkTemplateX GetCircleWatermark() { throw new NotSupportedException(); }
        public void InsertCircleWatermark(gtCircleWaterMarkTemplateX circleWatermark) { throw new NotSupportedException(); }
        public gtEllipseWaterMarkTemplateX GetEllipseWatermark() { throw new NotSupportedException(); }
        public void InsertEllipseWatermark(gtEllipseWaterMarkTemplateX ellipseWatermark) { throw new NotSupportedException(); }
        public gtPolygonWaterMarkTemplateX GetPolygonWatermark() { throw new NotSupportedException(); }
        public void InsertPolygonWatermark(gtPolygonWaterMarkTemplateX polygonWatermark) { throw new NotSupportedException(); }
        public gtCurveWaterMarkTemplateX GetCurveWatermark() { throw new NotSupportedException(); }
        public void InsertCurveWatermark(gtCurveWaterMarkTemplateX curveWatermark) { throw new NotSupportedException(); }
        public gtLineWatermarkTemplateX GetLineWatermark() { throw new NotSupportedException(); }
        public void InsertLineWatermark(gtLineWatermarkTemplateX lineWatermark) { throw new NotSupportedException(); }
        public void RenderToeDocEngineCanvasWithRotation(int pageNo, int handle, TxgtTextOutputPrecision textPrecision, int rotationAngle) { throw new NotSupportedException(); }
        public gtPDFTextElementX GetSearchTextAt(int index) { throw new NotSupportedException(); }
        public object SaveToStreamWithNeedappearance(bool needAppearance) { throw new NotSupportedException(); }
        public void MergeDocStr(string fileNames) { throw new NotSupportedException(); }
        public void SetHighlightRect(double rectLeft, double rectTop, double rectRight, double rectBottom, uint highlightColor, int highlightPageNo) { throw new NotSupportedException(); }
        public void SaveToFileWithNeedAppearance(string fileName, bool needAppearance) { throw new NotSupportedException(); }
        public int GetSearchCount(string searchText, bool caseSensitive, bool wholeWord) { throw new NotSupportedException(); }
        public int GetTotalPDFFontsInPage(int pageNo) { throw new NotSupportedException(); }
        public gtPDFFontObjectX GetPDFFontObjectAtIndex(int pageNo, int index) { throw new NotSupportedException(); }
        public void EmbedUsedTrueTypeFontsByName(string fontName, bool bold, bool italic, bool underline, bool strikeOut) { throw new NotSupportedException(); }
        public void EmbedUsedTrueTypeFonts() { throw new NotSupportedException(); }
        public gtPDFTextElementX CreatePDFTextElement() { throw new NotSupportedException(); }
        public int SearchNextOnPage(ref gtPDFTextElementX textElement, int pageNo) { throw new NotSupportedException(); }
        public int SearchNext(ref gtPDFTextElementX textElement) { throw new NotSupportedException(); }
        public int SearchFirstOnPage(string searchText, ref gtPDFTextElementX textElement, bool caseSensitive, bool wholeWord, int pageNo) { throw new NotSupportedException(); }
        public int SearchFirst(string searchText, ref gtPDFTextElementX textElement, bool caseSensitive, bool wholeWord) { throw new NotSupportedException(); }
        public void SetPageMediaBox(string pageRange, double left, double top, double right, double bottom) { throw new NotSupportedException(); }
        public void RenderToeDocEngineCanvas(int pageNo, int handle, TxgtTextOutputPrecision textPrecision) { throw new NotSupportedException(); }
        public void ActivateLinksOnPage(string pageRange) { throw new NotSupportedException(); }
        public void AddPageLevelURIAction(gtPDFURIActionX action, TxgtPageActionTriggers triggerType, int pageNo) { throw new NotSupportedException(); }
        public void AddPageLevelLaunchAction(gtPDFLaunchActionX action, TxgtPageActionTriggers triggerType, int pageNo) { throw new NotSupportedException(); }
        public void AddPageLevelGoToRAction(gtPDFGoToRActionX action, TxgtPageActionTriggers triggerType, int pageNo) { throw new NotSupportedException(); }
        public void SetDestination(gtPDFDestinationX dest) { throw new NotSupportedException(); }
        public gtPDFLaunchActionX CreatePDFLaunchAction() { throw new NotSupportedException(); }
        public gtPDFGoToRActionX CreatePDFGoToRAction() { throw new NotSupportedException(); }
        public gtCompositeWatermarkTemplateX GetCompositewatermark() { throw new NotSupportedException(); }
        public gtImagewatermarkTemplateX GetImageWatermark() { throw new NotSupportedException(); }
        public object GetFormFieldNames() { throw new NotSupportedException(); }
        public void SetFormFieldValues(object fieldNames, object fieldValues) { throw new NotSupportedException(); }
        public void InsertCompositeWatermark(gtCompositeWatermarkTemplateX compositeWatermark) { throw new NotSupportedException(); }
        public void InsertImageWatermark(gtImagewatermarkTemplateX imageWatermark) { throw new NotSupportedException(); }
        public void ExtractPagesTo(string fileName, string pageRange) { throw new NotSupportedException(); }
        public bool IsFormFieldReadOnlyByName(string fieldName) { throw new NotSupportedException(); }
        public void RenameFormFieldByName(string fieldName, string newName) { throw new NotSupportedException(); }
        public void RenameFormFieldByIndex(int fieldNo, string newName) { throw new NotSupportedException(); }
        public void RemoveFormFieldByName(string fieldName) { throw new NotSupportedException(); }
        public void RemoveFormFieldByIndex(int fieldNo) { throw new NotSupportedException(); }
        public void SetFormFieldReadOnlyByName(string fieldName, bool value) { throw new NotSupportedException(); }
        public void SetFormFieldReadOnlyByIndex(int fieldNo, bool value) { throw new NotSupportedException(); }
        public void LoadFromStream(object data) { throw new NotSupportedException(); }
        public object SaveToStream() { throw new NotSupportedException(); }
        public string GetWorkFileName() { throw new NotSupportedException(); }
        public void SetPageLayout(TxgtPageLayout pageLayout) { throw new NotSupportedException(); }
        public TxgtPageLayout GetPageLayout() { throw new NotSupportedException(); }
        public TxgtPageMode GetPageMode() { throw new NotSupportedException(); }
        public void MaskRect(int page, int top, int left, int right, int bottom, uint color) { throw new NotSupportedException(); }
        public void AddThumbnailListByHandle(object list, object imageType) { throw new NotSupportedException(); }
        public void AddThumbnailByHandle(int page, int handle, TxgtImageType imageType) { throw new NotSupportedException(); }
        public void GetPageSize(int page, TxgtMeasurementUnit mMUnit, out double height, out double width) { throw new NotSupportedException(); }
        public void GetPageCropBox(int page, TxgtMeasurementUnit mMUnit, out double left, out double right, out double top, out double bottom) { throw new NotSupportedException(); }
        public gtPDFOutlineX GetBookmarkRoot() { throw new NotSupportedException(); }
        public void GetPageMediaBox(int page, out double left, out double right, out double top, out double bottom) { throw new NotSupportedException(); }
        public object GetFormFieldValues() { throw new NotSupportedException(); }
        public object GetFormFieldAllowedValuesByName(string fieldName) { throw new NotSupportedException(); }
        public string GetFormFieldDescriptionByName(string fieldName) { throw new NotSupportedException(); }
        public string GetFormFieldDescriptionByIndex(int fieldNo) { throw new NotSupportedException(); }
        public TxgtPDFFormFieldType GetFormFieldTypeByName(string fieldName) { throw new NotSupportedException(); }
        public string GetFormFieldValueByName(string fieldName) { throw new NotSupportedException(); }
        public void AboutBox() { throw new NotSupportedException(); }
        public void SetSubComponent(bool isSubComponent) { throw new NotSupportedException(); }
        public bool UseRightToLeftScrollBar() { throw new NotSupportedException(); }
        public bool UseRightToLeftReading() { throw new NotSupportedException(); }
        public bool IsRightToLeft() { throw new NotSupportedException(); }
        public void InitiateAction() { throw new NotSupportedException(); }
        public int DrawTextBiDiModeFlagsReadingOnly() { throw new NotSupportedException(); }
        public void Paint() { throw new NotSupportedException(); }
        public void ASCIIEncodeDocument(TxgtASCIIFilter encodeType) { throw new NotSupportedException(); }
        public void RotatePages(string pageRange, TxgtRotationAngle angle) { throw new NotSupportedException(); }
        public void SetPageTransitionEffect(string pageRange, float duration, TxgtTransitionEffect transitionEffect) { throw new NotSupportedException(); }
        public void RemoveBookmark() { throw new NotSupportedException(); }
        public int GetFieldIndexOf(string fieldName) { throw new NotSupportedException(); }
        public int GetPageRotate(int pageNo) { throw new NotSupportedException(); }
        public string GetXMLMetadata() { throw new NotSupportedException(); }
    }
}
