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
        public void PrintDoc() { throw new NotSupportedException(); }
    }
}
