/*
 * Wraps a COM document component as a Windows Forms control. Apart from Enabled, each property and
 * method checks that the ocx interface was obtained, then forwards the call unchanged, and throws
 * InvalidActiveXStateException if it was not. The host base calls AttachInterfaces to fetch that
 * interface and CreateSink to connect an event multicaster. The multicaster calls the internal
 * Raise methods, which invoke handler lists that the public events fill through synchronized add
 * and remove accessors. DetachSink ends that connection. The control must be created before any
 * guarded member is used, and argument checks, page numbering and failure handling all rest with
 * the component.
 */
namespace AxPDFtoolkitX {
    using System;
    using System.ComponentModel;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using System.Drawing.Design;
    /// <summary>
    /// The CLSID here must match the string passed to the base constructor, because AxHost uses it
    /// to create the ActiveX control.
    /// </summary>
    [System.Windows.Forms.AxHost.ClsidAttribute("{ede601a4-ffd6-4b99-bdb6-cb6c60b03bfd}")]
    [DesignTimeVisible(true)]
    public class AxgtPDFDocumentX : ActiveXHost {
        
        /// <summary>
        /// Set only by AttachInterfaces; null until the ActiveX control has been created, or if the
        /// cast there failed.
        /// </summary>
        private PDFtoolkitX.IgtPDFDocumentX ocx;
        /// <summary>
        /// Receives the component's event calls and forwards them to the Raise methods of this
        /// control.
        /// </summary>
        private AxgtPDFDocumentXEventMulticaster eventMulticaster;
        /// <summary>
        /// Connection to the component's event interface, made in CreateSink and released in
        /// DetachSink.
        /// </summary>
        private ConnectionPointCookie cookie;
        /// <summary>
        /// Handler lists for the public events. They change only through the synchronized add and
        /// remove accessors and are read by the Raise methods.
        /// </summary>
        private System.EventHandler onEmailEvent;
        /// <summary>
        /// Like onEmailEvent, each of these starts null and holds a combined delegate once
        /// something subscribes. A null field means there is no subscriber, and the Raise methods
        /// test for that before invoking.
        /// </summary>
        private System.EventHandler onEmailSuccessEvent;
        private System.EventHandler onEmailDisConnectedEvent;
        private System.EventHandler onEmailConnectedEvent;
        /// <summary>
        /// There are fourteen handler fields. Six use plain System.EventHandler and eight use
        /// event-specific delegate types like this one, whose second argument is an event-data
        /// object from the component rather than EventArgs.
        /// </summary>
        private IgtPDFDocumentXEvents_OnEmailErrorEventHandler onEmailErrorEvent;
        private System.EventHandler onEndReadEvent;
        private System.EventHandler onBeginReadEvent;
        private IgtPDFDocumentXEvents_OnRenameFieldEventHandler onRenameFieldEvent;
        private IgtPDFDocumentXEvents_OnCalcVariablesEventHandler onCalcVariablesEvent;
        private IgtPDFDocumentXEvents_OnPasswordEventHandler onPasswordEvent;
        private IgtPDFDocumentXEvents_OnWarningEventHandler onWarningEvent;
        private IgtPDFDocumentXEvents_OnStatusMessageEventHandler onStatusMessageEvent;
        private IgtPDFDocumentXEvents_OnIOProgressEventHandler onIOProgressEvent;
        private IgtPDFDocumentXEvents_OnOperationProgressEventHandler onOperationProgressEvent;
        /// <summary>
        /// The GUID string must stay identical to the ClsidAttribute above.
        /// </summary>
        public AxgtPDFDocumentX() : 
                base("ede601a4-ffd6-4b99-bdb6-cb6c60b03bfd") {
            // Routes the designer's About box request to the component's AboutBox method. That
            // method throws if the component is not created yet.
            SetAboutBoxDelegate(new AboutBoxDelegate(this.AboutBox));
        }
        /// <summary>
        /// The DispId values identify members in the component's dispatch interface and must match
        /// its type library. Renumbering one binds the member to a different component member.
        /// </summary>
        [DispId(237)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool OpenAfterSave {
            // The getter and setter both throw InvalidActiveXStateException while ocx is null,
            // that is, before the control handle exists or after AttachInterfaces failed. The same
            // guard is repeated on every member except Enabled.
            get {
                // The exception records the member name and the access kind, PropertyGet here and
                // PropertySet in setters. This lets a caller tell from the message which access
                // ran before the component was ready.
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenAfterSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The value is returned straight from the component on every read. Nothing is
                // cached in this wrapper, so each read crosses into COM and reflects the
                // component's current state.
                return ocx.OpenAfterSave;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OpenAfterSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                // The value is assigned without any check here. The wrapper keeps no copy, so
                // reading the property back returns whatever the component stored, which may
                // differ from what was assigned.
                ocx.OpenAfterSave = value;
            }
        }
        /// <summary>
        /// Hidden serialization keeps this property out of the code the forms designer generates.
        /// Because the value lives only in the component, it has to be set in code after the
        /// control has been created, not in the designer.
        /// </summary>
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(238)]
        public virtual PDFtoolkitX.TxgtMeasurementUnit MeasurementUnit {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MeasurementUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                // The enum type comes from the component's type library and is returned as is.
                // GetPageSize and GetPageCropBox do not rely on a unit set elsewhere; each takes
                // an explicit argument of this same enum type.
                return ocx.MeasurementUnit;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MeasurementUnit", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MeasurementUnit = value;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(239)]
        public virtual bool IsLoaded {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsLoaded", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IsLoaded;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(240)]
        public virtual bool IsEncrypted {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsEncrypted", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IsEncrypted;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(245)]
        public virtual bool ShowSetupDialog {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowSetupDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ShowSetupDialog;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ShowSetupDialog", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ShowSetupDialog = value;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(246)]
        public virtual bool IsOwner {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsOwner", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.IsOwner;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(248)]
        public virtual bool EMailAfterSave {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EMailAfterSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EMailAfterSave;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EMailAfterSave", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EMailAfterSave = value;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(249)]
        public virtual string About {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("About", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.About;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("About", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.About = value;
            }
        }
        [BrowsableAttribute(false)]
        [DispId(251)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual bool DoubleBuffered {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoubleBuffered", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DoubleBuffered;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DoubleBuffered", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DoubleBuffered = value;
            }
        }
        /// <summary>
        /// Browsable(false) hides this member from the property grid, and Hidden keeps it out of
        /// generated designer code. As a result, AlignDisabled and the neighbors that carry both
        /// attributes are reachable only from code.
        /// </summary>
        [BrowsableAttribute(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(252)]
        public virtual bool AlignDisabled {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AlignDisabled", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.AlignDisabled;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BrowsableAttribute(false)]
        [DispId(253)]
        public virtual int VisibleDockClientCount {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("VisibleDockClientCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.VisibleDockClientCount;
            }
        }
        [BrowsableAttribute(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [DispId(-514)]
        public override bool Enabled {
            get {
                // The component is asked only when ocx exists and PropsValid reports that the host
                // may read properties. In every other case the value held by the base control is
                // returned.
                if (((ocx != null) 
                            && this.PropsValid())) {
                    return ocx.Enabled;
                }
                return base.Enabled;
            }
            set {
                // The base value is set first and unconditionally, so a value assigned before the
                // component is created is kept by the base control. It is forwarded to the
                // component only once ocx exists.
                base.Enabled = value;
                if ((ocx != null)) {
                    ocx.Enabled = value;
                }
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BrowsableAttribute(false)]
        [DispId(259)]
        public virtual bool CtlVisible {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Visible;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlVisible", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Visible = value;
            }
        }
        [BrowsableAttribute(false)]
        [DispId(276)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual PDFtoolkitX.gtPDFInfoX DocInfo {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DocInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DocInfo;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DocInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.DocInfo = value;
            }
        }
        [BrowsableAttribute(false)]
        [DispId(277)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual PDFtoolkitX.gtEmailInfoX EmailInfo {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EmailInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.EmailInfo;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EmailInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.EmailInfo = value;
            }
        }
        [DispId(278)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BrowsableAttribute(false)]
        public virtual PDFtoolkitX.gtPDFEncryptionX Encryption {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Encryption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Encryption;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Encryption", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Encryption = value;
            }
        }
        [DispId(289)]
        [BrowsableAttribute(false)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual PDFtoolkitX.gtPDFViewerPreferencesX ViewerPreferences {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ViewerPreferences", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.ViewerPreferences;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ViewerPreferences", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.ViewerPreferences = value;
            }
        }
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        [BrowsableAttribute(false)]
        [DispId(355)]
        public virtual PDFtoolkitX.gtMergeOptionsX MergeOptions {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeOptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.MergeOptions;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeOptions", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.MergeOptions = value;
            }
        }
        [DispId(308)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string LocalizationFile {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LocalizationFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.LocalizationFile;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LocalizationFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.LocalizationFile = value;
            }
        }
        [DispId(375)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string FileName {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.FileName;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.FileName = value;
            }
        }
        [DispId(376)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual int DocID {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DocID", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.DocID;
            }
        }
        [DispId(383)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string Version {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.Version;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Version", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.Version = value;
            }
        }
        /// <summary>
        /// DispIds do not follow declaration order. This property carries 250, between About at 249
        /// and DoubleBuffered at 251, although it is declared last among the properties. Look up
        /// each member's own attribute rather than inferring its number from position.
        /// </summary>
        [DispId(250)]
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public virtual string PDFVersion {
            get {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDFVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return ocx.PDFVersion;
            }
            set {
                if ((ocx == null)) {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PDFVersion", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                ocx.PDFVersion = value;
            }
        }
        /// <summary>
        /// Add and remove are marked Synchronized, so they lock on this control instance;
        /// concurrent subscriptions cannot lose a handler. The same pattern is used by every event
        /// below.
        /// </summary>
        public event System.EventHandler OnEmail {
            // Synchronized on an instance accessor locks on this control. Every add and remove
            // accessor in the class takes that same lock, so a subscription to one event briefly
            // blocks subscriptions to all the others, and to any other code that locks on the
            // instance.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                // Delegate.Combine with a null list returns the new handler alone, and adding the
                // same handler twice makes it run twice.
                onEmailEvent = (System.EventHandler)System.Delegate.Combine(onEmailEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                // Delegate.Remove removes the last matching entry. Removing a handler that was
                // never added leaves the list unchanged.
                onEmailEvent = (System.EventHandler)System.Delegate.Remove(onEmailEvent, value);
            }
        }
        public event System.EventHandler OnEmailSuccess {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onEmailSuccessEvent = (System.EventHandler)System.Delegate.Combine(onEmailSuccessEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onEmailSuccessEvent = (System.EventHandler)System.Delegate.Remove(onEmailSuccessEvent, value);
            }
        }
        public event System.EventHandler OnEmailDisConnected {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onEmailDisConnectedEvent = (System.EventHandler)System.Delegate.Combine(onEmailDisConnectedEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onEmailDisConnectedEvent = (System.EventHandler)System.Delegate.Remove(onEmailDisConnectedEvent, value);
            }
        }
        public event System.EventHandler OnEmailConnected {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onEmailConnectedEvent = (System.EventHandler)System.Delegate.Combine(onEmailConnectedEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onEmailConnectedEvent = (System.EventHandler)System.Delegate.Remove(onEmailConnectedEvent, value);
            }
        }
        /// <summary>
        /// This event uses a typed delegate. Handlers receive the
        /// IgtPDFDocumentXEvents_OnEmailErrorEvent object that RaiseOnOnEmailError is given,
        /// instead of plain EventArgs.
        /// </summary>
        public event IgtPDFDocumentXEvents_OnEmailErrorEventHandler OnEmailError {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onEmailErrorEvent = (IgtPDFDocumentXEvents_OnEmailErrorEventHandler)System.Delegate.Combine(onEmailErrorEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onEmailErrorEvent = (IgtPDFDocumentXEvents_OnEmailErrorEventHandler)System.Delegate.Remove(onEmailErrorEvent, value);
            }
        }
        /// <summary>
        /// OnEndRead is declared before OnBeginRead, but declaration order has no effect on when
        /// either is raised. The timing comes entirely from when the multicaster calls the matching
        /// Raise method.
        /// </summary>
        public event System.EventHandler OnEndRead {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onEndReadEvent = (System.EventHandler)System.Delegate.Combine(onEndReadEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onEndReadEvent = (System.EventHandler)System.Delegate.Remove(onEndReadEvent, value);
            }
        }
        public event System.EventHandler OnBeginRead {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onBeginReadEvent = (System.EventHandler)System.Delegate.Combine(onBeginReadEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onBeginReadEvent = (System.EventHandler)System.Delegate.Remove(onBeginReadEvent, value);
            }
        }
        public event IgtPDFDocumentXEvents_OnRenameFieldEventHandler OnRenameField {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onRenameFieldEvent = (IgtPDFDocumentXEvents_OnRenameFieldEventHandler)System.Delegate.Combine(onRenameFieldEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onRenameFieldEvent = (IgtPDFDocumentXEvents_OnRenameFieldEventHandler)System.Delegate.Remove(onRenameFieldEvent, value);
            }
        }
        public event IgtPDFDocumentXEvents_OnCalcVariablesEventHandler OnCalcVariables {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onCalcVariablesEvent = (IgtPDFDocumentXEvents_OnCalcVariablesEventHandler)System.Delegate.Combine(onCalcVariablesEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onCalcVariablesEvent = (IgtPDFDocumentXEvents_OnCalcVariablesEventHandler)System.Delegate.Remove(onCalcVariablesEvent, value);
            }
        }
        /// <summary>
        /// Subscribing here is the only way the application sees this request through the wrapper.
        /// If no handler is attached, RaiseOnOnPassword does nothing, and this class leaves the
        /// event-data object untouched.
        /// </summary>
        public event IgtPDFDocumentXEvents_OnPasswordEventHandler OnPassword {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onPasswordEvent = (IgtPDFDocumentXEvents_OnPasswordEventHandler)System.Delegate.Combine(onPasswordEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onPasswordEvent = (IgtPDFDocumentXEvents_OnPasswordEventHandler)System.Delegate.Remove(onPasswordEvent, value);
            }
        }
        public event IgtPDFDocumentXEvents_OnWarningEventHandler OnWarning {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onWarningEvent = (IgtPDFDocumentXEvents_OnWarningEventHandler)System.Delegate.Combine(onWarningEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onWarningEvent = (IgtPDFDocumentXEvents_OnWarningEventHandler)System.Delegate.Remove(onWarningEvent, value);
            }
        }
        public event IgtPDFDocumentXEvents_OnStatusMessageEventHandler OnStatusMessage {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onStatusMessageEvent = (IgtPDFDocumentXEvents_OnStatusMessageEventHandler)System.Delegate.Combine(onStatusMessageEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onStatusMessageEvent = (IgtPDFDocumentXEvents_OnStatusMessageEventHandler)System.Delegate.Remove(onStatusMessageEvent, value);
            }
        }
        /// <summary>
        /// RaiseOnOnIOProgress invokes handlers synchronously. The callback into this wrapper does
        /// not return until every handler has finished, so slow work in a handler holds up the
        /// caller that reported the progress.
        /// </summary>
        public event IgtPDFDocumentXEvents_OnIOProgressEventHandler OnIOProgress {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onIOProgressEvent = (IgtPDFDocumentXEvents_OnIOProgressEventHandler)System.Delegate.Combine(onIOProgressEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onIOProgressEvent = (IgtPDFDocumentXEvents_OnIOProgressEventHandler)System.Delegate.Remove(onIOProgressEvent, value);
            }
        }
        public event IgtPDFDocumentXEvents_OnOperationProgressEventHandler OnOperationProgress {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add {
                onOperationProgressEvent = (IgtPDFDocumentXEvents_OnOperationProgressEventHandler)System.Delegate.Combine(onOperationProgressEvent, value);
            }
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove {
                onOperationProgressEvent = (IgtPDFDocumentXEvents_OnOperationProgressEventHandler)System.Delegate.Remove(onOperationProgressEvent, value);
            }
        }
        /// <summary>
        /// Saves one page, pageNo, in the given output format, and applies rotationAngle during
        /// output.
        /// </summary>
        public virtual void SaveAs(int pageNo, string fileName, PDFtoolkitX.TxgtFormat outputFormat, PDFtoolkitX.TxgtTextOutputPrecision textOutputPrecision, int rotationAngle) {
            // Methods use the MethodInvoke kind in the exception, which distinguishes them from
            // the PropertyGet and PropertySet guards above when the message is read.
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveAs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // rotationAngle is a plain int here, while RotatePages takes a TxgtRotationAngle enum.
            // No value is checked before the call, so the accepted angles are decided by the
            // component.
            ocx.SaveAs(pageNo, fileName, outputFormat, textOutputPrecision, rotationAngle);
        }
        /// <summary>
        /// The template type returned here is the same type InsertRectangleWatermark accepts, so a
        /// template obtained from this call can be passed straight there after its members are set.
        /// </summary>
        public virtual PDFtoolkitX.gtRectangleWatermarkTemplateX GetRectangleWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetRectangleWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetRectangleWatermark();
        }
        /// <summary>
        /// This takes the template type that GetRectangleWatermark returns. The circle, ellipse,
        /// polygon, curve and line members below repeat the same Get and Insert pairing, each with
        /// its own template type.
        /// </summary>
        public virtual void InsertRectangleWatermark(PDFtoolkitX.gtRectangleWatermarkTemplateX rectangleWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertRectangleWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertRectangleWatermark(rectangleWatermark);
        }
        public virtual PDFtoolkitX.gtCircleWaterMarkTemplateX GetCircleWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCircleWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCircleWatermark();
        }
        public virtual void InsertCircleWatermark(PDFtoolkitX.gtCircleWaterMarkTemplateX circleWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertCircleWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertCircleWatermark(circleWatermark);
        }
        public virtual PDFtoolkitX.gtEllipseWaterMarkTemplateX GetEllipseWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetEllipseWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetEllipseWatermark();
        }
        public virtual void InsertEllipseWatermark(PDFtoolkitX.gtEllipseWaterMarkTemplateX ellipseWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertEllipseWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertEllipseWatermark(ellipseWatermark);
        }
        public virtual PDFtoolkitX.gtPolygonWaterMarkTemplateX GetPolygonWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPolygonWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPolygonWatermark();
        }
        public virtual void InsertPolygonWatermark(PDFtoolkitX.gtPolygonWaterMarkTemplateX polygonWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertPolygonWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertPolygonWatermark(polygonWatermark);
        }
        public virtual PDFtoolkitX.gtCurveWaterMarkTemplateX GetCurveWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCurveWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCurveWatermark();
        }
        public virtual void InsertCurveWatermark(PDFtoolkitX.gtCurveWaterMarkTemplateX curveWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertCurveWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertCurveWatermark(curveWatermark);
        }
        public virtual PDFtoolkitX.gtLineWatermarkTemplateX GetLineWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetLineWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetLineWatermark();
        }
        public virtual void InsertLineWatermark(PDFtoolkitX.gtLineWatermarkTemplateX lineWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertLineWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertLineWatermark(lineWatermark);
        }
        /// <summary>
        /// handle is passed to the component as an int, so the caller must supply a handle value
        /// that fits in 32 bits.
        /// </summary>
        public virtual void RenderToeDocEngineCanvasWithRotation(int pageNo, int handle, PDFtoolkitX.TxgtTextOutputPrecision textPrecision, int rotationAngle) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RenderToeDocEngineCanvasWithRotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RenderToeDocEngineCanvasWithRotation(pageNo, handle, textPrecision, rotationAngle);
        }
        /// <summary>
        /// The result type is the type of CreateNewBookmark's outLineAttribute parameter, so an
        /// attribute made here can be handed to that call.
        /// </summary>
        public virtual PDFtoolkitX.gtBookmarkAttributeX CreateBookmarkAttribute() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateBookmarkAttribute", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateBookmarkAttribute();
        }
        /// <summary>
        /// index goes to the component unchecked. Its valid range, and whether it starts at 0 or 1,
        /// are the component's rules, and an out-of-range value is reported, if at all, by the
        /// component.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFTextElementX GetSearchTextAt(int index) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSearchTextAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetSearchTextAt(index);
        }
        /// <summary>
        /// Returns the saved document as an untyped object; its actual type is decided by the
        /// component.
        /// </summary>
        public virtual object SaveToStreamWithNeedappearance(bool needAppearance) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToStreamWithNeedappearance", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This gives the same untyped result as SaveToStream. At this level the only
            // difference is the needAppearance flag, which SaveToFileWithNeedAppearance also takes
            // for the file case.
            return ocx.SaveToStreamWithNeedappearance(needAppearance);
        }
        /// <summary>
        /// All file names travel in one string, and the component decides how that string is split
        /// into names.
        /// </summary>
        public virtual void MergeDocStr(string fileNames) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeDocStr", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.MergeDocStr(fileNames);
        }
        /// <summary>
        /// highlightColor is passed through unchanged as a uint; its channel layout is whatever the
        /// component expects.
        /// </summary>
        public virtual void SetHighlightRect(double rectLeft, double rectTop, double rectRight, double rectBottom, uint highlightColor, int highlightPageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetHighlightRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The rectangle edges come in left, top, right, bottom order, as in SetPageCropBox,
            // and the page number comes last. MaskRect, by contrast, puts the page first and the
            // edges in a different order.
            ocx.SetHighlightRect(rectLeft, rectTop, rectRight, rectBottom, highlightColor, highlightPageNo);
        }
        /// <summary>
        /// This has the same flag as SaveToStreamWithNeedappearance but writes to fileName.
        /// SaveToFile is the variant without the flag.
        /// </summary>
        public virtual void SaveToFileWithNeedAppearance(string fileName, bool needAppearance) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToFileWithNeedAppearance", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveToFileWithNeedAppearance(fileName, needAppearance);
        }
        /// <summary>
        /// caseSensitive and wholeWord appear in the same order as in SearchFirst and
        /// SearchFirstOnPage. The count is computed by the component, and this wrapper does not
        /// remember it between calls.
        /// </summary>
        public virtual int GetSearchCount(string searchText, bool caseSensitive, bool wholeWord) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetSearchCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetSearchCount(searchText, caseSensitive, wholeWord);
        }
        /// <summary>
        /// The count is per page. GetPDFFontObjectAtIndex then takes that same pageNo together with
        /// an index into the page's fonts.
        /// </summary>
        public virtual int GetTotalPDFFontsInPage(int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTotalPDFFontsInPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTotalPDFFontsInPage(pageNo);
        }
        /// <summary>
        /// pageNo comes before index here, while the element getters below take index before
        /// pageNo. Both arguments are ints, so swapping them compiles silently and only the
        /// component's result shows the mistake.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFFontObjectX GetPDFFontObjectAtIndex(int pageNo, int index) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPDFFontObjectAtIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPDFFontObjectAtIndex(pageNo, index);
        }
        /// <summary>
        /// The four style flags follow fontName in the order bold, italic, underline, strikeOut.
        /// EmbedUsedTrueTypeFonts below takes no filter at all.
        /// </summary>
        public virtual void EmbedUsedTrueTypeFontsByName(string fontName, bool bold, bool italic, bool underline, bool strikeOut) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EmbedUsedTrueTypeFontsByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EmbedUsedTrueTypeFontsByName(fontName, bold, italic, underline, strikeOut);
        }
        public virtual void EmbedUsedTrueTypeFonts() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EmbedUsedTrueTypeFonts", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.EmbedUsedTrueTypeFonts();
        }
        /// <summary>
        /// Returns an element of the type that SearchFirst, SearchFirstOnPage, SearchNext and
        /// SearchNextOnPage take by ref. A caller can use it as the initial variable for those
        /// calls.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFTextElementX CreatePDFTextElement() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFTextElement", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFTextElement();
        }
        /// <summary>
        /// textElement is passed by ref, so the component can replace the caller's element with the
        /// next match. The int result comes straight from the component.
        /// </summary>
        public virtual int SearchNextOnPage(ref PDFtoolkitX.gtPDFTextElementX textElement, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SearchNextOnPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Because the element is forwarded with ref, the caller's variable holds whatever the
            // component wrote once the call returns, even though the wrapper itself never reads or
            // changes it.
            return ocx.SearchNextOnPage(ref textElement, pageNo);
        }
        /// <summary>
        /// Continues the search started by SearchFirst or SearchFirstOnPage, updating textElement
        /// through ref.
        /// </summary>
        public virtual int SearchNext(ref PDFtoolkitX.gtPDFTextElementX textElement) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SearchNext", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SearchNext(ref textElement);
        }
        /// <summary>
        /// Like SearchFirst, but limited to pageNo.
        /// </summary>
        public virtual int SearchFirstOnPage(string searchText, ref PDFtoolkitX.gtPDFTextElementX textElement, bool caseSensitive, bool wholeWord, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SearchFirstOnPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The argument order is searchText, textElement, caseSensitive, wholeWord, pageNo,
            // while SearchNextOnPage puts textElement first and pageNo second.
            return ocx.SearchFirstOnPage(searchText, ref textElement, caseSensitive, wholeWord, pageNo);
        }
        /// <summary>
        /// Starts a search and writes the first match into textElement through ref; SearchNext
        /// continues from it.
        /// </summary>
        public virtual int SearchFirst(string searchText, ref PDFtoolkitX.gtPDFTextElementX textElement, bool caseSensitive, bool wholeWord) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SearchFirst", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SearchFirst(searchText, ref textElement, caseSensitive, wholeWord);
        }
        /// <summary>
        /// pageRange is a string whose syntax the component defines. The four edges are doubles in
        /// left, top, right, bottom order, and there is no unit parameter here, although
        /// GetPageCropBox takes one.
        /// </summary>
        public virtual void SetPageCropBox(string pageRange, double left, double top, double right, double bottom) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPageCropBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPageCropBox(pageRange, left, top, right, bottom);
        }
        /// <summary>
        /// This uses the same argument order as SetPageCropBox. GetPageMediaBox returns edges in
        /// left, right, top, bottom order, so the same reordering applies when copying a media box
        /// from one call to the other.
        /// </summary>
        public virtual void SetPageMediaBox(string pageRange, double left, double top, double right, double bottom) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPageMediaBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPageMediaBox(pageRange, left, top, right, bottom);
        }
        /// <summary>
        /// Returns the component's result for the key unchanged; this wrapper does not check or
        /// store the key.
        /// </summary>
        public virtual bool ActivateLicense(string licenseKey) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivateLicense", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ActivateLicense(licenseKey);
        }
        /// <summary>
        /// The count, the type query and the four typed element getters all take a page number. The
        /// getters take index before pageNo.
        /// </summary>
        public virtual int GetTotalPDFElementsInPage(int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTotalPDFElementsInPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTotalPDFElementsInPage(pageNo);
        }
        public virtual PDFtoolkitX.gtPDFPathElementX GetPDFPathElementAt(int index, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPDFPathElementAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPDFPathElementAt(index, pageNo);
        }
        public virtual PDFtoolkitX.gtPDFFormElementX GetPDFFormElementAt(int index, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPDFFormElementAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPDFFormElementAt(index, pageNo);
        }
        public virtual PDFtoolkitX.gtPDFImageElementX GetPDFImageElementAt(int index, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPDFImageElementAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPDFImageElementAt(index, pageNo);
        }
        public virtual PDFtoolkitX.gtPDFTextElementX GetPDFTextElementAt(int index, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPDFTextElementAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPDFTextElementAt(index, pageNo);
        }
        /// <summary>
        /// Returns the kind of element at index. A caller can use it to pick among
        /// GetPDFPathElementAt, GetPDFFormElementAt, GetPDFImageElementAt and GetPDFTextElementAt
        /// for the same index and page.
        /// </summary>
        public virtual PDFtoolkitX.TxPDFElementType GetPDFElementTypeAt(int index, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPDFElementTypeAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPDFElementTypeAt(index, pageNo);
        }
        /// <summary>
        /// The same call as the WithRotation variant, minus the rotation argument. handle is also
        /// passed as an int here, with the same width limit.
        /// </summary>
        public virtual void RenderToeDocEngineCanvas(int pageNo, int handle, PDFtoolkitX.TxgtTextOutputPrecision textPrecision) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RenderToeDocEngineCanvas", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RenderToeDocEngineCanvas(pageNo, handle, textPrecision);
        }
        /// <summary>
        /// Takes a single page number, while ExtractText takes a page-range string. Both return
        /// untyped objects that the caller must cast to whatever the component actually produces.
        /// </summary>
        public virtual object ExtractTextFormatted(int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractTextFormatted", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExtractTextFormatted(pageNo);
        }
        /// <summary>
        /// The page-range form of ActivateLinks below. The range string is forwarded without
        /// parsing.
        /// </summary>
        public virtual void ActivateLinksOnPage(string pageRange) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivateLinksOnPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ActivateLinksOnPage(pageRange);
        }
        public virtual void ActivateLinks() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ActivateLinks", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ActivateLinks();
        }
        /// <summary>
        /// The action object's type matches what CreatePDFURIAction returns. The JavaScript,
        /// launch, GoToR and GoTo variants below follow the same action, trigger, page argument
        /// order.
        /// </summary>
        public virtual void AddPageLevelURIAction(PDFtoolkitX.gtPDFURIActionX action, PDFtoolkitX.TxgtPageActionTriggers triggerType, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPageLevelURIAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddPageLevelURIAction(action, triggerType, pageNo);
        }
        public virtual void AddPageLevelJavaScriptAction(PDFtoolkitX.gtPDFJavaScriptActionX action, PDFtoolkitX.TxgtPageActionTriggers triggerType, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPageLevelJavaScriptAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddPageLevelJavaScriptAction(action, triggerType, pageNo);
        }
        public virtual void AddPageLevelLaunchAction(PDFtoolkitX.gtPDFLaunchActionX action, PDFtoolkitX.TxgtPageActionTriggers triggerType, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPageLevelLaunchAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddPageLevelLaunchAction(action, triggerType, pageNo);
        }
        public virtual void AddPageLevelGoToRAction(PDFtoolkitX.gtPDFGoToRActionX action, PDFtoolkitX.TxgtPageActionTriggers triggerType, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPageLevelGoToRAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddPageLevelGoToRAction(action, triggerType, pageNo);
        }
        /// <summary>
        /// This variant takes the interface type IgtPDFGoToActionX rather than a class type,
        /// matching what CreatePDFGoToAction returns.
        /// </summary>
        public virtual void AddPageLevelGoToAction(PDFtoolkitX.IgtPDFGoToActionX action, PDFtoolkitX.TxgtPageActionTriggers triggerType, int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPageLevelGoToAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddPageLevelGoToAction(action, triggerType, pageNo);
        }
        /// <summary>
        /// SetDestination and GetDestination exchange the same gtPDFDestinationX type, which is
        /// also the destination parameter of CreateNewBookmark.
        /// </summary>
        public virtual void SetDestination(PDFtoolkitX.gtPDFDestinationX dest) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetDestination", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetDestination(dest);
        }
        public virtual PDFtoolkitX.gtPDFDestinationX GetDestination() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDestination", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetDestination();
        }
        /// <summary>
        /// The parameter type is what CreateCustomPDFInfo returns, so the usual order is to create
        /// the object, fill it, then pass it here.
        /// </summary>
        public virtual void AddCustomPDFInfo(PDFtoolkitX.gtCustomPDFInfoX pDFInfo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCustomPDFInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddCustomPDFInfo(pDFInfo);
        }
        public virtual PDFtoolkitX.gtCustomPDFInfoX CreateCustomPDFInfo() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateCustomPDFInfo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateCustomPDFInfo();
        }
        /// <summary>
        /// annot has the type CreateTextAnnotation returns. Each Insert*Annotation below likewise
        /// accepts exactly the type of its Create*Annotation counterpart, plus a page number passed
        /// unchecked.
        /// </summary>
        public virtual void InsertTextAnnotation(PDFtoolkitX.gtPDFTextAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertTextAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertTextAnnotation(annot, page);
        }
        public virtual void InsertStampAnnotation(PDFtoolkitX.gtPDFStampAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertStampAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertStampAnnotation(annot, page);
        }
        public virtual void InsertSquareAnnotation(PDFtoolkitX.gtPDFSquareAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertSquareAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertSquareAnnotation(annot, page);
        }
        public virtual void InsertPolylineAnnotation(PDFtoolkitX.gtPDFPolylineAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertPolylineAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertPolylineAnnotation(annot, page);
        }
        public virtual void InsertPolygonAnnotation(PDFtoolkitX.gtPDFPolygonAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertPolygonAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertPolygonAnnotation(annot, page);
        }
        public virtual void InsertMarkUpAnnotation(PDFtoolkitX.gtPDFMarkUpAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertMarkUpAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertMarkUpAnnotation(annot, page);
        }
        public virtual void InsertLinkAnnotation(PDFtoolkitX.gtPDFLinkAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertLinkAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertLinkAnnotation(annot, page);
        }
        public virtual void InsertLineAnnotation(PDFtoolkitX.gtPDFLineAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertLineAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertLineAnnotation(annot, page);
        }
        public virtual void InsertInkAnnotation(PDFtoolkitX.gtPDFInkAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertInkAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertInkAnnotation(annot, page);
        }
        public virtual void InsertFreeTextAnnotation(PDFtoolkitX.gtPDFFreeTextAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertFreeTextAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertFreeTextAnnotation(annot, page);
        }
        public virtual void InsertCircleAnnotation(PDFtoolkitX.gtPDFCircleAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertCircleAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertCircleAnnotation(annot, page);
        }
        public virtual void InsertCaretAnnotation(PDFtoolkitX.gtPDFCaretAnnotationX annot, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertCaretAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertCaretAnnotation(annot, page);
        }
        /// <summary>
        /// The object comes from the component. Nothing here registers it with the document; it
        /// reaches the page only when it is passed to InsertTextAnnotation.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFTextAnnotationX CreateTextAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateTextAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateTextAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFStampAnnotationX CreateStampAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateStampAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateStampAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFSquareAnnotationX CreateSquareAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateSquareAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateSquareAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFPolylineAnnotationX CreatePolylineAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePolylineAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePolylineAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFPolygonAnnotationX CreatePolygonAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePolygonAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePolygonAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFMarkUpAnnotationX CreateMarkUpAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateMarkUpAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateMarkUpAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFLinkAnnotationX CreateLinkAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateLinkAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateLinkAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFLineAnnotationX CreateLineAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateLineAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateLineAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFInkAnnotationX CreateInkAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateInkAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateInkAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFFreeTextAnnotationX CreateFreeTextAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateFreeTextAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateFreeTextAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFCircleAnnotationX CreateCircleAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateCircleAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateCircleAnnotation();
        }
        public virtual PDFtoolkitX.gtPDFCaretAnnotationX CreateCaretAnnotation() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateCaretAnnotation", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateCaretAnnotation();
        }
        /// <summary>
        /// item has the type CreateCheckBox returns. The radio button, push button, combo box, list
        /// box and text field members pair up the same way between Add and Create.
        /// </summary>
        public virtual void AddCheckBox(PDFtoolkitX.gtPDFFormCheckBoxX item, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddCheckBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddCheckBox(item, page);
        }
        public virtual void AddRadioButton(PDFtoolkitX.gtPDFFormRadioButtonX item, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddRadioButton", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddRadioButton(item, page);
        }
        public virtual void AddPushButton(PDFtoolkitX.gtPDFFormPushButtonX item, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddPushButton", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddPushButton(item, page);
        }
        public virtual void AddComboBox(PDFtoolkitX.gtPDFFormComboBoxX item, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddComboBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddComboBox(item, page);
        }
        public virtual void AddListBox(PDFtoolkitX.gtPDFFormListBoxX item, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddListBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddListBox(item, page);
        }
        public virtual void AddTextField(PDFtoolkitX.gtPDFFormTextFieldX item, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddTextField", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddTextField(item, page);
        }
        /// <summary>
        /// The returned form item is separate from the document until it is handed to AddCheckBox
        /// together with a page number.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFFormCheckBoxX CreateCheckBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateCheckBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateCheckBox();
        }
        public virtual PDFtoolkitX.gtPDFFormRadioButtonX CreateRadioButton() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateRadioButton", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateRadioButton();
        }
        public virtual PDFtoolkitX.gtPDFFormPushButtonX CreatePushButton() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePushButton", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePushButton();
        }
        public virtual PDFtoolkitX.gtPDFFormComboBoxX CreateComboBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateComboBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateComboBox();
        }
        public virtual PDFtoolkitX.gtPDFFormListBoxX CreateListBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateListBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateListBox();
        }
        public virtual PDFtoolkitX.gtPDFFormTextFieldX CreateTextField() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateTextField", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateTextField();
        }
        /// <summary>
        /// The result type is the fileAttachment parameter of InsertFileAttachment, so the two are
        /// used together.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFFileAttachmentX CreatePDFFileAttachment() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFFileAttachment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFFileAttachment();
        }
        public virtual void InsertFileAttachment(PDFtoolkitX.gtPDFFileAttachmentX fileAttachment, int page) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertFileAttachment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertFileAttachment(fileAttachment, page);
        }
        /// <summary>
        /// Returns the action type that AddPageLevelURIAction accepts. The launch, JavaScript and
        /// GoToR creators below each match their AddPageLevel counterpart in the same way.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFURIActionX CreatePDFURIAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFURIAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFURIAction();
        }
        public virtual PDFtoolkitX.gtPDFLaunchActionX CreatePDFLaunchAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFLaunchAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFLaunchAction();
        }
        public virtual PDFtoolkitX.gtPDFJavaScriptActionX CreatePDFJavaScriptAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFJavaScriptAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFJavaScriptAction();
        }
        public virtual PDFtoolkitX.gtPDFGoToRActionX CreatePDFGoToRAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFGoToRAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFGoToRAction();
        }
        /// <summary>
        /// Returns the interface type IgtPDFGoToActionX, which is the parameter type of
        /// AddPageLevelGoToAction.
        /// </summary>
        public virtual PDFtoolkitX.IgtPDFGoToActionX CreatePDFGoToAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFGoToAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFGoToAction();
        }
        /// <summary>
        /// The result is the parameter type of AddDocumentLevelAction. RemoveExistingDocActions
        /// removes actions by trigger type rather than by object.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFDocumentLevelActionX CreatePDFDocumentLevelAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreatePDFDocumentLevelAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreatePDFDocumentLevelAction();
        }
        public virtual void AddDocumentLevelAction(PDFtoolkitX.gtPDFDocumentLevelActionX docAction) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddDocumentLevelAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddDocumentLevelAction(docAction);
        }
        /// <summary>
        /// Form field members come in ByName and ByIndex pairs. GetFieldIndexOf converts a name to
        /// the index form, and GetFormFieldName converts an index back to a name.
        /// </summary>
        public virtual PDFtoolkitX.gtFormFieldX GetFormFieldByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldByName(fieldName);
        }
        public virtual PDFtoolkitX.gtFormFieldX GetFormFieldByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldByIndex(fieldNo);
        }
        /// <summary>
        /// Returns the template type that InsertCompositeWatermark accepts. GetImageWatermark and
        /// GetTextWatermark pair with InsertImageWatermark and InsertTextWatermark in the same way.
        /// </summary>
        public virtual PDFtoolkitX.gtCompositeWatermarkTemplateX GetCompositewatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetCompositewatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetCompositewatermark();
        }
        public virtual PDFtoolkitX.gtImagewatermarkTemplateX GetImageWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetImageWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetImageWatermark();
        }
        public virtual PDFtoolkitX.gtTextWatermarkTemplateX GetTextWatermark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetTextWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetTextWatermark();
        }
        /// <summary>
        /// Returned untyped, the same way SetFormFieldValues takes its names and GetFormFieldValues
        /// returns values. The element types are whatever the component supplies.
        /// </summary>
        public virtual object GetFormFieldNames() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldNames", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldNames();
        }
        /// <summary>
        /// Names and values are passed as untyped objects. Pairing them up and handling unequal
        /// lengths is left to the component.
        /// </summary>
        public virtual void SetFormFieldValues(object fieldNames, object fieldValues) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFormFieldValues", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFormFieldValues(fieldNames, fieldValues);
        }
        public virtual void InsertCompositeWatermark(PDFtoolkitX.gtCompositeWatermarkTemplateX compositeWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertCompositeWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertCompositeWatermark(compositeWatermark);
        }
        public virtual void InsertImageWatermark(PDFtoolkitX.gtImagewatermarkTemplateX imageWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertImageWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertImageWatermark(imageWatermark);
        }
        public virtual void InsertTextWatermark(PDFtoolkitX.gtTextWatermarkTemplateX textWatermark) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertTextWatermark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertTextWatermark(textWatermark);
        }
        /// <summary>
        /// pageRange is forwarded unparsed, and the result is an untyped object.
        /// ExtractTextFormatted is the single-page counterpart.
        /// </summary>
        public virtual object ExtractText(string pageRange) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractText", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.ExtractText(pageRange);
        }
        /// <summary>
        /// The same fileName and pageRange pair as AppendPagesFrom, but the direction is outward:
        /// pages go from this document to the file.
        /// </summary>
        public virtual void ExtractPagesTo(string fileName, string pageRange) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ExtractPagesTo", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ExtractPagesTo(fileName, pageRange);
        }
        /// <summary>
        /// The pages read from fileName go after insertAfterPage; which page numbers are valid is
        /// decided by the component.
        /// </summary>
        public virtual void InsertPagesFrom(string fileName, string pageRange, int insertAfterPage) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertPagesFrom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertPagesFrom(fileName, pageRange, insertAfterPage);
        }
        /// <summary>
        /// The name form of the read-only query. SetFormFieldReadOnlyByName and
        /// SetFormFieldReadOnlyByIndex change the same flag.
        /// </summary>
        public virtual bool IsFormFieldReadOnlyByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsFormFieldReadOnlyByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsFormFieldReadOnlyByName(fieldName);
        }
        public virtual bool IsFormFieldReadOnlyByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsFormFieldReadOnlyByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsFormFieldReadOnlyByIndex(fieldNo);
        }
        /// <summary>
        /// Renames by old name. The index form below takes fieldNo instead, and newName is passed
        /// unchecked in both.
        /// </summary>
        public virtual void RenameFormFieldByName(string fieldName, string newName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RenameFormFieldByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RenameFormFieldByName(fieldName, newName);
        }
        public virtual void RenameFormFieldByIndex(int fieldNo, string newName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RenameFormFieldByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RenameFormFieldByIndex(fieldNo, newName);
        }
        /// <summary>
        /// Removes by name. GetFieldIndexOf gives the index that RemoveFormFieldByIndex expects for
        /// the same field.
        /// </summary>
        public virtual void RemoveFormFieldByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveFormFieldByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveFormFieldByName(fieldName);
        }
        public virtual void RemoveFormFieldByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveFormFieldByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveFormFieldByIndex(fieldNo);
        }
        /// <summary>
        /// hTMLStr and the coordinates are forwarded unmodified. TextOutOnPage takes the same text
        /// and coordinates with a page-range string placed between them.
        /// </summary>
        public virtual void TextOut(string hTMLStr, double xPos, double yPos) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextOut", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.TextOut(hTMLStr, xPos, yPos);
        }
        public virtual void TextOutOnPage(string hTMLStr, string pageRange, double xPos, double yPos) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TextOutOnPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.TextOutOnPage(hTMLStr, pageRange, xPos, yPos);
        }
        public virtual void SetFormFieldReadOnlyByName(string fieldName, bool value) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFormFieldReadOnlyByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFormFieldReadOnlyByName(fieldName, value);
        }
        public virtual void SetFormFieldReadOnlyByIndex(int fieldNo, bool value) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFormFieldReadOnlyByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFormFieldReadOnlyByIndex(fieldNo, value);
        }
        /// <summary>
        /// Sets one field's value as a string. SetFormFieldValues sets many at once from untyped
        /// name and value collections.
        /// </summary>
        public virtual void SetFormFieldValueByName(string fieldName, string fieldValue) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFormFieldValueByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFormFieldValueByName(fieldName, fieldValue);
        }
        public virtual void SetFormFieldValueByIndex(int fieldNo, string value) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetFormFieldValueByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetFormFieldValueByIndex(fieldNo, value);
        }
        /// <summary>
        /// data is passed through untyped, so its accepted form is defined by the component.
        /// </summary>
        public virtual void LoadFromStream(object data) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.LoadFromStream(data);
        }
        /// <summary>
        /// Returns the document as an untyped object, and LoadFromStream takes an untyped object,
        /// so the form the component produces here is the one to try for loading back.
        /// </summary>
        public virtual object SaveToStream() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.SaveToStream();
        }
        /// <summary>
        /// The page count comes from the component on each call. Page numbers passed elsewhere are
        /// checked against it only by the component.
        /// </summary>
        public virtual int GetPageCount() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPageCount();
        }
        /// <summary>
        /// Returns a string from the component. It is read by a separate call from the FileName
        /// property, and this wrapper does not relate the two.
        /// </summary>
        public virtual string GetWorkFileName() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetWorkFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetWorkFileName();
        }
        /// <summary>
        /// SetPageLayout and GetPageLayout exchange the same TxgtPageLayout enum. SetPageMode and
        /// GetPageMode do likewise with TxgtPageMode.
        /// </summary>
        public virtual void SetPageLayout(PDFtoolkitX.TxgtPageLayout pageLayout) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPageLayout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPageLayout(pageLayout);
        }
        public virtual PDFtoolkitX.TxgtPageLayout GetPageLayout() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageLayout", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPageLayout();
        }
        public virtual void SetPageMode(PDFtoolkitX.TxgtPageMode pageMode) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPageMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPageMode(pageMode);
        }
        public virtual PDFtoolkitX.TxgtPageMode GetPageMode() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPageMode();
        }
        /// <summary>
        /// Edge order here is top, left, right, bottom, unlike SetPageCropBox and SetPageMediaBox.
        /// The edges are integers while the box setters take doubles.
        /// </summary>
        public virtual void MaskRect(int page, int top, int left, int right, int bottom, uint color) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MaskRect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // color is a uint passed unchanged, like highlightColor in SetHighlightRect. Its
            // channel layout is the component's.
            ocx.MaskRect(page, top, left, right, bottom, color);
        }
        /// <summary>
        /// destination can come from GetDestination and outLineAttribute from
        /// CreateBookmarkAttribute. The result has the same type as GetBookmarkRoot.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFOutlineX CreateNewBookmark(string title, PDFtoolkitX.gtPDFDestinationX destination, PDFtoolkitX.gtBookmarkAttributeX outLineAttribute) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CreateNewBookmark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.CreateNewBookmark(title, destination, outLineAttribute);
        }
        /// <summary>
        /// Takes the same fileName and pageRange pair as InsertPagesFrom, but without an insertion
        /// point.
        /// </summary>
        public virtual void AppendPagesFrom(string fileName, string pageRange) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AppendPagesFrom", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AppendPagesFrom(fileName, pageRange);
        }
        /// <summary>
        /// Both arguments are untyped objects passed through. What forms of list and imageType the
        /// component accepts is not checked here.
        /// </summary>
        public virtual void AddThumbnailListByHandle(object list, object imageType) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddThumbnailListByHandle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddThumbnailListByHandle(list, imageType);
        }
        /// <summary>
        /// stream is the address of the image bytes, a long so that a 64-bit address arrives whole.
        /// </summary>
        public virtual void AddThumbnailByStream(int page, long stream, int streamSize, PDFtoolkitX.TxgtImageType imageType) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddThumbnailByStream", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // streamSize is an int, so one call can describe at most 2147483647 bytes even though
            // the address in stream is a long.
            ocx.AddThumbnailByStream(page, stream, streamSize, imageType);
        }
        /// <summary>
        /// handle is an int, the same 32-bit width as in the RenderToeDocEngineCanvas methods.
        /// </summary>
        public virtual void AddThumbnailByHandle(int page, int handle, PDFtoolkitX.TxgtImageType imageType) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AddThumbnailByHandle", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AddThumbnailByHandle(page, handle, imageType);
        }
        /// <summary>
        /// Height comes out before width, the reverse of InsertBlankPageAt, which takes width
        /// before height.
        /// </summary>
        public virtual void GetPageSize(int page, PDFtoolkitX.TxgtMeasurementUnit mMUnit, out double height, out double width) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The out parameters are assigned by the component call. If the guard throws, the
            // method exits by exception, so callers never read unassigned values.
            ocx.GetPageSize(page, mMUnit, out height, out width);
        }
        /// <summary>
        /// The out order here is left, right, top, bottom. SetPageCropBox takes left, top, right,
        /// bottom, so arguments cannot be passed positionally between the two.
        /// </summary>
        public virtual void GetPageCropBox(int page, PDFtoolkitX.TxgtMeasurementUnit mMUnit, out double left, out double right, out double top, out double bottom) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageCropBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // To copy a crop box, read it into l, r, t and b, then call SetPageCropBox(range, l,
            // t, r, b). Passing the four values in the order they came out would swap right and
            // top.
            ocx.GetPageCropBox(page, mMUnit, out left, out right, out top, out bottom);
        }
        /// <summary>
        /// The root has the same type that CreateNewBookmark returns, so new and existing outline
        /// entries are handled through one type.
        /// </summary>
        public virtual PDFtoolkitX.gtPDFOutlineX GetBookmarkRoot() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetBookmarkRoot", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetBookmarkRoot();
        }
        /// <summary>
        /// Same left, right, top, bottom out order as GetPageCropBox, but with no unit parameter,
        /// so the values come back in whatever unit the component uses for media boxes.
        /// </summary>
        public virtual void GetPageMediaBox(int page, out double left, out double right, out double top, out double bottom) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageMediaBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.GetPageMediaBox(page, out left, out right, out top, out bottom);
        }
        /// <summary>
        /// Untyped like GetFormFieldNames. Matching each value to its name is left to the
        /// component's ordering.
        /// </summary>
        public virtual object GetFormFieldValues() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldValues", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldValues();
        }
        /// <summary>
        /// Returns an untyped collection by index. The name form below returns the same kind of
        /// value for a field named directly.
        /// </summary>
        public virtual object GetFormFieldAllowedValuesByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldAllowedValuesByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldAllowedValuesByIndex(fieldNo);
        }
        public virtual object GetFormFieldAllowedValuesByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldAllowedValuesByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldAllowedValuesByName(fieldName);
        }
        /// <summary>
        /// The description comes back as a string by name. The index form follows.
        /// </summary>
        public virtual string GetFormFieldDescriptionByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldDescriptionByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldDescriptionByName(fieldName);
        }
        public virtual string GetFormFieldDescriptionByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldDescriptionByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldDescriptionByIndex(fieldNo);
        }
        /// <summary>
        /// Returns the field type enum by index. GetFormFieldTypeByName returns the same enum for a
        /// name.
        /// </summary>
        public virtual PDFtoolkitX.TxgtPDFFormFieldType GetFormFieldTypeByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldTypeByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldTypeByIndex(fieldNo);
        }
        public virtual PDFtoolkitX.TxgtPDFFormFieldType GetFormFieldTypeByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldTypeByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldTypeByName(fieldName);
        }
        /// <summary>
        /// aPageRange is passed unparsed. FlattenFormFieldsByName and FlattenFormFieldsByIndex
        /// flatten a single field instead of a range.
        /// </summary>
        public virtual void FlattenFormFieldsOnPage(string aPageRange) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlattenFormFieldsOnPage", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.FlattenFormFieldsOnPage(aPageRange);
        }
        public virtual void FlattenFormFieldsByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlattenFormFieldsByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.FlattenFormFieldsByName(fieldName);
        }
        public virtual void FlattenFormFieldsByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FlattenFormFieldsByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.FlattenFormFieldsByIndex(fieldNo);
        }
        /// <summary>
        /// The value comes back as a string by name. The index form follows, and both match the
        /// string arguments of the SetFormFieldValue methods.
        /// </summary>
        public virtual string GetFormFieldValueByName(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldValueByName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldValueByName(fieldName);
        }
        public virtual string GetFormFieldValueByIndex(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldValueByIndex", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldValueByIndex(fieldNo);
        }
        /// <summary>
        /// The constructor registers this method as the about-box delegate, so a designer request
        /// lands here and throws the same exception as other calls when ocx is null.
        /// </summary>
        public virtual void AboutBox() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.AboutBox();
        }
        /// <summary>
        /// This and the members down to CtlPaint are forwarded like every other guarded method.
        /// Their results and effects are entirely the component's.
        /// </summary>
        public virtual void SetSubComponent(bool isSubComponent) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetSubComponent", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetSubComponent(isSubComponent);
        }
        public virtual bool UseRightToLeftScrollBar() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRightToLeftScrollBar", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.UseRightToLeftScrollBar();
        }
        public virtual bool UseRightToLeftReading() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UseRightToLeftReading", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.UseRightToLeftReading();
        }
        public virtual bool IsRightToLeft() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("IsRightToLeft", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.IsRightToLeft();
        }
        public virtual void InitiateAction() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InitiateAction", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InitiateAction();
        }
        public virtual int DrawTextBiDiModeFlagsReadingOnly() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DrawTextBiDiModeFlagsReadingOnly", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.DrawTextBiDiModeFlagsReadingOnly();
        }
        /// <summary>
        /// Named CtlPaint so it does not clash with the Paint member inherited from Control; it
        /// calls the component's Paint method.
        /// </summary>
        public virtual void CtlPaint() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CtlPaint", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Paint();
        }
        /// <summary>
        /// The encoding choice is an enum forwarded unchanged. CompressDocument and
        /// DecompressDocument below are the other whole-document stream operations.
        /// </summary>
        public virtual void ASCIIEncodeDocument(PDFtoolkitX.TxgtASCIIFilter encodeType) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ASCIIEncodeDocument", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ASCIIEncodeDocument(encodeType);
        }
        public virtual void DecompressDocument() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DecompressDocument", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DecompressDocument();
        }
        /// <summary>
        /// The filter and the level are separate enums, passed in that order with no check of their
        /// combination.
        /// </summary>
        public virtual void CompressDocument(PDFtoolkitX.TxgtCompressionFilter compressionType, PDFtoolkitX.TxgtCompressionLevel compressionLevel) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressDocument", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.CompressDocument(compressionType, compressionLevel);
        }
        /// <summary>
        /// The angle is an enum here, while GetPageRotate returns a plain int and SaveAs takes an
        /// int rotationAngle.
        /// </summary>
        public virtual void RotatePages(string pageRange, PDFtoolkitX.TxgtRotationAngle angle) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RotatePages", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RotatePages(pageRange, angle);
        }
        /// <summary>
        /// duration is a float passed unchanged to the component.
        /// </summary>
        public virtual void SetPageTransitionEffect(string pageRange, float duration, PDFtoolkitX.TxgtTransitionEffect transitionEffect) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetPageTransitionEffect", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SetPageTransitionEffect(pageRange, duration, transitionEffect);
        }
        /// <summary>
        /// pageRange uses the same string form as the other range methods, and it is forwarded
        /// unparsed.
        /// </summary>
        public virtual void DeletePages(string pageRange) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DeletePages", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.DeletePages(pageRange);
        }
        /// <summary>
        /// No argument is taken, so which bookmark is removed is decided entirely by the component.
        /// </summary>
        public virtual void RemoveBookmark() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveBookmark", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveBookmark();
        }
        /// <summary>
        /// docList is untyped; the component decides which list forms it accepts.
        /// </summary>
        public virtual void MergeDocs(object docList) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("MergeDocs", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.MergeDocs(docList);
        }
        /// <summary>
        /// No argument is taken, and no wrapper state is reset. Only the component's document
        /// changes, while ocx and the event handlers stay as they were.
        /// </summary>
        public virtual void ResetDocument() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ResetDocument", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.ResetDocument();
        }
        /// <summary>
        /// The variant without the needAppearance flag. SaveAs writes a single page in a chosen
        /// format instead of the whole document.
        /// </summary>
        public virtual void SaveToFile(string fileName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SaveToFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.SaveToFile(fileName);
        }
        /// <summary>
        /// Gives the number of form fields. How fieldNo values map onto it, starting at 0 or 1, is
        /// the component's rule.
        /// </summary>
        public virtual int GetFormFieldCount() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldCount", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldCount();
        }
        /// <summary>
        /// Converts a name into the fieldNo form used by the ByIndex members. The result for an
        /// unknown name is whatever the component returns.
        /// </summary>
        public virtual int GetFieldIndexOf(string fieldName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFieldIndexOf", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFieldIndexOf(fieldName);
        }
        /// <summary>
        /// The inverse of GetFieldIndexOf: it turns a fieldNo into a name usable with the ByName
        /// members.
        /// </summary>
        public virtual string GetFormFieldName(int fieldNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetFormFieldName", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetFormFieldName(fieldNo);
        }
        /// <summary>
        /// Returns a plain int, not the TxgtRotationAngle enum that RotatePages takes.
        /// </summary>
        public virtual int GetPageRotate(int pageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetPageRotate", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetPageRotate(pageNo);
        }
        /// <summary>
        /// The metadata comes back as a single string built by the component.
        /// </summary>
        public virtual string GetXMLMetadata() {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetXMLMetadata", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return ocx.GetXMLMetadata();
        }
        /// <summary>
        /// Returns the component's success flag instead of throwing when the file cannot be loaded.
        /// </summary>
        public virtual bool LoadFromFile(string fileName) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("LoadFromFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Unlike LoadFromStream, which returns nothing, this returns the component's bool.
            // Callers must test it, because a false result raises no exception here.
            return ocx.LoadFromFile(fileName);
        }
        /// <summary>
        /// Removes document-level actions by trigger type. RemoveExistingPageActions below does the
        /// same for one page, with the page number first.
        /// </summary>
        public virtual void RemoveExistingDocActions(PDFtoolkitX.TxgtDocActionTriggers aTriggerType) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveExistingDocActions", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveExistingDocActions(aTriggerType);
        }
        public virtual void RemoveExistingPageActions(int aPageNo, PDFtoolkitX.TxgtPageActionTriggers aTriggerType) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RemoveExistingPageActions", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.RemoveExistingPageActions(aPageNo, aTriggerType);
        }
        /// <summary>
        /// Width comes before height here, the reverse of the GetPageSize out order.
        /// </summary>
        public virtual void InsertBlankPageAt(int pageNumber, double pageWidth, double pageHeight) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("InsertBlankPageAt", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.InsertBlankPageAt(pageNumber, pageWidth, pageHeight);
        }
        /// <summary>
        /// In both stitch methods the target page comes first and the source page second, and both
        /// are plain ints.
        /// </summary>
        public virtual void StitchSideBySide(int aStitchToPageNo, int aStitchFromPageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StitchSideBySide", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.StitchSideBySide(aStitchToPageNo, aStitchFromPageNo);
        }
        public virtual void Stitch(int aStitchToPageNo, int aStitchFromPageNo) {
            if ((ocx == null)) {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Stitch", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            ocx.Stitch(aStitchToPageNo, aStitchFromPageNo);
        }
        /// <summary>
        /// Connects the component's outgoing events to this wrapper. The multicaster must exist
        /// before the cookie, because the ConnectionPointCookie constructor passes it to the
        /// component's IgtPDFDocumentXEvents connection point. Any exception is swallowed. If it
        /// fails, the control still works, but none of the On* events is ever raised, and cookie
        /// may stay null.
        /// </summary>
        protected override void CreateSink() {
            try {
                // The multicaster is given this control, so its callbacks can reach the internal
                // Raise methods.
                this.eventMulticaster = new AxgtPDFDocumentXEventMulticaster(this);
                // typeof(IgtPDFDocumentXEvents) selects which connection point on the component is
                // used. The cookie is kept so that DetachSink can end the same connection later.
                this.cookie = new ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(PDFtoolkitX.IgtPDFDocumentXEvents));
            }
            catch (System.Exception ) {
            }
        }
        /// <summary>
        /// Ends the event connection made in CreateSink. If CreateSink never created a cookie, the
        /// exception from Disconnect is absorbed here, so teardown always continues.
        /// </summary>
        protected override void DetachSink() {
            try {
                // cookie is not reset to null after Disconnect. A later CreateSink call simply
                // assigns a new cookie over it.
                this.cookie.Disconnect();
            }
            catch (System.Exception ) {
            }
        }
        /// <summary>
        /// Fetches the component's interface once the ActiveX control exists. If GetOcx fails or
        /// returns another type, the exception is swallowed and ocx stays null. Every guarded
        /// member below then throws InvalidActiveXStateException instead of calling into the
        /// component.
        /// </summary>
        protected override void AttachInterfaces() {
            try {
                // This is the only assignment to ocx in the class, so once it is set, nothing in
                // this class clears it.
                this.ocx = ((PDFtoolkitX.IgtPDFDocumentX)(this.GetOcx()));
            }
            catch (System.Exception ) {
            }
        }
        /// <summary>
        /// Called by the event multicaster when the component fires the matching event. Handlers
        /// run only if at least one is subscribed, and they run on the thread the component uses
        /// for the call. The other Raise methods follow the same pattern.
        /// </summary>
        internal void RaiseOnOnEmail(object sender, System.EventArgs e) {
            // Handlers run in subscription order. If one throws, the exception leaves this method,
            // the remaining handlers in the list do not run, and the exception goes back to the
            // caller, the multicaster.
            if ((this.onEmailEvent != null)) {
                this.onEmailEvent(sender, e);
            }
        }
        internal void RaiseOnOnEmailSuccess(object sender, System.EventArgs e) {
            if ((this.onEmailSuccessEvent != null)) {
                this.onEmailSuccessEvent(sender, e);
            }
        }
        internal void RaiseOnOnEmailDisConnected(object sender, System.EventArgs e) {
            if ((this.onEmailDisConnectedEvent != null)) {
                this.onEmailDisConnectedEvent(sender, e);
            }
        }
        internal void RaiseOnOnEmailConnected(object sender, System.EventArgs e) {
            if ((this.onEmailConnectedEvent != null)) {
                this.onEmailConnectedEvent(sender, e);
            }
        }
        /// <summary>
        /// The event data object from the component is passed through unchanged, so any fields a
        /// handler sets on it are visible to whoever raised the event.
        /// </summary>
        internal void RaiseOnOnEmailError(object sender, IgtPDFDocumentXEvents_OnEmailErrorEvent e) {
            if ((this.onEmailErrorEvent != null)) {
                this.onEmailErrorEvent(sender, e);
            }
        }
        internal void RaiseOnOnEndRead(object sender, System.EventArgs e) {
            if ((this.onEndReadEvent != null)) {
                this.onEndReadEvent(sender, e);
            }
        }
        internal void RaiseOnOnBeginRead(object sender, System.EventArgs e) {
            if ((this.onBeginReadEvent != null)) {
                this.onBeginReadEvent(sender, e);
            }
        }
        internal void RaiseOnOnRenameField(object sender, IgtPDFDocumentXEvents_OnRenameFieldEvent e) {
            if ((this.onRenameFieldEvent != null)) {
                this.onRenameFieldEvent(sender, e);
            }
        }
        /// <summary>
        /// The event-data object is handed to handlers as received, so each handler sees changes
        /// made by the handlers before it.
        /// </summary>
        internal void RaiseOnOnCalcVariables(object sender, IgtPDFDocumentXEvents_OnCalcVariablesEvent e) {
            if ((this.onCalcVariablesEvent != null)) {
                this.onCalcVariablesEvent(sender, e);
            }
        }
        /// <summary>
        /// Handlers receive the same event object the multicaster passed in, so a password supplied
        /// through it reaches the component only by way of that shared object.
        /// </summary>
        internal void RaiseOnOnPassword(object sender, IgtPDFDocumentXEvents_OnPasswordEvent e) {
            if ((this.onPasswordEvent != null)) {
                this.onPasswordEvent(sender, e);
            }
        }
        internal void RaiseOnOnWarning(object sender, IgtPDFDocumentXEvents_OnWarningEvent e) {
            if ((this.onWarningEvent != null)) {
                this.onWarningEvent(sender, e);
            }
        }
        internal void RaiseOnOnStatusMessage(object sender, IgtPDFDocumentXEvents_OnStatusMessageEvent e) {
            if ((this.onStatusMessageEvent != null)) {
                this.onStatusMessageEvent(sender, e);
            }
        }
        /// <summary>
        /// Invocation is synchronous. This call returns only after every subscribed handler has
        /// completed.
        /// </summary>
        internal void RaiseOnOnIOProgress(object sender, IgtPDFDocumentXEvents_OnIOProgressEvent e) {
            if ((this.onIOProgressEvent != null)) {
                this.onIOProgressEvent(sender, e);
            }
        }
        internal void RaiseOnOnOperationProgress(object sender, IgtPDFDocumentXEvents_OnOperationProgressEvent e) {
            if ((this.onOperationProgressEvent != null)) {
                this.onOperationProgressEvent(sender, e);
            }
        }
    }
}
