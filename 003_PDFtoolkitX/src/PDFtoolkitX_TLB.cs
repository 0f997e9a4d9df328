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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(208)]
        public virtual extern void Last();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(209)]
        public virtual extern void Next();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(210)]
        public virtual extern void Prior();
        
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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(228)]
        public virtual extern void EnableAutoRange();
        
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
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(231)]
        public virtual extern void Reset();
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(205)]
        public virtual extern void Refresh();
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
    }
    
    [System.Runtime.InteropServices.GuidAttribute("80742277-525E-4ECE-ABDD-1B04A8086C2D"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFStampAnnotationXClass : IgtPDFStampAnnotationX, gtPDFStampAnnotationX {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void SetBounds([System.Runtime.InteropServices.In()] double Left, [System.Runtime.InteropServices.In()] double Top, [System.Runtime.InteropServices.In()] double Right, [System.Runtime.InteropServices.In()] double Bottom);
    }
    
    [System.Runtime.InteropServices.GuidAttribute("E7785B89-7355-41BA-A156-BCA72511C444"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(2))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFSquareAnnotationXClass : IgtPDFSquareAnnotationX, gtPDFSquareAnnotationX {
        
        [System.Runtime.CompilerServices.MethodImplAttribute(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [System.Runtime.InteropServices.DispIdAttribute(211)]
        public virtual extern void SetBounds([System.Runtime.InteropServices.In()] double Left, [System.Runtime.InteropServices.In()] double Top, [System.Runtime.InteropServices.In()] double Right, [System.Runtime.InteropServices.In()] double Bottom);
    }
    
    /// <summary>
    /// Wrapper for the search panel coclass. Its DispIds differ from the viewer's for the same
    /// member names, so members must not be copied between the two classes.
    /// </summary>
    [System.Runtime.InteropServices.GuidAttribute("0D6B0D7E-8EE4-48E9-B6E0-C421FAA7BE24"), 
     System.Runtime.InteropServices.ComImportAttribute(), System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(38))), 
     System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public class gtPDFSearchPanelXClass : IgtPDFSearchPanelX, gtPDFSearchPanelX {
        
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
    }
}
