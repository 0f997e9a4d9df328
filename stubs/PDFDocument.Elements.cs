// The View/Print tab's members: links, formatted text and the element list of a page. Positions
// are measured from the page's top left corner in the MeasurementUnit: a text's origin is the
// start of its baseline, an image's or a box's origin is its top left corner and its destination
// the bottom right one, a line or a curve starts at its origin.
namespace PDFtoolkitX.Stubs {
    using System;
    using System.Collections.Generic;
    using System.Globalization;
    using System.Linq;
    using System.Text.RegularExpressions;
    using PdfSharp.Drawing;
    using UglyToad.PdfPig.AcroForms.Fields;
    using UglyToad.PdfPig.Content;
    using UglyToad.PdfPig.Core;
    using UglyToad.PdfPig.Tokens;
    using PigDocument = UglyToad.PdfPig.PdfDocument;

    public partial class PDFDocument {
        // The element list last read, of page elementsPage of the loaded file elementsSource.
        private byte[] elementsSource;
        private int elementsPage;
        private List<object> elements;

        public int GetTotalPDFElementsInPage(int pageNo) {
            return Elements(pageNo).Count;
        }

        public gtPDFPathElementX GetPDFPathElementAt(int index, int pageNo) {
            return (gtPDFPathElementX)Elements(pageNo)[index];
        }

        public gtPDFFormElementX GetPDFFormElementAt(int index, int pageNo) {
            return (gtPDFFormElementX)Elements(pageNo)[index];
        }

        public gtPDFImageElementX GetPDFImageElementAt(int index, int pageNo) {
            return (gtPDFImageElementX)Elements(pageNo)[index];
        }

        public gtPDFTextElementX GetPDFTextElementAt(int index, int pageNo) {
            return (gtPDFTextElementX)Elements(pageNo)[index];
        }

        public TxPDFElementType GetPDFElementTypeAt(int index, int pageNo) {
            object element = Elements(pageNo)[index];
            if (element is TextElement)
                return TxPDFElementType.pedText;
            if (element is ImageElement)
                return TxPDFElementType.pedImage;
            if (element is PathElement)
                return TxPDFElementType.pedPath;
            return TxPDFElementType.pedForm;
        }

        /// <summary>
        /// The text lines of a page, each with its font, size and position and a line break.
        /// </summary>
        public object ExtractTextFormatted(int pageNo) {
            using (PigDocument pdf = PigDocument.Open(Source)) {
                Page page = pdf.GetPage(pageNo);
                return LetterLines(page).Select(line => string.Format(CultureInfo.InvariantCulture,
                    "[Font: {0}, Size: {1}, X: {2}, Y: {3}] {4}" + Environment.NewLine,
                    line[0].FontName.Substring(line[0].FontName.IndexOf('+') + 1), line[0].PointSize,
                    UnitOf(line[0].StartBaseLine.X), UnitOf(page.Height - line[0].StartBaseLine.Y),
                    string.Concat(line.Select(l => l.Value)))).ToArray();
            }
        }

        /// <summary>
        /// Makes each web address in the text a link to that address.
        /// </summary>
        public void ActivateLinks() {
            using (PigDocument pdf = PigDocument.Open(Source)) {
                foreach (Page page in pdf.GetPages())
                    foreach (List<Letter> line in LetterLines(page)) {
                        var owners = new List<Letter>();
                        foreach (Letter letter in line)
                            owners.AddRange(letter.Value.Select(c => letter));
                        string text = string.Concat(line.Select(l => l.Value));
                        foreach (Match m in Regex.Matches(text, @"https?://\S*[\w/]")) {
                            List<PdfRectangle> boxes = owners.Skip(m.Index).Take(m.Length).Select(l => l.GlyphRectangle).ToList();
                            Doc.Pages[page.Number - 1].AddWebLink(new PdfSharp.Pdf.PdfRectangle(
                                new XPoint(boxes.Min(b => b.Left), boxes.Min(b => b.Bottom)),
                                new XPoint(boxes.Max(b => b.Right), boxes.Max(b => b.Top))), m.Value);
                        }
                    }
            }
        }

        /// <summary>
        /// A length in points, in the MeasurementUnit.
        /// </summary>
        private double UnitOf(double points) {
            return Math.Round(points / Pt(1), 2);
        }

