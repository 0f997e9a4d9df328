/*
 * Adds encryption, custom document information, document-level actions, text watermarks, outlines,
 * thumbnails, content-stream compression and merging to a document built on PDFsharp.
 * ResetDocumentManagement clears the encryption settings and the custom entries.
 * SaveDocumentManagement copies the encryption settings onto the PDFsharp document.
 * SavedDocumentManagement then edits the saved bytes: it puts each custom entry into the metadata
 * stream and moves the cross-reference offsets and startxref that follow it. A second action on
 * one trigger is chained after the first through /Next. MergeDocs builds a new document from the
 * listed files and opens it as the loaded one.
 */
namespace PDFtoolkitX.Stubs {
    using System;
    using System.Collections.Generic;
    using System.Drawing;
    using System.Globalization;
    using System.IO;
    using System.Runtime.InteropServices;
    using System.Security;
    using System.Text;
    using System.Text.RegularExpressions;
    using PdfSharp.Drawing;
    using PdfSharp.Pdf;
    using PdfSharp.Pdf.Advanced;
    using PdfSharp.Pdf.IO;
    using PdfSharp.Pdf.Security;

    public partial class PDFDocument {
        public gtPDFEncryptionX Encryption { get; set; } = new EncryptionSettings();
        public gtMergeOptionsX MergeOptions { get; set; } = new MergeSettings();

        /// <summary>
        /// The custom entries added to the loaded document, for its XMP metadata.
        /// </summary>
        private readonly List<CustomInfo> customInfos = new List<CustomInfo>();

        private static readonly Encoding Latin1 = Encoding.GetEncoding("ISO-8859-1");

        partial void ResetDocumentManagement() {
            Encryption = new EncryptionSettings();
            customInfos.Clear();
        }

        partial void SaveDocumentManagement() {
            if (!Encryption.Enabled)
                return;
            PdfSecuritySettings security = Doc.SecuritySettings;
            security.OwnerPassword = Encryption.OwnerPassword;
            security.UserPassword = Encryption.UserPassword;
            // elEncrypt128Bit, the one level there is: RC4 with a 128-bit key.
            Doc.SecurityHandler.SetEncryptionToV2With128Bits();
            // The user gets only the permissions that UserPermission grants.
            security.PermitExtractContent = Encryption.UserPermission.AllowCopy;
            security.PermitModifyDocument = Encryption.UserPermission.AllowModify;
            security.PermitPrint = false;
            security.PermitFullQualityPrint = false;
            security.PermitAnnotations = false;
            security.PermitFormsFill = false;
            security.PermitAssembleDocument = false;
        }

        /// <summary>
        /// PDFsharp writes its own XMP metadata stream on every save; the custom entries are added
        /// to that stream in the saved bytes (read one character per byte), and the file offsets
        /// after it are moved on.
        /// </summary>
        partial void SavedDocumentManagement(MemoryStream saved) {
            if (customInfos.Count == 0)
                return;
            string pdf = Latin1.GetString(saved.ToArray());
            int number = Doc.Internals.Catalog.Elements.GetReference("/Metadata").ObjectNumber;
            Match obj = new Regex(@"\n" + number + @" 0 obj\n<<[^\n]*/Length (\d+)>>\nstream\n").Match(pdf);
            int start = obj.Index + obj.Length, end = start + int.Parse(obj.Groups[1].Value);
            string xmp = pdf.Substring(start, end - start);
            var entries = new StringBuilder();
            foreach (CustomInfo info in customInfos)
                entries.AppendFormat("      <rdf:Description rdf:about=\"\" xmlns:pdfx=\"{0}\">\r\n        <pdfx:{1}>{2}</pdfx:{1}>\r\n      </rdf:Description>\r\n",
                    SecurityElement.Escape(info.Namespace), info.Name, SecurityElement.Escape(info.Value));
            xmp = xmp.Insert(xmp.LastIndexOf("    </rdf:RDF>"), Latin1.GetString(Encoding.UTF8.GetBytes(entries.ToString())));
            string before = pdf.Substring(0, obj.Index) + "\n" + number + " 0 obj\n<</Type/Metadata/Subtype/XML/Length " + xmp.Length + ">>\nstream\n" + xmp;
            string after = pdf.Substring(end);
            int moved = before.Length - end;
            after = Regex.Replace(after, @"(\d{10}) (\d{5}) n", m => {
                long offset = long.Parse(m.Groups[1].Value);
                return (offset > start ? offset + moved : offset).ToString("D10") + " " + m.Groups[2].Value + " n";
            });
            after = Regex.Replace(after, @"startxref\n(\d+)", m => "startxref\n" + (long.Parse(m.Groups[1].Value) + moved));
            byte[] bytes = Latin1.GetBytes(before + after);
            saved.SetLength(0);
            saved.Write(bytes, 0, bytes.Length);
        }

