// Stand-in for the component's printer control. The printer is a device and is not rebuilt: the
// stand-in writes the pages it would print, in order, to standard output.
namespace PDFtoolkitX.Stubs {
    using System;

    [System.Runtime.InteropServices.Guid("cc649441-5633-47fa-8efe-88e523f665cd")]
    public class PDFPrinter : ComponentStandIn, gtPDFPrinterX {
        public gtPDFDocumentX PDFDocument { get; set; }
        public bool Collate { get; set; }
        public int Copies { get; set; }
        public int FromPage { get; set; }
        public int ToPage { get; set; }
        public TxgtPDFPageScaling Scaling { get; set; }
        public bool ShowSetupDialog { get; set; }
        public TxgtTextOutputPrecision TextOutputPrecision { get; set; }

        /// <summary>
        /// The licence server stand-in refuses every key.
        /// </summary>
        public bool ActivateLicense(string licenseKey) { return false; }

        public void AboutBox() { throw new NotSupportedException(); }

        /// <summary>
        /// Prints pages FromPage to ToPage in Copies copies, one copy after the other when
        /// Collate is set, else each page Copies times in a row. The stand-in shows no setup
        /// dialog.
        /// </summary>
        public void PrintDoc() {
            int copies = Math.Max(Copies, 1);
            for (int copy = 0; copy < (Collate ? copies : 1); copy++)
                for (int page = FromPage; page <= ToPage; page++)
                    for (int time = 0; time < (Collate ? 1 : copies); time++)
                        Console.WriteLine("Printing page " + page);
        }
    }
}
