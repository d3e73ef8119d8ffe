/*
 * The rest of the interop library's event layer: the event interfaces the control raises through its
 * connection points, one delegate type per event, the sink helpers' delegate fields, and the providers'
 * cleanup (unadvise every helper) that Dispose and the finalizer run.
 */
[assembly: System.Runtime.CompilerServices.InternalsVisibleTo("DHTMLEDLib.Tests")]

namespace DHTMLEDLib {

    [System.Runtime.InteropServices.Guid("588D5040-CF28-11D1-8CD3-00A0C959BC0A")]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DHTMLEditEvents {
        void onreadystatechange();
        void onblur();
        void onkeyup();
        void onkeypress();
        void onkeydown();
        void ondblclick();
        void onclick();
        void onmouseover();
        void onmouseout();
        void onmouseup();
        void onmousemove();
        void onmousedown();
        void ContextMenuAction(int itemIndex);
        void ShowContextMenu(int xPos, int yPos);
        void DisplayChanged();
        void DocumentComplete();
    }

    public delegate void _DHTMLEditEvents_onreadystatechangeEventHandler();
    public delegate void _DHTMLEditEvents_onblurEventHandler();
    public delegate void _DHTMLEditEvents_onkeyupEventHandler();
    public delegate void _DHTMLEditEvents_onkeypressEventHandler();
    public delegate void _DHTMLEditEvents_onkeydownEventHandler();
    public delegate void _DHTMLEditEvents_ondblclickEventHandler();
    public delegate void _DHTMLEditEvents_onclickEventHandler();
    public delegate void _DHTMLEditEvents_onmouseoverEventHandler();
    public delegate void _DHTMLEditEvents_onmouseoutEventHandler();
    public delegate void _DHTMLEditEvents_onmouseupEventHandler();
    public delegate void _DHTMLEditEvents_onmousemoveEventHandler();
    public delegate void _DHTMLEditEvents_onmousedownEventHandler();
    public delegate void _DHTMLEditEvents_ContextMenuActionEventHandler(int itemIndex);
    public delegate void _DHTMLEditEvents_ShowContextMenuEventHandler(int xPos, int yPos);
    public delegate void _DHTMLEditEvents_DisplayChangedEventHandler();
    public delegate void _DHTMLEditEvents_DocumentCompleteEventHandler();

    internal sealed partial class _DHTMLEditEvents_SinkHelper : _DHTMLEditEvents {
        public _DHTMLEditEvents_onreadystatechangeEventHandler m_onreadystatechangeDelegate;
        public _DHTMLEditEvents_onblurEventHandler m_onblurDelegate;
        public _DHTMLEditEvents_onkeyupEventHandler m_onkeyupDelegate;
        public _DHTMLEditEvents_onkeypressEventHandler m_onkeypressDelegate;
        public _DHTMLEditEvents_onkeydownEventHandler m_onkeydownDelegate;
        public _DHTMLEditEvents_ondblclickEventHandler m_ondblclickDelegate;
        public _DHTMLEditEvents_onclickEventHandler m_onclickDelegate;
        public _DHTMLEditEvents_onmouseoverEventHandler m_onmouseoverDelegate;
        public _DHTMLEditEvents_onmouseoutEventHandler m_onmouseoutDelegate;
        public _DHTMLEditEvents_onmouseupEventHandler m_onmouseupDelegate;
        public _DHTMLEditEvents_onmousemoveEventHandler m_onmousemoveDelegate;
        public _DHTMLEditEvents_onmousedownEventHandler m_onmousedownDelegate;
        public _DHTMLEditEvents_ContextMenuActionEventHandler m_ContextMenuActionDelegate;
        public _DHTMLEditEvents_ShowContextMenuEventHandler m_ShowContextMenuDelegate;
        public _DHTMLEditEvents_DisplayChangedEventHandler m_DisplayChangedDelegate;
        public _DHTMLEditEvents_DocumentCompleteEventHandler m_DocumentCompleteDelegate;
    }

    internal sealed partial class _DHTMLEditEvents_EventProvider {
        ~_DHTMLEditEvents_EventProvider() {
            UnadviseAll();
        }

