/*
 * Exposes a COM PDF viewer control as a Windows Forms control: it forwards properties and methods
 * to one interface pointer, and it relays three mouse events back as .NET events. AttachInterfaces
 * fills ocx. CreateSink then connects an event multicaster to the control's event interface, and
 * DetachSink disconnects it; each of these three swallows its own exceptions. Every other member
 * checks ocx for null and then calls straight through, and the colour properties convert between
 * Color and OLE colour values on the way. The internal Raise methods invoke the delegate fields
 * that the synchronized add and remove accessors maintain.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;
using System.Security.Permissions;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Design;
using System.Windows.Forms;
using System.Windows.Forms.Design;

namespace AxPDFtoolkitX
{
	/// <summary>
	/// Wraps the COM viewer control whose class id is given here. Every member forwards to the
	/// interface pointer held in ocx. ocx is null until AttachInterfaces has run, and it stays null
	/// if that cast failed. Until then each member throws InvalidActiveXStateException, apart from
	/// Enabled, which falls back to the base control.
	/// </summary>
	[DesignTimeVisible(true)]
	[AxHost.ClsidAttribute("{bcab6e58-0f0c-4c10-aa94-edaef277f7f3}")]
	public class AxgtPDFViewerX : ActiveXHost
	{
		/// <summary>
		/// This is set only in AttachInterfaces. A failed cast there is swallowed, so this field is
		/// the only sign that the control is unusable.
		/// </summary>
		private PDFtoolkitX.IgtPDFViewerX ocx;

		/// <summary>
		/// The multicaster and the connection cookie are created together in CreateSink. Nothing
		/// else keeps the sink object alive while the connection is open.
		/// </summary>
		private AxgtPDFViewerXEventMulticaster eventMulticaster;

		/// <summary>
		/// This is disconnected in DetachSink. If CreateSink failed it is null, and the resulting
		/// NullReferenceException is swallowed there.
		/// </summary>
		private ConnectionPointCookie cookie;

		/// <summary>
		/// These backing delegates are read by the RaiseOn methods. They are changed only through
		/// the synchronized add and remove accessors below.
		/// </summary>
		private IgtPDFViewerXEvents_OnViewerMouseMoveEventHandler onViewerMouseMove;

		/// <summary>
		/// Holds the combined delegate for OnViewerMouseUp and stays null while there are no
		/// subscribers, which is what RaiseOnOnViewerMouseUp tests before invoking.
		/// </summary>
		private IgtPDFViewerXEvents_OnViewerMouseUpEventHandler onViewerMouseUp;

		/// <summary>
		/// Holds the combined delegate for OnViewerMouseDown; removing the last handler sets it
		/// back to null.
		/// </summary>
		private IgtPDFViewerXEvents_OnViewerMouseDownEventHandler onViewerMouseDown;

		/// <summary>
		/// Browsable(false) keeps PageNo out of the property grid, and Hidden stops the designer
		/// from writing it into generated code, so a page number is not persisted at design time
		/// and has to be set in code at run time.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(201)]
		public virtual int PageNo
		{
			get
			{
				// The same guard appears in every member. Its first argument names the member in
				// the exception message, so it must match the member name when copied.
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageNo", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// Each read goes to the COM control and nothing is cached in this class, so two
				// reads can differ if the page changes in between.
				return ocx.PageNo;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PageNo", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// No range check happens here; whatever int is assigned is handed to the control,
				// which decides what an out-of-range page does.
				ocx.PageNo = value;
			}
		}

		/// <summary>
		/// Read-only here, with no setter. Nothing in this class consults IsFirst before it
		/// forwards Prior or First.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(203)]
		[Browsable(false)]
		public virtual bool IsFirst
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("IsFirst", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IsFirst;
			}
		}

		/// <summary>
		/// Like IsFirst, this only reports a state; Next and Last forward to the control without
		/// checking it.
		/// </summary>
		[Browsable(false)]
		[DispId(204)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool IsLast
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("IsLast", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.IsLast;
			}
		}

		/// <summary>
		/// This is exposed as read and write, and the setter forwards whatever string it is given.
		/// </summary>
		[DispId(213)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string About
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.About;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("About", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.About = value;
			}
		}

		/// <summary>
		/// Forwarded as a plain bool; this wrapper keeps no copy of it and adds no behaviour when
		/// it changes.
		/// </summary>
		[DispId(214)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool Active
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Active;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Active", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Active = value;
			}
		}

		/// <summary>
		/// The enum value is passed through without a range check, so a cast such as
		/// (PDFtoolkitX.TxBevelKind)99 reaches the control unchanged.
		/// </summary>
		[DispId(215)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.TxBevelKind BevelKind
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelKind", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelKind;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelKind", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelKind = value;
			}
		}

		/// <summary>
		/// BevelInner and BevelOuter share the TxBevelCut type, so one value can be copied directly
		/// into the other.
		/// </summary>
		[DispId(216)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.TxBevelCut BevelInner
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelInner", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelInner;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelInner", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelInner = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(217)]
		public virtual PDFtoolkitX.TxBevelCut BevelOuter
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelOuter", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelOuter;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelOuter", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelOuter = value;
			}
		}

		/// <summary>
		/// DispId -501 is the OLE stock back-colour id. ComAliasName records that the COM side
		/// holds the colour as an unsigned 32-bit OLE colour rather than as a Color.
		/// </summary>
		[ComAliasName("System.UInt32")]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(-501)]
		public virtual Color Color
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// The conversion maps an OLE colour value to a Color, which may be a system
				// colour.
				return GetColorFromOleColor(ocx.Color);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Color", AxHost.ActiveXInvokeKind.PropertySet);
				}
				// Alpha is dropped in this conversion. Color.FromArgb(128, 0x12, 0x34, 0x56) is
				// sent as OLE 0x563412, with red in the low byte, and anything read back through
				// the getter arrives opaque.
				ocx.Color = GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// Forwarded unchanged, like the other enum-typed properties; DragCursor and DragMode are
		/// stored only by the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(218)]
		public virtual PDFtoolkitX.TxCursor DragCursor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DragCursor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DragCursor;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DragCursor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DragCursor = value;
			}
		}

		[DispId(219)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.TxDragMode DragMode
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DragMode", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DragMode;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DragMode", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DragMode = value;
			}
		}

		/// <summary>
		/// DockSite and UseDockManager are independent bools in this wrapper; setting one forwards
		/// nothing for the other.
		/// </summary>
		[DispId(220)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool DockSite
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DockSite", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.DockSite;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("DockSite", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.DockSite = value;
			}
		}

		/// <summary>
		/// The enum is forwarded as is, with no validation or default applied here.
		/// </summary>
		[DispId(223)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.TxgtTextOutputPrecision TextOutputPrecision
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TextOutputPrecision", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.TextOutputPrecision;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("TextOutputPrecision", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.TextOutputPrecision = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(224)]
		public virtual bool UseDockManager
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("UseDockManager", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.UseDockManager;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("UseDockManager", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.UseDockManager = value;
			}
		}

		/// <summary>
		/// Read-only, with no setter, so the string comes only from the control on each read.
		/// </summary>
		[DispId(225)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual string Version
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Version", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Version;
			}
		}

		/// <summary>
		/// Zoom is a float with no clamping here. The value GetStandardZoomValue returns has the
		/// same type and can be assigned to it directly.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(226)]
		public virtual float Zoom
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Zoom", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Zoom;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("Zoom", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Zoom = value;
			}
		}

		/// <summary>
		/// DispId -514 is the OLE stock Enabled id. Unlike the other members, this one overrides
		/// Control.Enabled instead of adding a new property, so callers holding a plain Control
		/// reference also reach this code.
		/// </summary>
		[Browsable(false)]
		[DispId(-514)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public override bool Enabled
		{
			get
			{
				// Both checks must pass before the COM value is used; if ocx is null or PropsValid
				// reports false, the base Control's value is returned instead of throwing.
				if (ocx != null && PropsValid())
				{
					return ocx.Enabled;
				}
				return base.Enabled;
			}
			set
			{
				// The base control is updated first, so the wrapper's own state is set even when
				// the control has not been attached yet. In that case the COM side is simply not
				// told, and it is not synchronised later by this code.
				base.Enabled = value;
				// Trace: set Enabled to false before attach; the base becomes false and ocx is
				// untouched. After attach the getter reports whatever the control holds, which
				// need not be false.
				if (ocx != null)
				{
					ocx.Enabled = value;
				}
			}
		}

		/// <summary>
		/// This maps to the COM member Visible under a different name, so it is a separate value
		/// from Control.Visible on the host, and changing one does not change the other through
		/// this code.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(237)]
		public virtual bool CtlVisible
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.Visible;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("CtlVisible", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.Visible = value;
			}
		}

		/// <summary>
		/// These are plain int widths with no sign or range check here, so a negative value reaches
		/// the control as is.
		/// </summary>
		[DispId(239)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int BevelWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelWidth;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelWidth = value;
			}
		}

		[DispId(240)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int BorderWidth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BorderWidth;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BorderWidth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BorderWidth = value;
			}
		}

		/// <summary>
		/// The four BevelEdge flags are separate properties. Their DispIds, 241, 232, 234 and 235,
		/// do not follow declaration order; the DispId, not the position in this class, identifies
		/// each member to the control.
		/// </summary>
		[DispId(241)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool BevelEdgeLeft
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeLeft", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelEdgeLeft;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeLeft", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelEdgeLeft = value;
			}
		}

		[DispId(232)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool BevelEdgeTop
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeTop", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelEdgeTop;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeTop", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelEdgeTop = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(234)]
		public virtual bool BevelEdgeRight
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeRight", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelEdgeRight;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeRight", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelEdgeRight = value;
			}
		}

		[DispId(235)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool BevelEdgeBottom
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeBottom", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.BevelEdgeBottom;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("BevelEdgeBottom", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.BevelEdgeBottom = value;
			}
		}

		/// <summary>
		/// The vertical scroll bar properties from here to VertScrollBarVisible have horizontal
		/// twins below with the same types. Setting a property for one axis forwards nothing for
		/// the other.
		/// </summary>
		[DispId(236)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int VertScrollBarButtonSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarButtonSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarButtonSize;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarButtonSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarButtonSize = value;
			}
		}

		/// <summary>
		/// This uses the same Color-to-OLE conversion as Color, so alpha is lost on set here too.
		/// </summary>
		[ComAliasName("System.UInt32")]
		[DispId(238)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual Color VertScrollBarColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.VertScrollBarColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarColor = GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// ushort limits the value to 0 to 65535. An int source needs a cast, and in an unchecked
		/// context (ushort)70000 becomes 4464 before it is forwarded.
		/// </summary>
		[DispId(242)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual ushort VertScrollBarIncrement
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarIncrement;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarIncrement", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarIncrement = value;
			}
		}

		/// <summary>
		/// Also a ushort, with the same wrap-around when an int is cast into it.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(243)]
		public virtual ushort VertScrollBarMargin
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarMargin", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarMargin;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarMargin", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarMargin = value;
			}
		}

		/// <summary>
		/// A bool forwarded on its own. This wrapper does not link it to VertScrollBarColor, so how
		/// the two interact is decided by the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(244)]
		public virtual bool VertScrollBarParentColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarParentColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarParentColor;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarParentColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarParentColor = value;
			}
		}

		/// <summary>
		/// Position and Range are forwarded independently. Nothing here keeps Position within
		/// Range, so when a caller sets both, the control decides how the order of the two
		/// assignments plays out.
		/// </summary>
		[DispId(245)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int VertScrollBarPosition
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarPosition", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarPosition;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarPosition", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarPosition = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(246)]
		public virtual int VertScrollBarRange
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarRange", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarRange;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarRange", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarRange = value;
			}
		}

		/// <summary>
		/// Size and ThumbSize are ints passed through without checks; nothing here relates
		/// ThumbSize to Size.
		/// </summary>
		[DispId(247)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int VertScrollBarSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarSize;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarSize = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(248)]
		public virtual bool VertScrollBarSmooth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarSmooth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarSmooth;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarSmooth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarSmooth = value;
			}
		}

		/// <summary>
		/// The style enum is forwarded unchecked, like the other enum-typed members.
		/// </summary>
		[DispId(249)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.TxgtScrollbarStyle VertScrollBarStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarStyle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarStyle = value;
			}
		}

		[DispId(250)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int VertScrollBarThumbSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarThumbSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarThumbSize;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarThumbSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarThumbSize = value;
			}
		}

		/// <summary>
		/// Tracking, Smooth and Visible are independent flags, and each is forwarded only when it
		/// is set directly.
		/// </summary>
		[DispId(251)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool VertScrollBarTracking
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarTracking", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarTracking;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarTracking", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarTracking = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(252)]
		public virtual bool VertScrollBarVisible
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarVisible", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.VertScrollBarVisible;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("VertScrollBarVisible", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.VertScrollBarVisible = value;
			}
		}

		/// <summary>
		/// This is the horizontal counterpart of VertScrollBarButtonSize; the horizontal group uses
		/// DispIds 253 to 265.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(253)]
		public virtual int HorzScrollBarButtonSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarButtonSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarButtonSize;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarButtonSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarButtonSize = value;
			}
		}

		/// <summary>
		/// Converted like Color: an OLE value with the high bit set comes back as a system Color,
		/// and alpha is dropped on set.
		/// </summary>
		[DispId(254)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[ComAliasName("System.UInt32")]
		public virtual Color HorzScrollBarColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return GetColorFromOleColor(ocx.HorzScrollBarColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarColor = GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// A ushort like VertScrollBarIncrement, so a cast from a larger int wraps in the same way
		/// before it reaches the control.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(255)]
		public virtual ushort HorzScrollBarIncrement
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarIncrement", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarIncrement;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarIncrement", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarIncrement = value;
			}
		}

		[DispId(256)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual ushort HorzScrollBarMargin
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarMargin", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarMargin;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarMargin", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarMargin = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(257)]
		public virtual bool HorzScrollBarParentColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarParentColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarParentColor;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarParentColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarParentColor = value;
			}
		}

		/// <summary>
		/// As with the vertical pair, nothing here keeps HorzScrollBarPosition inside
		/// HorzScrollBarRange.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(258)]
		public virtual int HorzScrollBarPosition
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarPosition", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarPosition;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarPosition", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarPosition = value;
			}
		}

		[DispId(259)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int HorzScrollBarRange
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarRange", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarRange;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarRange", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarRange = value;
			}
		}

		[DispId(260)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int HorzScrollBarSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarSize;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarSize = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(261)]
		public virtual bool HorzScrollBarSmooth
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarSmooth", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarSmooth;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarSmooth", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarSmooth = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(262)]
		public virtual PDFtoolkitX.TxgtScrollbarStyle HorzScrollBarStyle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarStyle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarStyle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarStyle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarStyle = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(263)]
		public virtual int HorzScrollBarThumbSize
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarThumbSize", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarThumbSize;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarThumbSize", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarThumbSize = value;
			}
		}

		[DispId(264)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual bool HorzScrollBarTracking
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarTracking", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarTracking;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarTracking", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarTracking = value;
			}
		}

		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(265)]
		public virtual bool HorzScrollBarVisible
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarVisible", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.HorzScrollBarVisible;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("HorzScrollBarVisible", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.HorzScrollBarVisible = value;
			}
		}

		/// <summary>
		/// The getter returns the document object reference that the control hands back, and the
		/// setter passes the given object straight in. This class keeps no reference of its own, so
		/// each read asks the control again.
		/// </summary>
		[Browsable(false)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(230)]
		public virtual PDFtoolkitX.gtPDFDocumentX PDFDocument
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PDFDocument", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.PDFDocument;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("PDFDocument", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.PDFDocument = value;
			}
		}

		/// <summary>
		/// Read-only; it is forwarded from ocx, with no setter in this wrapper.
		/// </summary>
		[DispId(266)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual int ID
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("ID", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.ID;
			}
		}

		/// <summary>
		/// DispId 202 sits between the page properties; see the note on colour conversion above.
		/// </summary>
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		[DispId(202)]
		[ComAliasName("System.UInt32")]
		public virtual Color SearchHighlightColor
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SearchHighlightColor", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				// Converted as for Color: an OLE value with the high bit set maps to a system
				// Color, and any other value to an opaque RGB colour.
				return GetColorFromOleColor(ocx.SearchHighlightColor);
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("SearchHighlightColor", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.SearchHighlightColor = GetOleColorFromColor(value);
			}
		}

		/// <summary>
		/// The enum is forwarded unchecked, so any int cast to TxgtRotationAngle reaches the
		/// control unchanged.
		/// </summary>
		[DispId(221)]
		[DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
		public virtual PDFtoolkitX.TxgtRotationAngle RotationAngle
		{
			get
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("RotationAngle", AxHost.ActiveXInvokeKind.PropertyGet);
				}
				return ocx.RotationAngle;
			}
			set
			{
				if (ocx == null)
				{
					throw new AxHost.InvalidActiveXStateException("RotationAngle", AxHost.ActiveXInvokeKind.PropertySet);
				}
				ocx.RotationAngle = value;
			}
		}

		/// <summary>
		/// The add and remove accessors are synchronized, which locks on this instance.
		/// Subscription changes are therefore serialized, but raising the event is not covered by
		/// that lock.
		/// </summary>
		public event IgtPDFViewerXEvents_OnViewerMouseMoveEventHandler OnViewerMouseMove
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				// Adding the same handler twice stores it twice, so it runs twice for each event;
				// one remove then takes out only one copy.
				onViewerMouseMove += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				// Removing a handler that was never added leaves the field as it was. Removing the
				// last one sets it back to null.
				onViewerMouseMove -= value;
			}
		}

		/// <summary>
		/// This uses the same locking and storage as OnViewerMouseMove and is backed by
		/// onViewerMouseUp.
		/// </summary>
		public event IgtPDFViewerXEvents_OnViewerMouseUpEventHandler OnViewerMouseUp
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onViewerMouseUp += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onViewerMouseUp -= value;
			}
		}

		/// <summary>
		/// Same pattern again, backed by onViewerMouseDown, which RaiseOnOnViewerMouseDown reads.
		/// </summary>
		public event IgtPDFViewerXEvents_OnViewerMouseDownEventHandler OnViewerMouseDown
		{
			[MethodImpl(MethodImplOptions.Synchronized)]
			add
			{
				onViewerMouseDown += value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			remove
			{
				onViewerMouseDown -= value;
			}
		}

		/// <summary>
		/// The GUID passed to the base constructor must match the class id in the ClsidAttribute.
		/// AxHost uses it to create the COM object.
		/// </summary>
		public AxgtPDFViewerX()
			: base("bcab6e58-0f0c-4c10-aa94-edaef277f7f3")
		{
			// This lets the designer's About command call AboutBox. AboutBox itself throws if the
			// control has not been attached.
			SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
		}

		/// <summary>
		/// This is named CtlRefresh so that it does not hide Control.Refresh. It calls the
		/// control's own Refresh method.
		/// </summary>
		public virtual void CtlRefresh()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("CtlRefresh", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Refresh();
		}

		/// <summary>
		/// Forwards to the control's Reset. Nothing in this class is cleared, so event
		/// subscriptions, the multicaster and the connection cookie stay as they were.
		/// </summary>
		public virtual void Reset()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Reset", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Reset();
		}

		/// <summary>
		/// The key is passed to the control unchanged. The returned bool is the control's result,
		/// and no exception is raised on failure.
		/// </summary>
		public virtual bool ActivateLicense(string licenseKey)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("ActivateLicense", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.ActivateLicense(licenseKey);
		}

		/// <summary>
		/// Also reachable through the delegate registered in the constructor, and both paths pass
		/// through the same null guard.
		/// </summary>
		public virtual void AboutBox()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.AboutBox();
		}

		/// <summary>
		/// Forwarded with no arguments and no result; this class keeps no state about the action.
		/// </summary>
		public virtual void InitiateAction()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("InitiateAction", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.InitiateAction();
		}

		/// <summary>
		/// EnableAutoRange and DisableAutoRange keep no flag here. Calling either one twice
		/// forwards it twice, and the current setting can't be read through this class.
		/// </summary>
		public virtual void EnableAutoRange()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("EnableAutoRange", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.EnableAutoRange();
		}

		public virtual void DisableAutoRange()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("DisableAutoRange", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.DisableAutoRange();
		}

		/// <summary>
		/// This only returns a value and does not assign it to Zoom; the caller does that if the
		/// view should change.
		/// </summary>
		public virtual float GetStandardZoomValue(PDFtoolkitX.TxgtPDFStdZoomType zoomType)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GetStandardZoomValue", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			return ocx.GetStandardZoomValue(zoomType);
		}

		/// <summary>
		/// No arguments are passed and nothing is returned, so a failure reported by the COM call
		/// reaches the caller only as an exception.
		/// </summary>
		public virtual void PrintDoc()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("PrintDoc", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.PrintDoc();
		}

		/// <summary>
		/// Prior, Next, Last and First forward without consulting IsFirst or IsLast, so a move past
		/// either end is handled by the control.
		/// </summary>
		public virtual void Prior()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Prior", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Prior();
		}

		public virtual void Next()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Next", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Next();
		}

		public virtual void Last()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("Last", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.Last();
		}

		/// <summary>
		/// aPageNo is passed unchanged, with no range check; whether page numbering starts at 0 or
		/// 1 is decided by the control.
		/// </summary>
		public virtual void GoToPage(int aPageNo)
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("GoToPage", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.GoToPage(aPageNo);
		}

		public virtual void First()
		{
			if (ocx == null)
			{
				throw new AxHost.InvalidActiveXStateException("First", AxHost.ActiveXInvokeKind.MethodInvoke);
			}
			ocx.First();
		}

		/// <summary>
		/// AxHost calls this after ocx is attached. Any failure leaves cookie null, so no viewer
		/// mouse events are raised, and the failure is silent.
		/// </summary>
		protected override void CreateSink()
		{
			try
			{
				// The multicaster must exist before the connection is made, because the connection
				// point holds it as the event sink.
				eventMulticaster = new AxgtPDFViewerXEventMulticaster(this);
				// typeof selects the connection point by the event interface's GUID. If connecting
				// fails, eventMulticaster is still assigned but cookie stays null.
				cookie = new ConnectionPointCookie(ocx, eventMulticaster, typeof(PDFtoolkitX.IgtPDFViewerXEvents));
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// This is the counterpart of CreateSink. Errors are swallowed, including the null cookie
		/// left behind by a failed CreateSink.
		/// </summary>
		protected override void DetachSink()
		{
			try
			{
				// cookie is not reset afterwards, so it keeps referring to the disconnected cookie
				// until CreateSink assigns a new one.
				cookie.Disconnect();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// GetOcx returns the underlying COM object. If that object does not implement
		/// IgtPDFViewerX, the cast exception is swallowed and ocx stays null, so every later member
		/// call throws InvalidActiveXStateException.
		/// </summary>
		protected override void AttachInterfaces()
		{
			try
			{
				// For a COM object this cast asks the object for the IgtPDFViewerX interface,
				// rather than checking a .NET type.
				ocx = (PDFtoolkitX.IgtPDFViewerX)GetOcx();
			}
			catch (Exception)
			{
			}
		}

		/// <summary>
		/// This is called from the sink when the control raises the event. The null check skips the
		/// call when there are no subscribers. The field is read twice, so a handler removed in
		/// between, on another thread, could still cause a null invocation.
		/// </summary>
		internal void RaiseOnOnViewerMouseMove(object sender, IgtPDFViewerXEvents_OnViewerMouseMoveEvent e)
		{
			if (onViewerMouseMove != null)
			{
				onViewerMouseMove(sender, e);
			}
		}

		internal void RaiseOnOnViewerMouseUp(object sender, IgtPDFViewerXEvents_OnViewerMouseUpEvent e)
		{
			// Handlers run in the order they were added. An exception from one stops the remaining
			// handlers and propagates to the caller of this method.
			if (onViewerMouseUp != null)
			{
				onViewerMouseUp(sender, e);
			}
		}

		internal void RaiseOnOnViewerMouseDown(object sender, IgtPDFViewerXEvents_OnViewerMouseDownEvent e)
		{
			// sender and e are passed on unchanged, so handlers see exactly the objects the sink
			// supplied.
			if (onViewerMouseDown != null)
			{
				onViewerMouseDown(sender, e);
			}
		}
	}
}
