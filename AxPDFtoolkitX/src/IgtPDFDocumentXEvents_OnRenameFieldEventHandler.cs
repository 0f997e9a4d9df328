/*
 * Handler signature for the document's field-rename event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnRenameFieldEventHandler(object sender, IgtPDFDocumentXEvents_OnRenameFieldEvent e);
}
