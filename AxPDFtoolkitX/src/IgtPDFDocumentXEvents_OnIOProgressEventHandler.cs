/*
 * Handler signature for the document's input/output progress event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnIOProgressEventHandler(object sender, IgtPDFDocumentXEvents_OnIOProgressEvent e);
}
