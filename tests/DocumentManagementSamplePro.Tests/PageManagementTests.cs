/*
 * Tests the Page Management tab. Most tests click one button with Driver.Job, then read Output.pdf
 * with PdfPig and check page order, page boxes, added text, annotations and page actions. Starts
 * labels each page by its first four words: "InputFile2", "-", "page", "1" join into "InputFile2 -
 * page 1". That makes order checks read as file and page number. The text extraction test reads
 * the message box through Driver instead of a file. The last test clicks two buttons on one window
 * to show that a unit setting carries over between clicks.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AxPDFtoolkitX;
using UglyToad.PdfPig;
using UglyToad.PdfPig.Annotations;
using UglyToad.PdfPig.Content;
using UglyToad.PdfPig.Tokens;
using Xunit;

namespace DocumentManagementSamplePro.Tests
{
    public class PageManagementTests
    {
        private static string Text(Page page)
        {
            return string.Join(" ", page.GetWords().Select(w => w.Text));
        }

        private static double[] Numbers(IToken array)
        {
            // Rounds to three places, enough for the colour values such as 0.482 and for box
            // coordinates.
            return ((ArrayToken)array).Data.Select(t => Math.Round(((NumericToken)t).Double, 3)).ToArray();
        }

        private static string[] Starts(PdfDocument doc)
        {
            return doc.GetPages().Select(p => string.Join(" ", p.GetWords().Take(4).Select(w => w.Text))).ToArray();
        }

        [Fact]
        public void InsertPagesPutsPagesOneAndTwoOfInputFile2AtTheStart()
        {
            Driver.Job("btnInsPgs");
            using (var doc = PdfDocument.Open("Output.pdf"))
                Assert.Equal(new[] { "InputFile2 - page 1", "InputFile2 - page 2", "InputFile1 - page 1" }, Starts(doc).Take(3));
        }

        [Fact]
        public void DeletePagesRemovesPagesOneToFive()
        {
            Driver.Job("btnDelPgs");
            using (var doc = PdfDocument.Open("Output.pdf"))
                Assert.Equal(new[] { "InputFile1 - page 6", "InputFile1 - page 7", "InputFile1 - page 8" }, Starts(doc));
        }

        [Fact]
        public void AppendPagesAddsPagesOneToFiveOfInputFile2()
        {
            Driver.Job("btnAppendPgs");
            using (var doc = PdfDocument.Open("Output.pdf"))
                Assert.Equal(new[] { "InputFile1 - page 8", "InputFile2 - page 1", "InputFile2 - page 2", "InputFile2 - page 3", "InputFile2 - page 4", "InputFile2 - page 5" },
                    Starts(doc).Skip(7));
        }

        [Fact]
        public void CropPagesSetsTheCropBoxOfPagesOneAndTwoInPoints()
        {
            Driver.Job("btnCropPgs");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                foreach (int n in new[] { 1, 2 })
                    Assert.Equal(new double[] { 300, -58, 800, 442 }, Numbers(doc.GetPage(n).Dictionary.Data["CropBox"]));
                // Page 3 has no CropBox key, so the crop covers only pages 1 and 2.
                Assert.False(doc.GetPage(3).Dictionary.ContainsKey(NameToken.Create("CropBox")));
            }
        }

        [Fact]
        public void TextOutWritesRedTextOnEveryPageAndBlueTextOnPagesOneToThree()
        {
            Driver.Job("btnTextOut");
            using (var doc = PdfDocument.Open("Output.pdf"))
                foreach (Page page in doc.GetPages())
                {
                    // Added text is told apart from the black original text by its 12-point size
                    // and a non-black colour.
                    var added = page.Letters.Where(l => l.PointSize == 12 && l.Color.ToRGBValues() != (0, 0, 0)).ToList();
                    Assert.Contains("TextOut function", string.Concat(added.Where(l => l.Color.ToRGBValues() == (1, 0, 0)).Select(l => l.Value)));
                    // Blue text must be present on pages 1 to 3 and absent after them, while red
                    // text is on every page.
                    Assert.Equal(page.Number <= 3, string.Concat(added.Where(l => l.Color.ToRGBValues() == (0, 0, 1)).Select(l => l.Value)).Contains("TextOutOnPage function"));
                }
        }

        [Fact]
        public void ExtractTextShowsPageOneLineByLineAndResetsTheDocument()
        {
            Form form = Driver.Start();
            string text = null;
            Driver.Run(() =>
            {
                // The message box text is read through the box's private field before closing,
                // since it is not a normal control.
                Driver.Answer("MessageBoxForm", box => { text = Driver.MessageText(box); box.Close(); });
                Driver.Click(form, "btnExtText");
                // Once extraction finishes, the PDFDoc control no longer has a document loaded.
                Assert.False(Driver.Find<AxgtPDFDocumentX>(form, "PDFDoc").IsLoaded);
                form.Close();
            });
            // The text is read after Run returns, when the handler has surely assigned it.
            Assert.StartsWith("InputFile1 - page 1" + Environment.NewLine + "This sample document is used by the document management demos." + Environment.NewLine, text);
        }

        [Fact]
        public void StitchJoinsPageSixBelowPageOneAndPageThreeBesidePageTwo()
        {
            Driver.Job("btnStitch");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // Seven pages become five, because pages 3 and 6 were merged into pages 2 and 1.
                Assert.Equal(new[] { "InputFile2 - page 1", "InputFile2 - page 2", "InputFile2 - page 4", "InputFile2 - page 5", "InputFile2 - page 7" }, Starts(doc));
                Page first = doc.GetPage(1), second = doc.GetPage(2);
                // The height 1684 is two 842-point pages stacked. PDF y grows upward, so words
                // with Top below 842 lie in the lower half, where page 6 was placed.
                Assert.Equal((595.0, 1684.0), (first.Width, first.Height));
                Assert.Contains("InputFile2 - page 6", string.Join(" ", first.GetWords().Where(w => w.BoundingBox.Top < 842).Select(w => w.Text)));
                // The width 1190 is two 595-point pages side by side, so words starting right of
                // 595 come from page 3.
                Assert.Equal((1190.0, 842.0), (second.Width, second.Height));
                Assert.Contains("InputFile2 - page 3", string.Join(" ", second.GetWords().Where(w => w.BoundingBox.Left > 595).Select(w => w.Text)));
            }
        }

        [Fact]
        public void InsertBlankPagePutsAnEmptyPageInInchesFirst()
        {
            Driver.Job("btnInsBlkPg");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                Assert.Equal(9, doc.NumberOfPages);
                // 601.2 by 814.32 points is 8.35 by 11.31 inches at 72 points per inch.
                Assert.Equal((601.2, 814.32), (Math.Round(doc.GetPage(1).Width, 2), Math.Round(doc.GetPage(1).Height, 2)));
                Assert.Empty(doc.GetPage(1).Letters);
                // The original first page now comes second, after the blank one.
                Assert.StartsWith("InputFile1 - page 1", Text(doc.GetPage(2)));
            }
        }

        [Fact]
        public void FileAttachmentEmbedsInputFile1OnPageOne()
        {
            Driver.Job("btnFileAttach");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // Single requires the attachment to be the only annotation on page 1.
                Annotation note = doc.GetPage(1).ExperimentalAccess.GetAnnotations().Single();
                DictionaryToken d = note.AnnotationDictionary;
                Assert.Equal(AnnotationType.FileAttachment, note.Type);
                // A 400 by 400 point rectangle.
                Assert.Equal(new double[] { 300, 142, 700, 542 }, Numbers(d.Data["Rect"]));
                Assert.Equal(new[] { "Brightfield Software", "File Attachment InputFile1", "This is File Attachment Demo" },
                    new[] { "T", "Subj", "Contents" }.Select(k => ((StringToken)d.Data[k]).Data));
                Assert.Equal("PushPin", ((NameToken)d.Data["Name"]).Data);
                Assert.Equal(new[] { 0.482, 0, 0 }, Numbers(d.Data["C"]));
                var spec = (DictionaryToken)d.Data["FS"];
                Assert.Equal("InputFile1.pdf", ((StringToken)spec.Data["F"]).Data);
                // The embedded file stream is reached through the EF dictionary's F reference. Its
                // bytes must match the sample file, found six directories up from the test output
                // directory.
                var file = (StreamToken)doc.Structure.GetObject(((IndirectReferenceToken)((DictionaryToken)spec.Data["EF"]).Data["F"]).Data).Data;
                Assert.Equal(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../../SampleDocs/InputFile1.pdf")), file.Data.ToArray());
            }
        }

        [Fact]
        public void VariablesInTextoutAreFilledPerPageByTheProgram()
        {
            Driver.Job("btnUsrVar2");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                Assert.Contains("Page 1 My Test Variable is one", Text(doc.GetPage(1)));
                Assert.Contains("Page 2 My Test Variable is two", Text(doc.GetPage(2)));
                Assert.Contains("Page 3 My Test Variable is three", Text(doc.GetPage(3)));
                // Page 4 text ends right after "is", so no value was supplied for page 4.
                Assert.EndsWith("Page 4 My Test Variable is", Text(doc.GetPage(4)));
            }
        }

        private static DictionaryToken Action(Page page, string trigger)
        {
            // AA is the page's additional-actions dictionary. Per the PDF standard, O runs when
            // the page opens and C when it closes.
            return (DictionaryToken)((DictionaryToken)page.Dictionary.Data["AA"]).Data[trigger];
        }

        [Fact]
        public void AddPageActionGoesFromPageThreeToFourAndRunsScriptsOnPageTwo()
        {
            Driver.Job("btnAddPgAct");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // Assumes a flat page tree, so Kids index 3 is the reference to page 4.
                var kids = (ArrayToken)((DictionaryToken)doc.Structure.GetObject(((IndirectReferenceToken)doc.Structure.Catalog.CatalogDictionary.Data["Pages"]).Data).Data).Data["Kids"];
                // The first element of a go-to destination array is the target page reference.
                Assert.Equal(kids.Data[3], ((ArrayToken)Action(doc.GetPage(3), "O").Data["D"]).Data[0]);
                Assert.Equal("app.alert(\"Before Page Opens \")", ((StringToken)Action(doc.GetPage(2), "O").Data["JS"]).Data);
                Assert.Equal("app.alert(\"After Page Close\")", ((StringToken)Action(doc.GetPage(2), "C").Data["JS"]).Data);
            }
        }

        [Fact]
        public void RemovePageActionDropsOnlyPageTwosOpenAction()
        {
            Driver.Job("btnRemPgAct");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                var actions = (DictionaryToken)doc.GetPage(2).Dictionary.Data["AA"];
                // Only the close action is left on page 2.
                Assert.Equal(new[] { "C" }, actions.Data.Keys);
            }
        }

        /// <summary>
        /// The control keeps its MeasurementUnit between clicks: after Insert Blank Page sets it
        /// back from inches to points, Crop Pages reads its numbers in points.
        /// </summary>
        [Fact]
        public void CropPagesAfterInsertBlankPageReadsPoints()
        {
            File.Delete("Output.pdf");
            Form form = Driver.Start();
            Driver.Run(() =>
            {
                Driver.Click(form, "btnInsBlkPg");
                Driver.Click(form, "btnCropPgs");
                form.Close();
            });
            // Page 1 is the inserted blank page, which the later crop also covers.
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // Both sides are rounded to whole points. Matching the points-based values of the
                // crop-only test shows the crop did not read its numbers as inches.
                Assert.Equal(new[] { 300.0, 842 - 900, 800, 842 - 400 }.Select(v => Math.Round(v)),
                    Numbers(doc.GetPage(1).Dictionary.Data["CropBox"]).Select(v => Math.Round(v)));
            }
        }
    }
}
