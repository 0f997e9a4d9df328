// Stand-in for the PDF component's document control, a Windows COM server that cannot run here.
// It does the PDF work itself: PDFsharp writes and changes documents, PdfPig reads them. Its
// partial files hold the members of each tab of the sample programs.
namespace PDFtoolkitX.Stubs {
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Globalization;
    using System.IO;
    using System.Linq;
    using System.Text.RegularExpressions;
    using AxPDFtoolkitX;
    using PdfSharp.Drawing;
    using PdfSharp.Pdf;
    using PdfSharp.Pdf.IO;

    [System.Runtime.InteropServices.Guid("ede601a4-ffd6-4b99-bdb6-cb6c60b03bfd")]
    public partial class PDFDocument : ComponentStandIn, gtPDFDocumentX {
        /// <summary>
        /// The loaded document; null when none is loaded.
        /// </summary>
        internal PdfDocument Doc;

        /// <summary>
        /// The bytes of the loaded file, for reading with PdfPig.
        /// </summary>
        internal byte[] Source;

        public PDFDocument() {
            FontResolver.Register();
            DocInfo = new Info(this);
        }

        public bool OpenAfterSave { get; set; }
        public TxgtMeasurementUnit MeasurementUnit { get; set; }
        public bool ShowSetupDialog { get; set; }
        public gtPDFInfoX DocInfo { get; set; }
        public bool IsLoaded { get { return Doc != null; } }

        /// <summary>
        /// The licence server stand-in refuses every key.
        /// </summary>
        public bool ActivateLicense(string licenseKey) {
            return false;
        }

        public bool LoadFromFile(string fileName) {
            ResetDocument();
            try {
                Open(File.ReadAllBytes(fileName));
                return true;
            }
            catch (Exception) {
                return false;
            }
        }

        /// <summary>
        /// Goes on with the document these bytes hold. PDFsharp does not change a document once it
        /// is saved, so work that saves goes on from the saved bytes.
        /// </summary>
        internal void Open(byte[] bytes) {
            Doc = PdfReader.Open(new MemoryStream(bytes), PdfDocumentOpenMode.Modify);
            Source = bytes;
        }

        internal static byte[] Bytes(PdfDocument doc) {
            var saved = new MemoryStream();
            doc.Save(saved, false);
            return saved.ToArray();
        }

        public void ResetDocument() {
            Doc = null;
            Source = null;
            ResetDocumentManagement();
            ResetPageManagement();
            ResetFormFields();
        }

        public void SaveToFile(string fileName) {
            SaveFormFields();
            SaveDocumentManagement();
            var saved = new MemoryStream();
            Doc.Save(saved, false);
            SavedDocumentManagement(saved);
            byte[] bytes = saved.ToArray();
            File.WriteAllBytes(fileName, bytes);
            try {
                Open(bytes);
            }
            catch (PdfReaderException) {
            }
            if (OpenAfterSave)
                // Stand-in for the desktop's PDF reader.
                Console.WriteLine("PDF reader: " + fileName);
        }

        partial void ResetDocumentManagement();
        partial void ResetPageManagement();
        partial void ResetFormFields();
        partial void SaveDocumentManagement();
        partial void SavedDocumentManagement(MemoryStream saved);
        partial void SaveFormFields();

        public int GetPageCount() {
            return Doc.PageCount;
        }

        /// <summary>
        /// Writes the text on every page at (xPos, yPos), measured from the top left corner in the
        /// MeasurementUnit. The text may be wrapped in &lt;Font Face= Size= Color=&gt;...&lt;/Font&gt;
        /// and may hold &lt;%variables%&gt;.
        /// </summary>
        public void TextOut(string hTMLStr, double xPos, double yPos) {
            TextOutOnPage(hTMLStr, "1-" + Doc.PageCount, xPos, yPos);
        }

