/*
 * Declares managed wrappers over COM classes for a PDF viewer control, a search panel and three
 * annotation kinds (text, stamp and square), so .NET code can create them with new and call them
 * like ordinary objects. No member here has a managed body: each one is extern with InternalCall,
 * and the runtime routes every call to the underlying COM object, matched by the class Guid and
 * the DispIds. The viewer and the panel both expose a PDFDocument of type gtPDFDocumentX, and the
 * panel's PDFViewer property holds a gtPDFViewerX, which is how a panel is tied to a viewer and to
 * the document it works on. Only the viewer declares a source interface, so it is the only class
 * here whose COM events surface as .NET events. The TypeLibType value 38 on the viewer and the
 * panel combines the FCanCreate, FLicensed and FControl flags, while the annotations carry 2,
 * which is FCanCreate alone.
 */
namespace PDFtoolkitX {
    
    
    /// <summary>
    /// Runtime-callable wrapper for the viewer coclass. ComImport means the Guid must stay
    /// identical to the registered class, and ComSourceInterfaces wires the events interface, whose
    /// name list ends with double null characters as the attribute requires.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("BCAB6E58-0F0C-4C10-AA94-EDAEF277F7F3"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None), 
     System.Runtime.InteropServices.ComSourceInterfacesAttribute("PDFtoolkitX.IgtPDFViewerXEvents\0\0")]
    public class gtPDFViewerXClass : IgtPDFViewerX, gtPDFViewerX, IgtPDFViewerXEvents_Event {
        
        /// <summary>
        /// Bodies are supplied by the runtime through the COM object, so these declarations carry
        /// no managed code; the DispId values must match the type library or calls bind to the
        /// wrong member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(207)]
        public virtual extern void GoToPage([System.Runtime.InteropServices.In()] int APageNo);
        
        /// <summary>
        /// First, Last, Next and Prior move relative to the current document; GoToPage takes an
        /// explicit page number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(206)]
        public virtual extern void First();
        
        /// <summary>
        /// Last has DispId 208 and First has 206, with GoToPage at 207 between them; the ids do not
        /// follow declaration order, so a member's position in this class says nothing about its
        /// DispId.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern void Last();
        
        /// <summary>
        /// Next takes no argument, so how far it moves is decided on the COM side; reading PageNo
        /// afterwards shows the page it reached.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern void Next();
        
        /// <summary>
        /// Prior mirrors Next with DispId 210, closing the run 206 to 210 that First, GoToPage,
        /// Last, Next and Prior fill between them.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern void Prior();
        
        /// <summary>
        /// PrintDoc takes no arguments and returns nothing, so printer choice stays inside the COM
        /// object; because these members do not preserve signatures, a failing HRESULT reaches .NET
        /// as an exception such as COMException rather than as a return value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void PrintDoc();
        
        /// <summary>
        /// Returns the zoom factor the viewer would use for the given standard zoom type, as a
        /// float.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(212)]
        public virtual extern float GetStandardZoomValue([System.Runtime.InteropServices.In()] TxgtPDFStdZoomType ZoomType);
        
        /// <summary>
        /// Paired with EnableAutoRange; calls are expected to be balanced so automatic ranging is
        /// turned back on.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(227)]
        public virtual extern void DisableAutoRange();
        
        /// <summary>
        /// EnableAutoRange (228) is the counterpart of DisableAutoRange (227); any work done
        /// between the two calls runs with automatic ranging off.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        public virtual extern void EnableAutoRange();
        
        /// <summary>
        /// InitiateAction has DispId 233, the highest positive id among the viewer's methods; like
        /// the other void members, it reports a COM failure only by throwing.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(233)]
        public virtual extern void InitiateAction();
        
        /// <summary>
        /// DispId -552 is the standard COM identifier for AboutBox, so containers that call it by
        /// that number reach this member.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// The key is passed as a BSTR and the result reports whether activation succeeded; callers
        /// should check it before relying on licensed behaviour.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(229)]
        public virtual extern bool ActivateLicense([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string LicenseKey);
        
        /// <summary>
        /// Reset (231) and Refresh (205) both take no arguments and return nothing; anyone calling
        /// through IDispatch by number must keep the two ids apart, since a mix-up still compiles
        /// and runs.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        public virtual extern void Reset();
        
        /// <summary>
        /// Refresh carries DispId 205, the lowest positive id among the viewer's methods, and it is
        /// the last method before the property block starts.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern void Refresh();
        /// <summary>
        /// The PageNo setter and GoToPage both take an int page number; reading PageNo after any
        /// navigation call gives whatever value the COM object holds at that moment.
        /// </summary>
        public virtual extern int PageNo {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// IsFirst has only a getter, so it reports the viewer's state and cannot be assigned;
        /// reaching the first page goes through First or GoToPage instead.
        /// </summary>
        public virtual extern bool IsFirst {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// IsLast is read-only like IsFirst; each read is a call into the COM object rather than a
        /// cached managed field, so it reflects the page current at that moment.
        /// </summary>
        public virtual extern bool IsLast {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// About is a read-write string property, separate from the AboutBox method, which takes no
        /// arguments and returns nothing.
        /// </summary>
        public virtual extern string About {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Active is read-write on both the viewer and the search panel; each object holds its own
        /// value, so setting one does not change the other.
        /// </summary>
        public virtual extern bool Active {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BevelKind is typed TxBevelKind, so only values of that enum can be assigned without a
        /// cast; the search panel has no BevelKind, only BevelInner and BevelOuter.
        /// </summary>
        public virtual extern TxBevelKind BevelKind {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BevelInner and BevelOuter share the TxBevelCut type, so the same enum values apply to
        /// both edges, and the search panel exposes the same pair with the same type.
        /// </summary>
        public virtual extern TxBevelCut BevelInner {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BevelOuter, BevelWidth and the four BevelEdge flags below together make up the viewer's
        /// bevel settings, and each one is set through its own call.
        /// </summary>
        public virtual extern TxBevelCut BevelOuter {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Color is a 32-bit unsigned value, the same type as the scroll bar colours,
        /// SearchHighlightColor and the annotation colours, so a value read from one can be
        /// assigned to another unchanged.
        /// </summary>
        public virtual extern uint Color {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// DragCursor and DragMode use their own enum types, TxCursor and TxDragMode, so assigning
        /// an int to either one needs an explicit cast.
        /// </summary>
        public virtual extern TxCursor DragCursor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern TxDragMode DragMode {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// DockSite and UseDockManager are separate read-write booleans; the search panel exposes
        /// both with the same types.
        /// </summary>
        public virtual extern bool DockSite {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// TextOutputPrecision takes a TxgtTextOutputPrecision value and appears only on the viewer
        /// among these classes.
        /// </summary>
        public virtual extern TxgtTextOutputPrecision TextOutputPrecision {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool UseDockManager {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Version has only a getter, so it reports a value from the COM object and cannot be
        /// overwritten from .NET.
        /// </summary>
        public virtual extern string Version {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// Zoom is a float, the same type that GetStandardZoomValue returns, so that method's
        /// result can be assigned to Zoom with no conversion.
        /// </summary>
        public virtual extern float Zoom {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Enabled and Visible are read-write booleans that the search panel also exposes with the
        /// same types.
        /// </summary>
        public virtual extern bool Enabled {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool Visible {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BevelWidth and BorderWidth are ints here, while BorderWidth on the annotation classes is
        /// a double; copying an annotation width to the viewer needs an explicit cast, which drops
        /// the fraction, so 1.5 becomes 1.
        /// </summary>
        public virtual extern int BevelWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int BorderWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The four BevelEdge flags are independent booleans, one for each side, so enabling a
        /// bevel on every side takes four assignments.
        /// </summary>
        public virtual extern bool BevelEdgeLeft {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool BevelEdgeTop {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool BevelEdgeRight {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool BevelEdgeBottom {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The vertical scroll bar has thirteen properties, from VertScrollBarButtonSize to
        /// VertScrollBarVisible, and the HorzScrollBar group below mirrors them one for one with
        /// the same types.
        /// </summary>
        public virtual extern int VertScrollBarButtonSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// VertScrollBarColor is a uint like Color, so the same colour value fits the control body
        /// and the bar.
        /// </summary>
        public virtual extern uint VertScrollBarColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Increment is a ushort, so it holds 0 to 65535; an int needs a cast, and an unchecked
        /// cast wraps, so (ushort)70000 becomes 4464.
        /// </summary>
        public virtual extern ushort VertScrollBarIncrement {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Margin is also a ushort with the same 0 to 65535 range, unlike the int sizes around it.
        /// </summary>
        public virtual extern ushort VertScrollBarMargin {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// VertScrollBarParentColor is a separate boolean next to VertScrollBarColor; both are
        /// stored in the COM object, and how they combine is decided there.
        /// </summary>
        public virtual extern bool VertScrollBarParentColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Position and Range are plain read-write ints set independently, so no managed check
        /// rejects a position outside 0 to Range; any checking belongs to the COM object.
        /// </summary>
        public virtual extern int VertScrollBarPosition {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int VertScrollBarRange {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// VertScrollBarSize, ButtonSize and ThumbSize are all ints, set one by one, with no
        /// relation between them enforced on the .NET side.
        /// </summary>
        public virtual extern int VertScrollBarSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool VertScrollBarSmooth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Style uses TxgtScrollbarStyle, the same enum as HorzScrollBarStyle, so one style value
        /// fits both bars.
        /// </summary>
        public virtual extern TxgtScrollbarStyle VertScrollBarStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int VertScrollBarThumbSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Tracking and Smooth are independent booleans; each one is set on its own for the
        /// vertical bar and again for the horizontal bar.
        /// </summary>
        public virtual extern bool VertScrollBarTracking {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// VertScrollBarVisible is the last vertical property; the horizontal group that follows
        /// repeats the same thirteen names with the Horz prefix.
        /// </summary>
        public virtual extern bool VertScrollBarVisible {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int HorzScrollBarButtonSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// HorzScrollBarColor is a uint like its vertical twin and the viewer's Color.
        /// </summary>
        public virtual extern uint HorzScrollBarColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// HorzScrollBarIncrement is a ushort like the vertical one, with the same 0 to 65535 limit
        /// and the same wrap on an unchecked cast.
        /// </summary>
        public virtual extern ushort HorzScrollBarIncrement {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// HorzScrollBarMargin is a ushort as well, so the two margins share one range.
        /// </summary>
        public virtual extern ushort HorzScrollBarMargin {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool HorzScrollBarParentColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// HorzScrollBarPosition and HorzScrollBarRange are plain ints like the vertical pair, so
        /// any range check happens in the COM object, not here.
        /// </summary>
        public virtual extern int HorzScrollBarPosition {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int HorzScrollBarRange {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int HorzScrollBarSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool HorzScrollBarSmooth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// HorzScrollBarStyle takes the same TxgtScrollbarStyle values as the vertical style.
        /// </summary>
        public virtual extern TxgtScrollbarStyle HorzScrollBarStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern int HorzScrollBarThumbSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool HorzScrollBarTracking {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// HorzScrollBarVisible closes the horizontal group; setting it leaves VertScrollBarVisible
        /// unchanged on the .NET side, since each has its own accessor.
        /// </summary>
        public virtual extern bool HorzScrollBarVisible {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// PDFDocument refers to a gtPDFDocumentX COM object; the search panel has a property of
        /// the same type, so one document object can be assigned to both.
        /// </summary>
        public virtual extern gtPDFDocumentX PDFDocument {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// ID is a read-only int; the viewer offers no setter, so the value can only come from the
        /// COM object.
        /// </summary>
        public virtual extern int ID {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// SearchHighlightColor belongs to the viewer class; the search panel has only a general
        /// Color and no highlight setting of its own.
        /// </summary>
        public virtual extern uint SearchHighlightColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// RotationAngle is typed TxgtRotationAngle, so only values of that enum are accepted
        /// without a cast.
        /// </summary>
        public virtual extern TxgtRotationAngle RotationAngle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }
    
    /// <summary>
    /// Text annotation wrapper. Stamp and square annotations use the same SetBounds shape and
    /// DispId 211, so all three keep the same argument order.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("D436A7FF-2045-435D-84A6-E9881835C731"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFTextAnnotationXClass : IgtPDFTextAnnotationX, gtPDFTextAnnotationX {
        
        /// <summary>
        /// Arguments are in Left, Top, Right, Bottom order rather than position and size; swapping
        /// them gives a different rectangle.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void SetBounds([System.Runtime.InteropServices.In()] double Left, [System.Runtime.InteropServices.In()] double Top, [System.Runtime.InteropServices.In()] double Right, [System.Runtime.InteropServices.In()] double Bottom);
        /// <summary>
        /// Open is a boolean that only the text annotation has among the three annotation classes.
        /// </summary>
        public virtual extern bool Open {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The horizontal and vertical corner radii are separate doubles, so a rounded corner needs
        /// both set; setting one leaves the other as it was on the .NET side.
        /// </summary>
        public virtual extern double BorderHorizontalCornerRadius {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern double BorderVerticalCornerRadius {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AnnotationFlag is typed TxgtAnnotationFlag and appears only on the text annotation, not
        /// on the stamp or square annotation.
        /// </summary>
        public virtual extern TxgtAnnotationFlag AnnotationFlag {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AnnotTitle, Name and Contents are three separate strings; there is no managed code to
        /// copy one into another, so each must be assigned on its own.
        /// </summary>
        public virtual extern string AnnotTitle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern string Name {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern string Contents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BackgroundColor is a uint like the viewer's colours, so a viewer Color value can be
        /// assigned here directly.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderStyle here is TxgtAnnotBorderStyle, the same enum on all three annotation classes
        /// but a different type from the search panel's TxBorderStyle.
        /// </summary>
        public virtual extern TxgtAnnotBorderStyle BorderStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderWidth is a double, so fractional widths such as 1.5 can be set on annotations,
        /// unlike the viewer's int BorderWidth.
        /// </summary>
        public virtual extern double BorderWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }
    
    /// <summary>
    /// Stamp annotation wrapper with the same ComImport, ClassInterfaceType.None and TypeLibType 2
    /// as the text annotation; it lacks Open, the corner radii and AnnotationFlag but keeps the
    /// title, name, contents, colour and border members.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("80742277-525E-4ECE-ABDD-1B04A8086C2D"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFStampAnnotationXClass : IgtPDFStampAnnotationX, gtPDFStampAnnotationX {
        
        /// <summary>
        /// SetBounds is declared separately on each annotation class with no shared base type here,
        /// so a call goes through the concrete class or its own interface; a rectangle from 10,20
        /// to 110,70 is passed as SetBounds(10, 20, 110, 70).
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void SetBounds([System.Runtime.InteropServices.In()] double Left, [System.Runtime.InteropServices.In()] double Top, [System.Runtime.InteropServices.In()] double Right, [System.Runtime.InteropServices.In()] double Bottom);
        /// <summary>
        /// AnnotTitle is a read-write string, sent to the COM object as a BSTR like every string
        /// property in these classes.
        /// </summary>
        public virtual extern string AnnotTitle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern string Name {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Contents is separate from AnnotTitle and Name, so setting it leaves both of them
        /// untouched on the .NET side.
        /// </summary>
        public virtual extern string Contents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderStyle takes TxgtAnnotBorderStyle, the same enum as on the text and square
        /// annotations, so one value fits all three.
        /// </summary>
        public virtual extern TxgtAnnotBorderStyle BorderStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderWidth is a double here as on the other annotations, so values move between
        /// annotation kinds without conversion.
        /// </summary>
        public virtual extern double BorderWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }
    
    /// <summary>
    /// Square annotation wrapper; besides the members it shares with the stamp, it adds
    /// SquareInteriorColor and Intensity.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("E7785B89-7355-41BA-A156-BCA72511C444"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFSquareAnnotationXClass : IgtPDFSquareAnnotationX, gtPDFSquareAnnotationX {
        
        /// <summary>
        /// SetBounds again has DispId 211, the same number the search panel gives Search and the
        /// viewer gives PrintDoc, so an id identifies a method only together with its class.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void SetBounds([System.Runtime.InteropServices.In()] double Left, [System.Runtime.InteropServices.In()] double Top, [System.Runtime.InteropServices.In()] double Right, [System.Runtime.InteropServices.In()] double Bottom);
        /// <summary>
        /// SquareInteriorColor is a uint like BackgroundColor; the two are separate properties, one
        /// for the interior and one for the background.
        /// </summary>
        public virtual extern uint SquareInteriorColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Intensity is an int with no range enforced on the .NET side; any limits apply only
        /// inside the COM object.
        /// </summary>
        public virtual extern int Intensity {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AnnotTitle, Name and Contents repeat the stamp annotation's string members with the same
        /// types.
        /// </summary>
        public virtual extern string AnnotTitle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern string Name {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern string Contents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BackgroundColor and SquareInteriorColor share the uint type, so the same value can be
        /// given to both when one colour is wanted.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern TxgtAnnotBorderStyle BorderStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderWidth is a double as on the other annotation classes.
        /// </summary>
        public virtual extern double BorderWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }
    
    /// <summary>
    /// Wrapper for the search panel coclass. Its DispIds differ from the viewer's for the same
    /// member names, so members must not be copied between the two classes.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("0D6B0D7E-8EE4-48E9-B6E0-C421FAA7BE24"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFSearchPanelXClass : IgtPDFSearchPanelX, gtPDFSearchPanelX {
        
        /// <summary>
        /// The panel uses the same standard -552 AboutBox id as the viewer, so a container can open
        /// either about box by that number.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(-552)]
        public virtual extern void AboutBox();
        
        /// <summary>
        /// DispId here is 203, not the viewer's 229; each class keeps its own numbering.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        public virtual extern bool ActivateLicense([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string LicenseKey);
        
        /// <summary>
        /// Search text goes across as a BSTR; the two flags pick case-sensitive and whole-word
        /// matching.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void Search([System.Runtime.InteropServices.In(), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.BStr)] string ASearchText, [System.Runtime.InteropServices.In()] bool ACaseSearch, [System.Runtime.InteropServices.In()] bool AWholeSearch);
        /// <summary>
        /// About and Version on the panel mirror the viewer's, one read-write and the other
        /// read-only, but they belong to the panel's own COM object.
        /// </summary>
        public virtual extern string About {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool Active {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AutoSize exists only on the search panel among these classes.
        /// </summary>
        public virtual extern bool AutoSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern TxBevelCut BevelInner {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern TxBevelCut BevelOuter {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderStyle here is TxBorderStyle, while the annotations' BorderStyle is
        /// TxgtAnnotBorderStyle; the same name carries different enum types, so values do not carry
        /// over between them.
        /// </summary>
        public virtual extern TxBorderStyle BorderStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Ctl3D and ParentCtl3D are read-write booleans that only the search panel has.
        /// </summary>
        public virtual extern bool Ctl3D {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Color is a uint like the viewer's, so one colour value can be applied to both controls.
        /// </summary>
        public virtual extern uint Color {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool UseDockManager {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool Enabled {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// FullRepaint is a read-write boolean found only on the search panel.
        /// </summary>
        public virtual extern bool FullRepaint {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Font is an OLE font passed as the stdole IFontDisp COM interface rather than a
        /// System.Drawing.Font, so a .NET font must be turned into an IFontDisp before it can be
        /// assigned.
        /// </summary>
        public virtual extern stdole.IFontDisp Font {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// PDFDocument takes the same gtPDFDocumentX type as the viewer's property of that name.
        /// </summary>
        public virtual extern gtPDFDocumentX PDFDocument {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// PDFViewer holds a gtPDFViewerX, which gtPDFViewerXClass implements, so a viewer instance
        /// can be assigned here directly.
        /// </summary>
        public virtual extern gtPDFViewerX PDFViewer {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BevelWidth is an int here as on the viewer, so the two controls' widths can be copied
        /// without a cast.
        /// </summary>
        public virtual extern int BevelWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// DockSite matches the viewer's DockSite in name and type.
        /// </summary>
        public virtual extern bool DockSite {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool Visible {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern string Version {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// ParentColor is a boolean separate from Color; both are held by the COM object, and
        /// neither one overwrites the other on the .NET side.
        /// </summary>
        public virtual extern bool ParentColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        public virtual extern bool ParentCtl3D {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Locked is a read-write boolean found only on the search panel.
        /// </summary>
        public virtual extern bool Locked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }
}
