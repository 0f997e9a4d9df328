/*
 * Handler signature for the document's password event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnPasswordEventHandler(object sender, IgtPDFDocumentXEvents_OnPasswordEvent e);
}