        public void TextOutOnPage(string hTMLStr, string pageRange, double xPos, double yPos) {
            Match markup = Regex.Match(hTMLStr, @"<\s*Font\b([^>]*)>(.*?)<\s*/\s*Font\s*>", RegexOptions.IgnoreCase | RegexOptions.Singleline);
            string text = markup.Success ? markup.Groups[2].Value.Trim() : hTMLStr;
            var attributes = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
            foreach (Match a in Regex.Matches(markup.Groups[1].Value, @"(\w+)\s*=\s*(?:""([^""]*)""|(\S+))"))
                attributes[a.Groups[1].Value] = a.Groups[2].Success ? a.Groups[2].Value : a.Groups[3].Value;
            string face, size, color;
            var font = new XFont(attributes.TryGetValue("Face", out face) ? face : "Arial",
                attributes.TryGetValue("Size", out size) ? double.Parse(size, CultureInfo.InvariantCulture) : 12);
            var brush = new XSolidBrush(attributes.TryGetValue("Color", out color) ? XColor.FromArgb(ColorTranslator.FromHtml(color).ToArgb()) : XColors.Black);
            foreach (int page in Pages(pageRange))
                using (XGraphics gfx = XGraphics.FromPdfPage(Doc.Pages[page - 1], XGraphicsPdfPageOptions.Append))
                    gfx.DrawString(Expand(text, page), font, brush, Pt(xPos), Pt(yPos), XStringFormats.TopLeft);
        }

        /// <summary>
        /// Fills in the &lt;%variables%&gt; of a text for a page: PageNo, totPage and Longdate are
        /// the component's own; the program answers any other through OnCalcVariables.
        /// </summary>
        internal string Expand(string text, int page) {
            return Regex.Replace(text, @"<%(\w+)%>", m => {
                string name = m.Groups[1].Value;
                switch (name.ToLowerInvariant()) {
                    case "pageno": return page.ToString();
                    case "totpage": return Doc.PageCount.ToString();
                    case "longdate": return DateTime.Now.ToLongDateString();
                }
                var e = new IgtPDFDocumentXEvents_OnCalcVariablesEvent(name, page, "");
                foreach (IgtPDFDocumentXEvents sink in Sinks.OfType<IgtPDFDocumentXEvents>().ToList())
                    sink.OnCalcVariables(this, e);
                return e.value;
            });
        }

        /// <summary>
        /// A length in the MeasurementUnit, in points.
        /// </summary>
        internal double Pt(double value) {
            switch (MeasurementUnit) {
                case TxgtMeasurementUnit.muInch: return value * 72;
                case TxgtMeasurementUnit.muCentimeter: return value * 72 / 2.54;
                default: return value;
            }
        }

        /// <summary>
        /// A rectangle given from the page's top left corner in the MeasurementUnit, in the page's
        /// PDF coordinates.
        /// </summary>
        internal PdfRectangle Rect(PdfPage page, double left, double top, double right, double bottom) {
            double height = page.MediaBox.Y2;
            return new PdfRectangle(new XPoint(Math.Min(Pt(left), Pt(right)), height - Math.Max(Pt(top), Pt(bottom))),
                new XPoint(Math.Max(Pt(left), Pt(right)), height - Math.Min(Pt(top), Pt(bottom))));
        }

        /// <summary>
        /// The page numbers of a range such as "1", "1,2,3" or "1-5".
        /// </summary>
        internal IEnumerable<int> Pages(string pageRange) {
            foreach (string part in pageRange.Split(',')) {
                string[] ends = part.Split('-');
                int first = int.Parse(ends[0].Trim());
                int last = ends.Length > 1 ? int.Parse(ends[1].Trim()) : first;
                for (int page = first; page <= last; page++)
                    yield return page;
            }
        }

        /// <summary>
        /// An OLE colour (0x00BBGGRR) as a PDF colour array.
        /// </summary>
        internal static PdfArray ColorArray(PdfDocument doc, uint oleColor) {
            Color c = ColorTranslator.FromOle((int)oleColor);
            return new PdfArray(doc, new PdfReal(c.R / 255.0), new PdfReal(c.G / 255.0), new PdfReal(c.B / 255.0));
        }

        /// <summary>
        /// An OLE colour as the "r g b" operands of a PDF colour operator.
        /// </summary>
        internal static string ColorOperands(uint oleColor) {
            Color c = ColorTranslator.FromOle((int)oleColor);
            return string.Format(CultureInfo.InvariantCulture, "{0:0.###} {1:0.###} {2:0.###}", c.R / 255.0, c.G / 255.0, c.B / 255.0);
        }

        /// <summary>
        /// Adds an annotation dictionary to the page's annotations.
        /// </summary>
        internal void AddAnnotation(PdfPage page, PdfDictionary annotation) {
            PdfArray annotations = page.Elements.GetArray("/Annots");
            if (annotations == null) {
                annotations = new PdfArray(Doc);
                page.Elements["/Annots"] = annotations;
            }
            annotations.Elements.Add(annotation.Reference);
        }

