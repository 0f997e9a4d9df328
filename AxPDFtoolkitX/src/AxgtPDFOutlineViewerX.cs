/*
 * Wraps the outline viewer ActiveX control for Windows Forms: the constructor hands its class ID
 * to the base class, AttachInterfaces later casts the created control to IgtPDFOutlineViewerX, and
 * every property and method then forwards to that interface. Until that cast has succeeded, each
 * member throws InvalidActiveXStateException naming itself and the kind of access, so none of them
 * can be used before the control exists.
 */
namespace AxPDFtoolkitX
{
	using System;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Runtime.InteropServices;
	using PDFtoolkitX;

	/// <summary>
	///    Represents the AxgtPDFOutlineViewerX OLE control.
	/// </summary>
	[AxHost.ClsidAttribute("{4bef6175-d5da-4a07-9ba6-665b86bf0ece}"), DesignTimeVisible(true)]
	public class AxgtPDFOutlineViewerX : ActiveXHost
	{
		/// <summary>
		/// Set only by AttachInterfaces; stays null until the control has been created.
		/// </summary>
		IgtPDFOutlineViewerX ocx;

		public AxgtPDFOutlineViewerX() : base("4bef6175-d5da-4a07-9ba6-665b86bf0ece")
		{
			// Hands AboutBox to the base class as its about-box handler, so that route also throws
			// while ocx is null.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// Hidden stops the designer from writing this value into generated form code, so it is set
		/// at run time once the control exists.
		/// </summary>
		[DispId(201), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Active
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Active;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Active = value;
			}
		}

		[DispId(202), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.gtPDFDocumentX PDFDocument
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("PDFDocument", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PDFDocument;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("PDFDocument", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PDFDocument = value;
			}
		}

		[DispId(203), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.gtPDFViewerX PDFViewer
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("PDFViewer", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.PDFViewer;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("PDFViewer", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.PDFViewer = value;
			}
		}

		public virtual void AboutBox()
		{
			if (ocx == null)
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);

			ocx.AboutBox();
		}

		protected override void AttachInterfaces()
		{
			try
			{
				// If GetOcx throws, or returns an object without this interface, the exception is
				// swallowed and ocx is left as it was, so later calls keep throwing
				// InvalidActiveXStateException.
				this.ocx = (IgtPDFOutlineViewerX)this.GetOcx();
			}

			catch (Exception)
			{
			}
		}
	}
}
