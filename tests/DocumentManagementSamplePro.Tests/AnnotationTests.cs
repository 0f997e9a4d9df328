/*
 * Checks the annotation jobs end to end: each test runs one or more buttons through Driver.Job,
 * then reopens Output.pdf with PdfPig and reads the one annotation on page 1. Annotation flattens
 * that annotation's dictionary into a map from key to text, and Show writes each token in one
 * fixed form, so every expectation is a plain string comparison. Job asserts the entries shared by
 * all annotation jobs and hands the map back, so each test can check the entries peculiar to its
 * type. Expected rectangles and points are in PDF user space, measured up from the bottom edge.
 */
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using UglyToad.PdfPig.Tokens;
using Xunit;

namespace DocumentManagementSamplePro.Tests
{
    /// <summary>
    /// The Annotations tab: each job adds one annotation to page 1 (A4, 842 pt high) of
    /// InputFile3; coordinates are given from the top left corner.
    /// </summary>
    public class AnnotationTests
    {
        /// <summary>
        /// The entries of the one annotation on page 1 of Output.pdf, each written out as text.
        /// </summary>
        private static Dictionary<string, string> Annotation()
        {
            // Single throws unless page 1 holds exactly one annotation, so a job that leaves none
            // or several fails here; keys are bare names such as Subtype, while values pass
            // through Show.
            using (var pdf = UglyToad.PdfPig.PdfDocument.Open("Output.pdf"))
                return pdf.GetPage(1).ExperimentalAccess.GetAnnotations().Single()
                    .AnnotationDictionary.Data.ToDictionary(e => e.Key, e => Show(e.Value));
        }

        /// <summary>
        /// Names get their slash back, arrays go in brackets and dictionaries in &lt;&lt; &gt;&gt;
        /// with their keys sorted, so the order in the file never matters; any other token, such as
        /// an indirect reference, falls back to its ToString.
        /// </summary>
        private static string Show(IToken token)
        {
            switch (token)
            {
                case NameToken n: return "/" + n.Data;
                // Invariant culture keeps the dot as the separator, and at most two decimals are
                // kept: 0.176 shows as 0.18, 1.0 as 1 and -9958.0 as -9958.
                case NumericToken x: return x.Double.ToString("0.##", CultureInfo.InvariantCulture);
                case StringToken s: return s.Data;
                case BooleanToken b: return b.Data ? "true" : "false";
                case ArrayToken a: return "[" + string.Join(" ", a.Data.Select(Show)) + "]";
                // A border style with W 1, S /S and Type /Border comes out as << /S /S /Type
                // /Border /W 1 >>, whatever order the file uses.
                case DictionaryToken d: return "<<" + string.Concat(d.Data.OrderBy(e => e.Key).Select(e => " /" + e.Key + " " + Show(e.Value))) + " >>";
            }
            return token.ToString();
        }

        /// <summary>
        /// Clicks the job's button and checks what every annotation job sets: subtype, title,
        /// name, contents, colour, border (width 1) and rectangle.
        /// </summary>
        private static Dictionary<string, string> Job(string button, string subtype, string kind, string color, string border, string rect)
        {
            // The asserts run in order and stop at the first mismatch; a key the annotation lacks
            // throws KeyNotFoundException instead.
            Driver.Job(button);
            var a = Annotation();
            Assert.Equal(subtype, a["Subtype"]);
            Assert.Equal(kind + " Annotation", a["T"]);
            Assert.Equal(kind + "Name", a["NM"]);
            Assert.Equal("This is " + kind + " Annotation Demo", a["Contents"]);
            Assert.Equal(color, a["C"]);
            // Only the border style name varies by job (/S, /D or /B); the width is always 1.
            Assert.Equal("<< /S " + border + " /Type /Border /W 1 >>", a["BS"]);
            Assert.Equal(rect, a["Rect"]);
            return a;
        }

        [Fact]
        public void TextIsOpenShownWithCornerRadii()
        {
            // In a Rect the second and fourth numbers are the bottom and top edges measured up
            // from the bottom, so on the 842-point page 542 lies 300 points below the top edge.
            var a = Job("btnTxtAnn", "/Text", "Text", "[0.18 0.55 0.34]", "/S", "[400 442 600 542]");
            Assert.Equal("true", a["Open"]);
            // Border holds the horizontal corner radius, the vertical corner radius and the width:
            // here 25, 20 and 1.
            Assert.Equal("[25 20 1]", a["Border"]);
            // Invisible (1), not Hidden (2): a Text annotation shows.
            Assert.Equal("1", a["F"]);
        }

        [Fact]
        public void SquareHasInteriorColourAndCloudIntensity()
        {
            var a = Job("btnSqrAnn", "/Square", "Square", "[0.54 0.17 0.89]", "/S", "[300 142 500 342]");
            Assert.Equal("[1 0.98 0.94]", a["IC"]);
            Assert.Equal("<< /I 5 /S /C >>", a["BE"]);
        }

