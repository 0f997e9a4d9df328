/*
 * Handler signature for the document's operation-progress event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnOperationProgressEventHandler(object sender, IgtPDFDocumentXEvents_OnOperationProgressEvent e);
}
