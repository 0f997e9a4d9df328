/*
 * Starts the program with a key so the licence dialog is answered with OK. On the UI thread it
 * then checks the shown main window, its five tabs in order, and that the PDF document control has
 * nothing loaded yet.
 */
using System.Linq;
using System.Windows.Forms;
using AxPDFtoolkitX;
using Xunit;

namespace DocumentManagementSamplePro.Tests
{
    public class StartTests
    {
        [Fact]
        public void LicenceDialogThenMainWindowWithFiveTabsReachingTheComponent()
        {
            Form form = Driver.Start("any key");
            Driver.Run(() =>
            {
                Assert.True(form.Visible);
                var tabs = Driver.Find<TabControl>(form, "tsAllFeatures");
                Assert.Equal(new[] { "Document Management", "Page Management", "Form Fields", "Annotations", "View/Print" },
                    tabs.TabPages.Cast<TabPage>().Select(p => p.Text));
                Assert.False(Driver.Find<AxgtPDFDocumentX>(form, "PDFDoc").IsLoaded);
                form.Close();
            });
        }
    }
}
