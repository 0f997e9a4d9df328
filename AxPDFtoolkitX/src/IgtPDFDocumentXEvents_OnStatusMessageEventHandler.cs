/*
 * Handler signature for the document's status-message event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnStatusMessageEventHandler(object sender, IgtPDFDocumentXEvents_OnStatusMessageEvent e);
}
