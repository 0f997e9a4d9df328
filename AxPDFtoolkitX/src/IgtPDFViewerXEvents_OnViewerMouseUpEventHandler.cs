/*
 * Handler signature for the viewer's mouse-up event and its arguments.
 */
namespace AxPDFtoolkitX {
    using System.Windows.Forms;
    
    
    public delegate void IgtPDFViewerXEvents_OnViewerMouseUpEventHandler(object sender, IgtPDFViewerXEvents_OnViewerMouseUpEvent e);
}
