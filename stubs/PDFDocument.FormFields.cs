/*
 * Builds and edits the form fields (AcroForm) of a PDFsharp document: each Create method returns
 * an in-memory field object, and the matching Add method turns it into field and widget
 * dictionaries that join the form's /Fields array and the page's annotations. Form() makes the
 * form dictionary on first use. Index-based calls read the /Fields array in order, and name-based
 * calls take the first field whose /T matches. Flattening only queues fields in the shared list
 * until SaveFormFields runs, which draws each queued field's value as page text and then removes
 * its widgets and field references. ResetFormFields empties the queue.
 */
namespace PDFtoolkitX.Stubs {
    using System;
    using System.Collections.Generic;
    using System.Globalization;
    using System.Linq;
    using System.Text;
    using System.Text.RegularExpressions;
    using PdfSharp.Drawing;
    using PdfSharp.Pdf;
    using PdfSharp.Pdf.Advanced;

    public partial class PDFDocument {
        // Field flags (/Ff) of the PDF standard.
        private const int ReadOnlyFlag = 1, RequiredFlag = 2, NoExportFlag = 4, MultilineFlag = 1 << 12,
            PasswordFlag = 1 << 13, NoToggleToOffFlag = 1 << 14, RadioFlag = 1 << 15, PushButtonFlag = 1 << 16,
            ComboFlag = 1 << 17, FileSelectFlag = 1 << 20, DoNotSpellCheckFlag = 1 << 22, DoNotScrollFlag = 1 << 23;

        /// <summary>
        /// The fields to flatten. They become page content when the document is saved, so until then
        /// the field list stays as loaded and field indexes keep meaning the loaded fields.
        /// </summary>
        private readonly List<PdfDictionary> flattening = new List<PdfDictionary>();

        partial void ResetFormFields() {
            flattening.Clear();
        }

        partial void SaveFormFields() {
            foreach (PdfDictionary field in flattening)
                Flatten(field);
            flattening.Clear();
        }

        /// <summary>
        /// Saves the pages' content streams uncompressed.
        /// </summary>
        public void DecompressDocument() {
            Doc.Options.CompressContentStreams = false;
            foreach (PdfPage page in Doc.Pages)
                for (int i = 0; i < page.Contents.Elements.Count; i++)
                    page.Contents.Elements.GetDictionary(i).Stream.TryUncompress();
        }

        public void AddCheckBox(gtPDFFormCheckBoxX item, int page) {
            var box = (CheckBox)item;
            PdfDictionary field = NewField(box, "/Btn", 0);
            PdfDictionary mk = Widget(field, page, box.Rect(this, page), box.BackgroundColor, box.BorderColor);
            mk.Elements["/CA"] = new PdfString(Symbol(box.Symbol));
            field.Elements["/DA"] = new PdfString(SymbolAppearance(box.SymbolSize, box.TextColor));
            field.Elements["/AP"] = OnOffAppearance(field, "/Yes", Symbol(box.Symbol), box.SymbolSize, box.TextColor);
            field.Elements["/V"] = new PdfName(box.Checked ? "/Yes" : "/Off");
            field.Elements["/AS"] = new PdfName(box.Checked ? "/Yes" : "/Off");
        }

        public void AddRadioButton(gtPDFFormRadioButtonX item, int page) {
            var radio = (RadioButton)item;
            PdfDictionary field = NewField(radio, "/Btn", RadioFlag | NoToggleToOffFlag);
            field.Elements["/DA"] = new PdfString(SymbolAppearance(radio.SymbolSize, radio.TextColor));
            var kids = new PdfArray(Doc);
            field.Elements["/Kids"] = kids;
            foreach (RadioButton.Item button in radio.Items) {
                var kid = new PdfDictionary(Doc);
                Doc.Internals.AddObject(kid);
                kid.Elements["/Parent"] = field.Reference;
                PdfDictionary mk = Widget(kid, page, Rect(Doc.Pages[page - 1], button.Left, button.Top, button.Right, button.Bottom),
                    button.BackgroundColor, button.BorderColor);
                mk.Elements["/CA"] = new PdfString(Symbol(radio.Symbol));
                kid.Elements["/AP"] = OnOffAppearance(kid, "/" + button.Value, Symbol(radio.Symbol), radio.SymbolSize, radio.TextColor);
                kid.Elements["/AS"] = new PdfName("/Off");
                kids.Elements.Add(kid.Reference);
            }
        }

