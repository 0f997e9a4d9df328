/*
 * Handler signature for the viewer's mouse-move event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFViewerXEvents_OnViewerMouseMoveEventHandler(object sender, IgtPDFViewerXEvents_OnViewerMouseMoveEvent e);
}
