namespace PDFtoolkitX.Stubs {
    using System;
    using System.Collections.Generic;
    using System.IO;
    using PdfSharp.Drawing;
    using PdfSharp.Pdf;
    using PdfSharp.Pdf.IO;
    using UglyToad.PdfPig.DocumentLayoutAnalysis.TextExtractor;

    public partial class PDFDocument {
        /// <summary>
        /// Sets the crop box of the pages to a rectangle given from the top left corner in the
        /// MeasurementUnit.
        /// </summary>
        public void SetPageCropBox(string pageRange, double left, double top, double right, double bottom) {
            foreach (int page in Pages(pageRange))
                Doc.Pages[page - 1].CropBox = Rect(Doc.Pages[page - 1], left, top, right, bottom);
        }

        public void AddPageLevelJavaScriptAction(gtPDFJavaScriptActionX action, TxgtPageActionTriggers triggerType, int pageNo) {
            AddPageAction((Action)action, triggerType, pageNo);
        }

        public void AddPageLevelGoToAction(IgtPDFGoToActionX action, TxgtPageActionTriggers triggerType, int pageNo) {
            AddPageAction((Action)action, triggerType, pageNo);
        }

        /// <summary>
        /// Puts the action in the page's additional actions (/AA) under the trigger's key.
        /// </summary>
        private void AddPageAction(Action action, TxgtPageActionTriggers triggerType, int pageNo) {
            PdfPage page = Doc.Pages[pageNo - 1];
            PdfDictionary actions = page.Elements.GetDictionary("/AA");
            if (actions == null) {
                actions = new PdfDictionary(Doc);
                page.Elements["/AA"] = actions;
            }
            actions.Elements[TriggerKey(triggerType)] = action.ToPdf(this);
        }

        private static string TriggerKey(TxgtPageActionTriggers triggerType) {
            return triggerType == TxgtPageActionTriggers.plClosePage ? "/C" : "/O";
        }

        public void RemoveExistingPageActions(int aPageNo, TxgtPageActionTriggers aTriggerType) {
            PdfDictionary actions = Doc.Pages[aPageNo - 1].Elements.GetDictionary("/AA");
            if (actions != null)
                actions.Elements.Remove(TriggerKey(aTriggerType));
        }

        public gtPDFFileAttachmentX CreatePDFFileAttachment() {
            return new FileAttachment();
        }

        /// <summary>
        /// Adds a file attachment annotation to the page that embeds the file's bytes.
        /// </summary>
        public void InsertFileAttachment(gtPDFFileAttachmentX fileAttachment, int page) {
            var attachment = (FileAttachment)fileAttachment;
            PdfPage target = Doc.Pages[page - 1];
            string name = attachment.FileName.Substring(attachment.FileName.LastIndexOfAny(new[] { '/', '\\' }) + 1);
            byte[] bytes = File.ReadAllBytes(attachment.FileName);

            var embedded = new PdfDictionary(Doc);
            embedded.Elements["/Type"] = new PdfName("/EmbeddedFile");
            var parameters = new PdfDictionary(Doc);
            parameters.Elements["/Size"] = new PdfInteger(bytes.Length);
            embedded.Elements["/Params"] = parameters;
            embedded.CreateStream(bytes);
            Doc.Internals.AddObject(embedded);

            var files = new PdfDictionary(Doc);
            files.Elements["/F"] = embedded.Reference;
            var specification = new PdfDictionary(Doc);
            specification.Elements["/Type"] = new PdfName("/Filespec");
            specification.Elements["/F"] = new PdfString(name);
            specification.Elements["/EF"] = files;

            var annotation = new PdfDictionary(Doc);
            annotation.Elements["/Type"] = new PdfName("/Annot");
            annotation.Elements["/Subtype"] = new PdfName("/FileAttachment");
            annotation.Elements["/Rect"] = Rect(target, attachment.Left, attachment.Top, attachment.Right, attachment.Bottom);
            annotation.Elements["/FS"] = specification;
            annotation.Elements["/T"] = new PdfString(attachment.Author);
            annotation.Elements["/Subj"] = new PdfString(attachment.Subject);
            annotation.Elements["/Contents"] = new PdfString(attachment.Contents);
            annotation.Elements["/Name"] = new PdfName("/PushPin");
            annotation.Elements["/C"] = ColorArray(Doc, attachment.IconColor);
            Doc.Internals.AddObject(annotation);
            AddAnnotation(target, annotation);
        }

