/*
 * Declares the component's programming surface as interfaces. They cover a document interface of
 * factories, setters and queries, four control interfaces (viewer, search panel, printer, outline
 * viewer) that each take a gtPDFDocumentX through PDFDocument, and the item types the document
 * creates or returns. Most edits follow one pattern: a Create or Get member on the document
 * returns an item, the caller sets its properties, and a matching Insert or Add member takes the
 * item back, usually with a page number. Because each control has its own PDFDocument property,
 * one document object can be assigned to several of them.
 */
namespace PDFtoolkitX {

    // The component's interfaces, declared with the members that the wrappers in AxPDFtoolkitX
    // and the two sample programs use. Each coclass interface (gt...X) adds nothing to its
    // dispatch interface (Igt...X).

    public interface IgtPDFDocumentX {
        bool OpenAfterSave { get; set; }
        TxgtMeasurementUnit MeasurementUnit { get; set; }
        /// <summary>
        /// IsLoaded, IsEncrypted and IsOwner have no setter; they can be read to check state but
        /// not used to change it.
        /// </summary>
        bool IsLoaded { get; }
        bool IsEncrypted { get; }
        bool ShowSetupDialog { get; set; }
        bool IsOwner { get; }
        bool EMailAfterSave { get; set; }
        string About { get; set; }
        bool DoubleBuffered { get; set; }
        bool AlignDisabled { get; }
        int VisibleDockClientCount { get; }
        bool Enabled { get; set; }
        bool Visible { get; set; }
        /// <summary>
        /// DocInfo, EmailInfo, Encryption, ViewerPreferences and MergeOptions can each be replaced
        /// as a whole or changed field by field through the returned object, for example
        /// Encryption.UserPermission.AllowCopy.
        /// </summary>
        gtPDFInfoX DocInfo { get; set; }
        gtEmailInfoX EmailInfo { get; set; }
        gtPDFEncryptionX Encryption { get; set; }
        gtPDFViewerPreferencesX ViewerPreferences { get; set; }
        gtMergeOptionsX MergeOptions { get; set; }
        string LocalizationFile { get; set; }
        string FileName { get; set; }
        int DocID { get; }
        string Version { get; set; }
        string PDFVersion { get; set; }
        /// <summary>
        /// SaveAs takes rotationAngle as a plain int, whereas RotatePages and the viewer's
        /// RotationAngle use TxgtRotationAngle, so a value moves between them only by a cast.
        /// </summary>
        void SaveAs(int pageNo, string fileName, TxgtFormat outputFormat, TxgtTextOutputPrecision textOutputPrecision, int rotationAngle);
        /// <summary>
        /// Each of the nine watermark kinds comes as a Get and Insert pair: the Get member returns
        /// a template for the caller to fill in, and the Insert member takes that template back.
        /// </summary>
        gtRectangleWatermarkTemplateX GetRectangleWatermark();
        void InsertRectangleWatermark(gtRectangleWatermarkTemplateX rectangleWatermark);
        gtCircleWaterMarkTemplateX GetCircleWatermark();
        void InsertCircleWatermark(gtCircleWaterMarkTemplateX circleWatermark);
        gtEllipseWaterMarkTemplateX GetEllipseWatermark();
        void InsertEllipseWatermark(gtEllipseWaterMarkTemplateX ellipseWatermark);
        gtPolygonWaterMarkTemplateX GetPolygonWatermark();
        void InsertPolygonWatermark(gtPolygonWaterMarkTemplateX polygonWatermark);
        gtCurveWaterMarkTemplateX GetCurveWatermark();
        void InsertCurveWatermark(gtCurveWaterMarkTemplateX curveWatermark);
        gtLineWatermarkTemplateX GetLineWatermark();
        void InsertLineWatermark(gtLineWatermarkTemplateX lineWatermark);
        /// <summary>
        /// The canvas handle is a plain int, so a 64-bit handle value has to be narrowed by the
        /// caller before either render call.
        /// </summary>
        void RenderToeDocEngineCanvasWithRotation(int pageNo, int handle, TxgtTextOutputPrecision textPrecision, int rotationAngle);
        gtBookmarkAttributeX CreateBookmarkAttribute();
        gtPDFTextElementX GetSearchTextAt(int index);
        object SaveToStreamWithNeedappearance(bool needAppearance);
        void MergeDocStr(string fileNames);
        void SetHighlightRect(double rectLeft, double rectTop, double rectRight, double rectBottom, uint highlightColor, int highlightPageNo);
        void SaveToFileWithNeedAppearance(string fileName, bool needAppearance);
        int GetSearchCount(string searchText, bool caseSensitive, bool wholeWord);
        int GetTotalPDFFontsInPage(int pageNo);
        gtPDFFontObjectX GetPDFFontObjectAtIndex(int pageNo, int index);
        /// <summary>
        /// The font is named by a string plus four style flags, so the bold and regular forms of
        /// one family are separate calls.
        /// </summary>
        void EmbedUsedTrueTypeFontsByName(string fontName, bool bold, bool italic, bool underline, bool strikeOut);
        void EmbedUsedTrueTypeFonts();
        gtPDFTextElementX CreatePDFTextElement();
        /// <summary>
        /// SearchFirst and SearchFirstOnPage take the text and the case and whole-word flags; the
        /// two SearchNext members take none of these, so they rely on the element passed in or on
        /// an earlier call. The element is passed by ref, so the callee may replace the caller's
        /// variable with a different object.
        /// </summary>
        int SearchNextOnPage(ref gtPDFTextElementX textElement, int pageNo);
        int SearchNext(ref gtPDFTextElementX textElement);
        int SearchFirstOnPage(string searchText, ref gtPDFTextElementX textElement, bool caseSensitive, bool wholeWord, int pageNo);
        int SearchFirst(string searchText, ref gtPDFTextElementX textElement, bool caseSensitive, bool wholeWord);
        /// <summary>
        /// The setters take the box as left, top, right, bottom, but GetPageCropBox and
        /// GetPageMediaBox return it as left, right, top, bottom, so positional code must not reuse
        /// one order for both.
        /// </summary>
        void SetPageCropBox(string pageRange, double left, double top, double right, double bottom);
        void SetPageMediaBox(string pageRange, double left, double top, double right, double bottom);
        bool ActivateLicense(string licenseKey);
        /// <summary>
        /// These element getters take index first and pageNo second, the reverse of
        /// GetPDFFontObjectAtIndex, and swapped arguments still compile because both are ints.
        /// </summary>
        int GetTotalPDFElementsInPage(int pageNo);
        gtPDFPathElementX GetPDFPathElementAt(int index, int pageNo);
        gtPDFFormElementX GetPDFFormElementAt(int index, int pageNo);
        gtPDFImageElementX GetPDFImageElementAt(int index, int pageNo);
        gtPDFTextElementX GetPDFTextElementAt(int index, int pageNo);
        TxPDFElementType GetPDFElementTypeAt(int index, int pageNo);
        void RenderToeDocEngineCanvas(int pageNo, int handle, TxgtTextOutputPrecision textPrecision);
        /// <summary>
        /// ExtractTextFormatted takes one page number and ExtractText a page-range string; both
        /// return object, so the caller casts the result.
        /// </summary>
        object ExtractTextFormatted(int pageNo);
        void ActivateLinksOnPage(string pageRange);
        void ActivateLinks();
        /// <summary>
        /// Each page-level action is attached to one page with a trigger, plOpenPage or
        /// plClosePage; the GoTo variant takes IgtPDFGoToActionX, the type CreatePDFGoToAction
        /// returns.
        /// </summary>
        void AddPageLevelURIAction(gtPDFURIActionX action, TxgtPageActionTriggers triggerType, int pageNo);
        void AddPageLevelJavaScriptAction(gtPDFJavaScriptActionX action, TxgtPageActionTriggers triggerType, int pageNo);
        void AddPageLevelLaunchAction(gtPDFLaunchActionX action, TxgtPageActionTriggers triggerType, int pageNo);
        void AddPageLevelGoToRAction(gtPDFGoToRActionX action, TxgtPageActionTriggers triggerType, int pageNo);
        void AddPageLevelGoToAction(IgtPDFGoToActionX action, TxgtPageActionTriggers triggerType, int pageNo);
        void SetDestination(gtPDFDestinationX dest);
        gtPDFDestinationX GetDestination();
        /// <summary>
        /// CreateCustomPDFInfo returns an entry to fill in, and AddCustomPDFInfo takes it back.
        /// </summary>
        void AddCustomPDFInfo(gtCustomPDFInfoX pDFInfo);
        gtCustomPDFInfoX CreateCustomPDFInfo();
        /// <summary>
        /// All twelve annotation kinds have an Insert member here and a Create member below; the
        /// created object is filled in and then passed back with its page number.
        /// </summary>
        void InsertTextAnnotation(gtPDFTextAnnotationX annot, int page);
        void InsertStampAnnotation(gtPDFStampAnnotationX annot, int page);
        void InsertSquareAnnotation(gtPDFSquareAnnotationX annot, int page);
        void InsertPolylineAnnotation(gtPDFPolylineAnnotationX annot, int page);
        void InsertPolygonAnnotation(gtPDFPolygonAnnotationX annot, int page);
        void InsertMarkUpAnnotation(gtPDFMarkUpAnnotationX annot, int page);
        void InsertLinkAnnotation(gtPDFLinkAnnotationX annot, int page);
        void InsertLineAnnotation(gtPDFLineAnnotationX annot, int page);
        void InsertInkAnnotation(gtPDFInkAnnotationX annot, int page);
        void InsertFreeTextAnnotation(gtPDFFreeTextAnnotationX annot, int page);
        void InsertCircleAnnotation(gtPDFCircleAnnotationX annot, int page);
        void InsertCaretAnnotation(gtPDFCaretAnnotationX annot, int page);
        gtPDFTextAnnotationX CreateTextAnnotation();
        gtPDFStampAnnotationX CreateStampAnnotation();
        gtPDFSquareAnnotationX CreateSquareAnnotation();
        gtPDFPolylineAnnotationX CreatePolylineAnnotation();
        gtPDFPolygonAnnotationX CreatePolygonAnnotation();
        gtPDFMarkUpAnnotationX CreateMarkUpAnnotation();
        gtPDFLinkAnnotationX CreateLinkAnnotation();
        gtPDFLineAnnotationX CreateLineAnnotation();
        gtPDFInkAnnotationX CreateInkAnnotation();
        gtPDFFreeTextAnnotationX CreateFreeTextAnnotation();
        gtPDFCircleAnnotationX CreateCircleAnnotation();
        gtPDFCaretAnnotationX CreateCaretAnnotation();
        /// <summary>
        /// Form fields are paired the same way: a Create member returns a field object of one kind,
        /// and the matching Add member takes it with a page number.
        /// </summary>
        void AddCheckBox(gtPDFFormCheckBoxX item, int page);
        void AddRadioButton(gtPDFFormRadioButtonX item, int page);
        void AddPushButton(gtPDFFormPushButtonX item, int page);
        void AddComboBox(gtPDFFormComboBoxX item, int page);
        void AddListBox(gtPDFFormListBoxX item, int page);
        void AddTextField(gtPDFFormTextFieldX item, int page);
        gtPDFFormCheckBoxX CreateCheckBox();
        gtPDFFormRadioButtonX CreateRadioButton();
        gtPDFFormPushButtonX CreatePushButton();
        gtPDFFormComboBoxX CreateComboBox();
        gtPDFFormListBoxX CreateListBox();
        gtPDFFormTextFieldX CreateTextField();
        gtPDFFileAttachmentX CreatePDFFileAttachment();
        void InsertFileAttachment(gtPDFFileAttachmentX fileAttachment, int page);
        /// <summary>
        /// The actions made here are taken by the page-level Add members, the document-level
        /// action, form fields, link annotations and outline entries, each through its own setter.
        /// </summary>
        gtPDFURIActionX CreatePDFURIAction();
        gtPDFLaunchActionX CreatePDFLaunchAction();
        gtPDFJavaScriptActionX CreatePDFJavaScriptAction();
        gtPDFGoToRActionX CreatePDFGoToRAction();
        IgtPDFGoToActionX CreatePDFGoToAction();
        gtPDFDocumentLevelActionX CreatePDFDocumentLevelAction();
        void AddDocumentLevelAction(gtPDFDocumentLevelActionX docAction);
        /// <summary>
        /// ByName and ByIndex members come in pairs; GetFieldIndexOf takes a name and returns an
        /// int, and GetFormFieldName takes an int and returns a name, which links the two key
        /// forms.
        /// </summary>
        gtFormFieldX GetFormFieldByName(string fieldName);
        gtFormFieldX GetFormFieldByIndex(int fieldNo);
        gtCompositeWatermarkTemplateX GetCompositewatermark();
        gtImagewatermarkTemplateX GetImageWatermark();
        gtTextWatermarkTemplateX GetTextWatermark();
        /// <summary>
        /// GetFormFieldNames, GetFormFieldValues and SetFormFieldValues pass their data as object,
        /// so the compiler does not check its shape and a mismatch can only show at run time.
        /// </summary>
        object GetFormFieldNames();
        void SetFormFieldValues(object fieldNames, object fieldValues);
        void InsertCompositeWatermark(gtCompositeWatermarkTemplateX compositeWatermark);
        void InsertImageWatermark(gtImagewatermarkTemplateX imageWatermark);
        void InsertTextWatermark(gtTextWatermarkTemplateX textWatermark);
        /// <summary>
        /// Groups of pages are given as range strings and single pages as ints; InsertPagesFrom
        /// adds insertAfterPage to place the inserted pages.
        /// </summary>
        object ExtractText(string pageRange);
        void ExtractPagesTo(string fileName, string pageRange);
        void InsertPagesFrom(string fileName, string pageRange, int insertAfterPage);
        bool IsFormFieldReadOnlyByName(string fieldName);
        bool IsFormFieldReadOnlyByIndex(int fieldNo);
        void RenameFormFieldByName(string fieldName, string newName);
        void RenameFormFieldByIndex(int fieldNo, string newName);
        void RemoveFormFieldByName(string fieldName);
        void RemoveFormFieldByIndex(int fieldNo);
        /// <summary>
        /// TextOutOnPage takes the same string and position as TextOut, plus a page-range string
        /// before the coordinates.
        /// </summary>
        void TextOut(string hTMLStr, double xPos, double yPos);
        void TextOutOnPage(string hTMLStr, string pageRange, double xPos, double yPos);
        void SetFormFieldReadOnlyByName(string fieldName, bool value);
        void SetFormFieldReadOnlyByIndex(int fieldNo, bool value);
        void SetFormFieldValueByName(string fieldName, string fieldValue);
        void SetFormFieldValueByIndex(int fieldNo, string value);
        void LoadFromStream(object data);
        object SaveToStream();
        int GetPageCount();
        string GetWorkFileName();
        void SetPageLayout(TxgtPageLayout pageLayout);
        TxgtPageLayout GetPageLayout();
        void SetPageMode(TxgtPageMode pageMode);
        TxgtPageMode GetPageMode();
        /// <summary>
        /// MaskRect takes int coordinates in the order top, left, right, bottom, unlike the double
        /// left, top, right, bottom order of SetPageCropBox and SetHighlightRect.
        /// </summary>
        void MaskRect(int page, int top, int left, int right, int bottom, uint color);
        /// <summary>
        /// CreateNewBookmark and GetBookmarkRoot return outline entries, and further entries are
        /// made from those through gtPDFOutlineX.AddChild and AddNext.
        /// </summary>
        gtPDFOutlineX CreateNewBookmark(string title, gtPDFDestinationX destination, gtBookmarkAttributeX outLineAttribute);
        void AppendPagesFrom(string fileName, string pageRange);
        void AddThumbnailListByHandle(object list, object imageType);
        void AddThumbnailByStream(int page, long stream, int streamSize, TxgtImageType imageType);
        void AddThumbnailByHandle(int page, int handle, TxgtImageType imageType);
        /// <summary>
        /// GetPageSize returns height before width through its out parameters, while
        /// InsertBlankPageAt takes width before height.
        /// </summary>
        void GetPageSize(int page, TxgtMeasurementUnit mMUnit, out double height, out double width);
        void GetPageCropBox(int page, TxgtMeasurementUnit mMUnit, out double left, out double right, out double top, out double bottom);
        gtPDFOutlineX GetBookmarkRoot();
        void GetPageMediaBox(int page, out double left, out double right, out double top, out double bottom);
        object GetFormFieldValues();
        object GetFormFieldAllowedValuesByIndex(int fieldNo);
        object GetFormFieldAllowedValuesByName(string fieldName);
        string GetFormFieldDescriptionByName(string fieldName);
        string GetFormFieldDescriptionByIndex(int fieldNo);
        /// <summary>
        /// The type comes back as a TxgtPDFFormFieldType, one of the values 0 to 5.
        /// </summary>
        TxgtPDFFormFieldType GetFormFieldTypeByIndex(int fieldNo);
        TxgtPDFFormFieldType GetFormFieldTypeByName(string fieldName);
        void FlattenFormFieldsOnPage(string aPageRange);
        void FlattenFormFieldsByName(string fieldName);
        void FlattenFormFieldsByIndex(int fieldNo);
        string GetFormFieldValueByName(string fieldName);
        string GetFormFieldValueByIndex(int fieldNo);
        void AboutBox();
        void SetSubComponent(bool isSubComponent);
        bool UseRightToLeftScrollBar();
        bool UseRightToLeftReading();
        bool IsRightToLeft();
        void InitiateAction();
        int DrawTextBiDiModeFlagsReadingOnly();
        void Paint();
        void ASCIIEncodeDocument(TxgtASCIIFilter encodeType);
        void DecompressDocument();
        void CompressDocument(TxgtCompressionFilter compressionType, TxgtCompressionLevel compressionLevel);
        /// <summary>
        /// Both take a page range and an enum without members, so the angle and the transition
        /// effect are passed as cast ints.
        /// </summary>
        void RotatePages(string pageRange, TxgtRotationAngle angle);
        void SetPageTransitionEffect(string pageRange, float duration, TxgtTransitionEffect transitionEffect);
        void DeletePages(string pageRange);
        void RemoveBookmark();
        void MergeDocs(object docList);
        void ResetDocument();
        void SaveToFile(string fileName);
        int GetFormFieldCount();
        int GetFieldIndexOf(string fieldName);
        string GetFormFieldName(int fieldNo);
        int GetPageRotate(int pageNo);
        string GetXMLMetadata();
        /// <summary>
        /// LoadFromFile is the only load member with a result, a bool; LoadFromStream returns
        /// nothing, and IsLoaded can be read afterwards.
        /// </summary>
        bool LoadFromFile(string fileName);
        void RemoveExistingDocActions(TxgtDocActionTriggers aTriggerType);
        void RemoveExistingPageActions(int aPageNo, TxgtPageActionTriggers aTriggerType);
        void InsertBlankPageAt(int pageNumber, double pageWidth, double pageHeight);
        void StitchSideBySide(int aStitchToPageNo, int aStitchFromPageNo);
        void Stitch(int aStitchToPageNo, int aStitchFromPageNo);
    }
    public interface gtPDFDocumentX : IgtPDFDocumentX { }

