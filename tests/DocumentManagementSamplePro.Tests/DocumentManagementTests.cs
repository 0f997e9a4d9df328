/*
 * Runs the document management jobs through Driver.Job and checks the Output.pdf each one leaves.
 * It reads the file with PdfPig, both through its high-level API (text, letters, bookmarks,
 * metadata) and through raw catalog, page and action dictionaries. Resolve, Dict and Catalog reach
 * those raw objects: Resolve follows an indirect reference, Dict turns a value or a stream into
 * its dictionary, and Catalog gives the document root. Show writes any token as short text, naming
 * pages by position. Outline, which walks an outline tree, and Actions, which walks a chain of
 * actions, use it to return lists of strings that the tests compare whole.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Xml.Linq;
using UglyToad.PdfPig;
using UglyToad.PdfPig.Content;
using UglyToad.PdfPig.Core;
using UglyToad.PdfPig.Outline;
using UglyToad.PdfPig.Tokens;
using Xunit;

namespace DocumentManagementSamplePro.Tests
{
    public class DocumentManagementTests
    {
        private static IToken Resolve(PdfDocument doc, IToken token)
        {
            // This follows one level of indirection only; a direct token comes back as it is.
            return token is IndirectReferenceToken r ? doc.Structure.GetObject(r.Data).Data : token;
        }

        private static DictionaryToken Dict(PdfDocument doc, IToken token)
        {
            IToken value = Resolve(doc, token);
            // Streams, such as thumbnail images and content streams, answer with their dictionary;
            // a value that is neither a stream nor a dictionary throws InvalidCastException.
            return value is StreamToken s ? s.StreamDictionary : (DictionaryToken)value;
        }

        private static DictionaryToken Catalog(PdfDocument doc)
        {
            return doc.Structure.Catalog.CatalogDictionary;
        }

        /// <summary>
        /// A PDF value as text: names, numbers, strings, arrays; page references as p and the
        /// page number.
        /// </summary>
        private static string Show(PdfDocument doc, IToken token)
        {
            if (token is IndirectReferenceToken r)
            {
                // Page numbers come from the reference's position in the root Pages node's Kids
                // array, so the third kid shows as p3; this holds only while the pages hang
                // directly under the root.
                List<IndirectReference> kids = ((ArrayToken)Dict(doc, Catalog(doc).Data["Pages"]).Data["Kids"]).Data
                    .Select(k => ((IndirectReferenceToken)k).Data).ToList();
                // A reference that is not one of those pages is resolved and shown as its target.
                return kids.Contains(r.Data) ? "p" + (kids.IndexOf(r.Data) + 1) : Show(doc, Resolve(doc, token));
            }
            switch (token)
            {
                case NameToken n: return n.Data;
                // The value is rounded to three places and written in the current culture, so
                // 842.0 shows as 842 and 0.80392 as 0.804.
                case NumericToken n: return Math.Round(n.Double, 3).ToString();
                // String-valued tokens appear bare, without brackets or quotes.
                case IDataToken<string> s: return s.Data;
                case ArrayToken a: return string.Join(" ", a.Data.Select(t => Show(doc, t)));
                // Type and Next are left out, so an action reads as, for example, S=GoTo D=p4 XYZ
                // 0 842 0, without pulling in the next action of a chain, which Actions walks
                // itself.
                case DictionaryToken d: return string.Join(" ", d.Data.Where(e => e.Key != "Type" && e.Key != "Next").Select(e => e.Key + "=" + Show(doc, e.Value)));
            }
            return token.ToString();
        }

        /// <summary>
        /// The outline entries from the first one on, children indented, each with the given keys.
        /// </summary>
        private static List<string> Outline(PdfDocument doc, IToken first, string indent, params string[] keys)
        {
            var lines = new List<string>();
            // TryGetValue leaves next null when an entry has no Next, which ends the sibling loop;
            // children are collected through First before moving on, so the list is depth-first
            // with two more spaces per level.
            for (IToken next = first; next != null; )
            {
                DictionaryToken item = Dict(doc, next);
                // Only the requested keys that the entry has are appended, e.g. Chapter 1 Dest: p1
                // XYZ 0 842 2 F: 1 C: 1 0 0.
                lines.Add(indent + Show(doc, item.Data["Title"]) + string.Concat(keys.Where(item.Data.ContainsKey).Select(k => " " + k + ": " + Show(doc, item.Data[k]))));
                if (item.Data.ContainsKey("First"))
                    lines.AddRange(Outline(doc, item.Data["First"], indent + "  ", keys));
                item.Data.TryGetValue("Next", out next);
            }
            return lines;
        }

        private static List<string> Actions(PdfDocument doc, IToken action)
        {
            var actions = new List<string>();
            // Each pass shows the current action, then moves to its Next; a missing Next makes
            // action null and stops the loop, so a single action gives a list of one.
            for (; action != null; Dict(doc, action).Data.TryGetValue("Next", out action))
                actions.Add(Show(doc, Dict(doc, action)));
            return actions;
        }

        [Fact]
        public void DocumentInformationWritesTheTextAndSetsAuthorTitleAndSubject()
        {
            Driver.Job("btnDocInfo");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                Page page = doc.GetPage(1);
                int start = page.Text.IndexOf("This file demonstrates modification of document information.");
                // Precision 0 compares after rounding to whole points, so the sentence's first
                // letter must start at x = 100.
                Assert.Equal(100, page.Letters[start].StartBaseLine.X, 0);
                Assert.Equal(new[] { "Brightfield Software", "Document Information", "Testing Document Information" },
                    new[] { doc.Information.Author, doc.Information.Title, doc.Information.Subject });
            }
        }

        [Fact]
        public void ThumbnailGivesPagesOneToThreeTheirImagesAndOpensWithThumbnails()
        {
            Driver.Job("btnThumb");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                Assert.Equal("UseThumbs", Show(doc, Catalog(doc).Data["PageMode"]));
                // Only pages 1 to 3 get thumbnails: page 1's is Flate-encoded, pages 2 and 3 hold
                // DCT images, and all are 32 wide.
                Assert.Equal(new[] { "FlateDecode 32", "DCTDecode 32", "DCTDecode 32" }, Enumerable.Range(1, 3).Select(n =>
                {
                    DictionaryToken image = Dict(doc, doc.GetPage(n).Dictionary.Data["Thumb"]);
                    return Show(doc, image.Data["Filter"]) + " " + Show(doc, image.Data["Width"]);
                }));
                Assert.False(doc.GetPage(4).Dictionary.ContainsKey(NameToken.Create("Thumb")));
            }
        }

        [Fact]
        public void EncryptionNeedsAPasswordAndLetsTheUserCopyAndModifyOnly()
        {
            Driver.Job("btnEncr");
            // Without the password even reading page 1 must fail; any exception type counts.
            Assert.ThrowsAny<Exception>(() => PdfDocument.Open("Output.pdf").GetPage(1));
            using (var doc = PdfDocument.Open("Output.pdf", new ParsingOptions { Password = "pdftoolkit" }))
            {
                Assert.StartsWith("InputFile1 - page 1", doc.GetPage(1).Text);
                DictionaryToken encrypt = Dict(doc, doc.Structure.Trailer.EncryptionToken);
                // Under the standard security handler, V 2 with a Length of 128 means RC4 with a
                // 128-bit key.
                Assert.Equal("2 128", Show(doc, encrypt.Data["V"]) + " " + Show(doc, encrypt.Data["Length"]));
                // Bit n of P has the value 2 to the power n-1, so bits 3 to 6 are tested with 4,
                // 8, 16 and 32; only modify and copy may be set.
                int p = (int)((NumericToken)encrypt.Data["P"]).Long;
                // Bits 3 (print), 4 (modify), 5 (copy), 6 (annotations).
                Assert.Equal(new[] { false, true, true, false }, new[] { 4, 8, 16, 32 }.Select(bit => (p & bit) != 0));
            }
        }

        [Fact]
        public void MergeDocumentsJoinsThreeFilesWithOutlinesAndNoFormFields()
        {
            Driver.Job("btnMerge");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // Pages 1 to 8 come from InputFile1, page 9 starts InputFile2, and the last page,
                // 16, comes from InputFile4.
                Assert.Equal(16, doc.NumberOfPages);
                Assert.StartsWith("InputFile1 - page 1", doc.GetPage(1).Text);
                Assert.StartsWith("InputFile2 - page 1", doc.GetPage(9).Text);
                Assert.StartsWith("InputFile4", doc.GetPage(16).Text);
                Assert.True(doc.TryGetBookmarks(out Bookmarks bookmarks));
                // Each bookmark is shown with the page it points to; the cast fails for a node
                // that is not a document destination.
                Assert.Equal(new[] { "Introduction 1", "Details 3" },
                    bookmarks.GetNodes().Select(b => b.Title + " " + ((DocumentBookmarkNode)b).PageNumber));
                // The merged file carries no form at all and its last page has no annotations, so
                // no form fields remain.
                Assert.False(doc.TryGetForm(out _));
                Assert.Empty(doc.GetPage(16).ExperimentalAccess.GetAnnotations());
            }
        }

        [Fact]
        public void BookmarksBuildTheTwoChaptersWithTheirDestinationsInItalicRed()
        {
            Driver.Job("btnBookmark");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                Assert.Equal("UseOutlines", Show(doc, Catalog(doc).Data["PageMode"]));
                // XYZ 0 842 2 sets left 0, top 842 and zoom 2; FitH 842 fits the width with the
                // top at 842; F 1 is the italic flag and C 1 0 0 is red.
                Assert.Equal(new[]
                {
                    "Chapter 1 Dest: p1 XYZ 0 842 2 F: 1 C: 1 0 0",
                    "  Section 1 Dest: p2 Fit F: 1 C: 1 0 0",
                    "Chapter 2 Dest: p3 FitH 842 F: 1 C: 1 0 0",
                    "  Section 1 Dest: p4 FitH 842 F: 1 C: 1 0 0",
                    "  Section 2 Dest: p5 FitH 842 F: 1 C: 1 0 0",
                }, Outline(doc, Dict(doc, Catalog(doc).Data["Outlines"]).Data["First"], "", "Dest", "F", "C"));
            }
        }

        [Fact]
        public void BookmarksUsingActionGiveEachEntryTheActionSetBeforeItWasAdded()
        {
            Driver.Job("btnBookmark2");
            // Entries are listed with both their Dest and A keys, so Chapter 1, which has a
            // destination and no action, shows only Dest, and the second JavaScript entry sits one
            // level under the first.
            using (var doc = PdfDocument.Open("Output.pdf"))
                Assert.Equal(new[]
                {
                    "Chapter 1 Dest: p1 XYZ 0 842 2",
                    "GoTo Action A: S=GoTo D=p4 XYZ 0 842 0",
                    "JavaScript Action 1 A: S=JavaScript JS=app.alert(\"Hello Team Brightfield.\")",
                    "  JavaScript Action 2 A: S=JavaScript JS=app.alert(\"Hello Brightfield Team.\")",
                    "URI Action A: S=URI URI=www.brightfield.example",
                }, Outline(doc, Dict(doc, Catalog(doc).Data["Outlines"]).Data["First"], "", "Dest", "A"));
        }

        [Fact]
        public void WatermarkPutsConfidentialOverEveryPageTurnedAndCentred()
        {
            Driver.Job("btnWatermark");
            using (var doc = PdfDocument.Open("Output.pdf"))
                foreach (Page page in doc.GetPages())
                {
                    // Letters at 60 points are taken to be the watermark.
                    List<Letter> mark = page.Letters.Where(l => l.PointSize == 60).ToList();
                    Assert.Equal("Confidential", string.Concat(mark.Select(l => l.Value)));
                    // The watermark letters must be the last ones on the page, drawn after the
                    // page's own content and so lying on top of it.
                    Assert.Equal(page.Letters.Skip(page.Letters.Count - mark.Count), mark);
                    Assert.All(mark, l =>
                    {
                        Assert.Equal(TextRenderingMode.FillThenStroke, l.RenderingMode);
                        Assert.Equal((1, 0, 0), l.FillColor.ToRGBValues());
                        // Only the blue channel of the stroke colour is checked, rounded to three
                        // places.
                        Assert.Equal(0.804, Math.Round(l.StrokeColor.ToRGBValues().b, 3));
                        Assert.Contains("Bold", l.FontName);
                        // The glyphs must be turned 45 degrees, compared to one decimal place.
                        Assert.Equal(45, l.GlyphRectangle.Rotation, 1);
                    });
                    // The middle of the baseline lies on the page's centre line across the text,
                    // half the text's height below the page's centre.
                    double dx = (mark[0].StartBaseLine.X + mark.Last().EndBaseLine.X) / 2 - 297.5;
                    // 297.5 and 421 are the centre of a 595 by 842 point page.
                    double dy = (mark[0].StartBaseLine.Y + mark.Last().EndBaseLine.Y) / 2 - 421;
                    // With the baseline at 45 degrees, a shift of d points straight below it gives
                    // dx = d/√2 and dy = −d/√2, so dx + dy stays near 0 while dx − dy = d√2; the
                    // range 20 to 40 allows d of about 14 to 28 points.
                    Assert.InRange(dx + dy, -2, 2);
                    Assert.InRange(dx - dy, 20, 40);
                }
        }

        [Fact]
        public void CompressDocumentEncodesThePagesWithLzw()
        {
            Driver.Job("btnComp");
            using (var doc = PdfDocument.Open("Output.pdf"))
                foreach (Page page in doc.GetPages())
                {
                    // Each page's Contents stream must be LZW-encoded, and its text must still
                    // read back, starting with that page's own number.
                    Assert.Equal("LZWDecode", Show(doc, Dict(doc, page.Dictionary.Data["Contents"]).Data["Filter"]));
                    Assert.StartsWith("InputFile1 - page " + page.Number, page.Text);
                }
        }

        [Fact]
        public void VariablesInWatermarkFillInEachPageAtTheLeftOneHundredPointsUp()
        {
            Driver.Job("btnUsrVar");
            using (var doc = PdfDocument.Open("Output.pdf"))
                foreach (Page page in doc.GetPages())
                {
                    List<Letter> mark = page.Letters.Where(l => l.PointSize == 16).ToList();
                    // The page count of 8 is fixed; the date is today's long date in the current
                    // culture, as the watermark is expected to print it.
                    Assert.Equal("Page " + page.Number + " of 8 , Date - " + DateTime.Now.ToLongDateString(), string.Concat(mark.Select(l => l.Value)));
                    Assert.Contains("Serif", mark[0].FontName);
                    var color = mark[0].FillColor.ToRGBValues();
                    // Red is compared after rounding to three places; green and blue must be
                    // exactly 0.
                    Assert.Equal((0.502, 0.0, 0.0), (Math.Round(color.r, 3), color.g, color.b));
                    // The first letter's left edge rounds to 0, and its baseline sits between 100
                    // and 106 points up.
                    Assert.Equal(0, mark[0].GlyphRectangle.Left, 0);
                    Assert.InRange(mark[0].StartBaseLine.Y, 100, 106);
                }
        }

        [Fact]
        public void CustomMetadataAddsTheEntryToTheInformationAndTheXmpUnderTheUri()
        {
            Driver.Job("btnMetadata");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // The same value must appear both in the Info dictionary and in the XMP packet.
                Assert.Equal("Custom Value", Show(doc, doc.Information.DocumentInformationDictionary.Data["CustomInfo"]));
                Assert.True(doc.TryGetXmpMetadata(out XmpMetadata xmp));
                // XName.Get matches the element by the local name CustomInfo within that namespace
                // URI; Single fails if there are none or several.
                Assert.Equal("Custom Value", xmp.GetXDocument().Descendants(XName.Get("CustomInfo", "www.brightfield.example")).Single().Value);
            }
        }

        [Fact]
        public void AddDocActionAddsBothOpenScriptsAndTheCloseScriptTwice()
        {
            Driver.Job("btnAddDocAct");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // OpenAction holds a chain of two scripts, compared in chain order.
                Assert.Equal(new[]
                {
                    "S=JavaScript JS=app.alert(\"Hello Team Brightfield. Before Doc Opens \")",
                    "S=JavaScript JS=app.alert(\"Hello Team Brightfield. Before Doc Opens once again.\")",
                }, Actions(doc, Catalog(doc).Data["OpenAction"]));
                // WC is the catalog's additional action run before the document closes; its chain
                // must hold the same script twice.
                Assert.Equal(Enumerable.Repeat("S=JavaScript JS=app.alert(\"Additional Doc Action Before Doc Closes\")", 2),
                    Actions(doc, Dict(doc, Catalog(doc).Data["AA"]).Data["WC"]));
            }
        }

        [Fact]
        public void RemoveDocActionRemovesTheOpenActionAndKeepsTheCloseAction()
        {
            Driver.Job("btnRemDocAct");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                // OpenAction is gone from the catalog, while InputFile6's WC script remains.
                Assert.False(Catalog(doc).Data.ContainsKey("OpenAction"));
                Assert.Equal(new[] { "S=JavaScript JS=app.alert('InputFile6 will close');" }, Actions(doc, Dict(doc, Catalog(doc).Data["AA"]).Data["WC"]));
            }
        }

        [Fact]
        public void EncryptionStaysWithItsOwnDocumentOnTheSharedControl()
        {
            // Encryption runs first and compression second in one call; the result is neither
            // encrypted nor unreadable, so the first job's encryption does not reach the second
            // job's output.
            Driver.Job("btnEncr", "btnComp");
            using (var doc = PdfDocument.Open("Output.pdf"))
            {
                Assert.False(doc.IsEncrypted);
                Assert.StartsWith("InputFile1 - page 1", doc.GetPage(1).Text);
            }
        }
    }
}