        public void AddPushButton(gtPDFFormPushButtonX item, int page) {
            var button = (PushButton)item;
            PdfDictionary field = NewField(button, "/Btn", PushButtonFlag);
            PdfDictionary mk = Widget(field, page, button.Rect(this, page), button.BackgroundColor, button.BorderColor);
            mk.Elements["/CA"] = new PdfString(button.NormalCaption);
            mk.Elements["/AC"] = new PdfString(button.DownCaption);
            mk.Elements["/RC"] = new PdfString(button.RolloverCaption);
            field.Elements["/H"] = new PdfName("/P");
            field.Elements["/DA"] = new PdfString(FontAppearance(button.Font));
            if (button.ActionType == TxgtPushButtonAction.ftjavascript)
                field.Elements["/A"] = new JavaScriptAction { JavaScript = button.JavaScript }.ToPdf(this);
            else {
                var url = new PdfDictionary(Doc);
                url.Elements["/FS"] = new PdfName("/URL");
                url.Elements["/F"] = new PdfString(button.SubmitURL);
                PdfDictionary action = Action.Dictionary(this, "/SubmitForm");
                action.Elements["/F"] = url;
                // ExportFormat, bit 3 of the submit-form flags: the fields go as an HTML form.
                action.Elements["/Flags"] = new PdfInteger(4);
                field.Elements["/A"] = action;
            }
        }

        public void AddComboBox(gtPDFFormComboBoxX item, int page) {
            var combo = (ComboBox)item;
            PdfDictionary field = AddChoice(combo, page, ComboFlag);
            if (combo.SelectedItemIndex >= 0)
                field.Elements["/V"] = new PdfString(combo.Items[combo.SelectedItemIndex]);
        }

        public void AddListBox(gtPDFFormListBoxX item, int page) {
            AddChoice((ListBox)item, page, 0);
        }

        private PdfDictionary AddChoice(ListBox list, int page, int flags) {
            PdfDictionary field = NewField(list, "/Ch", flags);
            Widget(field, page, list.Rect(this, page), list.BackgroundColor, list.BorderColor);
            field.Elements["/DA"] = new PdfString(FontAppearance(list.Font));
            var options = new PdfArray(Doc);
            foreach (string option in list.Items)
                options.Elements.Add(new PdfString(option));
            field.Elements["/Opt"] = options;
            field.Elements["/V"] = new PdfString(list.Value);
            field.Elements["/DV"] = new PdfString(list.DefaultValue);
            return field;
        }

        public void AddTextField(gtPDFFormTextFieldX item, int page) {
            var text = (TextField)item;
            int flags = (text.IsMultiline ? MultilineFlag : 0) | (text.IsPassword ? PasswordFlag : 0)
                | (text.IsFileSelect ? FileSelectFlag : 0) | (text.IsDoNotSpellCheck ? DoNotSpellCheckFlag : 0)
                | (text.IsDoNotScroll ? DoNotScrollFlag : 0);
            PdfDictionary field = NewField(text, "/Tx", flags);
            Widget(field, page, text.Rect(this, page), text.BackgroundColor, text.BorderColor);
            field.Elements["/DA"] = new PdfString(FontAppearance(text.Font));
            field.Elements["/V"] = new PdfString(text.Value);
            field.Elements["/DV"] = new PdfString(text.DefaultValue);
            if (text.MaxLength > 0)
                field.Elements["/MaxLen"] = new PdfInteger(text.MaxLength);
            if (text.JavaScript != null) {
                // The field's action runs as the cursor enters it (/E) or as its value is formatted (/F).
                var actions = new PdfDictionary(Doc);
                actions.Elements[text.TriggerType == TxgtFormFieldActionTriggers.OnFieldFormat ? "/F" : "/E"] = text.JavaScript.ToPdf(this);
                field.Elements["/AA"] = actions;
            }
        }

