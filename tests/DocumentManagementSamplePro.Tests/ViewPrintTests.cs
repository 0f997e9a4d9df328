/*
 * Covers the View/Print tab in three ways: Output.pdf checks through Driver.Job, dialogs read
 * through queued Driver answers, and printing observed as lines on standard output. Elements
 * captures frmPDFElem's list view rows. Viewer waits until frmViewer's own licence dialog is gone
 * before handing the form to a test. Printed swaps Console.Out around a click and restores it even
 * if the click throws. Each answer is queued inside Driver.Run before the click that shows its
 * modal dialog, since only Driver's timer can reach that dialog while the click is still running.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using AxPDFtoolkitX;
using UglyToad.PdfPig.Actions;
using UglyToad.PdfPig.Annotations;
using Xunit;

namespace DocumentManagementSamplePro.Tests
{
    public class ViewPrintTests
    {
        /// <summary>
        /// Clicks an Extract … Element button and returns the rows frmPDFElem lists.
        /// </summary>
        private static List<string[]> Elements(string button)
        {
            var rows = new List<string[]>();
            Form form = Driver.Start();
            Driver.Run(() =>
            {
                // Rows are copied before closing, because closing the dialog is what lets the
                // button click return.
                Driver.Answer("frmPDFElem", f =>
                {
                    foreach (ListViewItem item in Driver.Find<ListView>(f, "ListView1").Items)
                        rows.Add(item.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(s => s.Text).ToArray());
                    f.Close();
                });
                Driver.Click(form, button);
                form.Close();
            });
            return rows;
        }

        /// <summary>
        /// Clicks View and uses frmViewer once its licence dialog (shown while it loads) is
        /// answered with Cancel.
        /// </summary>
        private static void Viewer(Action<Form> use)
        {
            Form form = Driver.Start();
            Driver.Run(() =>
            {
                // Answers match by form type name, so the licence and viewer answers do not depend
                // on the order in which their dialogs appear.
                Driver.AnswerLicence(null);
                Driver.Answer("frmViewer", f =>
                {
                    // A Windows Forms timer polls every 100 ms instead of blocking. This keeps the
                    // UI thread pumping, so Driver can answer the viewer's licence dialog and
                    // loading can finish.
                    var wait = new Timer { Interval = 100 };
                    wait.Tick += (s, e) =>
                    {
                        // Each tick gives up while any licence dialog is still open.
                        if (Application.OpenForms.Cast<Form>().Any(o => o.GetType().Name == "frmLic"))
                            return;
                        // Disposing stops the timer, so use runs only once.
                        wait.Dispose();
                        use(f);
                        // Closing frmViewer ends its modal run so the View click returns.
                        f.Close();
                    };
                    wait.Start();
                });
                Driver.Click(form, "btnView");
                form.Close();
            });
        }

        /// <summary>
        /// Runs a click with standard output captured and returns the lines written.
        /// </summary>
        private static string[] Printed(Action click)
        {
            TextWriter console = Console.Out;
            var output = new StringWriter();
            Console.SetOut(output);
            try { click(); }
            finally { Console.SetOut(console); }
            // Empty entries are dropped, so a trailing newline adds no extra line.
            return output.ToString().Split(new[] { Environment.NewLine }, StringSplitOptions.RemoveEmptyEntries);
        }

        [Fact]
        public void ActivateLinksMakesTheWebAddressesLinks()
        {
            Driver.Job("btnActLinks");
            using (var pdf = UglyToad.PdfPig.PdfDocument.Open("Output.pdf"))
            {
                var page = pdf.GetPage(1);
                var links = page.ExperimentalAccess.GetAnnotations().Where(a => a.Type == AnnotationType.Link).ToList();
                // Links are compared in the order the page lists its annotations.
                Assert.Equal(new[] { "http://www.example.com", "https://docs.example.org/guide" }, links.Select(a => ((UriAction)a.Action).Uri));
                foreach (var link in links)
                {
                    // Exactly one word must equal the link's address. The link rectangle must
                    // cover that word, with 1 point of slack on each side.
                    var word = page.GetWords().Single(w => w.Text == ((UriAction)link.Action).Uri).BoundingBox;
                    Assert.True(link.Rectangle.Left <= word.Left + 1 && link.Rectangle.Right >= word.Right - 1 && link.Rectangle.Bottom <= word.Bottom + 1 && link.Rectangle.Top >= word.Top - 1);
                }
            }
        }

        [Fact]
        public void ExtractTextFormattedShowsPageOneLinesWithTheirFormatting()
        {
            string text = null;
            Form form = Driver.Start();
            Driver.Run(() =>
            {
                Driver.Answer("MessageBoxForm", f => { text = Driver.MessageText(f); f.Close(); });
                Driver.Click(form, "btnExtText2");
                Assert.False(Driver.Find<AxgtPDFDocumentX>(form, "PDFDoc").IsLoaded);
                form.Close();
            });
            // The whole text is compared: three lines, each prefixed with font, size and position,
            // and each ending with a newline.
            Assert.Equal("[Font: Liberation Sans, Size: 12, X: 60, Y: 70.86] InputFile1 - page 1" + Environment.NewLine +
                "[Font: Liberation Sans, Size: 12, X: 60, Y: 88.86] This sample document is used by the document management demos." + Environment.NewLine +
                "[Font: Liberation Sans, Size: 12, X: 60, Y: 106.86] It has plain text on every page." + Environment.NewLine, text);
        }

        [Fact]
        public void ExtractTextElementListsTheTextLines()
        {
            // Each row is index, kind, x, y and text. The y value steps by 18 from line to line.
            Assert.Equal(new[]
            {
                new[] { "0", "Text", "60", "70.86", "InputFile1 - page 1" },
                new[] { "1", "Text", "60", "88.86", "This sample document is used by the document management demos." },
                new[] { "2", "Text", "60", "106.86", "It has plain text on every page." },
            }, Elements("btnTxtElem"));
        }

        [Fact]
        public void ExtractFormElementListsTheFields()
        {
            // Form rows add field name, value and type after the position. Fields sit 36 apart in
            // y.
            Assert.Equal(new[]
            {
                new[] { "8", "Form", "160", "94", "name", "Jane Smith", "TextField" },
                new[] { "9", "Form", "160", "130", "company", "Example Ltd", "TextField" },
                new[] { "10", "Form", "160", "166", "email_id", "jane@example.com", "TextField" },
                new[] { "11", "Form", "160", "202", "gender", "Female", "Radio" },
                new[] { "12", "Form", "160", "238", "country", "", "Choice" },
                new[] { "13", "Form", "160", "274", "department", "", "Choice" },
                new[] { "14", "Form", "160", "310", "subscribe", "Off", "CheckBox" },
            }, Elements("btnFormElem"));
        }

        [Fact]
        public void ExtractImageElementListsTheJpeg()
        {
            Assert.Equal(new[] { new[] { "1", "Image", "60", "80", "JPEG" } }, Elements("btnImgElem"));
        }

        [Fact]
        public void ExtractLineElementListsTheLines()
        {
            // Line rows give start x and y, then end x and y.
            Assert.Equal(new[]
            {
                new[] { "2", "Line", "60", "220", "300", "220" },
                new[] { "3", "Line", "60", "250", "300", "300" },
            }, Elements("btnLineElem"));
        }

        [Fact]
        public void ExtractCurveElementListsTheCurvesWithTheirPoints()
        {
            Assert.Equal(new[]
            {
                new[] { "4", "Curve", "60", "350", "60, 350, 120, 300, 240, 400, 300, 350, ", "False" },
                new[] { "5", "Curve", "60", "420", "60, 420, 140, 380, 220, 460, 300, 420, ", "False" },
            }, Elements("btnCurElem"));
        }

        [Fact]
        public void ExtractRectangleElementListsTheRectangles()
        {
            Assert.Equal(new[]
            {
                new[] { "6", "Rectangle", "60", "480", "260", "560", "True" },
                new[] { "7", "Rectangle", "320", "480", "440", "600", "True" },
            }, Elements("btnRectElem"));
        }

        [Fact]
        public void ViewOpensInputFile1AndPagesZoomsSearchesAndPrints()
        {
            var status = new List<string>();
            float zoom = 0;
            int[] widths = null;
            // Viewer runs inside Printed, so any print lines written from the UI thread during the
            // viewer session are captured.
            string[] printed = Printed(() => Viewer(f =>
            {
                var bar = Driver.Find<StatusBar>(f, "statusBar1");
                var viewer = Driver.Find<AxgtPDFViewerX>(f, "PDFViewer");
                Driver.Button(f, "btnOpen").PerformClick();
                // Panel 0 holds the opened file's path and panel 1 the page position.
                status.Add(bar.Panels[0].Text + " " + bar.Panels[1].Text);
                Driver.Button(f, "btnNext").PerformClick();
                status.Add(bar.Panels[1].Text);
                Driver.Button(f, "btnZoomIn").PerformClick();
                Driver.Button(f, "btnZoomIn").PerformClick();
                Driver.Button(f, "btnZoomOut").PerformClick();
                zoom = viewer.Zoom;
                Driver.Button(f, "btnSearch").PerformClick();
                // The viewer's width is taken while the search panel is shown and again after it
                // is hidden. 760 minus 496 means it narrows by 264 points while the panel is open.
                int shown = Driver.Find<AxgtPDFSearchPanelX>(f, "PDFSearchPanel").Visible ? viewer.Width : 0;
                Driver.Button(f, "btnSearch").PerformClick();
                widths = new[] { shown, Driver.Find<AxgtPDFSearchPanelX>(f, "PDFSearchPanel").Visible ? 0 : viewer.Width };
                Driver.Button(f, "btnPrint").PerformClick();
            }));
            Assert.Equal(2, status.Count);
            Assert.EndsWith("InputFile1.pdf Page :1/8", status[0]);
            Assert.Equal("Page :2/8", status[1]);
            Assert.Equal(125, zoom);
            Assert.Equal(new[] { 496, 760 }, widths);
            // Printing from the viewer writes one line per page for all 8 pages, in order.
            Assert.Equal(Enumerable.Range(1, 8).Select(p => "Printing page " + p), printed);
        }

        [Fact]
        public void ViewerNavigationIsEnabledAsThePageAllows()
        {
            var states = new List<string>();
            Viewer(f =>
            {
                // The state is the page panel text, then one digit each for First, Prev, Next and
                // Last, where 1 means enabled.
                Func<string> state = () => Driver.Find<StatusBar>(f, "statusBar1").Panels[1].Text + " " +
                    string.Concat(new[] { "btnFirst", "btnPrev", "btnNext", "btnLast" }.Select(b => Driver.Button(f, b).Enabled ? "1" : "0"));
                states.Add(state());
                foreach (string button in new[] { "btnOpen", "btnLast", "btnPrev", "btnFirst" })
                {
                    Driver.Button(f, button).PerformClick();
                    states.Add(state());
                }
            });
            // Before opening, the panel is empty and all four buttons are off. Page 1 enables only
            // Next and Last, page 8 only First and Prev, and page 7 all four.
            Assert.Equal(new[] { " 0000", "Page :1/8 0011", "Page :8/8 1100", "Page :7/8 1111", "Page :1/8 0011" }, states);
        }

        [Fact]
        public void PrintPrintsPagesTwoToFiveInTwoUncollatedCopies()
        {
            Form form = Driver.Start();
            string[] printed = Printed(() => Driver.Run(() =>
            {
                // Queued in case the print click shows a licence dialog; an answer left unused is
                // cleared when Run ends.
                Driver.AnswerLicence(null);
                Driver.Click(form, "btnPrint");
                form.Close();
            }));
            // Pages 2 to 5 each print twice in a row, which is what uncollated copies produce.
            Assert.Equal(new[] { 2, 2, 3, 3, 4, 4, 5, 5 }.Select(p => "Printing page " + p), printed);
        }
    }
}
