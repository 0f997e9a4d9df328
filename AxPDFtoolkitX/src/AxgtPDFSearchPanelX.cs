/*
 * Wraps the search panel ActiveX control, identified by its class id, as a Windows Forms control.
 * Most members forward a property or method call to the COM interface held in ocx. They throw
 * InvalidActiveXStateException while that interface is not attached. AttachInterfaces must run
 * before anything else works, since it is the only place ocx is set. Enabled and Font instead fall
 * back to the host control's own values while the interface or its properties are not ready, so
 * designers and layout can read them early.
 */
namespace AxPDFtoolkitX
{
	using stdole;
	using System;
	using System.ComponentModel;
	using System.Drawing;
	using System.Windows.Forms;
	using System.Drawing.Design;
	using System.Runtime.InteropServices;
	using System.Security.Permissions;
	using PDFtoolkitX;

	/// <summary>
	///    Represents the AxgtPDFSearchPanelX OLE control.
	/// </summary>
	[AxHost.ClsidAttribute("{0d6b0d7e-8ee4-48e9-b6e0-c421faa7be24}"), DesignTimeVisible(true)]
	public class AxgtPDFSearchPanelX : ActiveXHost
	{
		/// <summary>
		/// COM interface of the hosted control; it stays null until AttachInterfaces succeeds, and
		/// every null check below depends on it.
		/// </summary>
		IgtPDFSearchPanelX ocx;

		/// <summary>
		/// Passes the same class id as the ClsidAttribute above, as a bare string without braces,
		/// so the base can create the control instance.
		/// </summary>
		public AxgtPDFSearchPanelX() : base("0d6b0d7e-8ee4-48e9-b6e0-c421faa7be24")
		{
			// Routes the host's about-box request to AboutBox below, which needs the control to be
			// attached before it can show anything.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// The hidden serialization setting keeps the designer from writing this property into
		/// generated code, which holds for every wrapped property here; reads and writes go
		/// straight to the live control.
		/// </summary>
		[DispId(201), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string About
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.About;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.About = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(202)]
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

		[DispId(204), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool AutoSize
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("AutoSize", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.AutoSize;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("AutoSize", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.AutoSize = value;
			}
		}

		[DispId(205), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TxBevelCut BevelInner
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BevelInner", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BevelInner;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BevelInner", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BevelInner = value;
			}
		}

		[DispId(206), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual TxBevelCut BevelOuter
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BevelOuter", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BevelOuter;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BevelOuter", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BevelOuter = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(207)]
		public virtual TxBorderStyle BorderStyle
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BorderStyle;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BorderStyle", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BorderStyle = value;
			}
		}

		[DispId(208), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Ctl3D
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Ctl3D", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Ctl3D;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Ctl3D", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Ctl3D = value;
			}
		}

		/// <summary>
		/// The property stores an OLE color as an unsigned integer, so both directions go through
		/// the inherited OLE color conversion helpers; -501 is the standard COM back-color dispatch
		/// id.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-501), ComAliasName("System.UInt32")]
		public virtual Color Color
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertyGet);
				return GetColorFromOleColor(ocx.Color);
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Color = GetOleColorFromColor(value);
			}
		}

		[DispId(209), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool UseDockManager
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("UseDockManager", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.UseDockManager;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("UseDockManager", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.UseDockManager = value;
			}
		}

		/// <summary>
		/// Overrides the host's Enabled with the standard COM enabled dispatch id, so it stays
		/// usable before the control is attached.
		/// </summary>
		[Browsable(true), DispId(-514), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Enabled
		{
			get
			{
				// Reads from the control only once the interface exists and the inherited
				// PropsValid check passes; otherwise it returns the host's stored value instead of
				// throwing.
				if (ocx != null && PropsValid())
					return ocx.Enabled;
				return base.Enabled;
			}
			set
			{
				// The host value is set first, so it is kept even when ocx is null and the control
				// never receives it.
				base.Enabled = value;
				if (ocx != null)
					ocx.Enabled = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(213)]
		public virtual bool FullRepaint
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("FullRepaint", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.FullRepaint;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("FullRepaint", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.FullRepaint = value;
			}
		}

		/// <summary>
		/// Font follows the same fallback pattern as Enabled, converting between a managed font and
		/// the COM font interface.
		/// </summary>
		[Browsable(true), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(-512), ComAliasName("stdole.IFontDisp")]
		public override System.Drawing.Font Font
		{
			get
			{
				if (ocx != null && PropsValid())
					return GetFontFromIFont(ocx.Font);
				return base.Font;
			}
			set
			{
				base.Font = value;
				// The inherited helper returns an IFont object, which is cast to IFontDisp because
				// that is the type the control's Font property takes.
				if (ocx != null)
					ocx.Font = (stdole.IFontDisp)GetIFontFromFont(value);
			}
		}

		/// <summary>
		/// Hidden from the property grid because the value is a live COM object rather than a
		/// designer-editable value; it links the panel to a document object.
		/// </summary>
		[Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(229)]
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

		/// <summary>
		/// Same pattern as PDFDocument, linking the panel to a viewer object.
		/// </summary>
		[DispId(230), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(false)]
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

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(210)]
		public virtual int BevelWidth
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BevelWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.BevelWidth;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("BevelWidth", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.BevelWidth = value;
			}
		}

		[DispId(219), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DockSite
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("DockSite", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.DockSite;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("DockSite", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.DockSite = value;
			}
		}

		/// <summary>
		/// Maps to the control's own Visible property under a separate name, so the host's Visible
		/// property keeps its own behavior.
		/// </summary>
		[DispId(217), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool CtlVisible
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Visible;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Visible = value;
			}
		}

		/// <summary>
		/// Read-only, because there is no setter to forward a value to the control.
		/// </summary>
		[DispId(218), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Version
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Version;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), DispId(215)]
		public virtual bool ParentColor
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ParentColor", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ParentColor;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ParentColor", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ParentColor = value;
			}
		}

		[DispId(216), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool ParentCtl3D
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ParentCtl3D", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.ParentCtl3D;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("ParentCtl3D", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.ParentCtl3D = value;
			}
		}

		[DispId(214), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Locked
		{
			get
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Locked", AxHost.ActiveXInvokeKind.PropertyGet);
				return ocx.Locked;
			}
			set
			{
				if (ocx == null) throw new AxHost.InvalidActiveXStateException("Locked", AxHost.ActiveXInvokeKind.PropertySet);
				ocx.Locked = value;
			}
		}

		/// <summary>
		/// Passes the key through unchanged and returns whatever success flag the control reports;
		/// it throws if the control is not yet attached.
		/// </summary>
		public virtual bool ActivateLicense(string licenseKey)
		{
			if (ocx == null)
				throw new AxHost.InvalidActiveXStateException("ActivateLicense", AxHost.ActiveXInvokeKind.MethodInvoke);

			return ocx.ActivateLicense(licenseKey);
		}

		/// <summary>
		/// Called through the delegate registered in the constructor as well as directly by
		/// callers.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);

			ocx.AboutBox();
		}

		/// <summary>
		/// This is the only place ocx gets assigned, so every wrapper depends on it running first.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// If the cast fails, the exception is caught and ignored, so ocx stays null and
				// every later wrapper call throws InvalidActiveXStateException.
				this.ocx = (IgtPDFSearchPanelX)this.GetOcx();
			}

			catch (Exception)
			{
			}
		}
	}
}