    /// <summary>
    /// PageNo can be set directly or changed through First, Prior, Next, Last and GoToPage; IsFirst
    /// and IsLast can only be read.
    /// </summary>
    public interface IgtPDFViewerX {
        int PageNo { get; set; }
        bool IsFirst { get; }
        bool IsLast { get; }
        string About { get; set; }
        bool Active { get; set; }
        TxBevelKind BevelKind { get; set; }
        TxBevelCut BevelInner { get; set; }
        TxBevelCut BevelOuter { get; set; }
        uint Color { get; set; }
        TxCursor DragCursor { get; set; }
        TxDragMode DragMode { get; set; }
        bool DockSite { get; set; }
        TxgtTextOutputPrecision TextOutputPrecision { get; set; }
        bool UseDockManager { get; set; }
        string Version { get; }
        float Zoom { get; set; }
        bool Enabled { get; set; }
        bool Visible { get; set; }
        int BevelWidth { get; set; }
        int BorderWidth { get; set; }
        bool BevelEdgeLeft { get; set; }
        bool BevelEdgeTop { get; set; }
        bool BevelEdgeRight { get; set; }
        bool BevelEdgeBottom { get; set; }
        /// <summary>
        /// The vertical and horizontal scroll-bar properties mirror each other one for one,
        /// thirteen each.
        /// </summary>
        int VertScrollBarButtonSize { get; set; }
        uint VertScrollBarColor { get; set; }
        /// <summary>
        /// Increment and Margin are ushort and hold 0 to 65535; an unchecked cast wraps larger
        /// numbers, so (ushort)70000 passes 4464.
        /// </summary>
        ushort VertScrollBarIncrement { get; set; }
        ushort VertScrollBarMargin { get; set; }
        bool VertScrollBarParentColor { get; set; }
        int VertScrollBarPosition { get; set; }
        int VertScrollBarRange { get; set; }
        int VertScrollBarSize { get; set; }
        bool VertScrollBarSmooth { get; set; }
        TxgtScrollbarStyle VertScrollBarStyle { get; set; }
        int VertScrollBarThumbSize { get; set; }
        bool VertScrollBarTracking { get; set; }
        bool VertScrollBarVisible { get; set; }
        int HorzScrollBarButtonSize { get; set; }
        uint HorzScrollBarColor { get; set; }
        ushort HorzScrollBarIncrement { get; set; }
        ushort HorzScrollBarMargin { get; set; }
        bool HorzScrollBarParentColor { get; set; }
        int HorzScrollBarPosition { get; set; }
        int HorzScrollBarRange { get; set; }
        int HorzScrollBarSize { get; set; }
        bool HorzScrollBarSmooth { get; set; }
        TxgtScrollbarStyle HorzScrollBarStyle { get; set; }
        int HorzScrollBarThumbSize { get; set; }
        bool HorzScrollBarTracking { get; set; }
        bool HorzScrollBarVisible { get; set; }
        gtPDFDocumentX PDFDocument { get; set; }
        int ID { get; }
        uint SearchHighlightColor { get; set; }
        TxgtRotationAngle RotationAngle { get; set; }
        void Refresh();
        void Reset();
        bool ActivateLicense(string licenseKey);
        void AboutBox();
        void InitiateAction();
        void EnableAutoRange();
        void DisableAutoRange();
        /// <summary>
        /// TxgtPDFStdZoomType has no members, so the argument is a cast int; the float result has
        /// the same type as Zoom and can be assigned to it directly.
        /// </summary>
        float GetStandardZoomValue(TxgtPDFStdZoomType zoomType);
        void PrintDoc();
        void Prior();
        void Next();
        void Last();
        void GoToPage(int aPageNo);
        void First();
    }
    public interface gtPDFViewerX : IgtPDFViewerX { }
    public interface IgtPDFViewerXEvents_Event { }