        /// <summary>
        /// The letters of a page in runs that share a baseline.
        /// </summary>
        private static List<List<Letter>> LetterLines(Page page) {
            var lines = new List<List<Letter>>();
            foreach (Letter letter in page.Letters) {
                if (lines.Count == 0 || Math.Abs(lines[lines.Count - 1][0].StartBaseLine.Y - letter.StartBaseLine.Y) > 0.5)
                    lines.Add(new List<Letter>());
                lines[lines.Count - 1].Add(letter);
            }
            return lines;
        }

        /// <summary>
        /// The elements of a page of the loaded file: its text lines, images, paths and form
        /// fields, in that order.
        /// </summary>
        private List<object> Elements(int pageNo) {
            if (elementsSource == Source && elementsPage == pageNo)
                return elements;
            elements = new List<object>();
            using (PigDocument pdf = PigDocument.Open(Source)) {
                Page page = pdf.GetPage(pageNo);
                double height = page.Height;
                foreach (List<Letter> line in LetterLines(page))
                    elements.Add(new TextElement(UnitOf(line[0].StartBaseLine.X), UnitOf(height - line[0].StartBaseLine.Y),
                        string.Concat(line.Select(l => l.Value))));
                foreach (IPdfImage image in page.GetImages()) {
                    IToken filter;
                    image.ImageDictionary.TryGet(NameToken.Filter, out filter);
                    elements.Add(new ImageElement(UnitOf(image.Bounds.Left), UnitOf(height - image.Bounds.Top),
                        filter != null && filter.ToString().Contains("DCTDecode")));
                }
                foreach (var path in page.ExperimentalAccess.Paths.Where(p => !p.IsClipping)) {
                    var element = new PathElement { IsClosePath = path.Any(s => s.IsClosed()) };
                    foreach (PdfSubpath subpath in path) {
                        if (subpath.IsDrawnAsRectangle) {
                            PdfRectangle r = subpath.GetDrawnRectangle().Value;
                            element.Parts.Add(new RectangleElement(UnitOf(r.Left), UnitOf(height - r.Top), UnitOf(r.Right), UnitOf(height - r.Bottom)));
                            continue;
                        }
                        foreach (PdfSubpath.IPathCommand command in subpath.Commands) {
                            var line = command as PdfSubpath.Line;
                            var curve = command as PdfSubpath.CubicBezierCurve;
                            if (line != null)
                                element.Parts.Add(new LineElement(UnitOf(line.From.X), UnitOf(height - line.From.Y), UnitOf(line.To.X), UnitOf(height - line.To.Y)));
                            if (curve != null)
                                element.Parts.Add(new CurveElement(UnitOf(curve.StartPoint.X), UnitOf(height - curve.StartPoint.Y),
                                    new[] { curve.StartPoint, curve.FirstControlPoint, curve.SecondControlPoint, curve.EndPoint }
                                        .SelectMany(p => new[] { (int)Math.Round(UnitOf(p.X)), (int)Math.Round(UnitOf(height - p.Y)) }).ToArray()));
                        }
                    }
                    elements.Add(element);
                }
                UglyToad.PdfPig.AcroForms.AcroForm form;
                if (pdf.TryGetForm(out form))
                    foreach (AcroFieldBase field in form.GetFieldsForPage(pageNo)) {
                        // A radio group's box is the one around its buttons.
                        List<PdfRectangle> boxes = field.Bounds.HasValue ? new List<PdfRectangle> { field.Bounds.Value }
                            : ((AcroNonTerminalField)field).Children.Select(c => c.Bounds.Value).ToList();
                        var box = new RectangleElement(UnitOf(boxes.Min(b => b.Left)), UnitOf(height - boxes.Max(b => b.Top)),
                            UnitOf(boxes.Max(b => b.Right)), UnitOf(height - boxes.Min(b => b.Bottom)));
                        IToken value;
                        field.Dictionary.TryGet(NameToken.V, out value);
                        string text = value is StringToken ? ((StringToken)value).Data : value is NameToken ? ((NameToken)value).Data : "";
                        elements.Add(new FormElement(box, field.Information.PartialName,
                            new TextElement(box.XCordOrigin, box.YCordOrigin, text), FieldType(field.FieldType)));
                    }
            }
            elementsSource = Source;
            elementsPage = pageNo;
            return elements;
        }