        public gtPDFFormCheckBoxX CreateCheckBox() {
            return new CheckBox();
        }

        public gtPDFFormRadioButtonX CreateRadioButton() {
            return new RadioButton();
        }

        public gtPDFFormPushButtonX CreatePushButton() {
            return new PushButton();
        }

        public gtPDFFormComboBoxX CreateComboBox() {
            return new ComboBox();
        }

        public gtPDFFormListBoxX CreateListBox() {
            return new ListBox();
        }

        public gtPDFFormTextFieldX CreateTextField() {
            return new TextField();
        }

        public gtFormFieldX GetFormFieldByName(string fieldName) {
            return new DocumentField(FieldByName(fieldName));
        }

        public gtFormFieldX GetFormFieldByIndex(int fieldNo) {
            return new DocumentField(Fields()[fieldNo]);
        }

        public bool IsFormFieldReadOnlyByIndex(int fieldNo) {
            return new DocumentField(Fields()[fieldNo]).ReadOnly;
        }

        public void SetFormFieldValueByName(string fieldName, string fieldValue) {
            SetValue(FieldByName(fieldName), fieldValue);
        }

        public void SetFormFieldValueByIndex(int fieldNo, string value) {
            SetValue(Fields()[fieldNo], value);
        }

        public object GetFormFieldAllowedValuesByIndex(int fieldNo) {
            return AllowedValues(Fields()[fieldNo]);
        }

        public TxgtPDFFormFieldType GetFormFieldTypeByIndex(int fieldNo) {
            return FieldType(Fields()[fieldNo]);
        }

        public void FlattenFormFieldsOnPage(string aPageRange) {
            List<int> pages = Pages(aPageRange).ToList();
            foreach (PdfDictionary field in Fields())
                if (Widgets(field).Any(w => pages.Contains(PageNumber(w))))
                    FlattenLater(field);
        }

        public void FlattenFormFieldsByName(string fieldName) {
            FlattenLater(FieldByName(fieldName));
        }

        public void FlattenFormFieldsByIndex(int fieldNo) {
            FlattenLater(Fields()[fieldNo]);
        }

        public string GetFormFieldValueByIndex(int fieldNo) {
            return Value(Fields()[fieldNo]);
        }

        public int GetFormFieldCount() {
            return Fields().Count;
        }

        public string GetFormFieldName(int fieldNo) {
            return Fields()[fieldNo].Elements.GetString("/T");
        }

        /// <summary>
        /// The document's form, made when it has none; its fields get their looks from the reader.
        /// </summary>
        private PdfDictionary Form() {
            PdfDictionary form = Doc.Internals.Catalog.Elements.GetDictionary("/AcroForm");
            if (form == null) {
                form = new PdfDictionary(Doc);
                form.Elements["/Fields"] = new PdfArray(Doc);
                Doc.Internals.AddObject(form);
                Doc.Internals.Catalog.Elements["/AcroForm"] = form.Reference;
            }
            form.Elements["/NeedAppearances"] = new PdfBoolean(true);
            return form;
        }

        /// <summary>
        /// The form's fields in the order of its /Fields array.
        /// </summary>
        private List<PdfDictionary> Fields() {
            var list = new List<PdfDictionary>();
            PdfDictionary form = Doc.Internals.Catalog.Elements.GetDictionary("/AcroForm");
            PdfArray fields = form == null ? null : form.Elements.GetArray("/Fields");
            for (int i = 0; fields != null && i < fields.Elements.Count; i++)
                list.Add(fields.Elements.GetDictionary(i));
            return list;
        }

        private PdfDictionary FieldByName(string name) {
            return Fields().First(f => f.Elements.GetString("/T") == name);
        }

        /// <summary>
        /// The widget annotations of a field: its kids, or the field itself.
        /// </summary>
        private static List<PdfDictionary> Widgets(PdfDictionary field) {
            PdfArray kids = field.Elements.GetArray("/Kids");
            if (kids == null)
                return new List<PdfDictionary> { field };
            return Enumerable.Range(0, kids.Elements.Count).Select(i => kids.Elements.GetDictionary(i)).ToList();
        }