    /// <summary>
    /// The search panel takes both a document and a viewer; its Font is a settable IFontDisp,
    /// unlike the get-only stdole.Font properties of templates, annotations and fields.
    /// </summary>
    public interface IgtPDFSearchPanelX {
        string About { get; set; }
        bool Active { get; set; }
        bool AutoSize { get; set; }
        TxBevelCut BevelInner { get; set; }
        TxBevelCut BevelOuter { get; set; }
        TxBorderStyle BorderStyle { get; set; }
        bool Ctl3D { get; set; }
        uint Color { get; set; }
        bool UseDockManager { get; set; }
        bool Enabled { get; set; }
        bool FullRepaint { get; set; }
        stdole.IFontDisp Font { get; set; }
        gtPDFDocumentX PDFDocument { get; set; }
        gtPDFViewerX PDFViewer { get; set; }
        int BevelWidth { get; set; }
        bool DockSite { get; set; }
        bool Visible { get; set; }
        string Version { get; }
        bool ParentColor { get; set; }
        bool ParentCtl3D { get; set; }
        bool Locked { get; set; }
        bool ActivateLicense(string licenseKey);
        void AboutBox();
    }
    public interface gtPDFSearchPanelX : IgtPDFSearchPanelX { }

    /// <summary>
    /// AxgtPDFPrinterX forwards to these members one for one under the same names.
    /// </summary>
    public interface IgtPDFPrinterX {
        gtPDFDocumentX PDFDocument { get; set; }
        bool Collate { get; set; }
        int Copies { get; set; }
        int FromPage { get; set; }
        int ToPage { get; set; }
        TxgtPDFPageScaling Scaling { get; set; }
        bool ShowSetupDialog { get; set; }
        TxgtTextOutputPrecision TextOutputPrecision { get; set; }
        bool ActivateLicense(string licenseKey);
        void AboutBox();
        void PrintDoc();
    }
    public interface gtPDFPrinterX : IgtPDFPrinterX { }