        private static TxgtPDFFormFieldType FieldType(AcroFieldType type) {
            switch (type) {
                case AcroFieldType.RadioButtons:
                case AcroFieldType.RadioButton: return TxgtPDFFormFieldType.ftRadio;
                case AcroFieldType.Checkbox:
                case AcroFieldType.Checkboxes: return TxgtPDFFormFieldType.ftCheckBox;
                case AcroFieldType.Text: return TxgtPDFFormFieldType.ftTextField;
                case AcroFieldType.ComboBox:
                case AcroFieldType.ListBox: return TxgtPDFFormFieldType.ftChoice;
                case AcroFieldType.Signature: return TxgtPDFFormFieldType.ftSignature;
                default: return TxgtPDFFormFieldType.ftButton;
            }
        }

        internal class TextElement : gtPDFTextElementX {
            internal TextElement(double x, double y, string text) {
                XCordOrigin = x;
                YCordOrigin = y;
                Text = text;
            }

            public double XCordOrigin { get; private set; }
            public double YCordOrigin { get; private set; }
            public string Text { get; private set; }
        }

        internal class ImageElement : gtPDFImageElementX {
            internal ImageElement(double x, double y, bool jpeg) {
                XCordOrigin = x;
                YCordOrigin = y;
                IsJPEGImage = jpeg;
            }

            public double XCordOrigin { get; private set; }
            public double YCordOrigin { get; private set; }
            public bool IsJPEGImage { get; private set; }
            public bool IsBMPImage { get { return !IsJPEGImage; } }
            /// <summary>
            /// This stub throws NotSupportedException instead of writing the image to the named
            /// file.
            /// </summary>
            public void SaveToFile(string FileName) { throw new NotSupportedException(); }
        }

        internal class FormElement : gtPDFFormElementX {
            internal FormElement(gtPDFRectangleElementX box, string name, gtPDFTextElementX text, TxgtPDFFormFieldType type) {
                FormFieldBox = box;
                FieldName = name;
                Text = text;
                FieldType = type;
            }

            public gtPDFRectangleElementX FormFieldBox { get; private set; }
            public string FieldName { get; private set; }
            public gtPDFTextElementX Text { get; private set; }
            public TxgtPDFFormFieldType FieldType { get; private set; }
        }

        /// <summary>
        /// A path: its lines, curves and rectangles.
        /// </summary>
        internal class PathElement : gtPDFPathElementX {
            internal readonly List<object> Parts = new List<object>();

            public bool IsClosePath { get; internal set; }

            public int GetTotalPathElements() {
                return Parts.Count;
            }

            public TxPDFElementType GetPathElementTypeAt(int index) {
                if (Parts[index] is RectangleElement)
                    return TxPDFElementType.pedRectangle;
                if (Parts[index] is LineElement)
                    return TxPDFElementType.pedLine;
                return TxPDFElementType.pedCurve;
            }

            public gtPDFLineElementX GetLineElementAt(int index) {
                return (gtPDFLineElementX)Parts[index];
            }

            public gtPDFCurveElementX GetCurveElementAt(int index) {
                return (gtPDFCurveElementX)Parts[index];
            }

            public gtPDFRectangleElementX GetRectangleElementAt(int index) {
                return (gtPDFRectangleElementX)Parts[index];
            }
        }

        internal class LineElement : gtPDFLineElementX {
            internal LineElement(double x, double y, double toX, double toY) {
                XCordOrigin = x;
                YCordOrigin = y;
                XCordDestination = toX;
                YCordDestination = toY;
            }

            public double XCordOrigin { get; private set; }
            public double YCordOrigin { get; private set; }
            public double XCordDestination { get; private set; }
            public double YCordDestination { get; private set; }
        }

        internal class RectangleElement : LineElement, gtPDFRectangleElementX {
            internal RectangleElement(double left, double top, double right, double bottom) : base(left, top, right, bottom) { }
        }

        /// <summary>
        /// A Bezier curve; Points holds x, y of its start, two control points and end.
        /// </summary>
        internal class CurveElement : gtPDFCurveElementX {
            internal CurveElement(double x, double y, int[] points) {
                XCordOrigin = x;
                YCordOrigin = y;
                Points = points;
            }

            public double XCordOrigin { get; private set; }
            public double YCordOrigin { get; private set; }
            public object Points { get; private set; }
        }
    }
}
