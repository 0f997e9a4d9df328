/*
 * Each Create method returns a new annotation object of one kind for the caller to fill, and each
 * Insert method writes it onto a 1-based page of the PDFsharp document. Insert builds an empty
 * annotation dictionary and has the object's Write fill it, so changes made after insertion do not
 * reach the page. The base Write puts in the entries that every kind shares, and each override
 * calls it first and then adds its own entries. Vertex and ink lists are comma-separated numbers
 * read with the invariant culture. Points turns each y into the page's bottom-up coordinates by
 * subtracting it from the MediaBox top. Enum values index the static name tables, so a value past
 * a table's end throws.
 */
namespace PDFtoolkitX.Stubs {
    using System;
    using System.Globalization;
    using System.Linq;
    using PdfSharp.Pdf;
    using PdfSharp.Pdf.Annotations;

    public partial class PDFDocument {
        public void InsertTextAnnotation(gtPDFTextAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertStampAnnotation(gtPDFStampAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertSquareAnnotation(gtPDFSquareAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertPolylineAnnotation(gtPDFPolylineAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertPolygonAnnotation(gtPDFPolygonAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertMarkUpAnnotation(gtPDFMarkUpAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertLinkAnnotation(gtPDFLinkAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertLineAnnotation(gtPDFLineAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertInkAnnotation(gtPDFInkAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertFreeTextAnnotation(gtPDFFreeTextAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertCircleAnnotation(gtPDFCircleAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public void InsertCaretAnnotation(gtPDFCaretAnnotationX annot, int page) { Insert((Annotation)annot, page); }
        public gtPDFTextAnnotationX CreateTextAnnotation() { return new TextAnnotation(); }
        public gtPDFStampAnnotationX CreateStampAnnotation() { return new StampAnnotation(); }
        public gtPDFSquareAnnotationX CreateSquareAnnotation() { return new SquareAnnotation(); }
        public gtPDFPolylineAnnotationX CreatePolylineAnnotation() { return new PolylineAnnotation(); }
        public gtPDFPolygonAnnotationX CreatePolygonAnnotation() { return new PolygonAnnotation(); }
        public gtPDFMarkUpAnnotationX CreateMarkUpAnnotation() { return new MarkUpAnnotation(); }
        public gtPDFLinkAnnotationX CreateLinkAnnotation() { return new LinkAnnotation(this); }
        public gtPDFLineAnnotationX CreateLineAnnotation() { return new LineAnnotation(); }
        public gtPDFInkAnnotationX CreateInkAnnotation() { return new InkAnnotation(); }
        public gtPDFFreeTextAnnotationX CreateFreeTextAnnotation() { return new FreeTextAnnotation(); }
        public gtPDFCircleAnnotationX CreateCircleAnnotation() { return new CircleAnnotation(); }
        public gtPDFCaretAnnotationX CreateCaretAnnotation() { return new CaretAnnotation(); }

        /// <summary>
        /// Adds the annotation to the page (1-based) as it stands now; its coordinates are read in
        /// the current MeasurementUnit.
        /// </summary>
        private void Insert(Annotation annot, int page) {
            PdfPage target = Doc.Pages[page - 1];
            var dict = new PageAnnotation(Doc);
            annot.Write(this, target, dict.Elements);
            target.Annotations.Add(dict);
        }

        private class PageAnnotation : PdfAnnotation {
            internal PageAnnotation(PdfDocument doc) : base(doc) { }
        }

        /// <summary>
        /// x,y pairs given from the page's top left corner in the MeasurementUnit, in the page's
        /// PDF coordinates.
        /// </summary>
        internal PdfArray Points(PdfPage page, double[] xy) {
            var points = new PdfArray(Doc);
            for (int i = 0; i < xy.Length; i++)
                points.Elements.Add(new PdfReal(i % 2 == 0 ? Pt(xy[i]) : page.MediaBox.Y2 - Pt(xy[i])));
            return points;
        }

        /// <summary>
        /// The numbers of a list such as "1,8.5,1.5,9".
        /// </summary>
        private static double[] Numbers(string list) {
            return list.Split(',').Select(n => double.Parse(n.Trim(), CultureInfo.InvariantCulture)).ToArray();
        }

        // PDF names by TxgtLineStyle, TxgtAnnotBorderStyle and TxgtLinkHighlightType value.
        private static readonly string[] LineEndings = { "/Butt", "/Circle", "/Diamond", "/Slash", "/Square", "/OpenArrow", "/ClosedArrow" };
        private static readonly string[] BorderStyles = { "/S", "/D", "/B", "/U" };
        private static readonly string[] Highlights = { "/N", "/I" };

        /// <summary>
        /// What every annotation has; Write puts it and the kind's own entries in the annotation
        /// dictionary.
        /// </summary>
        internal abstract class Annotation : IgtPDFAnnotationX {
            private readonly string subtype;
            protected double[] Bounds;

            protected Annotation(string subtype) {
                this.subtype = subtype;
            }

            public string AnnotTitle { get; set; }
            public string Name { get; set; }
            public string Contents { get; set; }
            public uint BackgroundColor { get; set; }
            public TxgtAnnotBorderStyle BorderStyle { get; set; }
            public double BorderWidth { get; set; }

            public void SetBounds(double Left, double Top, double Right, double Bottom) {
                Bounds = new[] { Left, Top, Right, Bottom };
            }

            internal virtual void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                e["/Type"] = new PdfName("/Annot");
                e["/Subtype"] = new PdfName(subtype);
                e["/Rect"] = owner.Rect(page, Bounds[0], Bounds[1], Bounds[2], Bounds[3]);
                e["/T"] = new PdfString(AnnotTitle);
                e["/NM"] = new PdfString(Name);
                e["/Contents"] = new PdfString(Contents);
                e["/C"] = ColorArray(owner.Doc, BackgroundColor);
                var border = new PdfDictionary(owner.Doc);
                border.Elements["/Type"] = new PdfName("/Border");
                border.Elements["/W"] = new PdfReal(BorderWidth);
                border.Elements["/S"] = new PdfName(BorderStyles[(int)BorderStyle]);
                e["/BS"] = border;
            }

            /// <summary>
            /// A border effect: cloudy (/C) or none (/S), with the cloud's intensity.
            /// </summary>
            protected static PdfDictionary BorderEffect(PDFDocument owner, bool cloudy, int intensity) {
                var effect = new PdfDictionary(owner.Doc);
                effect.Elements["/S"] = new PdfName(cloudy ? "/C" : "/S");
                effect.Elements["/I"] = new PdfInteger(intensity);
                return effect;
            }
        }

        internal class TextAnnotation : Annotation, gtPDFTextAnnotationX {
            public TextAnnotation() : base("/Text") { }
            public bool Open { get; set; }
            public double BorderHorizontalCornerRadius { get; set; }
            public double BorderVerticalCornerRadius { get; set; }
            public TxgtAnnotationFlag AnnotationFlag { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/Open"] = new PdfBoolean(Open);
                e["/Border"] = new PdfArray(owner.Doc, new PdfReal(BorderHorizontalCornerRadius), new PdfReal(BorderVerticalCornerRadius), new PdfReal(BorderWidth));
                e["/F"] = new PdfInteger((int)AnnotationFlag);
            }
        }

        internal class StampAnnotation : Annotation, gtPDFStampAnnotationX {
            public StampAnnotation() : base("/Stamp") { }
        }

        /// <summary>
        /// The square's Intensity is that of a cloudy border.
        /// </summary>
        internal class SquareAnnotation : Annotation, gtPDFSquareAnnotationX {
            public SquareAnnotation() : base("/Square") { }
            public uint SquareInteriorColor { get; set; }
            public int Intensity { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/IC"] = ColorArray(owner.Doc, SquareInteriorColor);
                e["/BE"] = BorderEffect(owner, true, Intensity);
            }
        }

        /// <summary>
        /// The font and text colour go in the default appearance string with the border colour
        /// as its stroke colour.
        /// </summary>
        internal class FreeTextAnnotation : Annotation, gtPDFFreeTextAnnotationX {
            public FreeTextAnnotation() : base("/FreeText") { }
            public stdole.Font FreeTextFont { get; } = new FontDisp();
            public uint BorderColor { get; set; }
            public uint TextColor { get; set; }
            public TxgtFreeTextAlignment FreeTextAlignment { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/DA"] = new PdfString(string.Format(CultureInfo.InvariantCulture, "/{0} {1} Tf {2} rg {3} RG",
                    FreeTextFont.Name.Replace(" ", "#20"), FreeTextFont.Size, ColorOperands(TextColor), ColorOperands(BorderColor)));
                e["/Q"] = new PdfInteger((int)FreeTextAlignment);
            }
        }

        /// <summary>
        /// One stroke through the x,y pairs of InkList.
        /// </summary>
        internal class InkAnnotation : Annotation, gtPDFInkAnnotationX {
            public InkAnnotation() : base("/Ink") { }
            public string InkList { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/InkList"] = new PdfArray(owner.Doc, owner.Points(page, Numbers(InkList)));
            }
        }

        internal class LineAnnotation : Annotation, gtPDFLineAnnotationX {
            private double[] ends;

            public LineAnnotation() : base("/Line") { }
            public TxgtLineStyle LineBeginingStyle { get; set; }
            public TxgtLineStyle LineEndingStyle { get; set; }
            public uint LineInteriorColor { get; set; }

            public void Line(double X1, double Y1, double X2, double Y2) {
                ends = new[] { X1, Y1, X2, Y2 };
            }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/L"] = owner.Points(page, ends);
                e["/LE"] = new PdfArray(owner.Doc, new PdfName(LineEndings[(int)LineBeginingStyle]), new PdfName(LineEndings[(int)LineEndingStyle]));
                e["/IC"] = ColorArray(owner.Doc, LineInteriorColor);
            }
        }

        internal class CaretAnnotation : Annotation, gtPDFCaretAnnotationX {
            public CaretAnnotation() : base("/Caret") { }
            public TxgtCaretSymbol CaretSymbol { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/Sy"] = new PdfName(new[] { "/None" }[(int)CaretSymbol]);
            }
        }

        internal class LinkAnnotation : Annotation, gtPDFLinkAnnotationX {
            private readonly PDFDocument owner;
            private PdfDictionary action;

            public LinkAnnotation(PDFDocument owner) : base("/Link") {
                this.owner = owner;
            }

            public TxgtLinkHighlightType LinkHighlightType { get; set; }

            public void SetJavaScriptAction(gtPDFJavaScriptActionX action) {
                this.action = ((Action)action).ToPdf(owner);
            }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/H"] = new PdfName(Highlights[(int)LinkHighlightType]);
                e["/A"] = action;
            }
        }

        internal class CircleAnnotation : Annotation, gtPDFCircleAnnotationX {
            public CircleAnnotation() : base("/Circle") { }
            public bool IsCloudy { get; set; }
            public int Intensity { get; set; }
            public uint CircleInteriorColor { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/IC"] = ColorArray(owner.Doc, CircleInteriorColor);
                e["/BE"] = BorderEffect(owner, IsCloudy, Intensity);
            }
        }

        /// <summary>
        /// Without bounds of its own, the polyline's rectangle is that of its vertices.
        /// </summary>
        internal class PolylineAnnotation : Annotation, gtPDFPolylineAnnotationX {
            public PolylineAnnotation() : base("/PolyLine") { }
            public TxgtLineStyle PolyLineEndingStyle { get; set; }
            public string Vertices { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                double[] v = Numbers(Vertices);
                if (Bounds == null) {
                    double[] x = v.Where((n, i) => i % 2 == 0).ToArray(), y = v.Where((n, i) => i % 2 == 1).ToArray();
                    SetBounds(x.Min(), y.Min(), x.Max(), y.Max());
                }
                base.Write(owner, page, e);
                e["/Vertices"] = owner.Points(page, v);
                e["/LE"] = new PdfArray(owner.Doc, new PdfName("/None"), new PdfName(LineEndings[(int)PolyLineEndingStyle]));
            }
        }

        internal class MarkUpAnnotation : Annotation, gtPDFMarkUpAnnotationX {
            private double[] quad;

            public MarkUpAnnotation() : base("/StrikeOut") { }
            public TxgtMarkUpType MarkUpType { get; set; }

            public void SetQuad(double X1, double Y1, double X2, double Y2, double X3, double Y3, double X4, double Y4) {
                quad = new[] { X1, Y1, X2, Y2, X3, Y3, X4, Y4 };
            }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/QuadPoints"] = owner.Points(page, quad);
            }
        }

        internal class PolygonAnnotation : Annotation, gtPDFPolygonAnnotationX {
            public PolygonAnnotation() : base("/Polygon") { }
            public TxgtLineStyle PolygonLineEndingStyle { get; set; }
            public string Vertices { get; set; }
            public bool IsCloudy { get; set; }
            public int Intensity { get; set; }

            internal override void Write(PDFDocument owner, PdfPage page, PdfDictionary.DictionaryElements e) {
                base.Write(owner, page, e);
                e["/Vertices"] = owner.Points(page, Numbers(Vertices));
                e["/LE"] = new PdfArray(owner.Doc, new PdfName("/None"), new PdfName(LineEndings[(int)PolygonLineEndingStyle]));
                e["/BE"] = BorderEffect(owner, IsCloudy, Intensity);
            }
        }
    }
}