    /// <summary>
    /// AxgtPDFOutlineViewerX forwards all four members; the outline viewer is linked to a document
    /// and to a viewer through its two properties.
    /// </summary>
    public interface IgtPDFOutlineViewerX {
        bool Active { get; set; }
        gtPDFDocumentX PDFDocument { get; set; }
        gtPDFViewerX PDFViewer { get; set; }
        void AboutBox();
    }
    public interface gtPDFOutlineViewerX : IgtPDFOutlineViewerX { }

    /// <summary>
    /// Document information: the Info dictionary entries the samples set.
    /// </summary>
    public interface gtPDFInfoX {
        string Author { get; set; }
        string Title { get; set; }
        string Subject { get; set; }
    }

    public interface gtPDFEncryptionX {
        bool Enabled { get; set; }
        TxgtPDFEncryptionLevel Level { get; set; }
        string OwnerPassword { get; set; }
        string UserPassword { get; set; }
        /// <summary>
        /// UserPermission has no setter, so permissions are changed on the returned object, for
        /// example by setting AllowCopy to false.
        /// </summary>
        gtPDFUserPermissionX UserPermission { get; }
    }

    public interface gtPDFUserPermissionX {
        bool AllowCopy { get; set; }
        bool AllowModify { get; set; }
    }

    public interface gtMergeOptionsX {
        bool IncludeFormFields { get; set; }
        bool IncludeOutlines { get; set; }
    }