        /// <summary>
        /// The 1-based number of the page whose annotations hold the widget; 0 for none.
        /// </summary>
        private int PageNumber(PdfDictionary widget) {
            for (int i = 0; i < Doc.PageCount; i++) {
                PdfArray annots = Doc.Pages[i].Elements.GetArray("/Annots");
                if (annots != null && annots.Elements.OfType<PdfReference>().Any(r => r.ObjectID == widget.Internals.ObjectID))
                    return i + 1;
            }
            return 0;
        }

        private static TxgtPDFFormFieldType FieldType(PdfDictionary field) {
            int flags = field.Elements.GetInteger("/Ff");
            switch (field.Elements.GetName("/FT")) {
                case "/Btn":
                    if ((flags & PushButtonFlag) != 0)
                        return TxgtPDFFormFieldType.ftButton;
                    return (flags & RadioFlag) != 0 ? TxgtPDFFormFieldType.ftRadio : TxgtPDFFormFieldType.ftCheckBox;
                case "/Tx": return TxgtPDFFormFieldType.ftTextField;
                case "/Ch": return TxgtPDFFormFieldType.ftChoice;
                default: return TxgtPDFFormFieldType.ftSignature;
            }
        }

        /// <summary>
        /// A choice field's options, or the on-states of a check box's or radio group's widgets.
        /// </summary>
        private static string[] AllowedValues(PdfDictionary field) {
            PdfArray options = field.Elements.GetArray("/Opt");
            if (options != null)
                return Enumerable.Range(0, options.Elements.Count).Select(i => options.Elements.GetString(i)).ToArray();
            if (field.Elements.GetName("/FT") != "/Btn")
                return new string[0];
            return Widgets(field).SelectMany(OnStates).Distinct().Select(s => s.Substring(1)).ToArray();
        }

        private static IEnumerable<string> OnStates(PdfDictionary widget) {
            PdfDictionary appearances = widget.Elements.GetDictionary("/AP");
            PdfDictionary normal = appearances == null ? null : appearances.Elements.GetDictionary("/N");
            return normal == null ? new string[0] : normal.Elements.Keys.Where(k => k != "/Off");
        }

        private static string Value(PdfDictionary field) {
            PdfItem value = field.Elements.GetValue("/V");
            if (value is PdfName)
                return ((PdfName)value).Value.Substring(1);
            return value is PdfString ? ((PdfString)value).Value : "";
        }

        /// <summary>
        /// Sets a field's value; a check box or radio group also shows it on the widget whose
        /// on-state it is.
        /// </summary>
        private static void SetValue(PdfDictionary field, string value) {
            if (field.Elements.GetName("/FT") != "/Btn") {
                field.Elements["/V"] = new PdfString(value);
                return;
            }
            field.Elements["/V"] = new PdfName("/" + value);
            foreach (PdfDictionary widget in Widgets(field))
                widget.Elements["/AS"] = new PdfName(OnStates(widget).Contains("/" + value) ? "/" + value : "/Off");
        }

        private static void SetReadOnly(PdfDictionary field, bool value) {
            int flags = field.Elements.GetInteger("/Ff");
            field.Elements["/Ff"] = new PdfInteger(value ? flags | ReadOnlyFlag : flags & ~ReadOnlyFlag);
        }

        private void FlattenLater(PdfDictionary field) {
            if (!flattening.Contains(field))
                flattening.Add(field);
        }

