/*
 * Handler signature for the document's warning event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnWarningEventHandler(object sender, IgtPDFDocumentXEvents_OnWarningEvent e);
}
