/*
 * Checks each Form Fields button by running it through Driver.Job and reading back the Output.pdf
 * it writes with PdfPig, so every assertion is on the saved PDF rather than on the program's
 * controls. Entry follows a chain of keys through nested DictionaryTokens, and Text and Numbers
 * cast the token it reaches to a string or to an array of rounded numbers. The two fill tests work
 * differently. They open frmFormFill through a queued dialog answer, capture its list view rows,
 * and then inspect FilledForm.pdf. Tests reuse the same output file names, which works only
 * because Driver turns off parallel test runs.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using UglyToad.PdfPig;
using UglyToad.PdfPig.AcroForms;
using UglyToad.PdfPig.AcroForms.Fields;
using UglyToad.PdfPig.Tokens;
using Xunit;

namespace DocumentManagementSamplePro.Tests
{
    public class FormFieldTests
    {
        /// <summary>
        /// The only field of Output.pdf, on page 1 of an interactive form.
        /// </summary>
        private static T OnlyField<T>(PdfDocument document) where T : AcroFieldBase
        {
            // TryGetForm returns false when the PDF has no interactive form. NeedAppearances must
            // also be set, which per the PDF standard asks a viewer to build field appearances
            // itself.
            Assert.True(document.TryGetForm(out AcroForm form));
            Assert.True(form.NeedAppearances);
            // Assert.Single requires exactly one top-level field and returns it, so a job that
            // adds a second field fails here.
            AcroFieldBase field = Assert.Single(form.Fields);
            Assert.Equal("MyName", field.Information.PartialName);
            // IsType fails unless the field's runtime type is exactly T, not a subclass. It
            // returns the field typed, so callers can read kind-specific properties.
            return Assert.IsType<T>(field);
        }

        /// <summary>
        /// Indexes the current dictionary's Data with each key in order, for example MK then BG
        /// reads dictionary[MK][BG]. A missing key or a non-dictionary value partway along throws
        /// and fails the test. With no keys, the dictionary itself comes back.
        /// </summary>
        private static IToken Entry(DictionaryToken dictionary, params string[] keys)
        {
            IToken token = dictionary;
            foreach (string key in keys)
                token = ((DictionaryToken)token).Data[key];
            return token;
        }

        private static string Text(DictionaryToken dictionary, params string[] keys)
        {
            return ((StringToken)Entry(dictionary, keys)).Data;
        }

        private static double[] Numbers(DictionaryToken dictionary, params string[] keys)
        {
            // Rounds each number to two places so comparisons ignore floating-point noise; a
            // stored 0.8667 compares as 0.87.
            return ((ArrayToken)Entry(dictionary, keys)).Data.Select(n => Math.Round(((NumericToken)n).Double, 2)).ToArray();
        }

        [Fact]
        public void TextFieldJob()
        {
            Driver.Job("btnTXTFLD");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                var field = OnlyField<AcroTextField>(document);
                Assert.Equal(1, field.PageNumber);
                Assert.Equal("GIT", field.Information.AlternateName);
                // Value is read from the field's V entry, while DV, the default value, is compared
                // as its raw string.
                Assert.Equal("Brightfield Software", field.Value);
                Assert.Equal("R o b e r t", Text(field.Dictionary, "DV"));
                Assert.Equal(40, field.MaxLength);
                // DA is the default appearance string: a font resource name, its size before Tf,
                // then a colour operator, where 0 g is grey level zero.
                Assert.Equal("/ComicSansMS 12 Tf 0 g", Text(field.Dictionary, "DA"));
                // MK holds appearance characteristics: BG is the background colour and BC the
                // border colour, each as RGB components.
                Assert.Equal(new[] { 0, 1.0, 1 }, Numbers(field.Dictionary, "MK", "BG"));
                Assert.Equal(new[] { 0.87, 0.72, 0.53 }, Numbers(field.Dictionary, "MK", "BC"));
                // Rect is lower-left x, lower-left y, upper-right x, upper-right y in points, so
                // this field is 400 wide and 50 high.
                Assert.Equal(new double[] { 200, 492, 600, 542 }, Numbers(field.Dictionary, "Rect"));
                // Zero field flags means no bit is set, so the field is neither read-only,
                // required nor multiline.
                Assert.Equal(0u, field.FieldFlags);
            }
        }

        [Fact]
        public void CheckBoxJob()
        {
            Driver.Job("btnCHKBOX");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                var field = OnlyField<AcroCheckboxField>(document);
                Assert.True(field.IsChecked);
                Assert.Equal("Rob", field.Information.AlternateName);
                Assert.Equal("8", Text(field.Dictionary, "MK", "CA"));
                // The checkbox caption is drawn with the ZaDb font at 36 points, and 1 0 0 rg
                // makes it red.
                Assert.Equal("/ZaDb 36 Tf 1 0 0 rg", Text(field.Dictionary, "DA"));
                Assert.Equal(new double[] { 1, 1, 0 }, Numbers(field.Dictionary, "MK", "BG"));
                // A 50 by 50 square with the same lower-left corner as the text field.
                Assert.Equal(new double[] { 200, 492, 250, 542 }, Numbers(field.Dictionary, "Rect"));
            }
        }

        [Fact]
        public void ListBoxJob()
        {
            Driver.Job("btnLSTBOX");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                var field = OnlyField<AcroListBoxField>(document);
                // Options keep their order from the PDF, so the names must appear in exactly this
                // sequence.
                Assert.Equal(new[] { "Robert", "Maria", "Daniel", "Sofia", "Peter", "Laura" }, field.Options.Select(o => o.Name));
                Assert.Equal("Brightfield Software", Text(field.Dictionary, "V"));
                Assert.Equal("R o b e r t", Text(field.Dictionary, "DV"));
                Assert.Equal("/TimesNewRoman 14 Tf 0 g", Text(field.Dictionary, "DA"));
                // Only 30 points high, unlike the 50-point text field.
                Assert.Equal(new double[] { 200, 512, 600, 542 }, Numbers(field.Dictionary, "Rect"));
            }
        }

        [Fact]
        public void RadioButtonJobSavesUncompressedContent()
        {
            Driver.Job("btnRadBtn");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                var field = OnlyField<AcroRadioButtonsField>(document);
                Assert.Equal("Rob", field.Information.AlternateName);
                // Each radio kid's normal appearance dictionary (AP N) holds an Off state and one
                // on state. Single picks the on-state name, so the two kids must export 11 and 22,
                // in that order.
                Assert.Equal(new[] { "11", "22" }, field.Children.Select(k => ((DictionaryToken)Entry(k.Dictionary, "AP", "N")).Data.Keys.Single(s => s != "Off")));
                Assert.All(field.Children, k => Assert.Equal("n", Text(k.Dictionary, "MK", "CA")));
                // Only the second kid's rectangle is checked.
                Assert.Equal(new double[] { 300, 292, 350, 342 }, Numbers(field.Children[1].Dictionary, "Rect"));
                // Contents is cast to a single indirect reference, so a page with an array of
                // content streams would fail here.
                var contents = (IndirectReferenceToken)document.GetPage(1).Dictionary.Data["Contents"];
                // No Filter key in the stream dictionary means the page content was saved
                // uncompressed.
                Assert.False(((StreamToken)document.Structure.GetObject(contents.Data).Data).StreamDictionary.ContainsKey(NameToken.Filter));
            }
        }

        [Fact]
        public void ComboBoxJobSelectsTheItemByIndex()
        {
            Driver.Job("btnCMBBOX");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                var field = OnlyField<AcroComboBoxField>(document);
                // Exactly one option must be selected, and it is checked by its text rather than
                // its position.
                Assert.Equal("Daniel", Assert.Single(field.SelectedOptions));
                Assert.Equal(6, field.Options.Count);
                Assert.Equal("R o b e r t", Text(field.Dictionary, "DV"));
                Assert.Equal(new double[] { 0, 0.98, 0.6 }, Numbers(field.Dictionary, "MK", "BG"));
            }
        }

        [Fact]
        public void PushButtonJobSubmitsTheFormAsHtml()
        {
            Driver.Job("btnPushBtn");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                var field = OnlyField<AcroPushButtonField>(document);
                // CA, AC and RC are the normal, pressed and rollover captions of the push button.
                Assert.Equal(new[] { "Normal", "DOWN", "Rollover" }, new[] { "CA", "AC", "RC" }.Select(k => Text(field.Dictionary, "MK", k)));
                Assert.Equal("/Verdana 14 Tf 0 g", Text(field.Dictionary, "DA"));
                // A is the widget's action dictionary, and its S entry names the action type.
                Assert.Equal("SubmitForm", ((NameToken)Entry(field.Dictionary, "A", "S")).Data);
                // The action's F entry is a file specification whose own F string holds the submit
                // target.
                Assert.Equal("www.brightfield.example", Text(field.Dictionary, "A", "F", "F"));
                // A flags value of 4 sets only bit 3, which the PDF standard defines as
                // ExportFormat: submit as an HTML form.
                Assert.Equal(4, ((NumericToken)Entry(field.Dictionary, "A", "Flags")).Int);
            }
        }

        /// <summary>
        /// Indexes name the fields as loaded: the earlier flatten does not shift index 2 off email_id.
        /// </summary>
        [Fact]
        public void FlattenFieldsJobByLoadedIndexesAndName()
        {
            Driver.Job("btnFlatten");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                Assert.True(document.TryGetForm(out AcroForm form));
                // Only these four fields remain, so the three text fields were flattened and their
                // values must now appear as ordinary page words.
                Assert.Equal(new[] { "gender", "country", "department", "subscribe" }, form.Fields.Select(f => f.Information.PartialName));
                string text = string.Join(" ", document.GetPage(1).GetWords().Select(w => w.Text));
                Assert.Contains("Jane Smith", text);
                Assert.Contains("Example Ltd", text);
                Assert.Contains("jane@example.com", text);
                // Five widgets are left: the gender radio group has two kids, plus one each for
                // country, department and subscribe.
                Assert.Equal(5, ((ArrayToken)document.GetPage(1).Dictionary.Data["Annots"]).Length);
            }
        }

        [Fact]
        public void FlattenFieldsOnPageJob()
        {
            Driver.Job("btnFlatten2");
            using (PdfDocument document = PdfDocument.Open("Output.pdf"))
            {
                Assert.True(document.TryGetForm(out AcroForm form));
                // The form dictionary survives but holds no fields, and the page keeps no
                // annotations either.
                Assert.Empty(form.Fields);
                string text = string.Join(" ", document.GetPage(1).GetWords().Select(w => w.Text));
                Assert.Contains("Jane Smith", text);
                // The radio group's chosen value is drawn as text as well.
                Assert.Contains("Female", text);
                Assert.Empty(document.GetPage(1).ExperimentalAccess.GetAnnotations());
            }
        }

        /// <summary>
        /// Opens frmFormFill with the button, lists the fields, fills them and returns the list.
        /// </summary>
        private static List<string[]> FillForm(string button)
        {
            // Deleting the file first keeps a file left by an earlier run from satisfying Filled.
            System.IO.File.Delete("FilledForm.pdf");
            var rows = new List<string[]>();
            Form main = Driver.Start();
            Driver.Run(() =>
            {
                // The answer is queued before the click because frmFormFill is shown modally
                // inside the click, and only Driver's timer can act on it while it is open.
                Driver.Answer("frmFormFill", f =>
                {
                    // Rows are captured after loading and before filling, so they hold the values
                    // the form had when opened.
                    Driver.Button(f, "btnLoadFromFields").PerformClick();
                    foreach (ListViewItem item in Driver.Find<ListView>(f, "ListView1").Items)
                        rows.Add(item.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text).ToArray());
                    Driver.Button(f, "btnFillFormFields").PerformClick();
                    // Closing the dialog lets the click on the main window return.
                    f.Close();
                });
                Driver.Click(main, button);
                main.Close();
                main.Dispose();
            });
            // The rows are complete here because Run waited for the UI thread to finish the
            // handler.
            return rows;
        }

        private static void AssertListed(List<string[]> rows)
        {
            // Columns are index, name, type, options, value and a final column shown as False.
            // Only four of the seven rows are checked in full.
            Assert.Equal(7, rows.Count);
            Assert.Equal(new[] { "0", "name", "TextField", "", "Jane Smith", "False" }, rows[0]);
            Assert.Equal(new[] { "3", "gender", "Radio", "Male, Female", "Female", "False" }, rows[3]);
            Assert.Equal(new[] { "4", "country", "Choice", "India, United Kingdom, United States", "", "False" }, rows[4]);
            // A checkbox lists its on state Yes as its option, and the value Off means it was
            // unchecked when loaded.
            Assert.Equal(new[] { "6", "subscribe", "CheckBox", "Yes", "Off", "False" }, rows[6]);
        }

        private static Dictionary<string, AcroFieldBase> Filled()
        {
            // ToDictionary throws if two fields share a partial name.
            using (PdfDocument document = PdfDocument.Open("FilledForm.pdf"))
            {
                Assert.True(document.TryGetForm(out AcroForm form));
                var fields = form.Fields.ToDictionary(f => f.Information.PartialName);
                Assert.Equal("Chris Miller", ((AcroTextField)fields["name"]).Value);
                Assert.Equal("Obretec Information Technologies Private Limited", ((AcroTextField)fields["company"]).Value);
                Assert.Equal("info@obretec.example", ((AcroTextField)fields["email_id"]).Value);
                // The first gender kid must be selected and the second not.
                Assert.Equal(new[] { true, false }, ((AcroRadioButtonsField)fields["gender"]).Children.Select(k => ((AcroRadioButtonField)k).IsSelected));
                Assert.Equal("India", Assert.Single(((AcroComboBoxField)fields["country"]).SelectedOptions));
                Assert.Equal("Engineering", Assert.Single(((AcroComboBoxField)fields["department"]).SelectedOptions));
                Assert.True(((AcroCheckboxField)fields["subscribe"]).IsChecked);
                return fields;
            }
        }

        [Fact]
        public void FillFormFieldsJob()
        {
            AssertListed(FillForm("btnGet_n_SetMethods"));
            // Bit 1 of the field flags is ReadOnly per the PDF standard, so this fill leaves every
            // field writable.
            Assert.All(Filled().Values, f => Assert.Equal(0u, f.FieldFlags & 1));
        }

        [Fact]
        public void FillFormFields2JobAlsoLocksNameAndCompany()
        {
            AssertListed(FillForm("btnGet_n_SetAttrib"));
            // Only the name and company fields carry the ReadOnly bit, in that order.
            Assert.Equal(new[] { "name", "company" }, Filled().Values.Where(f => (f.FieldFlags & 1) != 0).Select(f => f.Information.PartialName));
        }
    }
}