        /// <summary>
        /// Draws the field's value where its widget is and removes the field and its widgets.
        /// </summary>
        private void Flatten(PdfDictionary field) {
            string value = Value(field);
            bool button = field.Elements.GetName("/FT") == "/Btn";
            Match size = Regex.Match(field.Elements.GetString("/DA"), @"([\d.]+)\s+Tf");
            double fontSize = size.Success ? double.Parse(size.Groups[1].Value, CultureInfo.InvariantCulture) : 0;
            var font = new XFont("Arial", fontSize > 0 ? fontSize : 10);
            foreach (PdfDictionary widget in Widgets(field)) {
                int number = PageNumber(widget);
                if (number == 0)
                    continue;
                PdfPage page = Doc.Pages[number - 1];
                bool shown = button ? widget.Elements.GetName("/AS") == "/" + value : true;
                if (shown && value != "" && value != "Off") {
                    PdfRectangle r = widget.Elements.GetRectangle("/Rect");
                    using (XGraphics gfx = XGraphics.FromPdfPage(page, XGraphicsPdfPageOptions.Append))
                        gfx.DrawString(value, font, XBrushes.Black,
                            new XRect(r.X1 + 2, page.MediaBox.Y2 - r.Y2, r.Width, r.Height), XStringFormats.CenterLeft);
                }
                PdfArray annots = page.Elements.GetArray("/Annots");
                foreach (PdfReference r in annots.Elements.OfType<PdfReference>().Where(r => r.ObjectID == widget.Internals.ObjectID).ToList())
                    annots.Elements.Remove(r);
            }
            PdfArray fields = Form().Elements.GetArray("/Fields");
            foreach (PdfReference r in fields.Elements.OfType<PdfReference>().Where(r => r.ObjectID == field.Internals.ObjectID).ToList())
                fields.Elements.Remove(r);
        }

        /// <summary>
        /// A new field of the document's form with its names and flags.
        /// </summary>
        private PdfDictionary NewField(FormField item, string type, int flags) {
            var field = new PdfDictionary(Doc);
            Doc.Internals.AddObject(field);
            field.Elements["/FT"] = new PdfName(type);
            field.Elements["/T"] = new PdfString(item.FieldName);
            if (!string.IsNullOrEmpty(item.AltFieldName))
                field.Elements["/TU"] = new PdfString(item.AltFieldName);
            var preferences = (FieldPreferences)item.Preferences;
            flags |= (preferences.ReadOnly ? ReadOnlyFlag : 0) | (preferences.Required ? RequiredFlag : 0) | (preferences.NoExport ? NoExportFlag : 0);
            field.Elements["/Ff"] = new PdfInteger(flags);
            Form().Elements.GetArray("/Fields").Elements.Add(field.Reference);
            return field;
        }

        /// <summary>
        /// Makes the dictionary a printed widget annotation on the page; returns its appearance
        /// characteristics (/MK) holding the colours.
        /// </summary>
        private PdfDictionary Widget(PdfDictionary widget, int page, PdfRectangle rect, uint background, uint border) {
            PdfPage target = Doc.Pages[page - 1];
            widget.Elements["/Type"] = new PdfName("/Annot");
            widget.Elements["/Subtype"] = new PdfName("/Widget");
            widget.Elements["/Rect"] = rect;
            widget.Elements["/P"] = target.Reference;
            widget.Elements["/F"] = new PdfInteger(4);
            var mk = new PdfDictionary(Doc);
            mk.Elements["/BG"] = ColorArray(Doc, background);
            mk.Elements["/BC"] = ColorArray(Doc, border);
            widget.Elements["/MK"] = mk;
            AddAnnotation(target, widget);
            return mk;
        }

        /// <summary>
        /// The default appearance (/DA) for a font: the font, named in the form's resources, its
        /// size, black text.
        /// </summary>
        private string FontAppearance(stdole.Font font) {
            string name = "/" + font.Name.Replace(" ", "");
            PdfDictionary form = Form();
            PdfDictionary resources = form.Elements.GetDictionary("/DR");
            if (resources == null) {
                resources = new PdfDictionary(Doc);
                form.Elements["/DR"] = resources;
            }
            PdfDictionary fonts = resources.Elements.GetDictionary("/Font");
            if (fonts == null) {
                fonts = new PdfDictionary(Doc);
                resources.Elements["/Font"] = fonts;
            }
            if (!fonts.Elements.ContainsKey(name)) {
                var entry = new PdfDictionary(Doc);
                entry.Elements["/Type"] = new PdfName("/Font");
                entry.Elements["/Subtype"] = new PdfName("/TrueType");
                entry.Elements["/BaseFont"] = new PdfName(name);
                entry.Elements["/Encoding"] = new PdfName("/WinAnsiEncoding");
                fonts.Elements[name] = entry;
            }
            return name + " " + font.Size.ToString(CultureInfo.InvariantCulture) + " Tf 0 g";
        }

