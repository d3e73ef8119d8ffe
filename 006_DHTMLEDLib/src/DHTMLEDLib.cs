/*
 * Relays events raised by a COM event source to .NET delegates, using one advised sink object per
 * subscription. The provider wraps the source's connection point container and looks up the event
 * interface's connection point only when the first handler is added. Each add_ call creates a sink
 * helper, advises it, stores the returned cookie in that helper and keeps the helper in a list.
 * The source calls every event method on every advised helper, and each helper forwards only the
 * one event whose delegate it holds. Removing a handler unadvises the first matching helper and
 * drops the connection point and list once the last helper is gone. All add and remove calls lock
 * the provider instance.
 */
#pragma warning disable CS1591

namespace DHTMLEDLib {
    
    
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed partial class _DHTMLEditEvents_SinkHelper {
        
        /// <summary>
        /// Connection cookie that Advise returned for this helper. It is zero until the provider
        /// stores the real value, and it is passed back to Unadvise when the subscription is
        /// removed.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Every advised helper receives every event from the source, but a helper holds only the
        /// one delegate it was created for. On all other helpers this call finds null and does
        /// nothing.
        /// </summary>
        public void onreadystatechange() {
            if ((this.m_onreadystatechangeDelegate != null)) {
                this.m_onreadystatechangeDelegate();
            }
        }
        
        /// <summary>
        /// Forwards the focus-loss notification. The null test matters because the source also
        /// calls this on helpers subscribed to other events.
        /// </summary>
        public void onblur() {
            if ((this.m_onblurDelegate != null)) {
                this.m_onblurDelegate();
            }
        }
        
        /// <summary>
        /// The key-release notification carries no key data, so the delegate is invoked with no
        /// arguments.
        /// </summary>
        public void onkeyup() {
            if ((this.m_onkeyupDelegate != null)) {
                this.m_onkeyupDelegate();
            }
        }
        
        /// <summary>
        /// Only a helper created by add_onkeypress has a non-null delegate here.
        /// </summary>
        public void onkeypress() {
            if ((this.m_onkeypressDelegate != null)) {
                this.m_onkeypressDelegate();
            }
        }
        
        /// <summary>
        /// Only helpers created by add_onkeydown carry a handler here, so one source call reaches
        /// exactly the handlers subscribed to key down.
        /// </summary>
        public void onkeydown() {
            if ((this.m_onkeydownDelegate != null)) {
                this.m_onkeydownDelegate();
            }
        }
        
        /// <summary>
        /// With two double-click handlers subscribed, two helpers are advised. One source call runs
        /// this method on both helpers and invokes each handler once.
        /// </summary>
        public void ondblclick() {
            if ((this.m_ondblclickDelegate != null)) {
                this.m_ondblclickDelegate();
            }
        }
        
        /// <summary>
        /// A helper added for some other event, such as blur, answers this call without doing
        /// anything.
        /// </summary>
        public void onclick() {
            if ((this.m_onclickDelegate != null)) {
                this.m_onclickDelegate();
            }
        }
        
        /// <summary>
        /// Mouse-over forwarding follows the same null-checked pattern; there are no coordinates to
        /// pass.
        /// </summary>
        public void onmouseover() {
            if ((this.m_onmouseoverDelegate != null)) {
                this.m_onmouseoverDelegate();
            }
        }
        
        /// <summary>
        /// Invoked on every helper when the pointer leaves, and it acts only where the mouse-out
        /// slot was assigned.
        /// </summary>
        public void onmouseout() {
            if ((this.m_onmouseoutDelegate != null)) {
                this.m_onmouseoutDelegate();
            }
        }
        
        /// <summary>
        /// Mouse-up forwarding takes no button or position arguments.
        /// </summary>
        public void onmouseup() {
            if ((this.m_onmouseupDelegate != null)) {
                this.m_onmouseupDelegate();
            }
        }
        
        /// <summary>
        /// Mouse-move forwarding can fire often; each call costs one null test per helper that does
        /// not hold this handler.
        /// </summary>
        public void onmousemove() {
            if ((this.m_onmousemoveDelegate != null)) {
                this.m_onmousemoveDelegate();
            }
        }
        
        /// <summary>
        /// Mouse-down forwarding runs only where add_onmousedown stored a handler.
        /// </summary>
        public void onmousedown() {
            if ((this.m_onmousedownDelegate != null)) {
                this.m_onmousedownDelegate();
            }
        }
        
        /// <summary>
        /// itemIndex is passed to the handler unchanged; no range check is done here.
        /// </summary>
        public void ContextMenuAction(int itemIndex) {
            if ((this.m_ContextMenuActionDelegate != null)) {
                this.m_ContextMenuActionDelegate(itemIndex);
            }
        }
        
        /// <summary>
        /// The two coordinates are forwarded unchanged and in the same order.
        /// </summary>
        public void ShowContextMenu(int xPos, int yPos) {
            if ((this.m_ShowContextMenuDelegate != null)) {
                this.m_ShowContextMenuDelegate(xPos, yPos);
            }
        }
        
        /// <summary>
        /// The display-change notification is forwarded with no arguments.
        /// </summary>
        public void DisplayChanged() {
            if ((this.m_DisplayChangedDelegate != null)) {
                this.m_DisplayChangedDelegate();
            }
        }
        
        /// <summary>
        /// Load completion is forwarded with no arguments, only to helpers created by
        /// add_DocumentComplete.
        /// </summary>
        public void DocumentComplete() {
            if ((this.m_DocumentCompleteDelegate != null)) {
                this.m_DocumentCompleteDelegate();
            }
        }

        /// <summary>
        /// A new helper starts with cookie zero and every delegate null, so it ignores all events
        /// until the provider assigns exactly one delegate after advising it.
        /// </summary>
        internal _DHTMLEditEvents_SinkHelper() {
            m_dwCookie = 0;
            m_onreadystatechangeDelegate = null;
            m_onblurDelegate = null;
            m_onkeyupDelegate = null;
            m_onkeypressDelegate = null;
            m_onkeydownDelegate = null;
            m_ondblclickDelegate = null;
            m_onclickDelegate = null;
            m_onmouseoverDelegate = null;
            m_onmouseoutDelegate = null;
            m_onmouseupDelegate = null;
            m_onmousemoveDelegate = null;
            m_onmousedownDelegate = null;
            m_ContextMenuActionDelegate = null;
            m_ShowContextMenuDelegate = null;
            m_DisplayChangedDelegate = null;
            m_DocumentCompleteDelegate = null;
        }
    }
    