    /// <summary>
    /// Schema chooses between CustomSchema and cisUri; URI is set alongside Name and Value on the
    /// same entry.
    /// </summary>
    public interface IgtCustomPDFInfoX {
        string Name { get; set; }
        string Value { get; set; }
        string URI { get; set; }
        TxgtCustomInfoSchema Schema { get; set; }
    }
    public interface gtCustomPDFInfoX : IgtCustomPDFInfoX { }

    public interface gtBookmarkAttributeX {
        uint FontColor { get; set; }
        bool IsBold { get; set; }
        bool IsItalic { get; set; }
    }

    /// <summary>
    /// CreateNewBookmark, AddChild, AddNext and SetDestination take this object, and GetDestination
    /// returns one from the document.
    /// </summary>
    public interface gtPDFDestinationX {
        int Page { get; set; }
        TxgtPDFDestinationType DestinationType { get; set; }
        double Left { get; set; }
        double Top { get; set; }
        double Zoom { get; set; }
    }

    /// <summary>
    /// An outline entry. An action set on it is carried by the next entry that AddNextByAction or
    /// AppendChildByAction makes from it.
    /// </summary>
    public interface gtPDFOutlineX {
        gtPDFOutlineX AddChild(string title, gtPDFDestinationX destination, gtBookmarkAttributeX attribute);
        gtPDFOutlineX AddNext(string title, gtPDFDestinationX destination, gtBookmarkAttributeX attribute);
        /// <summary>
        /// An action has to be set on the current entry with one of the Set...Action members before
        /// this call, since these two members take no destination of their own.
        /// </summary>
        gtPDFOutlineX AddNextByAction(string title, gtBookmarkAttributeX attribute);
        gtPDFOutlineX AppendChildByAction(string title, gtBookmarkAttributeX attribute);
        void SetGoToAction(IgtPDFGoToActionX action);
        void SetJavaScriptAction(gtPDFJavaScriptActionX action);
        void SetURIAction(gtPDFURIActionX action);
    }