        /// <summary>
        /// The ZapfDingbats character of a check box or radio symbol.
        /// </summary>
        private static string Symbol(TxgtPDFFormCheckboxSymbol symbol) {
            switch (symbol) {
                case TxgtPDFFormCheckboxSymbol.ccCross: return "8";
                case TxgtPDFFormCheckboxSymbol.Circle: return "l";
                default: return "n";
            }
        }

        private static string SymbolAppearance(double size, uint color) {
            return string.Format(CultureInfo.InvariantCulture, "/ZaDb {0} Tf {1} rg", size, ColorOperands(color));
        }

        /// <summary>
        /// A check box's or radio button's appearances (/AP): the symbol in the on-state, nothing
        /// when off.
        /// </summary>
        private PdfDictionary OnOffAppearance(PdfDictionary widget, string onState, string symbol, double size, uint color) {
            PdfRectangle rect = widget.Elements.GetRectangle("/Rect");
            var normal = new PdfDictionary(Doc);
            normal.Elements[onState] = AppearanceStream(rect, string.Format(CultureInfo.InvariantCulture, "q BT {0} {1:0.###} {2:0.###} Td ({3}) Tj ET Q",
                SymbolAppearance(size, color), (rect.Width - size * 0.8) / 2, (rect.Height - size * 0.7) / 2, symbol)).Reference;
            normal.Elements["/Off"] = AppearanceStream(rect, "").Reference;
            var appearances = new PdfDictionary(Doc);
            appearances.Elements["/N"] = normal;
            return appearances;
        }

        private PdfDictionary AppearanceStream(PdfRectangle rect, string content) {
            var stream = new PdfDictionary(Doc);
            stream.Elements["/Type"] = new PdfName("/XObject");
            stream.Elements["/Subtype"] = new PdfName("/Form");
            stream.Elements["/BBox"] = new PdfRectangle(new XPoint(0, 0), new XPoint(rect.Width, rect.Height));
            var font = new PdfDictionary(Doc);
            font.Elements["/Type"] = new PdfName("/Font");
            font.Elements["/Subtype"] = new PdfName("/Type1");
            font.Elements["/BaseFont"] = new PdfName("/ZapfDingbats");
            var fonts = new PdfDictionary(Doc);
            fonts.Elements["/ZaDb"] = font;
            var resources = new PdfDictionary(Doc);
            resources.Elements["/Font"] = fonts;
            stream.Elements["/Resources"] = resources;
            stream.CreateStream(Encoding.ASCII.GetBytes(content));
            Doc.Internals.AddObject(stream);
            return stream;
        }

        /// <summary>
        /// A field a program builds and then adds to a page.
        /// </summary>
        internal abstract class FormField {
            private double left, top, right, bottom;

            public string FieldName { get; set; }
            public string AltFieldName { get; set; }
            public uint BackgroundColor { get; set; } = 0xFFFFFF;
            public uint BorderColor { get; set; }
            public gtPDFFormFieldPreferencesX Preferences { get; } = new FieldPreferences();

            public void SetRect(double Left, double Top, double Right, double Bottom) {
                left = Left;
                top = Top;
                right = Right;
                bottom = Bottom;
            }

            internal PdfRectangle Rect(PDFDocument owner, int page) {
                return owner.Rect(owner.Doc.Pages[page - 1], left, top, right, bottom);
            }

            /// <summary>
            /// In this stub these members throw NotSupportedException, so a field can't report its
            /// rectangle or carry go-to, remote go-to, launch or URI actions. Only a JavaScript
            /// action is kept. In the library they return the field's rectangle or set the action.
            /// </summary>
            public void GetRect(out double Left, out double Top, out double Right, out double Bottom) { throw new NotSupportedException(); }
            public void SetGoToAction(IgtPDFGoToActionX Action) { throw new NotSupportedException(); }
            public void SetGoToRAction(gtPDFGoToRActionX Action) { throw new NotSupportedException(); }
            public void SetLaunchAction(gtPDFLaunchActionX Action) { throw new NotSupportedException(); }
            internal Action JavaScript;

