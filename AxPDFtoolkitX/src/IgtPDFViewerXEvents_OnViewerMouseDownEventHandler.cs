/*
 * Handler signature for the viewer's mouse-down event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFViewerXEvents_OnViewerMouseDownEventHandler(object sender, IgtPDFViewerXEvents_OnViewerMouseDownEvent e);
}