        public gtBookmarkAttributeX CreateBookmarkAttribute() {
            return new BookmarkAttribute();
        }

        public gtPDFDestinationX GetDestination() {
            return new PageDestination();
        }

        public void AddCustomPDFInfo(gtCustomPDFInfoX pDFInfo) {
            Doc.Info.Elements.SetString("/" + pDFInfo.Name, pDFInfo.Value);
            // cisUri keeps the entry under the given URI; the custom schema is the PDF extension
            // schema for custom document information.
            customInfos.Add(new CustomInfo {
                Name = pDFInfo.Name,
                Value = pDFInfo.Value,
                Namespace = pDFInfo.Schema == TxgtCustomInfoSchema.cisUri ? pDFInfo.URI : "http://ns.adobe.com/pdfx/1.3/"
            });
        }

        public gtCustomPDFInfoX CreateCustomPDFInfo() {
            return new CustomPDFInfo();
        }

        public gtPDFDocumentLevelActionX CreatePDFDocumentLevelAction() {
            return new DocumentLevelAction();
        }

        /// <summary>
        /// Adds the actions as they stand now; an action added to a trigger that already has one
        /// runs after it (/Next).
        /// </summary>
        public void AddDocumentLevelAction(gtPDFDocumentLevelActionX docAction) {
            var actions = (DocumentLevelAction)docAction;
            if (actions.Open != null)
                AddDocAction(TxgtDocActionTriggers.dlOpenDoc, actions.Open);
            foreach (KeyValuePair<TxgtDocActionTriggers, Action> action in actions.Additional)
                AddDocAction(action.Key, action.Value);
        }

        private void AddDocAction(TxgtDocActionTriggers trigger, Action action) {
            PdfDictionary holder = Doc.Internals.Catalog;
            string key = "/OpenAction";
            if (trigger == TxgtDocActionTriggers.DocWillClose) {
                key = "/WC";
                holder = Doc.Internals.Catalog.Elements.GetDictionary("/AA");
                if (holder == null)
                    Doc.Internals.Catalog.Elements["/AA"] = holder = new PdfDictionary(Doc);
            }
            PdfItem existing = holder.Elements[key];
            PdfDictionary last = (existing as PdfReference)?.Value as PdfDictionary ?? existing as PdfDictionary;
            if (last == null) {
                holder.Elements[key] = action.ToPdf(this);
                return;
            }
            while (last.Elements.GetDictionary("/Next") != null)
                last = last.Elements.GetDictionary("/Next");
            last.Elements["/Next"] = action.ToPdf(this);
        }

        public void RemoveExistingDocActions(TxgtDocActionTriggers aTriggerType) {
            if (aTriggerType == TxgtDocActionTriggers.dlOpenDoc)
                Doc.Internals.Catalog.Elements.Remove("/OpenAction");
            else
                Doc.Internals.Catalog.Elements.GetDictionary("/AA")?.Elements.Remove("/WC");
        }

        public gtTextWatermarkTemplateX GetTextWatermark() {
            return new TextWatermark();
        }

