/*
 * Enumerations that the interfaces and wrappers use as parameter and property types. Members that
 * share a value compare equal and cast to the same int, but Enum.ToString and Enum.GetName on such
 * a value return only one of its names, so text built from these values should not count on a
 * particular spelling. The enums without members at the end have only the zero value by default,
 * and any other value has to be made by a cast.
 */
namespace PDFtoolkitX {

    // The component's enumerations. The C# and the Visual Basic samples name some members
    // differently; such a member carries both names, with one value.

    public enum TxgtMeasurementUnit {
        /// <summary>
        /// Picks the unit in which GetPageSize and GetPageCropBox return their numbers;
        /// GetPageMediaBox takes no unit parameter.
        /// </summary>
        muPoint = 0, TxMeasurementPoint = muPoint,
        muInch = 1, TxMeasurementInch = muInch,
        muCentimeter = 2, TxMeasurementCenitmeter = muCentimeter
    }

    public enum TxPDFElementType {
        /// <summary>
        /// GetPDFElementTypeAt returns this type: 0 to 3 go with GetPDFTextElementAt,
        /// GetPDFImageElementAt, GetPDFPathElementAt and GetPDFFormElementAt, while pedLine,
        /// pedRectangle and pedCurve go with the line, rectangle and curve getters of a path
        /// element.
        /// </summary>
        pedText = 0, Text = pedText, et_Text = pedText, etTextElement = pedText,
        pedImage = 1, Image = pedImage, et_Image = pedImage, etImageElement = pedImage,
        pedPath = 2, etPath = pedPath,
        pedForm = 3, Form = pedForm, et_Form = pedForm, etFormElement = pedForm,
        pedLine = 4, Line = pedLine, et_Line = pedLine, etLineElement = pedLine,
        pedRectangle = 5, Rectangle = pedRectangle, et_Rectangle = pedRectangle, etRectangleElement = pedRectangle,
        pedCurve = 6, Curve = pedCurve, et_Curve = pedCurve, etCurveElement = pedCurve
    }

    /// <summary>
    /// Indexes the samples' FieldTypes arrays: Button, Radio, CheckBox, TextField, Choice,
    /// Signature.
    /// </summary>
    public enum TxgtPDFFormFieldType {
        /// <summary>
        /// Adding a new kind as 6 keeps every existing index valid; renumbering these members would
        /// shift the entries of any array indexed by them.
        /// </summary>
        ftButton = 0, ftRadio = 1, ftCheckBox = 2, ftTextField = 3, ftChoice = 4, ftSignature = 5
    }

    public enum TxgtAnnotBorderStyle {
        btAnnotSolidBorder = 0, Solid = btAnnotSolidBorder,
        btAnnotDashed = 1, Dashed = btAnnotDashed,
        btAnnotBeveled = 2,
        Underline = 3
    }

    /// <summary>
    /// Values are the annotation flag bits of the PDF standard.
    /// </summary>
    public enum TxgtAnnotationFlag {
        /// <summary>
        /// The enum has no [Flags] attribute, so a combined value such as 3 can only be made by a
        /// cast and prints as the bare number.
        /// </summary>
        Invisible = 1,
        atHidden = 2
    }

    public enum TxgtCaretSymbol { csNone = 0, None = csNone }

    public enum TxgtCompressionFilter { Flate = 0, cfLZW = 1 }

    public enum TxgtCompressionLevel { clMaximum = 0, Best = clMaximum }

    public enum TxgtCustomInfoSchema { CustomSchema = 0, cisUri = 1 }

    public enum TxgtDocActionTriggers { dlOpenDoc = 0, DocWillClose = 1 }

    public enum TxgtPageActionTriggers {
        plOpenPage = 0, BeforePageOpens = plOpenPage,
        plClosePage = 1, AfterPageCloses = plClosePage
    }

    public enum TxgtFileAttachmentIcon { faPushPin = 0, FiletackIcon = faPushPin }

    public enum TxgtFormFieldActionTriggers { ffOnCursorEnter = 0, OnFieldFormat = 1 }

    public enum TxgtFormSubmitFormat { fsHTML = 0, ftHTML = fsHTML }

    /// <summary>
    /// Values are the quadding (Q) values of the PDF standard.
    /// </summary>
    public enum TxgtFreeTextAlignment { Centered = 1, faRight = 2 }

    public enum TxgtHorizontalPosition { hpLeft = 0, hpCenter = 1, Center = hpCenter }

    public enum TxgtVerticalPosition { vpCenter = 1, Middle = vpCenter, vpBottom = 2, Bottom = vpBottom }

    public enum TxgtImageType { itBMP = 0, Bmp = itBMP, itJPEG = 1, Jpg = itJPEG }

    public enum TxgtLineStyle {
        ltButt = 0, ltCircle = 1, CircleLine = ltCircle, ltDiamond = 2, ltLSlash = 3,
        SquareLine = 4, OpenArrowLine = 5, ClosedArrowLine = 6
    }

    public enum TxgtLinkHighlightType { htNone = 0, Invert = 1 }

    public enum TxgtMarkUpType { btStrikeOut = 0, StrikeOut = btStrikeOut }

    public enum TxgtPDFDestinationType {
        dtXyz = 0, XYZ = dtXyz,
        dtFit = 1,
        dtFitH = 2, FitHorz = dtFitH,
        FitVert = 3,
        dtPage = 4, PageNoFromTop = dtPage
    }

    public enum TxgtPDFEncryptionLevel { elEncrypt128Bit = 0, Strong = elEncrypt128Bit }

    public enum TxgtPDFFormCheckboxSymbol { ccCross = 0, Circle = 1, ccSquare = 2, Square = ccSquare }

    public enum TxgtPDFPageScaling { psShrinkToFit = 0, CustomScale = 1 }

    public enum TxgtPageMode {
        pmUseThumbs = 0, ShowThumbnails = pmUseThumbs,
        pmUseOutlines = 1, ShowBookmarks = pmUseOutlines
    }

    public enum TxgtPushButtonAction { pbSubmitForm = 0, ftjavascript = 1 }

    /// <summary>
    /// Values are the text rendering modes (Tr) of the PDF standard.
    /// </summary>
    public enum TxgtRenderMode { rmFilled = 0, Fill = rmFilled, Stroke = 1, rmFillThenStroke = 2 }

    public enum TxgtTextOutputPrecision { frTrueType = 0, None = 1 }

    public enum TxgtWrtMode { horizontal = 0 }

    // Named by the wrappers' signatures only.
    public enum TxgtFormat { }
    /// <summary>
    /// These types have no members, so their values come only from casts such as
    /// (TxgtRotationAngle)90, and such a value prints as its number.
    /// </summary>
    public enum TxgtASCIIFilter { }
    public enum TxgtPageLayout { }
    public enum TxgtRotationAngle { }
    public enum TxgtTransitionEffect { }
    public enum TxgtPDFStdZoomType { }
    public enum TxgtScrollbarStyle { }
    public enum TxBevelKind { }
    public enum TxBevelCut { }
    public enum TxBorderStyle { }
    public enum TxCursor { }
    public enum TxDragMode { }
}