        [Fact]
        public void FreeTextHasFontColoursAndRightAlignment()
        {
            var a = Job("btnFreeTxtAnn", "/FreeText", "FreeText", "[0.88 1 1]", "/D", "[100 392 450 542]");
            // Each #20 encodes a space in the font name; 12 Tf sets the size, 1 0 0 rg the red
            // fill and 0 0 1 RG the blue stroke.
            Assert.Equal("/Comic#20Sans#20MS 12 Tf 1 0 0 rg 0 0 1 RG", a["DA"]);
            // A Q of 2 means right-justified text.
            Assert.Equal("2", a["Q"]);
        }

        [Fact]
        public void Stamp()
        {
            Job("btnStmAnn", "/Stamp", "Stamp", "[0.74 0.56 0.56]", "/S", "[300 392 450 542]");
        }

        [Fact]
        public void InkListAndBoundsAreReadInInches()
        {
            // With the unit in inches of 72 points, a value of 100 becomes 7200 and 150 becomes
            // 10800; the y edges are 842 minus those, -9958 and -6358.
            var a = Job("btnInkAnn", "/Ink", "Ink", "[0 0 1]", "/D", "[7200 -9958 10800 -6358]");
            string ink = a["InkList"];
            Assert.StartsWith("[[72 230 108 194 144 230 ", ink);
            Assert.Contains(" 504 230 540 212 504 194 ", ink);
            Assert.EndsWith(" 108 230 72 194]]", ink);
            // Splitting on spaces leaves one piece per number, with brackets attached, so 54
            // pieces are 27 x and y pairs.
            Assert.Equal(54, ink.Split(' ').Length);
        }

        [Fact]
        public void LineRunsWithSlashAndDiamond()
        {
            var a = Job("btnLineAnn", "/Line", "Line", "[0 0 1]", "/S", "[100 692 150 742]");
            // L holds the two end points as x1 y1 x2 y2.
            Assert.Equal("[200 442 500 342]", a["L"]);
            // LE gives the ending of the start point, then that of the end point.
            Assert.Equal("[/Slash /Diamond]", a["LE"]);
            Assert.Equal("[0 0 1]", a["IC"]);
        }

        [Fact]
        public void CaretHasNoSymbol()
        {
            var a = Job("btnCrtAnn", "/Caret", "Caret", "[0.68 0.85 0.9]", "/D", "[300 342 500 542]");
            Assert.Equal("/None", a["Sy"]);
        }

        [Fact]
        public void LinkRunsJavaScriptWithoutHighlight()
        {
            var a = Job("btnLinkAnn", "/Link", "Link", "[0 0 1]", "/S", "[300 492 350 542]");
            // H /N turns off highlighting when the link is clicked; the action's keys JS, S and
            // Type appear in sorted order.
            Assert.Equal("/N", a["H"]);
            Assert.Equal("<< /JS app.alert(\"Hi from Brightfield\"); /S /JavaScript /Type /Action >>", a["A"]);
        }

        [Fact]
        public void CircleIsCloudyWithInteriorColour()
        {
            var a = Job("btnCirAnn", "/Circle", "Circle", "[0.68 0.85 0.9]", "/D", "[200 242 600 642]");
            Assert.Equal("<< /I 5 /S /C >>", a["BE"]);
            Assert.Equal("[0.68 0.85 0.9]", a["IC"]);
        }

        [Fact]
        public void PolylineEndsInCircleWithinItsVertices()
        {
            var a = Job("btnPolyLineAnn", "/PolyLine", "Polyline", "[0.93 0.51 0.93]", "/S", "[100 242 500 342]");
            Assert.Equal("[100 242 500 242 100 342 100 292]", a["Vertices"]);
            Assert.Equal("[/None /Circle]", a["LE"]);
        }

        [Fact]
        public void MarkUpStrikesOutTheQuad()
        {
            var a = Job("btnMarkUpAnn", "/StrikeOut", "MarkUp", "[0.54 0.17 0.89]", "/B", "[100 692 150 742]");
            // QuadPoints lists the four corners of the one struck-through quadrilateral, an x and
            // a y for each: eight numbers.
            Assert.Equal("[200 442 600 442 600 342 200 342]", a["QuadPoints"]);
        }

        [Fact]
        public void PolygonEndsInButtWithoutCloud()
        {
            var a = Job("btnPolygonAnn", "/Polygon", "Polygon", "[0.54 0.17 0.89]", "/S", "[100 692 150 742]");
            Assert.Equal("[100 42 600 242 100 442 200 242]", a["Vertices"]);
            Assert.Equal("[/None /Butt]", a["LE"]);
            // Unlike the Square and Circle jobs, the effect here is S /S, which draws no cloud,
            // even though an intensity of 2 is still written.
            Assert.Equal("<< /I 2 /S /S >>", a["BE"]);
        }

        [Fact]
        public void AnnotationAfterInkIsReadInPointsAgain()
        {
            // Both jobs run in one call, and Annotation still needs exactly one annotation on page
            // 1; a Stamp Rect equal to the one in the Stamp test shows that Ink's inch unit does
            // not carry over.
            Driver.Job("btnInkAnn", "btnStmAnn");
            Assert.Equal("[300 392 450 542]", Annotation()["Rect"]);
        }
    }
}
