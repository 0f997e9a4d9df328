namespace AxPDFtoolkitX
{
	/// <summary>
	/// The event sink registered with the document component. It forwards each callback unchanged
	/// to the owning wrapper, which raises the matching .NET event.
	/// </summary>
	public class AxgtPDFDocumentXEventMulticaster : PDFtoolkitX.IgtPDFDocumentXEvents
	{
		private AxgtPDFDocumentX parent;

		public AxgtPDFDocumentXEventMulticaster(AxgtPDFDocumentX parent)
		{
			this.parent = parent;
		}

		public void OnCalcVariables(object sender, IgtPDFDocumentXEvents_OnCalcVariablesEvent e)
		{
			parent.RaiseOnOnCalcVariables(sender, e);
		}
	}
}