    /// <summary>
    /// A GoTo action carries only PageNo and DestinationType here, with no Left, Top or Zoom as
    /// gtPDFDestinationX has.
    /// </summary>
    public interface IgtPDFGoToActionX {
        TxgtPDFDestinationType DestinationType { get; set; }
        int PageNo { get; set; }
    }
    public interface gtPDFGoToActionX : IgtPDFGoToActionX { }

    public interface gtPDFJavaScriptActionX {
        string JavaScript { get; set; }
    }

    public interface gtPDFURIActionX {
        string URI { get; set; }
    }

    public interface gtPDFGoToRActionX { }
    public interface gtPDFLaunchActionX { }

    /// <summary>
    /// SetAddtionalAction ties a JavaScript action to a trigger, dlOpenDoc or DocWillClose; the
    /// action then goes to AddDocumentLevelAction, and RemoveExistingDocActions takes the same
    /// trigger type.
    /// </summary>
    public interface gtPDFDocumentLevelActionX {
        void SetJavaScriptAction(gtPDFJavaScriptActionX action);
        void SetAddtionalAction(gtPDFJavaScriptActionX action, TxgtDocActionTriggers triggerType);
    }

    /// <summary>
    /// The template from GetTextWatermark is filled in here and passed to InsertTextWatermark; Font
    /// has no setter, so its name and size are changed on the returned font object.
    /// </summary>
    public interface gtTextWatermarkTemplateX {
        string Text { get; set; }
        double Angle { get; set; }
        stdole.Font Font { get; }
        uint TextColor { get; set; }
        uint StrokeColor { get; set; }
        TxgtRenderMode RenderMode { get; set; }
        bool Overlay { get; set; }
        TxgtHorizontalPosition HorizPos { get; set; }
        TxgtVerticalPosition VertPos { get; set; }
        double X { get; set; }
        double Y { get; set; }
        TxgtWrtMode WritingMode { get; set; }
    }

    public interface gtRectangleWatermarkTemplateX { }
    public interface gtCircleWaterMarkTemplateX { }
    public interface gtEllipseWaterMarkTemplateX { }
    public interface gtPolygonWaterMarkTemplateX { }
    public interface gtCurveWaterMarkTemplateX { }
    public interface gtLineWatermarkTemplateX { }
    public interface gtCompositeWatermarkTemplateX { }
    public interface gtImagewatermarkTemplateX { }
    public interface gtEmailInfoX { }
    public interface gtPDFViewerPreferencesX { }
    public interface gtPDFFontObjectX { }

    /// <summary>
    /// A file attachment is made by CreatePDFFileAttachment, filled in here, and placed with
    /// InsertFileAttachment and a page number.
    /// </summary>
    public interface IgtPDFFileAttachmentX {
        string FileName { get; set; }
        string Author { get; set; }
        string Subject { get; set; }
        string Contents { get; set; }
        TxgtFileAttachmentIcon FileAttachmentIcon { get; set; }
        uint IconColor { get; set; }
        void SetBounds(double Left, double Top, double Rigth, double Bottom);
    }
    public interface gtPDFFileAttachmentX : IgtPDFFileAttachmentX { }

    /// <summary>
    /// What every annotation of the samples sets: its title, name, text, colour, border and bounds.
    /// </summary>
    public interface IgtPDFAnnotationX {
        string AnnotTitle { get; set; }
        string Name { get; set; }
        string Contents { get; set; }
        uint BackgroundColor { get; set; }
        TxgtAnnotBorderStyle BorderStyle { get; set; }
        double BorderWidth { get; set; }
        void SetBounds(double Left, double Top, double Right, double Bottom);
    }

    public interface IgtPDFTextAnnotationX : IgtPDFAnnotationX {
        bool Open { get; set; }
        double BorderHorizontalCornerRadius { get; set; }
        double BorderVerticalCornerRadius { get; set; }
        TxgtAnnotationFlag AnnotationFlag { get; set; }
    }
    public interface gtPDFTextAnnotationX : IgtPDFTextAnnotationX { }

    public interface IgtPDFStampAnnotationX : IgtPDFAnnotationX { }
    public interface gtPDFStampAnnotationX : IgtPDFStampAnnotationX { }

