/*
 * Declares managed proxies for twelve COM classes of a PDF component: a file attachment, a
 * free-text and an ink annotation, an image element, and eight form-field kinds that share one set
 * of rectangle, action-setter, name and color members. Each class carries ComImport and a CLSID,
 * so new asks COM to create the registered object. Every member is an InternalCall extern whose
 * body the runtime supplies by calling that object. No class has fields, so all state lives in the
 * COM object and each property read asks it again. DispIds keep late-bound calls aligned: form
 * fields share theirs, while AddItem and SetBounds differ by class.
 */
namespace PDFtoolkitX {

    /// <summary>
    /// ComImport makes this class a proxy for the registered COM class with this GUID. Constructing
    /// it with new activates the COM object, which FCanCreate allows, and each extern member
    /// forwards to the COM object rather than running managed code.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("BF943BEF-98F6-4E83-97AE-0105A7C88DF2")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFileAttachmentXClass : IgtPDFFileAttachmentX, gtPDFFileAttachmentX {
        
        /// <summary>
        /// The file attachment's SetBounds is DispId 208, while the free-text and ink annotations
        /// use 211 for a method with the same shape. The values are not interchangeable between
        /// classes. Arguments are passed by position, so the parameter names do not affect the
        /// call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetBounds(double Left, double Top, double Rigth, double Bottom);
        /// <summary>
        /// Every get and set here is a separate call into the COM object, so the name read back is
        /// whatever the component holds at that moment. The proxy neither checks that the path
        /// exists nor opens the file itself.
        /// </summary>
        public virtual extern string FileName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Author, Subject and Contents are independent string properties of the same annotation,
        /// and setting one does not touch the others on this side, because the proxy holds no copy
        /// of any of them.
        /// </summary>
        public virtual extern string Author {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// If the component rejects a value, its failing HRESULT comes back as an exception thrown
        /// from this setter, usually COMException, rather than as a status the caller must inspect
        /// afterwards.
        /// </summary>
        public virtual extern string Subject {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The free-text and ink annotations also expose Contents, but each proxy reaches only its
        /// own COM object, so a value set through this instance goes to this annotation alone.
        /// </summary>
        public virtual extern string Contents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The enum crosses to COM as its underlying integer. A value cast from an int that matches
        /// none of the named TxgtFileAttachmentIcon members is still passed along unchanged, and
        /// the component decides how to treat it.
        /// </summary>
        public virtual extern TxgtFileAttachmentIcon FileAttachmentIcon {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The uint goes to the component bit for bit, with no conversion from System.Drawing.Color
        /// or any other color type. Callers must pack the color into the 32-bit layout the
        /// component expects before assigning it.
        /// </summary>
        public virtual extern uint IconColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }

    /// <summary>
    /// Proxy for the check box field. Besides the members every form field here has, it adds
    /// Symbol, Checked, SymbolSize and TextColor for the mark in the box. Because the class is
    /// ComImport, any member added to it must be extern. Each public member must also keep the
    /// signature of the interface member it implements, or the class no longer compiles.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("CF4B97D6-1AE7-4327-8CB7-8D282464B83F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormCheckBoxXClass : IgtPDFFormCheckBoxX, gtPDFFormCheckBoxX {
        
        /// <summary>
        /// DispId 216 is shared by SetRect on every form field class here, so code that sets
        /// rectangles late-bound can treat all field types alike. Left, Top, Right and Bottom are
        /// forwarded as given, with no checks on this side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// The out parameters receive the four edges in the same order SetRect takes them. The
        /// caller needs no initial values.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// SetGoToAction takes the IgtPDFGoToActionX interface, while the other action setters take
        /// the coclass interfaces. The parameter is marshaled as a COM interface pointer, so the
        /// object passed must implement that interface.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// DispIds 203, 205, 211, 218 and 219 are the same on every form field class here, one for
        /// each kind of action. A field can be given several kinds of action, and each setter
        /// handles only its own kind.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// The parameter is typed as the gtPDFLaunchActionX interface, so the argument must
        /// implement it. An RCW hands over its underlying COM pointer. A purely managed
        /// implementation would instead be wrapped in a COM-callable wrapper for the component to
        /// call back into.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// The script action object is handed to the component as an interface pointer, and the
        /// script runs only in a viewer that honors it, never in this process.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The web-link action is passed as an interface pointer in the same way as the other
        /// action setters.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        /// <summary>
        /// The radio button group's Symbol uses the same TxgtPDFFormCheckboxSymbol enum, so a value
        /// read from one field can be assigned to the other without any conversion.
        /// </summary>
        public virtual extern TxgtPDFFormCheckboxSymbol Symbol {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The checked state lives only in the COM object. Two reads can differ if other code
        /// changes the field in between through another reference to the same object, since nothing
        /// is cached here.
        /// </summary>
        public virtual extern bool Checked {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The double is forwarded as given. No check on this side stops zero, a negative value or
        /// NaN, and the units and limits are decided by the component.
        /// </summary>
        public virtual extern double SymbolSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// TextColor sits beside Symbol and SymbolSize, and the radio button group declares the
        /// same three properties with the same types, so code that styles both kinds of mark can
        /// set them alike.
        /// </summary>
        public virtual extern uint TextColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The proxy rejects neither an empty name nor one already used by another field. Keeping
        /// names distinct across a form is left to the caller or to whatever the component enforces
        /// when the call reaches it.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName is a second, independent string. Setting FieldName does not fill it in on
        /// this side, and reading it before any set returns whatever default the component
        /// supplies.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Reading a color asks the COM object each time. A value copied into managed code can go
        /// stale if another reference to the same object changes it later.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// For the check box, the colors are set only through these properties after the field
        /// exists. The radio button group is the only class here whose AddItem takes border and
        /// background colors directly.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Only a getter exists, so this class offers no way to swap in a different preferences
        /// object. Changes go through members of the returned gtPDFFormFieldPreferencesX. The
        /// returned RCW is released when collected or earlier by Marshal.ReleaseComObject.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// This has the same action and rectangle DispIds as the other form field classes, plus a
    /// single-string AddItem for the drop-down entries.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("D922DBC0-2CC6-400B-A613-1A394F8B3C3A")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormComboBoxXClass : IgtPDFFormComboBoxX, gtPDFFormComboBoxX {
        
        /// <summary>
        /// The edges are passed as Left, Top, Right and Bottom, not as position plus size. To place
        /// a box from x and width, pass Left = x and Right = x + width, so x = 50 and width = 100
        /// give 50 and 150. How Top relates to Bottom depends on the component's vertical axis.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// C# callers pass four out variables, for example GetRect(out var l, out var t, out var r,
        /// out var b). The width is then r - l, so edges 50 and 150 give a width of 100.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// Calling this setter twice with different objects sends both calls. Which object the
        /// field keeps is up to the component, because no managed state records the first call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// Only the interface pointer crosses in this call. Whether later changes to the action
        /// object still reach the field depends on whether the component keeps the pointer or
        /// copies the values when the call arrives.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// DispId 211 is the launch action on every form field class here. On the free-text and ink
        /// annotations the same number is SetBounds, so a late-bound caller that handles both kinds
        /// of object must know which kind it holds.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// On every field class here, DispIds 216 to 219 hold SetRect, GetRect, SetJavaScriptAction
        /// and SetURIAction in that order, and the numbers must stay aligned with the type library
        /// for IDispatch lookups.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// A null Action is marshaled as a null interface pointer, and the component decides
        /// whether to accept it or fail. A failure surfaces here as an exception.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        
        /// <summary>
        /// The string is marshaled as a BSTR, so the COM side receives a length-prefixed copy. The
        /// int result is whatever the component returns for the added entry.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(304)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddItem([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Item);
        /// <summary>
        /// The selection is read and written as a signed int. The proxy does not compare it against
        /// the number of entries added so far, so an out-of-range index such as -1 or 99 is sent as
        /// is, and any error comes back from the component.
        /// </summary>
        public virtual extern int SelectedItemIndex {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Value is a plain string property separate from SelectedItemIndex. Setting one does not
        /// update the other on this side, since there is no managed state to keep them in step.
        /// </summary>
        public virtual extern string Value {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// DefaultValue is stored apart from Value. Filling in one leaves the other at whatever the
        /// component holds, so a form that needs both must set both.
        /// </summary>
        public virtual extern string DefaultValue {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Only a getter exists, so the font is changed through the returned stdole.Font itself,
        /// for example by setting its Name, Size or Bold, and not by assigning a new font object.
        /// </summary>
        public virtual extern stdole.Font Font {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// Nothing in the combo box proxy ties FieldName to the entries or to Value, so renaming
        /// the field is a single property call that leaves the items untouched on this side.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName round-trips to the component like every property here. Reading it right
        /// after a set returns what the component stored, which need not be the exact string passed
        /// in.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BackgroundColor and BorderColor are separate calls. Styling a combo box costs one round
        /// trip into the component for each color, with no combined setter.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The border color is a raw uint forwarded unchanged. Callers converting from a managed
        /// color type must do the packing themselves before assigning.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Each read of Preferences is a fresh call and returns an RCW for the component's
        /// preferences object. Callers can hold one reference and set several values on it instead
        /// of reading the property repeatedly.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// This is the generic form field proxy. It has the rectangle and action members common to
    /// every specific field class here, and no AddItem.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("1362E46D-2C37-492F-A65A-BAFF4B6E1F32")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormFieldXClass : IgtPDFFormFieldX, gtPDFFormFieldX {
        
        /// <summary>
        /// A degenerate rectangle such as SetRect(10, 10, 10, 40), with no width, is forwarded
        /// unchanged. Whether the component accepts it or reports an error is decided on the COM
        /// side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// The four edges come back through out parameters rather than a structure, so a caller
        /// gets all of them in a single round trip into the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// The parameter type is the IgtPDFGoToActionX interface, so a variable typed as some other
        /// class or interface must convert to it for this call to compile.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// The remote go-to action is passed as an interface pointer typed gtPDFGoToRActionX. The
        /// proxy does nothing with the object beyond handing it to the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// Like every action setter here, this returns nothing. The only sign that the component
        /// refused the action is an exception raised from the failing call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// The generic field accepts a script action through the same DispId, 218, as the specific
        /// field classes, so late-bound code written against a specific field runs here unchanged.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The URI action object is handed over unchanged. Its address is read by the component
        /// from the object, not by this proxy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        /// <summary>
        /// The generic field has only the name, color and preferences properties every field
        /// shares. Code holding a gtPDFFormFieldXClass therefore cannot read a field's Value or
        /// Font through it.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName is an independent string in the component. An empty string is passed like
        /// any other value, with no substitution on this side.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Color values are forwarded as raw 32-bit unsigned integers with no range check, so every
        /// uint value from 0 to 0xFFFFFFFF reaches the component unchanged.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderColor is read from the component on every access. Comparing two reads therefore
        /// shows the component's current value, not a cached one.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The preferences object is reachable only through this getter. Replacing it is not
        /// possible through this class, only changing its members.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// Proxy for the list box field. Like the combo box, it has Value, DefaultValue, Font and a
    /// one-string AddItem, but it has no SelectedItemIndex property, and its AddItem sits at a
    /// different DispId.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("B264B96D-CBF6-4408-B682-D8B38EE7E01B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormListBoxXClass : IgtPDFFormListBoxX, gtPDFFormListBoxX {
        
        /// <summary>
        /// The list box takes its rectangle through the same DispId 216 as the other fields. The
        /// four doubles are forwarded without checking that Left is below Right.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// The caller's out variables are written only after the component returns. If the call
        /// fails with an exception, they are not assigned a result.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// The go-to action setter on the list box behaves as on the other fields: one call hands
        /// the action object's interface pointer to the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// The remote go-to action object stays owned by the caller's RCW. Releasing that RCW early
        /// with Marshal.ReleaseComObject affects only this process's reference, not any reference
        /// the component kept.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// The launch action is passed as an interface pointer. The proxy starts nothing itself,
        /// and it does nothing with the object other than hand it to the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// The script action object is handed over as an interface pointer. The list box proxy does
        /// not inspect or store the script.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The URI action reaches the component at DispId 219, the same on all field classes here,
        /// so late-bound code can attach links to any field kind in one way.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        
        /// <summary>
        /// The list box's AddItem is DispId 303, one lower than the combo box's 304. Keep it as the
        /// type library declares it, or late-bound calls will reach a different member.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(303)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddItem([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string Item);
        /// <summary>
        /// Value on the list box is a single string. Setting it does not add an entry, and AddItem
        /// is the only member here that adds entries.
        /// </summary>
        public virtual extern string Value {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// DefaultValue is separate from Value. Setting it here does not change the current Value
        /// on the managed side, which holds no state.
        /// </summary>
        public virtual extern string DefaultValue {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The font object is read-only as a property. Adjust the returned stdole.Font, for example
        /// its Size, to change how entries are drawn, because no setter accepts a replacement.
        /// </summary>
        public virtual extern stdole.Font Font {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// FieldName for the list box is independent of its entries. Renaming the field does not
        /// change or re-add any item on this side.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName is stored by the component. The proxy adds no trimming or validation, so
        /// leading or trailing spaces are kept as passed.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The background color goes to the component as a raw uint. Any conversion from a named or
        /// managed color must be done by the caller first.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderColor is a get-and-set pair of extern calls. Each assignment is one round trip,
        /// and no change notification reaches managed code.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Only a getter exists. Preferences are changed through members of the returned object,
        /// and the returned RCW holds a COM reference until it is collected or released.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// Proxy for the push button field. It has no Value, but adds three captions, a font, and
    /// submit- and script-related properties next to the shared rectangle, action and color
    /// members. ActionType, FormSubmitFormat, SubmitURL and JavaScript are independent calls, and
    /// the proxy does not tie them together.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("489F46D8-4CE4-4A9A-8E65-B46364E6491F")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormPushButtonXClass : IgtPDFFormPushButtonX, gtPDFFormPushButtonX {
        
        /// <summary>
        /// The push button uses DispId 216 for its rectangle like every field here. The edges go to
        /// the component as given, with no normalization on this side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// GetRect returns the component's current edges. After a SetRect, reading them back shows
        /// what the component stored, which it may have adjusted.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// The go-to action parameter is marshaled as a COM interface pointer. A null argument is
        /// sent as a null pointer, and the component decides how to treat it.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// The remote go-to action is set through DispId 205 on this and every field class. Only
        /// the pointer crosses, not a copy of the action's settings.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// Any program launch configured in the action object is carried out by whatever reader
        /// opens the resulting document, if at all. This proxy only passes the pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// The push button can take script in two ways: through this setter with an action object,
        /// and through the JavaScript string property. The proxy sends each to the component
        /// separately and does not reconcile them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The URI action is set through DispId 219. Combining it with SubmitURL is not checked
        /// here, because both are just separate calls into the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        /// <summary>
        /// The button's font has only a getter, so its caption font is changed through the returned
        /// stdole.Font object's own members.
        /// </summary>
        public virtual extern stdole.Font Font {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// DownCaption, NormalCaption and RolloverCaption are three separate strings. Setting
        /// NormalCaption alone fills none of the others on this side.
        /// </summary>
        public virtual extern string DownCaption {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// NormalCaption is sent to the component unchanged. An empty string is passed like any
        /// other value, with no fallback to another caption here.
        /// </summary>
        public virtual extern string NormalCaption {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// RolloverCaption is stored separately from the other two captions. Each of the three is a
        /// distinct round trip into the component.
        /// </summary>
        public virtual extern string RolloverCaption {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// FormSubmitFormat is an enum that crosses to COM as its integer value. A value outside
        /// the named TxgtFormSubmitFormat members is passed unchanged, so only named members should
        /// be assigned.
        /// </summary>
        public virtual extern TxgtFormSubmitFormat FormSubmitFormat {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// SubmitURL is a plain string. The proxy neither parses nor validates it as an address, so
        /// any malformed value reaches the component as written.
        /// </summary>
        public virtual extern string SubmitURL {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// ActionType takes a TxgtPushButtonAction value. Setting it does not set SubmitURL or
        /// JavaScript on this side, so whatever consistency the component expects between them must
        /// come from the caller.
        /// </summary>
        public virtual extern TxgtPushButtonAction ActionType {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The script text is stored as a string property of the button. It is not run in this
        /// process by the proxy.
        /// </summary>
        public virtual extern string JavaScript {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// FieldName on the push button works as on the other fields: one extern call per get or
        /// set, with nothing cached.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName is sent to the component unchanged. Nothing here builds it from FieldName
        /// or the captions.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BackgroundColor and BorderColor are raw 32-bit values. Assigning the same value twice
        /// still makes two calls into the component.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderColor is read fresh from the component each time, so it reflects any change made
        /// through another reference to the same button.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Preferences returns an object rather than a value. Settings are changed on that object,
        /// and the property itself cannot be assigned.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// Unlike the list and combo boxes, each radio item is added together with its own colors and
    /// rectangle, because every choice in the group is a separate widget on the page.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("6AC6C2AF-3FB9-472A-A31A-0E7AD0104ECE")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormRadioButtonXClass : IgtPDFFormRadioButtonX, gtPDFFormRadioButtonX {
        
        /// <summary>
        /// The group's AddItem takes OLE_COLOR-tagged border and background colors. OLE_COLOR puts
        /// red in the low byte, so 0x000000FF is red, 0x0000FF00 green and 0x00FF0000 blue.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// For the group as a whole, GetRect returns whatever rectangle the component keeps for the
        /// group. Each item's own rectangle is passed separately through AddItem.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// Actions set here go to the group object. A single item can be given its own actions
        /// through the radio item proxy instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// The remote go-to action is passed as an interface pointer at DispId 205, matching the
        /// other field classes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// The launch action setter uses DispId 211 here as on every field. Only the pointer
        /// crosses into the component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// Script actions attach through DispId 218 on the group just as on a single radio item, so
        /// the same late-bound code can target either.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The URI action object is forwarded unchanged. A null argument becomes a null interface
        /// pointer for the component to judge.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        
        /// <summary>
        /// The radio group's AddItem uses DispId 304, the same as the combo box's. The list box's
        /// uses 303. DispIds are looked up per interface, so the numbers must match the type
        /// library of each class and must not be unified across classes.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(304)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern int AddItem([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string ItemValue, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint BorderColor, [System.Runtime.InteropServices.ComAliasNameAttribute("stdole.OLE_COLOR")] uint BackgroundColor, double Left, double Top, double Right, double Bottom);
        /// <summary>
        /// Symbol shares its TxgtPDFFormCheckboxSymbol type with the check box, so the same named
        /// values select the mark for both kinds of field.
        /// </summary>
        public virtual extern TxgtPDFFormCheckboxSymbol Symbol {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// SymbolSize is a double forwarded without range checks. Zero or negative sizes reach the
        /// component as given.
        /// </summary>
        public virtual extern double SymbolSize {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// TextColor is a raw uint, unlike AddItem's color arguments, which carry the
        /// stdole.OLE_COLOR alias. The bits are still passed to the component unchanged.
        /// </summary>
        public virtual extern uint TextColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The group's FieldName is the name stored on the group object. Items added through
        /// AddItem get their value string as an argument, not a separate field name here.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName on the group is an independent string, forwarded and read back through the
        /// component like every property here.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The group's BackgroundColor is a property of the group object. Each item also receives a
        /// background color of its own when it is added.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The group's BorderColor is separate from the per-item border colors passed to AddItem.
        /// Setting it here does not rewrite colors given to items already added, as far as this
        /// proxy is concerned.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Preferences is get-only. Group-wide preferences are changed through the returned
        /// gtPDFFormFieldPreferencesX object.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// A single radio item can be repositioned and given actions on its own, apart from the group
    /// that created it.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("EB07C614-F361-44F4-B9CD-629217B32706")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormRadioItemXClass : IgtPDFFormRadioItemX, gtPDFFormRadioItemX {
        
        /// <summary>
        /// A radio item's rectangle is set through the same DispId 216 as any field. This is
        /// separate from the rectangle passed to the group's AddItem when the item was created.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// Reading back an item's edges returns the component's current values, which may differ
        /// from what was passed to AddItem if SetRect was called later.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// Giving one item a go-to action affects only this item's COM object. The group and its
        /// other items are unaffected by this call.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// The remote go-to action is passed as an interface pointer. The item proxy keeps no
        /// reference to it after the call returns.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// The launch action is set per item at DispId 211, the same number the group and all other
        /// field classes use.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// A script action set on one item is handed to that item's COM object alone, through an
        /// interface pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The URI action for a single item follows the same marshaling as every other action
        /// setter: the interface pointer goes over, and null becomes a null pointer.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        /// <summary>
        /// FieldName on an item is read from and written to the item's own COM object. Whether it
        /// follows the group's name is decided by the component.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName is an independent string on the item. The proxy does not derive it from the
        /// group or from the item's value.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The item's background color can be changed after creation through this property, in
        /// place of the one given to AddItem.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The item's border color can likewise be changed after AddItem. Each assignment is a
        /// separate call into the component.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Item preferences are reached through the returned object only. The property has no
        /// setter.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// Proxy for the text field. Beyond the shared form-field members, it has Value, DefaultValue
    /// and Font, five boolean behavior flags, MaxLength and TriggerType. Each flag is its own
    /// property call, so setting one never changes another on this side.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("076767E4-086B-4C15-8FF3-07CD94BA1B70")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFormTextFieldXClass : IgtPDFFormTextFieldX, gtPDFFormTextFieldX {
        
        /// <summary>
        /// Text field edges are forwarded as given. To size a box of width w at x, pass Left = x
        /// and Right = x + w; for example, x = 72 and w = 200 give 72 and 272.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(216)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetRect(double Left, double Top, double Right, double Bottom);
        
        /// <summary>
        /// The edges come back through out parameters in SetRect's order. The text field proxy does
        /// no rounding or unit conversion on them.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(217)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void GetRect(out double Left, out double Top, out double Right, out double Bottom);
        
        /// <summary>
        /// The go-to action is attached through DispId 203, as on every field class here, and only
        /// an interface pointer crosses.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(203)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] IgtPDFGoToActionX Action);
        
        /// <summary>
        /// The remote go-to action object is passed by interface pointer. The text field's own
        /// Value and settings are not affected by this call on this side.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetGoToRAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFGoToRActionX Action);
        
        /// <summary>
        /// The launch action is set through DispId 211. A late-bound caller using that number on an
        /// annotation object would reach SetBounds instead.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetLaunchAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFLaunchActionX Action);
        
        /// <summary>
        /// This is separate from TriggerType. Which event runs the script is not set through this
        /// call, which only hands over the action object.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(218)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetJavaScriptAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFJavaScriptActionX Action);
        
        /// <summary>
        /// The URI action is forwarded as an interface pointer. The address inside it is read by
        /// the component, not by this proxy.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(219)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetURIAction([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)] gtPDFURIActionX Action);
        /// <summary>
        /// Value is a plain string forwarded as given. MaxLength is not applied to it on this side,
        /// so a longer string still reaches the component.
        /// </summary>
        public virtual extern string Value {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// DefaultValue is stored separately from Value. Setting one leaves the other at whatever
        /// the component holds.
        /// </summary>
        public virtual extern string DefaultValue {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The font has only a getter. Its size and face are changed through the returned
        /// stdole.Font, for example by setting Size to 10.
        /// </summary>
        public virtual extern stdole.Font Font {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// IsPassword is one of five independent boolean flags. Setting it sends a single call and
        /// does not alter IsMultiline or any other flag here.
        /// </summary>
        public virtual extern bool IsPassword {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// IsDoNotScroll is set and read by its own extern call. The proxy does not combine it with
        /// the other flags into a bit mask.
        /// </summary>
        public virtual extern bool IsDoNotScroll {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// IsDoNotSpellCheck is forwarded on its own. Combinations of flags that the component may
        /// not allow together are not checked on this side.
        /// </summary>
        public virtual extern bool IsDoNotSpellCheck {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// IsFileSelect is a separate boolean property. No file is chosen or opened by the proxy
        /// when it is set.
        /// </summary>
        public virtual extern bool IsFileSelect {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// IsMultiline is forwarded as a boolean. Whether it interacts with IsPassword is decided
        /// by the component, not by this proxy.
        /// </summary>
        public virtual extern bool IsMultiline {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// MaxLength is a signed int, so zero and negative values can be assigned. No check on this
        /// side rejects them, and the component decides what they mean.
        /// </summary>
        public virtual extern int MaxLength {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// TriggerType takes a TxgtFormFieldActionTriggers value, and among the classes here only
        /// the text field has it. The enum crosses as its integer, so an unnamed value is passed
        /// unchanged.
        /// </summary>
        public virtual extern TxgtFormFieldActionTriggers TriggerType {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The text field's FieldName is a plain string round-tripped through the component, with
        /// nothing cached on this side.
        /// </summary>
        public virtual extern string FieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AltFieldName is independent of FieldName and Value. Each of the three is a separate
        /// call.
        /// </summary>
        public virtual extern string AltFieldName {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// The background color is a raw 32-bit value, and the proxy does no conversion between
        /// color formats.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderColor is read fresh on each access, so it reflects the component's current value.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Text field preferences are changed through the returned object. The property itself
        /// cannot be assigned.
        /// </summary>
        public virtual extern gtPDFFormFieldPreferencesX Preferences {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// The free-text annotation exposes only SetBounds at DispId 211, which is the same DispId the
    /// ink annotation uses.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("9268FD01-9FAF-48E1-97F3-085BD0170D57")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFFreeTextAnnotationXClass : IgtPDFFreeTextAnnotationX, gtPDFFreeTextAnnotationX {
        
        /// <summary>
        /// SetBounds forwards four doubles at DispId 211. Because the file attachment's SetBounds
        /// is 208, late-bound code that positions several annotation kinds must use the number that
        /// belongs to each class.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetBounds(double Left, double Top, double Right, double Bottom);
        /// <summary>
        /// FreeTextFont has only a getter, so the annotation's text font is changed through members
        /// of the returned stdole.Font, such as Name or Size.
        /// </summary>
        public virtual extern stdole.Font FreeTextFont {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// BorderColor is a raw uint sent to the component unchanged. It is distinct from
        /// BorderStyle and BorderWidth, which are set by their own calls.
        /// </summary>
        public virtual extern uint BorderColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// TextColor is forwarded as a raw 32-bit value. Changing it does not touch FreeTextFont on
        /// this side.
        /// </summary>
        public virtual extern uint TextColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// FreeTextAlignment crosses to COM as the integer of its TxgtFreeTextAlignment value. An
        /// unnamed value cast from an int is passed unchanged.
        /// </summary>
        public virtual extern TxgtFreeTextAlignment FreeTextAlignment {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AnnotTitle, Name and Contents are three independent strings. Setting one does not fill
        /// in the others on this side.
        /// </summary>
        public virtual extern string AnnotTitle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Name is a plain string property. The proxy does not check that it differs from the names
        /// of other annotations.
        /// </summary>
        public virtual extern string Name {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Contents holds the annotation's text as a single string. Line breaks and any other
        /// characters are passed to the component as given.
        /// </summary>
        public virtual extern string Contents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BackgroundColor is a raw 32-bit value, read from the component afresh on every access.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderStyle takes a TxgtAnnotBorderStyle value, the same enum type the ink annotation
        /// uses, so one value can style both.
        /// </summary>
        public virtual extern TxgtAnnotBorderStyle BorderStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderWidth is a double with no range check here. Zero and negative widths reach the
        /// component as given.
        /// </summary>
        public virtual extern double BorderWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }

    /// <summary>
    /// Proxy for an image element. Apart from SaveToFile, it exposes only read-only properties: its
    /// origin coordinates and two format flags. None can be set through this class, so their values
    /// come only from the component.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("4CAE9853-BE36-40FA-8CDF-CF883906EA18")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFImageElementXClass : IgtPDFImageElementX, gtPDFImageElementX {
        
        /// <summary>
        /// The file name is marshaled as a BSTR. How the path is resolved, which format is written,
        /// and what happens to an existing file are all decided by the COM component.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(303)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SaveToFile([System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string FileName);
        /// <summary>
        /// XCordOrigin is get-only. Each read asks the component, and no setter exists to move the
        /// image through this class.
        /// </summary>
        public virtual extern double XCordOrigin {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// YCordOrigin is also get-only, with no coordinate conversion on this side. Its axis
        /// direction is the component's.
        /// </summary>
        public virtual extern double YCordOrigin {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// IsJPEGImage is a read-only boolean that the component reports. Saving with SaveToFile
        /// does not change it on this side.
        /// </summary>
        public virtual extern bool IsJPEGImage {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }

        /// <summary>
        /// IsBMPImage is read separately from IsJPEGImage. The proxy does not enforce any relation
        /// between the two flags.
        /// </summary>
        public virtual extern bool IsBMPImage {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
        }
    }

    /// <summary>
    /// The ink annotation shares SetBounds at DispId 211 with the free-text annotation.
    /// </summary>
    [System.Runtime.InteropServices.ComImportAttribute()]
    [System.Runtime.InteropServices.GuidAttribute("4411CE4E-83D3-49B2-A355-1032C528370B")]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(System.Runtime.InteropServices.TypeLibTypeFlags.FCanCreate)]
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFInkAnnotationXClass : IgtPDFInkAnnotationX, gtPDFInkAnnotationX {
        
        /// <summary>
        /// The ink annotation's bounds are set through DispId 211. The parameter names do not take
        /// part in the call, which matches arguments by position.
        /// </summary>
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        public virtual extern void SetBounds(double Left, double Top, double Right, double Bottom);
        /// <summary>
        /// The ink paths travel as a single string, so their format is whatever the component
        /// parses. Nothing on this side builds, splits or checks the point list.
        /// </summary>
        public virtual extern string InkList {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// AnnotTitle is an independent string of the ink annotation, forwarded and read back
        /// through the component.
        /// </summary>
        public virtual extern string AnnotTitle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Name is stored by the component. The proxy adds no check for an empty or repeated name.
        /// </summary>
        public virtual extern string Name {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// Contents on the ink annotation is separate from InkList. Setting the text does not
        /// change the drawn paths.
        /// </summary>
        public virtual extern string Contents {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BackgroundColor is forwarded as a raw 32-bit value with no conversion on this side.
        /// </summary>
        public virtual extern uint BackgroundColor {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderStyle uses the TxgtAnnotBorderStyle enum shared with the free-text annotation. Its
        /// integer value is sent unchanged.
        /// </summary>
        public virtual extern TxgtAnnotBorderStyle BorderStyle {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }

        /// <summary>
        /// BorderWidth is a double passed without a range check. Values such as 0 or -1 go to the
        /// component as given.
        /// </summary>
        public virtual extern double BorderWidth {
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] get;
            [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)] set;
        }
    }
}