        private void UnadviseAll() {
            lock (this) {
                if (m_ConnectionPoint == null) return;
                foreach (_DHTMLEditEvents_SinkHelper helper in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    [System.Runtime.InteropServices.Guid("D1FC78E8-B380-11D1-ADC5-006008A5848C")]
    [System.Runtime.InteropServices.InterfaceType(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    public interface _DHTMLSafeEvents {
        void onreadystatechange();
        void onblur();
        void onkeyup();
        void onkeypress();
        void onkeydown();
        void ondblclick();
        void onclick();
        void onmouseover();
        void onmouseout();
        void onmouseup();
        void onmousemove();
        void onmousedown();
        void ContextMenuAction(int itemIndex);
        void ShowContextMenu(int xPos, int yPos);
        void DisplayChanged();
        void DocumentComplete();
    }

    public delegate void _DHTMLSafeEvents_onreadystatechangeEventHandler();
    public delegate void _DHTMLSafeEvents_onblurEventHandler();
    public delegate void _DHTMLSafeEvents_onkeyupEventHandler();
    public delegate void _DHTMLSafeEvents_onkeypressEventHandler();
    public delegate void _DHTMLSafeEvents_onkeydownEventHandler();
    public delegate void _DHTMLSafeEvents_ondblclickEventHandler();
    public delegate void _DHTMLSafeEvents_onclickEventHandler();
    public delegate void _DHTMLSafeEvents_onmouseoverEventHandler();
    public delegate void _DHTMLSafeEvents_onmouseoutEventHandler();
    public delegate void _DHTMLSafeEvents_onmouseupEventHandler();
    public delegate void _DHTMLSafeEvents_onmousemoveEventHandler();
    public delegate void _DHTMLSafeEvents_onmousedownEventHandler();
    public delegate void _DHTMLSafeEvents_ContextMenuActionEventHandler(int itemIndex);
    public delegate void _DHTMLSafeEvents_ShowContextMenuEventHandler(int xPos, int yPos);
    public delegate void _DHTMLSafeEvents_DisplayChangedEventHandler();
    public delegate void _DHTMLSafeEvents_DocumentCompleteEventHandler();

    internal sealed partial class _DHTMLSafeEvents_SinkHelper : _DHTMLSafeEvents {
        public _DHTMLSafeEvents_onreadystatechangeEventHandler m_onreadystatechangeDelegate;
        public _DHTMLSafeEvents_onblurEventHandler m_onblurDelegate;
        public _DHTMLSafeEvents_onkeyupEventHandler m_onkeyupDelegate;
        public _DHTMLSafeEvents_onkeypressEventHandler m_onkeypressDelegate;
        public _DHTMLSafeEvents_onkeydownEventHandler m_onkeydownDelegate;
        public _DHTMLSafeEvents_ondblclickEventHandler m_ondblclickDelegate;
        public _DHTMLSafeEvents_onclickEventHandler m_onclickDelegate;
        public _DHTMLSafeEvents_onmouseoverEventHandler m_onmouseoverDelegate;
        public _DHTMLSafeEvents_onmouseoutEventHandler m_onmouseoutDelegate;
        public _DHTMLSafeEvents_onmouseupEventHandler m_onmouseupDelegate;
        public _DHTMLSafeEvents_onmousemoveEventHandler m_onmousemoveDelegate;
        public _DHTMLSafeEvents_onmousedownEventHandler m_onmousedownDelegate;
        public _DHTMLSafeEvents_ContextMenuActionEventHandler m_ContextMenuActionDelegate;
        public _DHTMLSafeEvents_ShowContextMenuEventHandler m_ShowContextMenuDelegate;
        public _DHTMLSafeEvents_DisplayChangedEventHandler m_DisplayChangedDelegate;
        public _DHTMLSafeEvents_DocumentCompleteEventHandler m_DocumentCompleteDelegate;
    }

    internal sealed partial class _DHTMLSafeEvents_EventProvider {
        ~_DHTMLSafeEvents_EventProvider() {
            UnadviseAll();
        }

        private void UnadviseAll() {
            lock (this) {
                if (m_ConnectionPoint == null) return;
                foreach (_DHTMLSafeEvents_SinkHelper helper in m_aEventSinkHelpers) m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                m_ConnectionPoint = null;
                m_aEventSinkHelpers = null;
            }
        }
    }

    public enum DHTMLEDITCMDID {
        DECMD_BOLD,
        DECMD_BRING_FORWARD,
        DECMD_BRING_TO_FRONT,
        DECMD_COPY,
        DECMD_CUT,
        DECMD_DELETE,
        DECMD_FINDTEXT,
        DECMD_GETFONTSIZE,
        DECMD_HYPERLINK,
        DECMD_IMAGE,
        DECMD_ITALIC,
        DECMD_JUSTIFYCENTER,
        DECMD_JUSTIFYLEFT,
        DECMD_JUSTIFYRIGHT,
        DECMD_ORDERLIST,
        DECMD_PASTE,
        DECMD_REDO,
        DECMD_SELECTALL,
        DECMD_SEND_BACKWARD,
        DECMD_SEND_TO_BACK,
        DECMD_SETBACKCOLOR,
        DECMD_SETFONTNAME,
        DECMD_SETFONTSIZE,
        DECMD_SETFORECOLOR,
        DECMD_UNDERLINE,
        DECMD_UNDO,
        DECMD_UNLINK,
        DECMD_UNORDERLIST,
    }

    public enum OLECMDEXECOPT {
        OLECMDEXECOPT_DODEFAULT = 0,
        OLECMDEXECOPT_PROMPTUSER = 1,
        OLECMDEXECOPT_DONTPROMPTUSER = 2,
        OLECMDEXECOPT_SHOWHELP = 3,
    }
}