    /// <summary>
    /// Square and circle annotations each add an interior colour and an int Intensity; the circle
    /// and the polygon also have IsCloudy.
    /// </summary>
    public interface IgtPDFSquareAnnotationX : IgtPDFAnnotationX {
        uint SquareInteriorColor { get; set; }
        int Intensity { get; set; }
    }
    public interface gtPDFSquareAnnotationX : IgtPDFSquareAnnotationX { }

    public interface IgtPDFFreeTextAnnotationX : IgtPDFAnnotationX {
        stdole.Font FreeTextFont { get; }
        uint BorderColor { get; set; }
        uint TextColor { get; set; }
        TxgtFreeTextAlignment FreeTextAlignment { get; set; }
    }
    public interface gtPDFFreeTextAnnotationX : IgtPDFFreeTextAnnotationX { }

    /// <summary>
    /// InkList is a string, like the Vertices of polyline and polygon, so points are passed as text
    /// whose format this interface does not fix.
    /// </summary>
    public interface IgtPDFInkAnnotationX : IgtPDFAnnotationX {
        string InkList { get; set; }
    }
    public interface gtPDFInkAnnotationX : IgtPDFInkAnnotationX { }

    public interface IgtPDFLineAnnotationX : IgtPDFAnnotationX {
        TxgtLineStyle LineBeginingStyle { get; set; }
        TxgtLineStyle LineEndingStyle { get; set; }
        uint LineInteriorColor { get; set; }
        /// <summary>
        /// Line takes two points as X1, Y1 and X2, Y2, and each end has its own TxgtLineStyle.
        /// </summary>
        void Line(double X1, double Y1, double X2, double Y2);
    }
    public interface gtPDFLineAnnotationX : IgtPDFLineAnnotationX { }

    public interface IgtPDFCaretAnnotationX : IgtPDFAnnotationX {
        TxgtCaretSymbol CaretSymbol { get; set; }
    }
    public interface gtPDFCaretAnnotationX : IgtPDFCaretAnnotationX { }

    public interface IgtPDFLinkAnnotationX : IgtPDFAnnotationX {
        TxgtLinkHighlightType LinkHighlightType { get; set; }
        void SetJavaScriptAction(gtPDFJavaScriptActionX action);
    }
    public interface gtPDFLinkAnnotationX : IgtPDFLinkAnnotationX { }

    public interface IgtPDFCircleAnnotationX : IgtPDFAnnotationX {
        bool IsCloudy { get; set; }
        int Intensity { get; set; }
        uint CircleInteriorColor { get; set; }
    }
    public interface gtPDFCircleAnnotationX : IgtPDFCircleAnnotationX { }

    public interface IgtPDFPolylineAnnotationX : IgtPDFAnnotationX {
        TxgtLineStyle PolyLineEndingStyle { get; set; }
        string Vertices { get; set; }
    }
    public interface gtPDFPolylineAnnotationX : IgtPDFPolylineAnnotationX { }

    public interface IgtPDFMarkUpAnnotationX : IgtPDFAnnotationX {
        TxgtMarkUpType MarkUpType { get; set; }
        /// <summary>
        /// SetQuad takes four points as eight doubles in X, Y pairs.
        /// </summary>
        void SetQuad(double X1, double Y1, double X2, double Y2, double X3, double Y3, double X4, double Y4);
    }
    public interface gtPDFMarkUpAnnotationX : IgtPDFMarkUpAnnotationX { }

    public interface IgtPDFPolygonAnnotationX : IgtPDFAnnotationX {
        TxgtLineStyle PolygonLineEndingStyle { get; set; }
        string Vertices { get; set; }
        bool IsCloudy { get; set; }
        int Intensity { get; set; }
    }
    public interface gtPDFPolygonAnnotationX : IgtPDFPolygonAnnotationX { }

    /// <summary>
    /// What every form field of the samples has: names, colours, preferences, rectangle and
    /// actions.
    /// </summary>
    public interface IgtPDFFormFieldX {
        string FieldName { get; set; }
        string AltFieldName { get; set; }
        uint BackgroundColor { get; set; }
        uint BorderColor { get; set; }
        /// <summary>
        /// Preferences has no setter, so ReadOnly, Required and NoExport are set on the returned
        /// object, for example Preferences.ReadOnly = true.
        /// </summary>
        gtPDFFormFieldPreferencesX Preferences { get; }
        void SetRect(double Left, double Top, double Right, double Bottom);
        /// <summary>
        /// GetRect returns through out parameters in the same left, top, right, bottom order that
        /// SetRect takes.
        /// </summary>
        void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        /// <summary>
        /// A field can take GoTo, GoToR, Launch, JavaScript or URI actions, each made by the
        /// matching Create member on the document.
        /// </summary>
        void SetGoToAction(IgtPDFGoToActionX Action);
        void SetGoToRAction(gtPDFGoToRActionX Action);
        void SetLaunchAction(gtPDFLaunchActionX Action);
        void SetJavaScriptAction(gtPDFJavaScriptActionX Action);
        void SetURIAction(gtPDFURIActionX Action);
    }
    public interface gtPDFFormFieldX : IgtPDFFormFieldX { }

    public interface gtPDFFormFieldPreferencesX {
        bool ReadOnly { get; set; }
        bool Required { get; set; }
        bool NoExport { get; set; }
    }

