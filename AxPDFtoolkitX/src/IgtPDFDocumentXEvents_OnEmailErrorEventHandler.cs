/*
 * Handler signature for the document's email-error event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnEmailErrorEventHandler(object sender, IgtPDFDocumentXEvents_OnEmailErrorEvent e);
}