        /// <summary>
        /// The text of the pages, one piece per line, each ending with its line break.
        /// </summary>
        public object ExtractText(string pageRange) {
            var lines = new List<string>();
            using (var document = UglyToad.PdfPig.PdfDocument.Open(Source))
                foreach (int page in Pages(pageRange))
                    foreach (string line in ContentOrderTextExtractor.GetText(document.GetPage(page)).Split('\n'))
                        lines.Add(line + Environment.NewLine);
            return lines.ToArray();
        }

        /// <summary>
        /// Inserts pages of another file after the page insertAfterPage (0: at the start).
        /// </summary>
        public void InsertPagesFrom(string fileName, string pageRange, int insertAfterPage) {
            PdfDocument from = PdfReader.Open(new MemoryStream(File.ReadAllBytes(fileName)), PdfDocumentOpenMode.Import);
            foreach (int page in Pages(pageRange))
                Doc.InsertPage(insertAfterPage++, from.Pages[page - 1]);
        }

        public void AppendPagesFrom(string fileName, string pageRange) {
            PdfDocument from = PdfReader.Open(new MemoryStream(File.ReadAllBytes(fileName)), PdfDocumentOpenMode.Import);
            foreach (int page in Pages(pageRange))
                Doc.AddPage(from.Pages[page - 1]);
        }

        public void DeletePages(string pageRange) {
            var pages = new List<PdfPage>();
            foreach (int page in Pages(pageRange))
                pages.Add(Doc.Pages[page - 1]);
            foreach (PdfPage page in pages)
                Doc.Pages.Remove(page);
        }

        /// <summary>
        /// Inserts a blank page, its size in the MeasurementUnit, so that it becomes page pageNumber.
        /// </summary>
        public void InsertBlankPageAt(int pageNumber, double pageWidth, double pageHeight) {
            PdfPage page = Doc.InsertPage(pageNumber - 1);
            page.Width = XUnit.FromPoint(Pt(pageWidth));
            page.Height = XUnit.FromPoint(Pt(pageHeight));
        }

        /// <summary>
        /// Puts the content of page aStitchFromPageNo to the right of page aStitchToPageNo's, which
        /// widens; the page whose content moved is removed.
        /// </summary>
        public void StitchSideBySide(int aStitchToPageNo, int aStitchFromPageNo) {
            Join(aStitchToPageNo, aStitchFromPageNo, true);
        }

        /// <summary>
        /// Puts the content of page aStitchFromPageNo below page aStitchToPageNo's, which grows;
        /// the page whose content moved is removed.
        /// </summary>
        public void Stitch(int aStitchToPageNo, int aStitchFromPageNo) {
            Join(aStitchToPageNo, aStitchFromPageNo, false);
        }

        /// <summary>
        /// Replaces page "to" with a page holding both pages' content as forms. PDFsharp reads a
        /// form from a saved document and a saved document cannot change, so the document is saved
        /// and opened again first.
        /// </summary>
        private void Join(int to, int from, bool sideBySide) {
            byte[] saved = Bytes(Doc);
            Open(saved);
            XPdfForm form = XPdfForm.FromStream(new MemoryStream(saved));
            form.PageNumber = to;
            double width = form.PointWidth, height = form.PointHeight;
            form.PageNumber = from;
            PdfPage first = Doc.Pages[to - 1], second = Doc.Pages[from - 1];
            PdfPage page = Doc.InsertPage(to - 1);
            page.Width = XUnit.FromPoint(sideBySide ? width + form.PointWidth : Math.Max(width, form.PointWidth));
            page.Height = XUnit.FromPoint(sideBySide ? Math.Max(height, form.PointHeight) : height + form.PointHeight);
            using (XGraphics gfx = XGraphics.FromPdfPage(page)) {
                gfx.DrawImage(form, sideBySide ? width : 0, sideBySide ? 0 : height);
                form.PageNumber = to;
                gfx.DrawImage(form, 0, 0);
            }
            Doc.Pages.Remove(first);
            Doc.Pages.Remove(second);
        }

        /// <summary>
        /// A file attachment annotation: the file, its author, subject, text, icon, colour and bounds.
        /// </summary>
        internal class FileAttachment : gtPDFFileAttachmentX {
            public string FileName { get; set; }
            public string Author { get; set; }
            public string Subject { get; set; }
            public string Contents { get; set; }
            public TxgtFileAttachmentIcon FileAttachmentIcon { get; set; }
            public uint IconColor { get; set; }
            internal double Left, Top, Right, Bottom;

            public void SetBounds(double Left, double Top, double Rigth, double Bottom) {
                this.Left = Left;
                this.Top = Top;
                this.Right = Rigth;
                this.Bottom = Bottom;
            }
        }
    }
}