    public interface IgtPDFFormTextFieldX : IgtPDFFormFieldX {
        string Value { get; set; }
        string DefaultValue { get; set; }
        stdole.Font Font { get; }
        bool IsPassword { get; set; }
        bool IsDoNotScroll { get; set; }
        bool IsDoNotSpellCheck { get; set; }
        bool IsFileSelect { get; set; }
        bool IsMultiline { get; set; }
        int MaxLength { get; set; }
        TxgtFormFieldActionTriggers TriggerType { get; set; }
    }
    public interface gtPDFFormTextFieldX : IgtPDFFormTextFieldX { }

    public interface IgtPDFFormCheckBoxX : IgtPDFFormFieldX {
        TxgtPDFFormCheckboxSymbol Symbol { get; set; }
        bool Checked { get; set; }
        double SymbolSize { get; set; }
        uint TextColor { get; set; }
    }
    public interface gtPDFFormCheckBoxX : IgtPDFFormCheckBoxX { }

    public interface IgtPDFFormListBoxX : IgtPDFFormFieldX {
        string Value { get; set; }
        string DefaultValue { get; set; }
        stdole.Font Font { get; }
        int AddItem(string Item);
    }
    public interface gtPDFFormListBoxX : IgtPDFFormListBoxX { }

    /// <summary>
    /// A combo box extends the list box interface, so it also has Value, DefaultValue, Font and
    /// AddItem, and adds SelectedItemIndex.
    /// </summary>
    public interface IgtPDFFormComboBoxX : IgtPDFFormListBoxX {
        int SelectedItemIndex { get; set; }
    }
    public interface gtPDFFormComboBoxX : IgtPDFFormComboBoxX { }

    public interface IgtPDFFormRadioButtonX : IgtPDFFormFieldX {
        TxgtPDFFormCheckboxSymbol Symbol { get; set; }
        double SymbolSize { get; set; }
        uint TextColor { get; set; }
        /// <summary>
        /// AddItem gives each radio item its own value, border and background colours and rectangle
        /// in one call, apart from the field-wide SetRect.
        /// </summary>
        int AddItem(string ItemValue, uint BorderColor, uint BackgroundColor, double Left, double Top, double Right, double Bottom);
    }
    public interface gtPDFFormRadioButtonX : IgtPDFFormRadioButtonX { }

    public interface IgtPDFFormRadioItemX : IgtPDFFormFieldX { }
    public interface gtPDFFormRadioItemX : IgtPDFFormRadioItemX { }

    public interface IgtPDFFormPushButtonX : IgtPDFFormFieldX {
        stdole.Font Font { get; }
        string DownCaption { get; set; }
        string NormalCaption { get; set; }
        string RolloverCaption { get; set; }
        TxgtFormSubmitFormat FormSubmitFormat { get; set; }
        string SubmitURL { get; set; }
        TxgtPushButtonAction ActionType { get; set; }
        string JavaScript { get; set; }
    }
    public interface gtPDFFormPushButtonX : IgtPDFFormPushButtonX { }

    /// <summary>
    /// A form field of a loaded document, read and changed through its properties.
    /// </summary>
    public interface gtFormFieldX {
        /// <summary>
        /// gtFormFieldX does not extend IgtPDFFormFieldX, so a field read from a document cannot be
        /// passed to AddTextField or the other Add members.
        /// </summary>
        string FieldName { get; }
        TxgtPDFFormFieldType FieldType { get; }
        /// <summary>
        /// AllowedValues is object, like the result of GetFormFieldAllowedValuesByName, so the
        /// caller casts it.
        /// </summary>
        object AllowedValues { get; }
        string FieldValue { get; set; }
        bool ReadOnly { get; set; }
    }

    public interface gtPDFTextElementX {
        double XCordOrigin { get; }
        double YCordOrigin { get; }
        string Text { get; }
    }

    public interface gtPDFFormElementX {
        /// <summary>
        /// The field's box is a rectangle element, read through the line coordinates it inherits.
        /// </summary>
        gtPDFRectangleElementX FormFieldBox { get; }
        string FieldName { get; }
        gtPDFTextElementX Text { get; }
        TxgtPDFFormFieldType FieldType { get; }
    }

    public interface IgtPDFImageElementX {
        double XCordOrigin { get; }
        double YCordOrigin { get; }
        bool IsJPEGImage { get; }
        bool IsBMPImage { get; }
        void SaveToFile(string FileName);
    }
    public interface gtPDFImageElementX : IgtPDFImageElementX { }

    public interface gtPDFPathElementX {
        /// <summary>
        /// GetTotalPathElements gives the count to loop over, and for each index
        /// GetPathElementTypeAt picks the getter to use: pedLine, pedRectangle and pedCurve match
        /// the three getters below.
        /// </summary>
        bool IsClosePath { get; }
        int GetTotalPathElements();
        TxPDFElementType GetPathElementTypeAt(int index);
        gtPDFLineElementX GetLineElementAt(int index);
        gtPDFCurveElementX GetCurveElementAt(int index);
        gtPDFRectangleElementX GetRectangleElementAt(int index);
    }

    public interface gtPDFLineElementX {
        double XCordOrigin { get; }
        double YCordOrigin { get; }
        double XCordDestination { get; }
        double YCordDestination { get; }
    }

    /// <summary>
    /// A rectangle element adds nothing to a line element, so its extent is read from the same
    /// origin and destination coordinates.
    /// </summary>
    public interface gtPDFRectangleElementX : gtPDFLineElementX { }

    public interface gtPDFCurveElementX {
        double XCordOrigin { get; }
        double YCordOrigin { get; }
        /// <summary>
        /// Points is object, so the caller casts it to the shape it expects.
        /// </summary>
        object Points { get; }
    }
}
