/*
 * Handler signature for the document's variable-calculation event, taking its event-arguments
 * object.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFDocumentXEvents_OnCalcVariablesEventHandler(object sender, IgtPDFDocumentXEvents_OnCalcVariablesEvent e);
}
