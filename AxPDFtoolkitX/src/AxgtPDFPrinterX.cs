/*
 * Wraps the printer ActiveX control the same way as the outline viewer: AttachInterfaces casts the
 * created control to IgtPDFPrinterX, and each property and method forwards to it after checking
 * that the cast has happened. The caller sets PDFDocument and the print settings on this wrapper
 * and then calls PrintDoc. The wrapper keeps none of these values in fields of its own, so every
 * read goes back to the control and every write goes straight to it.
 */
namespace AxPDFtoolkitX
{
	using System;
	using System.ComponentModel;
	using System.Windows.Forms;
	using System.Runtime.InteropServices;
	using PDFtoolkitX;

	/// <summary>
	///    Represents the AxgtPDFPrinterX OLE control.
	/// </summary>
	[AxHost.ClsidAttribute("{cc649441-5633-47fa-8efe-88e523f665cd}"), DesignTimeVisible(true)]
	public class AxgtPDFPrinterX : ActiveXHost
	{
		/// <summary>
		/// Set only by AttachInterfaces; stays null until the control has been created.
		/// </summary>
		IgtPDFPrinterX ocx;

		public AxgtPDFPrinterX() : base("cc649441-5633-47fa-8efe-88e523f665cd")
		{
			// Passes AboutBox to the base class as the about-box handler, so that path also fails
			// while ocx is null.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// Every property here is hidden from designer serialization, so no print setting is
		/// written into generated form code; set them in code after the control has been created.
		/// </summary>
		[DispId(201), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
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

		[DispId(202), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Collate
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Collate", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Collate;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Collate", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Collate = value;
			}
		}

		/// <summary>
		/// Copies, FromPage and ToPage pass any int through unchanged, so zero, a negative count or
		/// a FromPage above ToPage reaches the control as given.
		/// </summary>
		[DispId(203), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int Copies
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Copies", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Copies;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Copies", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Copies = value;
			}
		}

		[DispId(204), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int FromPage
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("FromPage", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FromPage;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("FromPage", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FromPage = value;
			}
		}

		[DispId(205), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int ToPage
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ToPage", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ToPage;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ToPage", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ToPage = value;
			}
		}

		/// <summary>
		/// The type has two named values, psShrinkToFit (0) and CustomScale (1); any other int cast
		/// to it is forwarded as well.
		/// </summary>
		[DispId(206), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TxgtPDFPageScaling Scaling
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Scaling", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Scaling;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Scaling", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Scaling = value;
			}
		}

		[DispId(207), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ShowSetupDialog
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ShowSetupDialog", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ShowSetupDialog;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ShowSetupDialog", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ShowSetupDialog = value;
			}
		}

		[DispId(208), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TxgtTextOutputPrecision TextOutputPrecision
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("TextOutputPrecision", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.TextOutputPrecision;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("TextOutputPrecision", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.TextOutputPrecision = value;
			}
		}

		/// <summary>
		/// Returns the control's result unchanged and does not look at licenseKey itself, so a null
		/// or empty key is forwarded as is.
		/// </summary>
		public virtual bool ActivateLicense(string licenseKey)
		{
			if (ocx == null)
				throw new AxHost.InvalidActiveXStateException("ActivateLicense", AxHost.ActiveXInvokeKind.MethodInvoke);

			return ocx.ActivateLicense(licenseKey);
		}

		public virtual void AboutBox()
		{
			if (ocx == null)
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);

			ocx.AboutBox();
		}

		/// <summary>
		/// Takes no arguments, so anything this print run depends on has to be set on the control
		/// beforehand through the properties above.
		/// </summary>
		public virtual void PrintDoc()
		{
			if (ocx == null)
				throw new AxHost.InvalidActiveXStateException("PrintDoc", AxHost.ActiveXInvokeKind.MethodInvoke);

			ocx.PrintDoc();
		}

		protected override void AttachInterfaces()
		{
			try
			{
				// A failed cast or an error from GetOcx is caught and discarded, leaving ocx
				// unchanged, so a control without this interface fails on first use with
				// InvalidActiveXStateException rather than here.
				this.ocx = (IgtPDFPrinterX)this.GetOcx();
			}

			catch (Exception)
			{
			}
		}
	}
}
