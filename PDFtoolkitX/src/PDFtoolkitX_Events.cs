namespace PDFtoolkitX {

    /// <summary>
    /// The document's outgoing events, as its event sink receives them.
    /// </summary>
    public interface IgtPDFDocumentXEvents {
        void OnCalcVariables(object sender, AxPDFtoolkitX.IgtPDFDocumentXEvents_OnCalcVariablesEvent e);
    }

    /// <summary>
    /// The viewer's outgoing events, as its event sink receives them.
    /// </summary>
    public interface IgtPDFViewerXEvents {
        void OnViewerMouseMove(object sender, AxPDFtoolkitX.IgtPDFViewerXEvents_OnViewerMouseMoveEvent e);
        void OnViewerMouseUp(object sender, AxPDFtoolkitX.IgtPDFViewerXEvents_OnViewerMouseUpEvent e);
        void OnViewerMouseDown(object sender, AxPDFtoolkitX.IgtPDFViewerXEvents_OnViewerMouseDownEvent e);
    }
}

namespace AxPDFtoolkitX {

    /// <summary>
    /// Asks the program for the value of a &lt;%variable%&gt; on a page; the handler sets value.
    /// </summary>
    public class IgtPDFDocumentXEvents_OnCalcVariablesEvent {
        public string variable;
        public int pageNo;
        public string value;

        public IgtPDFDocumentXEvents_OnCalcVariablesEvent(string variable, int pageNo, string value) {
            this.variable = variable;
            this.pageNo = pageNo;
            this.value = value;
        }
    }

    // Event objects of events the component stand-in does not raise.
    public class IgtPDFDocumentXEvents_OnEmailErrorEvent { }
    public class IgtPDFDocumentXEvents_OnIOProgressEvent { }
    public class IgtPDFDocumentXEvents_OnOperationProgressEvent { }
    public class IgtPDFDocumentXEvents_OnPasswordEvent { }
    public class IgtPDFDocumentXEvents_OnRenameFieldEvent { }
    public class IgtPDFDocumentXEvents_OnStatusMessageEvent { }
    public class IgtPDFDocumentXEvents_OnWarningEvent { }
    public class IgtPDFViewerXEvents_OnViewerMouseMoveEvent { }
    public class IgtPDFViewerXEvents_OnViewerMouseUpEvent { }
    public class IgtPDFViewerXEvents_OnViewerMouseDownEvent { }
}