        /// <summary>
        /// Writes the text on every page, turned by Angle about its anchor: the page's centre, or
        /// with hpLeft the X margin and with vpBottom Y above the page's bottom (MeasurementUnit).
        /// </summary>
        public void InsertTextWatermark(gtTextWatermarkTemplateX textWatermark) {
            var font = (FontDisp)textWatermark.Font;
            var xfont = new XFont(font.Name, (double)font.Size, (font.Bold ? XFontStyleEx.Bold : 0) | (font.Italic ? XFontStyleEx.Italic : 0));
            var brush = new XSolidBrush(XColor.FromArgb(ColorTranslator.FromOle((int)textWatermark.TextColor).ToArgb()));
            var format = new XStringFormat {
                Alignment = textWatermark.HorizPos == TxgtHorizontalPosition.hpLeft ? XStringAlignment.Near : XStringAlignment.Center,
                LineAlignment = textWatermark.VertPos == TxgtVerticalPosition.vpBottom ? XLineAlignment.Far : XLineAlignment.Center
            };
            string textState = "BT\n" + ColorOperands(textWatermark.StrokeColor) + " RG\n" + (int)textWatermark.RenderMode + " Tr\n";
            for (int number = 1; number <= Doc.PageCount; number++) {
                PdfPage page = Doc.Pages[number - 1];
                double x = textWatermark.HorizPos == TxgtHorizontalPosition.hpLeft ? Pt(textWatermark.X) : page.Width.Point / 2;
                double y = textWatermark.VertPos == TxgtVerticalPosition.vpBottom ? page.Height.Point - Pt(textWatermark.Y) : page.Height.Point / 2;
                using (XGraphics gfx = XGraphics.FromPdfPage(page, textWatermark.Overlay ? XGraphicsPdfPageOptions.Append : XGraphicsPdfPageOptions.Prepend)) {
                    gfx.TranslateTransform(x, y);
                    gfx.RotateTransform(-textWatermark.Angle);
                    gfx.DrawString(Expand(textWatermark.Text, number), xfont, brush, 0, 0, format);
                }
                // XGraphics sets neither the stroke colour nor the render mode of text: they go
                // into the text object of the content stream it has just written.
                PdfDictionary content = page.Contents.Elements.GetDictionary(textWatermark.Overlay ? page.Contents.Elements.Count - 1 : 0);
                content.Stream.Value = Latin1.GetBytes(Latin1.GetString(content.Stream.Value).Replace("BT\n", textState));
            }
        }

        public void SetPageMode(TxgtPageMode pageMode) {
            Doc.PageMode = pageMode == TxgtPageMode.pmUseThumbs ? PdfPageMode.UseThumbs : PdfPageMode.UseOutlines;
        }

        public gtPDFOutlineX CreateNewBookmark(string title, gtPDFDestinationX destination, gtBookmarkAttributeX outLineAttribute) {
            return AddOutline(Doc.Outlines, Doc.Outlines.Count, title, destination, outLineAttribute, null);
        }

        /// <summary>
        /// Puts a new outline entry at index in the list, going to the destination as it stands now
        /// or doing the action.
        /// </summary>
        private Outline AddOutline(PdfOutlineCollection items, int index, string title, gtPDFDestinationX destination, gtBookmarkAttributeX attribute, Action action) {
            var item = new PdfOutline {
                Title = title,
                Style = (PdfOutlineStyle)((attribute.IsItalic ? 1 : 0) | (attribute.IsBold ? 2 : 0)),
                TextColor = XColor.FromArgb(ColorTranslator.FromOle((int)attribute.FontColor).ToArgb())
            };
            // PDFsharp's Insert refuses the index after the last entry.
            if (index < items.Count)
                items.Insert(index, item);
            else
                items.Add(item);
            if (destination != null)
                item.Elements["/Dest"] = Destination(destination.Page, destination.DestinationType, destination.Left, destination.Top, destination.Zoom);
            if (action != null)
                item.Elements["/A"] = action.ToPdf(this);
            return new Outline(this, item);
        }

        /// <summary>
        /// Sets the image (BMP or JPEG file bytes at a memory address) as the page's thumbnail.
        /// </summary>
        public void AddThumbnailByStream(int page, long stream, int streamSize, TxgtImageType imageType) {
            var bytes = new byte[streamSize];
            Marshal.Copy(new IntPtr(stream), bytes, 0, streamSize);
            var image = new PdfImage(Doc, XImage.FromStream(new MemoryStream(bytes)));
            Doc.Internals.AddObject(image);
            Doc.Pages[page - 1].Elements["/Thumb"] = image.Reference;
        }

