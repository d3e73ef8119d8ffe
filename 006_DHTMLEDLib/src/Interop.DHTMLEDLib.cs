/*
 * Bridges events raised by a COM HTML editing component to .NET delegates through the COM
 * connection-point protocol. _DHTMLSafeEvents_EventProvider wraps the component's connection-point
 * container and looks up one connection point when the first handler is added. For every handler
 * added it creates a new _DHTMLSafeEvents_SinkHelper, advises it, and keeps it with its cookie in
 * one list shared by all event kinds. The component calls each advised helper, and each helper
 * forwards only the one event whose delegate it holds. Removing the last helper drops the
 * connection point and the list, so the next add starts over through Init, and all adds and
 * removes lock on the provider instance.
 */
namespace DHTMLEDLib {
    
    
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    internal sealed partial class _DHTMLSafeEvents_SinkHelper {
        
        /// <summary>
        /// The cookie the connection point returned from Advise for this helper. Unadvise needs
        /// exactly this value to end this one subscription. It stays 0 from the constructor until
        /// the provider's add method stores the real value.
        /// </summary>
        public int m_dwCookie;
        
        /// <summary>
        /// The component calls this on every advised helper, not just the one meant for this event,
        /// because the provider advises every helper on the same connection point. A helper built
        /// for another event has this delegate null, so the check turns the call into a no-op. The
        /// check also covers a call that arrives after Advise but before the add method stores the
        /// delegate. The other parameterless callbacks below follow the same pattern.
        /// </summary>
        public void onreadystatechange() {
            if ((m_onreadystatechangeDelegate != null)) {
                m_onreadystatechangeDelegate.Invoke();
            }
        }
        
        public void onblur() {
            if ((m_onblurDelegate != null)) {
                m_onblurDelegate.Invoke();
            }
        }
        
        /// <summary>
        /// Example: with one onclick helper and one onkeyup helper advised, a key-up notification
        /// reaches both. The onclick helper's m_onkeyupDelegate is null, so only the onkeyup helper
        /// invokes anything.
        /// </summary>
        public void onkeyup() {
            if ((m_onkeyupDelegate != null)) {
                m_onkeyupDelegate.Invoke();
            }
        }
        
        public void onkeypress() {
            if ((m_onkeypressDelegate != null)) {
                m_onkeypressDelegate.Invoke();
            }
        }
        
        public void onkeydown() {
            if ((m_onkeydownDelegate != null)) {
                m_onkeydownDelegate.Invoke();
            }
        }
        
        public void ondblclick() {
            if ((m_ondblclickDelegate != null)) {
                m_ondblclickDelegate.Invoke();
            }
        }
        
        public void onclick() {
            if ((m_onclickDelegate != null)) {
                m_onclickDelegate.Invoke();
            }
        }
        
        public void onmouseover() {
            if ((m_onmouseoverDelegate != null)) {
                m_onmouseoverDelegate.Invoke();
            }
        }
        
        public void onmouseout() {
            if ((m_onmouseoutDelegate != null)) {
                m_onmouseoutDelegate.Invoke();
            }
        }
        
        public void onmouseup() {
            if ((m_onmouseupDelegate != null)) {
                m_onmouseupDelegate.Invoke();
            }
        }
        
        public void onmousemove() {
            if ((m_onmousemoveDelegate != null)) {
                m_onmousemoveDelegate.Invoke();
            }
        }
        
        public void onmousedown() {
            if ((m_onmousedownDelegate != null)) {
                m_onmousedownDelegate.Invoke();
            }
        }
        
        /// <summary>
        /// This is the only callback with a single argument. itemIndex is passed to the delegate
        /// unchanged, and nothing here checks its range.
        /// </summary>
        public void ContextMenuAction(int itemIndex) {
            if ((m_ContextMenuActionDelegate != null)) {
                m_ContextMenuActionDelegate.Invoke(itemIndex);
            }
        }
        
        /// <summary>
        /// x and y go to the delegate exactly as the component supplied them. This helper does no
        /// conversion or validation.
        /// </summary>
        public void ShowContextMenu(int x, int y) {
            if ((m_ShowContextMenuDelegate != null)) {
                m_ShowContextMenuDelegate.Invoke(x, y);
            }
        }
        
        public void DisplayChanged() {
            if ((m_DisplayChangedDelegate != null)) {
                m_DisplayChangedDelegate.Invoke();
            }
        }
        
        public void DocumentComplete() {
            if ((m_DocumentCompleteDelegate != null)) {
                m_DocumentCompleteDelegate.Invoke();
            }
        }
        
        /// <summary>
        /// Every helper starts with cookie 0 and all sixteen delegates null, so a new helper
        /// ignores every callback until the provider assigns exactly one delegate. Each add method
        /// relies on this: it sets one field and leaves the other fifteen null.
        /// </summary>
        internal _DHTMLSafeEvents_SinkHelper() {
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
    
    internal sealed partial class _DHTMLSafeEvents_EventProvider : System.IDisposable {
        
        /// <summary>
        /// The constructor sets this once and nothing here clears it. Init uses it to look up the
        /// connection point again whenever m_ConnectionPoint has been reset to null.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPointContainer m_ConnectionPointContainer;
        
        /// <summary>
        /// Holds every advised helper for all event kinds together, in the order they were added.
        /// Init creates it, and it is set back to null when the last helper is removed. Its Count
        /// decides whether a removal tears the connection down.
        /// </summary>
        private System.Collections.ArrayList m_aEventSinkHelpers;
        
        /// <summary>
        /// Null until the first add calls Init, and null again after the last helper is removed.
        /// Every add method tests it to decide whether Init must run first.
        /// </summary>
        private System.Runtime.InteropServices.UCOMIConnectionPoint m_ConnectionPoint;
        
        /// <summary>
        /// Looks up the connection point for the interface identified by tmpGUID and starts a new,
        /// empty helper list. Only the add methods call it, while they hold the lock, and only when
        /// m_ConnectionPoint is null. The remove methods set it to null only once the list has
        /// become empty.
        /// </summary>
        private void Init() {
            System.Runtime.InteropServices.UCOMIConnectionPoint tmp;
            tmp = null;
            System.Guid tmpGUID;
            // The Guid byte-array constructor takes exactly sixteen bytes. The resulting
            // identifier is what FindConnectionPoint matches against the event interfaces the
            // component exposes.
            tmpGUID = new System.Guid(new byte[] {
                        232,
                        120,
                        252,
                        209,
                        128,
                        179,
                        209,
                        17,
                        173,
                        197,
                        0,
                        96,
                        8,
                        165,
                        132,
                        140});
            // The connection point is stored only after this call returns. If the call throws,
            // m_ConnectionPoint stays null and no list is created, so the next add runs Init
            // again.
            m_ConnectionPointContainer.FindConnectionPoint(ref tmpGUID, out tmp);
            m_ConnectionPoint = tmp;
            // Init creates a new list each time it runs. After a teardown the previous list
            // reference is already null, so no advised helper is dropped here.
            m_aEventSinkHelpers = new System.Collections.ArrayList();
        }
        
        /// <summary>
        /// Subscribes one handler by giving it its own helper and its own Advise cookie, rather
        /// than combining delegates in one sink. It takes the lock, runs Init if there is no
        /// connection point, advises a new helper and records its cookie. It then stores the
        /// handler in the helper's onreadystatechange field and keeps the helper in the list so
        /// remove can find it. Every add method below repeats these steps for its own delegate
        /// field.
        /// </summary>
        public void add_onreadystatechange(_DHTMLSafeEvents_onreadystatechangeEventHandler handler) {
            // Locks on the provider object itself, so adds and removes for all event kinds run one
            // at a time. List changes cannot interleave with Init or teardown.
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp0;
                tmp0 = 0;
                // Advise hands the helper to the component and returns a cookie through tmp0. If
                // Advise throws, the helper never reaches the list, and the finally block still
                // releases the lock.
                m_ConnectionPoint.Advise(helper, out tmp0);
                // The cookie is the only link from this helper back to its COM subscription. The
                // matching remove passes it to Unadvise.
                helper.m_dwCookie = tmp0;
                // The delegate is stored after Advise, so an event fired in between finds the
                // field null and the helper's check drops it.
                helper.m_onreadystatechangeDelegate = handler;
                // Adding the same handler twice creates two helpers with two cookies. The handler
                // then runs twice per event until it has been removed twice.
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                // Runs whether the add succeeds or Init or Advise throws, so a failed add never
                // leaves the provider locked.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes at most one subscription: the first helper in the list whose onreadystatechange
        /// delegate equals handler. Delegate Equals compares target and method, so a new delegate
        /// built from the same method and object still matches. An unregistered handler leaves the
        /// list and the connection unchanged. The remove methods below work the same way for their
        /// own fields.
        /// </summary>
        public void remove_onreadystatechange(_DHTMLSafeEvents_onreadystatechangeEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                // count is taken before any removal. It includes helpers of every event kind, not
                // just this one.
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                // The loop ends at the first match. RemoveAt shifts later items down, but no index
                // past the shortened list is ever read.
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    // Helpers created for other events keep this field null and are skipped. A
                    // helper added with a null handler is skipped too, because the null test runs
                    // before Equals.
                    if (((helper.m_onreadystatechangeDelegate != null) 
                                && helper.m_onreadystatechangeDelegate.Equals(handler))) {
                        // The helper leaves the list first and is then unadvised with the cookie
                        // saved at add time. Both steps happen under the lock.
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        // count is the size before RemoveAt. Example: an onclick helper and an
                        // onblur helper give count 2, so removing onblur leaves one helper and
                        // keeps the connection point. With count 1 the list is now empty, and the
                        // lines below reset the state.
                        if ((count > 1)) {
                            break;
                        }
                        // With the connection point reset, the next add runs Init, which looks the
                        // connection point up again and builds a new list.
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                // Releases the lock whether or not a matching helper was found.
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Follows the same steps as add_onreadystatechange, but stores the handler in
        /// m_onblurDelegate. The helper ignores every other callback.
        /// </summary>
        public void add_onblur(_DHTMLSafeEvents_onblurEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp1;
                tmp1 = 0;
                m_ConnectionPoint.Advise(helper, out tmp1);
                helper.m_dwCookie = tmp1;
                helper.m_onblurDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If handlers for other events remain, removing the last blur handler keeps the shared
        /// connection point, because count covers the whole list.
        /// </summary>
        public void remove_onblur(_DHTMLSafeEvents_onblurEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onblurDelegate != null) 
                                && helper.m_onblurDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Key-up subscription: its helper forwards only onkeyup calls, and it gets its own cookie
        /// from Advise.
        /// </summary>
        public void add_onkeyup(_DHTMLSafeEvents_onkeyupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp2;
                tmp2 = 0;
                m_ConnectionPoint.Advise(helper, out tmp2);
                helper.m_dwCookie = tmp2;
                helper.m_onkeyupDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Example: adding key-up handlers A, A and B gives three helpers. Removing A unadvises
        /// only the first A's cookie, so A still runs once per key-up.
        /// </summary>
        public void remove_onkeyup(_DHTMLSafeEvents_onkeyupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onkeyupDelegate != null) 
                                && helper.m_onkeyupDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Each key-press handler costs its own Advise call and connection, because a helper never
        /// holds more than one delegate.
        /// </summary>
        public void add_onkeypress(_DHTMLSafeEvents_onkeypressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp3;
                tmp3 = 0;
                m_ConnectionPoint.Advise(helper, out tmp3);
                helper.m_dwCookie = tmp3;
                helper.m_onkeypressDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Scans the shared list in add order, and the first helper with an equal key-press
        /// delegate is the one removed.
        /// </summary>
        public void remove_onkeypress(_DHTMLSafeEvents_onkeypressEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onkeypressDelegate != null) 
                                && helper.m_onkeypressDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Init runs only when no connection point is held. Adding a key-down handler after other
        /// events are subscribed reuses the existing connection point and list.
        /// </summary>
        public void add_onkeydown(_DHTMLSafeEvents_onkeydownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp4;
                tmp4 = 0;
                m_ConnectionPoint.Advise(helper, out tmp4);
                helper.m_dwCookie = tmp4;
                helper.m_onkeydownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If no helper holds an equal key-down delegate, the loop runs to count without changing
        /// the list or calling Unadvise.
        /// </summary>
        public void remove_onkeydown(_DHTMLSafeEvents_onkeydownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onkeydownDelegate != null) 
                                && helper.m_onkeydownDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// tmp5 starts at 0, but Advise's out parameter supplies the cookie actually stored.
        /// </summary>
        public void add_ondblclick(_DHTMLSafeEvents_ondblclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp5;
                tmp5 = 0;
                m_ConnectionPoint.Advise(helper, out tmp5);
                helper.m_dwCookie = tmp5;
                helper.m_ondblclickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// When the helper removed here was the only one left, both m_ConnectionPoint and
        /// m_aEventSinkHelpers become null, whichever event kind it belonged to.
        /// </summary>
        public void remove_ondblclick(_DHTMLSafeEvents_ondblclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_ondblclickDelegate != null) 
                                && helper.m_ondblclickDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The handler goes into m_onclickDelegate, which the helper's onclick method checks before
        /// every invoke.
        /// </summary>
        public void add_onclick(_DHTMLSafeEvents_onclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp6;
                tmp6 = 0;
                m_ConnectionPoint.Advise(helper, out tmp6);
                helper.m_dwCookie = tmp6;
                helper.m_onclickDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Matching uses delegate equality. A delegate for a different method on the same object
        /// does not detach the click handler.
        /// </summary>
        public void remove_onclick(_DHTMLSafeEvents_onclickEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onclickDelegate != null) 
                                && helper.m_onclickDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-over subscription. The lock is held through Init and Advise, so a concurrent
        /// remove cannot reset the connection point mid-add.
        /// </summary>
        public void add_onmouseover(_DHTMLSafeEvents_onmouseoverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp7;
                tmp7 = 0;
                m_ConnectionPoint.Advise(helper, out tmp7);
                helper.m_dwCookie = tmp7;
                helper.m_onmouseoverDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Only helpers whose m_onmouseoverDelegate is set and equal to handler qualify. Key, click
        /// and other helpers are passed over.
        /// </summary>
        public void remove_onmouseover(_DHTMLSafeEvents_onmouseoverEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onmouseoverDelegate != null) 
                                && helper.m_onmouseoverDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-out subscription. Like every add, it appends to the end of the list, which fixes
        /// the order that remove scans.
        /// </summary>
        public void add_onmouseout(_DHTMLSafeEvents_onmouseoutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp8;
                tmp8 = 0;
                m_ConnectionPoint.Advise(helper, out tmp8);
                helper.m_dwCookie = tmp8;
                helper.m_onmouseoutDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Unadvise receives the cookie of exactly the matched mouse-out helper. Other
        /// subscriptions on the same connection point stay advised.
        /// </summary>
        public void remove_onmouseout(_DHTMLSafeEvents_onmouseoutEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onmouseoutDelegate != null) 
                                && helper.m_onmouseoutDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-up subscription, stored in m_onmouseupDelegate. The helper's onmouseup method
        /// invokes it with no arguments.
        /// </summary>
        public void add_onmouseup(_DHTMLSafeEvents_onmouseupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp9;
                tmp9 = 0;
                m_ConnectionPoint.Advise(helper, out tmp9);
                helper.m_dwCookie = tmp9;
                helper.m_onmouseupDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removing a mouse-up handler that was added twice detaches only one of its helpers per
        /// call.
        /// </summary>
        public void remove_onmouseup(_DHTMLSafeEvents_onmouseupEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onmouseupDelegate != null) 
                                && helper.m_onmouseupDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The component calls each advised helper for every mouse-move, and only helpers holding
        /// m_onmousemoveDelegate do any work.
        /// </summary>
        public void add_onmousemove(_DHTMLSafeEvents_onmousemoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp10;
                tmp10 = 0;
                m_ConnectionPoint.Advise(helper, out tmp10);
                helper.m_dwCookie = tmp10;
                helper.m_onmousemoveDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// count includes helpers for all events, so removing the sole mouse-move handler tears
        /// down the connection only if no other helpers exist.
        /// </summary>
        public void remove_onmousemove(_DHTMLSafeEvents_onmousemoveEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onmousemoveDelegate != null) 
                                && helper.m_onmousemoveDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Mouse-down subscription. The cookie from Advise is stored before the helper enters the
        /// list, so any helper in the list can be unadvised.
        /// </summary>
        public void add_onmousedown(_DHTMLSafeEvents_onmousedownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp11;
                tmp11 = 0;
                m_ConnectionPoint.Advise(helper, out tmp11);
                helper.m_dwCookie = tmp11;
                helper.m_onmousedownDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// After a removal tears down the state, a later add calls Init and obtains a new
        /// connection point and list.
        /// </summary>
        public void remove_onmousedown(_DHTMLSafeEvents_onmousedownEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_onmousedownDelegate != null) 
                                && helper.m_onmousedownDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Context-menu action handlers receive the itemIndex the component reports, through the
        /// helper's ContextMenuAction method.
        /// </summary>
        public void add_ContextMenuAction(_DHTMLSafeEvents_ContextMenuActionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp12;
                tmp12 = 0;
                m_ConnectionPoint.Advise(helper, out tmp12);
                helper.m_dwCookie = tmp12;
                helper.m_ContextMenuActionDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Equality is checked on m_ContextMenuActionDelegate only, so a handler subscribed to
        /// other events is not affected.
        /// </summary>
        public void remove_ContextMenuAction(_DHTMLSafeEvents_ContextMenuActionEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_ContextMenuActionDelegate != null) 
                                && helper.m_ContextMenuActionDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The helper passes the x and y the component gives ShowContextMenu straight to this
        /// handler.
        /// </summary>
        public void add_ShowContextMenu(_DHTMLSafeEvents_ShowContextMenuEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp13;
                tmp13 = 0;
                m_ConnectionPoint.Advise(helper, out tmp13);
                helper.m_dwCookie = tmp13;
                helper.m_ShowContextMenuDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Removes the first ShowContextMenu helper with an equal delegate and unadvises it by its
        /// saved cookie.
        /// </summary>
        public void remove_ShowContextMenu(_DHTMLSafeEvents_ShowContextMenuEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_ShowContextMenuDelegate != null) 
                                && helper.m_ShowContextMenuDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Display-change subscription, stored in m_DisplayChangedDelegate with no arguments passed
        /// on invoke.
        /// </summary>
        public void add_DisplayChanged(_DHTMLSafeEvents_DisplayChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp14;
                tmp14 = 0;
                m_ConnectionPoint.Advise(helper, out tmp14);
                helper.m_dwCookie = tmp14;
                helper.m_DisplayChangedDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If this was the last helper of any kind, both the connection point and the list are
        /// reset, the same as in every other remove.
        /// </summary>
        public void remove_DisplayChanged(_DHTMLSafeEvents_DisplayChangedEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_DisplayChangedDelegate != null) 
                                && helper.m_DisplayChangedDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// Document-complete subscription. It follows the same lock, lazy Init, Advise and
        /// store-cookie sequence as the other adds.
        /// </summary>
        public void add_DocumentComplete(_DHTMLSafeEvents_DocumentCompleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                if ((m_ConnectionPoint == null)) {
                    Init();
                }
                _DHTMLSafeEvents_SinkHelper helper;
                helper = new _DHTMLSafeEvents_SinkHelper();
                int tmp15;
                tmp15 = 0;
                m_ConnectionPoint.Advise(helper, out tmp15);
                helper.m_dwCookie = tmp15;
                helper.m_DocumentCompleteDelegate = handler;
                m_aEventSinkHelpers.Add(helper);
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// If the list holds several document-complete helpers with equal delegates, only the
        /// earliest added one is removed per call.
        /// </summary>
        public void remove_DocumentComplete(_DHTMLSafeEvents_DocumentCompleteEventHandler handler) {
            System.Threading.Monitor.Enter(this);
            try {
                int count;
                count = ((m_aEventSinkHelpers == null) ? 0 : m_aEventSinkHelpers.Count);
                int i;
                i = 0;
                for (
                ; (i < count); i = (i + 1)) {
                    _DHTMLSafeEvents_SinkHelper helper;
                    helper = ((_DHTMLSafeEvents_SinkHelper)(m_aEventSinkHelpers[i]));
                    if (((helper.m_DocumentCompleteDelegate != null) 
                                && helper.m_DocumentCompleteDelegate.Equals(handler))) {
                        m_aEventSinkHelpers.RemoveAt(i);
                        m_ConnectionPoint.Unadvise(helper.m_dwCookie);
                        if ((count > 1)) {
                            break;
                        }
                        m_ConnectionPoint = null;
                        m_aEventSinkHelpers = null;
                        break;
                    }
                }
            }
            finally {
                System.Threading.Monitor.Exit(this);
            }
        }
        
        /// <summary>
        /// The container is cast to UCOMIConnectionPointContainer once, here. For a COM object the
        /// cast queries for that interface and throws InvalidCastException if it is absent. No
        /// connection point is looked up until the first add.
        /// </summary>
        public _DHTMLSafeEvents_EventProvider(object container) {
            m_ConnectionPointContainer = ((System.Runtime.InteropServices.UCOMIConnectionPointContainer)(container));
        }
        
        /// <summary>
        /// Runs the finalizer's cleanup (UnadviseAll) directly, then calls SuppressFinalize so the runtime does
        /// not also queue the object for finalization.
        /// </summary>
        public void Dispose() {
            UnadviseAll();
            System.GC.SuppressFinalize(this);
        }
    }
}
