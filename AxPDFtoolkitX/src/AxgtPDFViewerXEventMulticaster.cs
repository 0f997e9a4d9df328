/*
 * Receives mouse-move, mouse-up and mouse-down viewer events through the PDFtoolkitX event
 * interface and passes each, with its sender and arguments, to the owning AxgtPDFViewerX, which
 * raises it.
 */
using System.Windows.Forms;

namespace AxPDFtoolkitX
{
	public class AxgtPDFViewerXEventMulticaster : PDFtoolkitX.IgtPDFViewerXEvents
	{
		/// <summary>
		/// Set only by the constructor; every forwarding method calls it, so a null parent fails on
		/// the first event.
		/// </summary>
		private AxgtPDFViewerX parent;

		public AxgtPDFViewerXEventMulticaster(AxgtPDFViewerX parent)
		{
			this.parent = parent;
		}

		public void OnViewerMouseMove(object sender, IgtPDFViewerXEvents_OnViewerMouseMoveEvent e)
		{
			parent.RaiseOnOnViewerMouseMove(sender, e);
		}

		public void OnViewerMouseUp(object sender, IgtPDFViewerXEvents_OnViewerMouseUpEvent e)
		{
			parent.RaiseOnOnViewerMouseUp(sender, e);
		}

		public void OnViewerMouseDown(object sender, IgtPDFViewerXEvents_OnViewerMouseDownEvent e)
		{
			parent.RaiseOnOnViewerMouseDown(sender, e);
		}
	}
}