            public void SetJavaScriptAction(gtPDFJavaScriptActionX action) {
                JavaScript = (Action)action;
            }

            public void SetURIAction(gtPDFURIActionX Action) { throw new NotSupportedException(); }
        }

        internal class FieldPreferences : gtPDFFormFieldPreferencesX {
            public bool ReadOnly { get; set; }
            public bool Required { get; set; }
            public bool NoExport { get; set; }
        }

        internal class TextField : FormField, gtPDFFormTextFieldX {
            public string Value { get; set; }
            public string DefaultValue { get; set; }
            public stdole.Font Font { get; } = new FontDisp();
            public bool IsPassword { get; set; }
            public bool IsDoNotScroll { get; set; }
            public bool IsDoNotSpellCheck { get; set; }
            public bool IsFileSelect { get; set; }
            public bool IsMultiline { get; set; }
            public int MaxLength { get; set; }
            public TxgtFormFieldActionTriggers TriggerType { get; set; }
        }

        internal class CheckBox : FormField, gtPDFFormCheckBoxX {
            public TxgtPDFFormCheckboxSymbol Symbol { get; set; }
            public bool Checked { get; set; }
            public double SymbolSize { get; set; } = 12;
            public uint TextColor { get; set; }
        }

        internal class ListBox : FormField, gtPDFFormListBoxX {
            internal readonly List<string> Items = new List<string>();

            public string Value { get; set; }
            public string DefaultValue { get; set; }
            public stdole.Font Font { get; } = new FontDisp();

            public int AddItem(string Item) {
                Items.Add(Item);
                return Items.Count - 1;
            }
        }

        internal class ComboBox : ListBox, gtPDFFormComboBoxX {
            public int SelectedItemIndex { get; set; } = -1;
        }

        internal class RadioButton : FormField, gtPDFFormRadioButtonX {
            internal readonly List<Item> Items = new List<Item>();

            public TxgtPDFFormCheckboxSymbol Symbol { get; set; }
            public double SymbolSize { get; set; } = 12;
            public uint TextColor { get; set; }

            public int AddItem(string ItemValue, uint BorderColor, uint BackgroundColor, double Left, double Top, double Right, double Bottom) {
                Items.Add(new Item { Value = ItemValue, BorderColor = BorderColor, BackgroundColor = BackgroundColor, Left = Left, Top = Top, Right = Right, Bottom = Bottom });
                return Items.Count - 1;
            }

            internal class Item {
                internal string Value;
                internal uint BorderColor, BackgroundColor;
                internal double Left, Top, Right, Bottom;
            }
        }

        internal class PushButton : FormField, gtPDFFormPushButtonX {
            public stdole.Font Font { get; } = new FontDisp();
            public string DownCaption { get; set; }
            public string NormalCaption { get; set; }
            public string RolloverCaption { get; set; }
            public TxgtFormSubmitFormat FormSubmitFormat { get; set; }
            public string SubmitURL { get; set; }
            public TxgtPushButtonAction ActionType { get; set; }
            public string JavaScript { get; set; }
        }

        /// <summary>
        /// A field of the loaded document; its setters change the document.
        /// </summary>
        private class DocumentField : gtFormFieldX {
            private readonly PdfDictionary dictionary;

            internal DocumentField(PdfDictionary dictionary) {
                this.dictionary = dictionary;
            }

            public string FieldName { get { return dictionary.Elements.GetString("/T"); } }
            public TxgtPDFFormFieldType FieldType { get { return PDFDocument.FieldType(dictionary); } }
            public object AllowedValues { get { return PDFDocument.AllowedValues(dictionary); } }

            public string FieldValue {
                get { return Value(dictionary); }
                set { SetValue(dictionary, value); }
            }

            public bool ReadOnly {
                get { return (dictionary.Elements.GetInteger("/Ff") & ReadOnlyFlag) != 0; }
                set { SetReadOnly(dictionary, value); }
            }
        }
    }
}