    internal sealed partial class _DHTMLEditEvents_EventProvider :  System.IDisposable {
        
        /// <summary>
        /// Set only by the constructor and never cleared, so Init can look the connection point up
        /// again after the last handler has been removed.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds one helper per active subscription across all event kinds. It is null before the
        /// first add and again after the last remove, and its count decides when the connection is
        /// torn down.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null means not connected. Each add_ method calls Init when it finds null, and a remove
        /// that takes away the last helper sets it back to null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;

        /// <summary>
        /// Callers hold the lock and call this only when m_ConnectionPoint is null. As a result, a
        /// helper list that still has entries is never replaced by the fresh empty list created
        /// here.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp = null;
            // These sixteen bytes form the interface identifier that FindConnectionPoint matches
            // against the container's connection points.
            System.Guid g = new System.Guid(new byte[] {
                        64, 
                        80, 
                        141, 
                        88, 
                        40, 
                        207, 
                        209, 
                        17, 
                        140, 
                        211, 
                        0, 
                        160, 
                        201, 
                        89, 
                        188, 
                        10});
            // The connection point is stored and the list is created only after this lookup
            // returns. If the lookup throws, m_ConnectionPoint stays null and the next add_ call
            // tries again.
            this.m_ConnectionPointContainer.FindConnectionPoint(ref g, out tmp);
            this.m_ConnectionPoint = tmp;
            this.m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Each handler gets its own advised helper rather than a chained delegate, so it has a
        /// separate connection and cookie. Adding the same handler twice creates two connections,
        /// and it then runs twice per event.
        /// </summary>
        public void add_onreadystatechange(DHTMLEDLib._DHTMLEditEvents_onreadystatechangeEventHandler handler) {
            // Locks the provider instance so that lazy initialization, Advise and the list update
            // form one step relative to every other add and remove call.
            System.Threading.Monitor.Enter(this);
            try {
                // This is the first subscription after construction or after the last removal, so
                // the connection point must be looked up before advising.
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                // Advise hands the helper to the source and returns the cookie that identifies
                // this connection. If Advise throws, the helper never reaches the list.
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                // The delegate is assigned after Advise returns, so an event arriving in between
                // finds null on this helper and is skipped.
                helper.m_onreadystatechangeDelegate = handler;
                // The list keeps the helper reachable for removal and holds the cookie needed to
                // unadvise it.
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Runs on every path, including an exception from Init or Advise, so the lock is
                // released either way.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Undoes one earlier add. The scan goes through helpers in subscription order and removes
        /// only the first whose delegate equals the handler, so a handler added twice needs two
        /// removes; an unknown handler changes nothing.
        /// </summary>
        public void remove_onreadystatechange(DHTMLEDLib._DHTMLEditEvents_onreadystatechangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                // len is read before the loop. It stays usable only because the loop breaks right
                // after RemoveAt shortens the list.
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    // Helpers created for other events have null here and are skipped. Delegate
                    // Equals compares target and method, so a new delegate built from the same
                    // method on the same object still matches.
                    if (((helper.m_onreadystatechangeDelegate != null) 
                                && helper.m_onreadystatechangeDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        // The cookie stored at subscription time tells the source which connection
                        // to drop.
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // len counts helpers of every event kind before the removal, so teardown
                        // happens only when the last subscription of any kind goes. Example: with
                        // click and blur subscribed, len is 2 and removing blur keeps the
                        // connection; removing click then sees len 1 and releases it.
                        if ((len <= 1)) {
                            // Clearing both fields makes the next add_ call run Init and look the
                            // connection point up again.
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Same subscription steps as the ready-state case, with the handler stored in the
        /// focus-loss slot of its own helper.
        /// </summary>
        public void add_onblur(DHTMLEDLib._DHTMLEditEvents_onblurEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onblurDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only the blur slot is compared, so a handler subscribed to other events as well keeps
        /// those subscriptions.
        /// </summary>
        public void remove_onblur(DHTMLEDLib._DHTMLEditEvents_onblurEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onblurDelegate != null) 
                                && helper.m_onblurDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When the connection point is already set, the stored one is reused; Init runs only when
        /// it is null.
        /// </summary>
        public void add_onkeyup(DHTMLEDLib._DHTMLEditEvents_onkeyupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onkeyupDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A key-release handler subscribed three times loses one connection per call, earliest
        /// subscription first.
        /// </summary>
        public void remove_onkeyup(DHTMLEDLib._DHTMLEditEvents_onkeyupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onkeyupDelegate != null) 
                                && helper.m_onkeyupDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each key-press handler becomes its own advised connection. With N subscriptions across
        /// all events, the source calls N helpers for each key press, and most of them return at
        /// the null check.
        /// </summary>
        public void add_onkeypress(DHTMLEDLib._DHTMLEditEvents_onkeypressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onkeypressDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The cast is needed because the list is a non-generic ArrayList; only the add_ methods
        /// put items in it, and they add nothing but helpers.
        /// </summary>
        public void remove_onkeypress(DHTMLEDLib._DHTMLEditEvents_onkeypressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onkeypressDelegate != null) 
                                && helper.m_onkeypressDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A null handler is accepted. The helper is advised and listed, but because of its null
        /// check it never invokes anything.
        /// </summary>
        public void add_onkeydown(DHTMLEDLib._DHTMLEditEvents_onkeydownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onkeydownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Passing null never matches, because helpers with a null slot are skipped before Equals
        /// is called.
        /// </summary>
        public void remove_onkeydown(DHTMLEDLib._DHTMLEditEvents_onkeydownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onkeydownDelegate != null) 
                                && helper.m_onkeydownDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The cookie is written into the helper before the handler is set and before the helper
        /// enters the list, so every listed helper already carries the cookie that removal needs.
        /// </summary>
        public void add_ondblclick(DHTMLEDLib._DHTMLEditEvents_ondblclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ondblclickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Locking the same instance as the add methods keeps a concurrent add from seeing a
        /// half-removed state.
        /// </summary>
        public void remove_ondblclick(DHTMLEDLib._DHTMLEditEvents_ondblclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_ondblclickDelegate != null) 
                                && helper.m_ondblclickDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Calls from several threads queue on the instance lock, so two first subscriptions cannot
        /// both run Init.
        /// </summary>
        public void add_onclick(DHTMLEDLib._DHTMLEditEvents_onclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onclickDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The loop stops after the first match. With the handler listed at positions 0 and 2, one
        /// call removes position 0, and the next call finds the other copy at index 1.
        /// </summary>
        public void remove_onclick(DHTMLEDLib._DHTMLEditEvents_onclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onclickDelegate != null) 
                                && helper.m_onclickDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-over subscriptions go through the same lock, lazy connect and advise sequence.
        /// </summary>
        public void add_onmouseover(DHTMLEDLib._DHTMLEditEvents_onmouseoverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmouseoverDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only the mouse-over slot is inspected, so a mouse-out subscription of the same method is
        /// untouched.
        /// </summary>
        public void remove_onmouseover(DHTMLEDLib._DHTMLEditEvents_onmouseoverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onmouseoverDelegate != null) 
                                && helper.m_onmouseoverDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// A pointer-leave handler gets its own helper and cookie.
        /// </summary>
        public void add_onmouseout(DHTMLEDLib._DHTMLEditEvents_onmouseoutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmouseoutDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removing the last mouse-out handler tears the connection down only if no helper for any
        /// other event remains.
        /// </summary>
        public void remove_onmouseout(DHTMLEDLib._DHTMLEditEvents_onmouseoutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onmouseoutDelegate != null) 
                                && helper.m_onmouseoutDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-up subscriptions are listed alongside all other kinds in the one shared helper
        /// list.
        /// </summary>
        public void add_onmouseup(DHTMLEDLib._DHTMLEditEvents_onmouseupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmouseupDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The list shrinks by exactly one on a match; later helpers shift down one index.
        /// </summary>
        public void remove_onmouseup(DHTMLEDLib._DHTMLEditEvents_onmouseupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onmouseupDelegate != null) 
                                && helper.m_onmouseupDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-move handlers are advised one connection each, like all other events here.
        /// </summary>
        public void add_onmousemove(DHTMLEDLib._DHTMLEditEvents_onmousemoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmousemoveDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// No match leaves both the list and the connection point unchanged.
        /// </summary>
        public void remove_onmousemove(DHTMLEDLib._DHTMLEditEvents_onmousemoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onmousemoveDelegate != null) 
                                && helper.m_onmousemoveDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-down subscription follows the shared lock, Init and Advise order.
        /// </summary>
        public void add_onmousedown(DHTMLEDLib._DHTMLEditEvents_onmousedownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_onmousedownDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When this removal empties the list, the next subscription of any kind reconnects through
        /// Init.
        /// </summary>
        public void remove_onmousedown(DHTMLEDLib._DHTMLEditEvents_onmousedownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_onmousedownDelegate != null) 
                                && helper.m_onmousedownDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler takes the item index forwarded by the helper's ContextMenuAction method.
        /// </summary>
        public void add_ContextMenuAction(DHTMLEDLib._DHTMLEditEvents_ContextMenuActionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ContextMenuActionDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matching uses the context-menu-action slot only.
        /// </summary>
        public void remove_ContextMenuAction(DHTMLEDLib._DHTMLEditEvents_ContextMenuActionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_ContextMenuActionDelegate != null) 
                                && helper.m_ContextMenuActionDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler receives the two coordinates from the helper's ShowContextMenu method, in x,
        /// y order.
        /// </summary>
        public void add_ShowContextMenu(DHTMLEDLib._DHTMLEditEvents_ShowContextMenuEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_ShowContextMenuDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise uses the cookie recorded when this handler's helper was advised.
        /// </summary>
        public void remove_ShowContextMenu(DHTMLEDLib._DHTMLEditEvents_ShowContextMenuEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_ShowContextMenuDelegate != null) 
                                && helper.m_ShowContextMenuDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Display-change handlers are subscribed one connection per call.
        /// </summary>
        public void add_DisplayChanged(DHTMLEDLib._DHTMLEditEvents_DisplayChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DisplayChangedDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removing a display-change handler follows the same first-match, single-removal rule.
        /// </summary>
        public void remove_DisplayChanged(DHTMLEDLib._DHTMLEditEvents_DisplayChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_DisplayChangedDelegate != null) 
                                && helper.m_DisplayChangedDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The load-complete handler is set on its helper only after Advise succeeds.
        /// </summary>
        public void add_DocumentComplete(DHTMLEDLib._DHTMLEditEvents_DocumentCompleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((this.m_ConnectionPoint == null)) {
                    this.Init();
                }
                DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = new DHTMLEDLib._DHTMLEditEvents_SinkHelper();
                int cookie = 0;
                this.m_ConnectionPoint.Advise(helper, out cookie);
                helper.m_dwCookie = cookie;
                helper.m_DocumentCompleteDelegate = handler;
                this.m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If len was 1, this removal was the last subscription, and both the connection point and
        /// the list become null.
        /// </summary>
        public void remove_DocumentComplete(DHTMLEDLib._DHTMLEditEvents_DocumentCompleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int len = ((this.m_aEventSinkHelpers == null) ? 0 : this.m_aEventSinkHelpers.Count);
                for (int i = 0; (i < len); i = (i + 1)) {
                    DHTMLEDLib._DHTMLEditEvents_SinkHelper helper = ((DHTMLEDLib._DHTMLEditEvents_SinkHelper)(this.m_aEventSinkHelpers[i]));
                    if (((helper.m_DocumentCompleteDelegate != null) 
                                && helper.m_DocumentCompleteDelegate.Equals(handler))) {
                        this.m_aEventSinkHelpers.RemoveAt(i);
                        this.m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((len <= 1)) {
                            this.m_ConnectionPoint = null;
                            this.m_aEventSinkHelpers = null;
                        }
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Casts the given object to the container interface immediately, so an object that does
        /// not implement it fails here with InvalidCastException rather than at the first
        /// subscription. No connection is made until the first add_ call.
        /// </summary>
        public _DHTMLEditEvents_EventProvider(object container) {
            this.m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the finalization logic directly, then tells the garbage collector to skip this
        /// instance's finalizer so that logic does not run a second time.
        /// </summary>
        public void Dispose() {
            this.UnadviseAll();
            System.GC.SuppressFinalize(this);
        }
    }
}
#pragma warning restore CS1591