        /// <summary>
        /// Encodes the page content streams with the filter: LZW, or Flate, which PDFsharp applies
        /// when it saves, at its best compression (clMaximum, the one level there is).
        /// </summary>
        public void CompressDocument(TxgtCompressionFilter compressionType, TxgtCompressionLevel compressionLevel) {
            Doc.Options.FlateEncodeMode = PdfFlateEncodeMode.BestCompression;
            foreach (PdfPage page in Doc.Pages)
                foreach (PdfContent content in page.Contents) {
                    byte[] data = content.Stream.UnfilteredValue;
                    content.Elements.Remove("/DecodeParms");
                    if (compressionType == TxgtCompressionFilter.cfLZW) {
                        content.Stream.Value = Lzw(data);
                        content.Elements["/Filter"] = new PdfName("/LZWDecode");
                    }
                    else {
                        content.Elements.Remove("/Filter");
                        content.Stream.Value = data;
                    }
                }
        }

        /// <summary>
        /// LZW as the LZWDecode filter reads it: codes of 9 to 12 bits, most significant bit first,
        /// starting with a clear-table code (256) and ending with 257; the code width grows one
        /// code early (EarlyChange 1).
        /// </summary>
        private static byte[] Lzw(byte[] data) {
            var output = new MemoryStream();
            var table = new Dictionary<int, int>();
            int buffer = 0, bits = 0, count = 0;
            void Write(int code) {
                // The reader has one table entry fewer than the writer when it reads this code.
                int next = 258 + Math.Max(0, count - 1) + 1;
                int width = next < 512 ? 9 : next < 1024 ? 10 : next < 2048 ? 11 : 12;
                buffer = (buffer << width) | code;
                bits += width;
                count++;
                while (bits >= 8) {
                    output.WriteByte((byte)(buffer >> (bits - 8)));
                    bits -= 8;
                    buffer &= (1 << bits) - 1;
                }
            }
            Write(256);
            count = 0;
            int prefix = -1;
            foreach (byte b in data) {
                if (prefix < 0) {
                    prefix = b;
                    continue;
                }
                int code, key = (prefix << 8) | b;
                if (table.TryGetValue(key, out code)) {
                    prefix = code;
                    continue;
                }
                Write(prefix);
                table[key] = 258 + table.Count;
                prefix = b;
                if (258 + table.Count == 4093) {
                    Write(256);
                    count = 0;
                    table.Clear();
                }
            }
            if (prefix >= 0)
                Write(prefix);
            Write(257);
            if (bits > 0)
                output.WriteByte((byte)(buffer << (8 - bits)));
            return output.ToArray();
        }

        /// <summary>
        /// Makes the files' pages, in list order, the loaded document, with the files' outlines
        /// and form fields as MergeOptions says.
        /// </summary>
        public void MergeDocs(object docList) {
            var merged = new PdfDocument();
            foreach (string fileName in (string[])docList) {
                PdfDocument source = PdfReader.Open(new MemoryStream(File.ReadAllBytes(fileName)), PdfDocumentOpenMode.Import);
                var pages = new Dictionary<PdfPage, PdfPage>();
                foreach (PdfPage page in source.Pages) {
                    PdfPage added = merged.AddPage(page);
                    pages[page] = added;
                    PdfArray annots = added.Elements.GetArray("/Annots");
                    // Form fields are the widget annotations; the merged document gets no form.
                    if (!MergeOptions.IncludeFormFields && annots != null)
                        for (int i = annots.Elements.Count - 1; i >= 0; i--)
                            if (annots.Elements.GetDictionary(i).Elements.GetName("/Subtype") == "/Widget")
                                annots.Elements.RemoveAt(i);
                }
                if (MergeOptions.IncludeOutlines)
                    CopyOutlines(source.Outlines, merged.Outlines, pages);
            }
            ResetDocument();
            Open(Bytes(merged));
        }

        private static void CopyOutlines(PdfOutlineCollection from, PdfOutlineCollection to, Dictionary<PdfPage, PdfPage> pages) {
            foreach (PdfOutline item in from) {
                var copy = new PdfOutline { Title = item.Title, Style = item.Style, TextColor = item.TextColor };
                to.Add(copy);
                PdfPage page;
                if (item.DestinationPage != null && pages.TryGetValue(item.DestinationPage, out page)) {
                    copy.DestinationPage = page;
                    copy.PageDestinationType = item.PageDestinationType;
                    copy.Left = item.Left;
                    copy.Top = item.Top;
                    copy.Right = item.Right;
                    copy.Bottom = item.Bottom;
                    copy.Zoom = item.Zoom;
                }
                CopyOutlines(item.Outlines, copy.Outlines, pages);
            }
        }