        /// <summary>
        /// A destination on a page; left and top are from the top left corner in the
        /// MeasurementUnit and zoom is in percent.
        /// </summary>
        internal PdfArray Destination(int page, TxgtPDFDestinationType type, double left, double top, double zoom) {
            PdfPage target = Doc.Pages[page - 1];
            double height = target.MediaBox.Y2;
            var dest = new PdfArray(Doc, target.Reference);
            switch (type) {
                case TxgtPDFDestinationType.dtXyz:
                    dest.Elements.Add(new PdfName("/XYZ"));
                    dest.Elements.Add(new PdfReal(Pt(left)));
                    dest.Elements.Add(new PdfReal(height - Pt(top)));
                    dest.Elements.Add(new PdfReal(zoom / 100));
                    break;
                case TxgtPDFDestinationType.dtFitH:
                    dest.Elements.Add(new PdfName("/FitH"));
                    dest.Elements.Add(new PdfReal(height - Pt(top)));
                    break;
                case TxgtPDFDestinationType.FitVert:
                    dest.Elements.Add(new PdfName("/FitV"));
                    dest.Elements.Add(new PdfReal(Pt(left)));
                    break;
                case TxgtPDFDestinationType.dtPage:
                    dest.Elements.Add(new PdfName("/XYZ"));
                    dest.Elements.Add(new PdfReal(0));
                    dest.Elements.Add(new PdfReal(height));
                    dest.Elements.Add(new PdfReal(0));
                    break;
                default:
                    dest.Elements.Add(new PdfName("/Fit"));
                    break;
            }
            return dest;
        }

        public IgtPDFGoToActionX CreatePDFGoToAction() {
            return new GoToAction();
        }

        public gtPDFJavaScriptActionX CreatePDFJavaScriptAction() {
            return new JavaScriptAction();
        }

        public gtPDFURIActionX CreatePDFURIAction() {
            return new URIAction();
        }

        /// <summary>
        /// An action object; ToPdf makes the action dictionary as the object stands when it is
        /// added to the document.
        /// </summary>
        internal abstract class Action {
            internal abstract PdfDictionary ToPdf(PDFDocument owner);

            internal static PdfDictionary Dictionary(PDFDocument owner, string type) {
                var action = new PdfDictionary(owner.Doc);
                action.Elements["/Type"] = new PdfName("/Action");
                action.Elements["/S"] = new PdfName(type);
                return action;
            }
        }

        internal class GoToAction : Action, gtPDFGoToActionX {
            public TxgtPDFDestinationType DestinationType { get; set; }
            public int PageNo { get; set; }

            internal override PdfDictionary ToPdf(PDFDocument owner) {
                PdfDictionary action = Dictionary(owner, "/GoTo");
                action.Elements["/D"] = owner.Destination(PageNo, DestinationType, 0, 0, 0);
                return action;
            }
        }

        internal class JavaScriptAction : Action, gtPDFJavaScriptActionX {
            public string JavaScript { get; set; }

            internal override PdfDictionary ToPdf(PDFDocument owner) {
                PdfDictionary action = Dictionary(owner, "/JavaScript");
                action.Elements["/JS"] = new PdfString(JavaScript);
                return action;
            }
        }

        internal class URIAction : Action, gtPDFURIActionX {
            public string URI { get; set; }

            internal override PdfDictionary ToPdf(PDFDocument owner) {
                PdfDictionary action = Dictionary(owner, "/URI");
                action.Elements["/URI"] = new PdfString(URI);
                return action;
            }
        }

        /// <summary>
        /// The loaded document's information entries.
        /// </summary>
        private class Info : gtPDFInfoX {
            private readonly PDFDocument owner;

            internal Info(PDFDocument owner) {
                this.owner = owner;
            }

            public string Author {
                get { return owner.Doc.Info.Author; }
                set { owner.Doc.Info.Author = value; }
            }

            public string Title {
                get { return owner.Doc.Info.Title; }
                set { owner.Doc.Info.Title = value; }
            }

            public string Subject {
                get { return owner.Doc.Info.Subject; }
                set { owner.Doc.Info.Subject = value; }
            }
        }
    }
}