        internal class EncryptionSettings : gtPDFEncryptionX {
            public bool Enabled { get; set; }
            public TxgtPDFEncryptionLevel Level { get; set; }
            public string OwnerPassword { get; set; }
            public string UserPassword { get; set; }
            public gtPDFUserPermissionX UserPermission { get; } = new UserPermissions();
        }

        internal class UserPermissions : gtPDFUserPermissionX {
            public bool AllowCopy { get; set; }
            public bool AllowModify { get; set; }
        }

        internal class MergeSettings : gtMergeOptionsX {
            public bool IncludeFormFields { get; set; }
            public bool IncludeOutlines { get; set; }
        }

        internal class CustomPDFInfo : gtCustomPDFInfoX {
            public string Name { get; set; }
            public string Value { get; set; }
            public string URI { get; set; }
            public TxgtCustomInfoSchema Schema { get; set; }
        }

        private class CustomInfo {
            internal string Name;
            internal string Value;
            internal string Namespace;
        }

        internal class BookmarkAttribute : gtBookmarkAttributeX {
            public uint FontColor { get; set; }
            public bool IsBold { get; set; }
            public bool IsItalic { get; set; }
        }

        internal class PageDestination : gtPDFDestinationX {
            public int Page { get; set; }
            public TxgtPDFDestinationType DestinationType { get; set; }
            public double Left { get; set; }
            public double Top { get; set; }
            public double Zoom { get; set; }
        }

        /// <summary>
        /// An outline entry. The action set on it last goes to the next entry that
        /// AddNextByAction or AppendChildByAction makes from it.
        /// </summary>
        internal class Outline : gtPDFOutlineX {
            private readonly PDFDocument owner;
            private readonly PdfOutline item;
            private Action pending;

            internal Outline(PDFDocument owner, PdfOutline item) {
                this.owner = owner;
                this.item = item;
            }

            public gtPDFOutlineX AddChild(string title, gtPDFDestinationX destination, gtBookmarkAttributeX attribute) {
                return owner.AddOutline(item.Outlines, item.Outlines.Count, title, destination, attribute, null);
            }

            public gtPDFOutlineX AddNext(string title, gtPDFDestinationX destination, gtBookmarkAttributeX attribute) {
                return owner.AddOutline(item.Parent.Outlines, item.Parent.Outlines.IndexOf(item) + 1, title, destination, attribute, null);
            }

            public gtPDFOutlineX AddNextByAction(string title, gtBookmarkAttributeX attribute) {
                return owner.AddOutline(item.Parent.Outlines, item.Parent.Outlines.IndexOf(item) + 1, title, null, attribute, pending);
            }

            public gtPDFOutlineX AppendChildByAction(string title, gtBookmarkAttributeX attribute) {
                return owner.AddOutline(item.Outlines, item.Outlines.Count, title, null, attribute, pending);
            }

            public void SetGoToAction(IgtPDFGoToActionX action) {
                pending = (Action)action;
            }

            public void SetJavaScriptAction(gtPDFJavaScriptActionX action) {
                pending = (Action)action;
            }

            public void SetURIAction(gtPDFURIActionX action) {
                pending = (Action)action;
            }
        }

        internal class DocumentLevelAction : gtPDFDocumentLevelActionX {
            internal Action Open;
            internal readonly Dictionary<TxgtDocActionTriggers, Action> Additional = new Dictionary<TxgtDocActionTriggers, Action>();

            public void SetJavaScriptAction(gtPDFJavaScriptActionX action) {
                Open = (Action)action;
            }

            public void SetAddtionalAction(gtPDFJavaScriptActionX action, TxgtDocActionTriggers triggerType) {
                Additional[triggerType] = (Action)action;
            }
        }

        internal class TextWatermark : gtTextWatermarkTemplateX {
            public string Text { get; set; }
            public double Angle { get; set; }
            public stdole.Font Font { get; } = new FontDisp();
            public uint TextColor { get; set; }
            public uint StrokeColor { get; set; }
            public TxgtRenderMode RenderMode { get; set; }
            public bool Overlay { get; set; }
            public TxgtHorizontalPosition HorizPos { get; set; }
            public TxgtVerticalPosition VertPos { get; set; }
            public double X { get; set; }
            public double Y { get; set; }
            public TxgtWrtMode WritingMode { get; set; }
        }
    }
}
