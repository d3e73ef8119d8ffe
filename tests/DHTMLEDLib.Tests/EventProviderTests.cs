using System;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.InteropServices;
using DHTMLEDLib;
using Xunit;

public class EventProviderTests
{
    // Plays the control's part: one connection point for the event interface T, as COM would hand out.
    class Control<T> : UCOMIConnectionPointContainer, UCOMIConnectionPoint
    {
        public readonly Dictionary<int, T> Sinks = new Dictionary<int, T>();
        int next;
        public void FindConnectionPoint(ref Guid riid, out UCOMIConnectionPoint ppCP)
        {
            if (riid != typeof(T).GUID) throw new COMException("CONNECT_E_NOCONNECTION", unchecked((int)0x80040200));
            ppCP = this;
        }
        public void Advise(object pUnkSink, out int pdwCookie) { pdwCookie = ++next; Sinks.Add(pdwCookie, (T)pUnkSink); }
        public void Unadvise(int dwCookie) { Sinks.Remove(dwCookie); }
        public void Fire(Action<T> raise) { foreach (T sink in Sinks.Values.ToList()) raise(sink); }
        public void EnumConnectionPoints(out UCOMIEnumConnectionPoints ppEnum) => throw new NotImplementedException();
        public void GetConnectionInterface(out Guid pIID) => pIID = typeof(T).GUID;
        public void GetConnectionPointContainer(out UCOMIConnectionPointContainer ppCPC) => ppCPC = this;
        public void EnumConnections(out UCOMIEnumConnections ppEnum) => throw new NotImplementedException();
    }

    [Fact]
    public void DHTMLEditEventsReachTheHandlersUntilRemoved()
    {
        var control = new Control<_DHTMLEditEvents>();
        var events = new _DHTMLEditEvents_EventProvider(control);
        var seen = new List<string>();
        _DHTMLEditEvents_onclickEventHandler click = () => seen.Add("click");
        events.remove_onclick(click);       // none added yet: nothing to remove
        events.add_onclick(click);
        events.add_ShowContextMenu((x, y) => seen.Add($"menu {x},{y}"));
        control.Fire(e => e.onclick());
        control.Fire(e => e.ShowContextMenu(3, 4));
        events.remove_onclick(click);
        control.Fire(e => e.onclick());
        control.Fire(e => e.ShowContextMenu(5, 6));
        Assert.Equal(new[] { "click", "menu 3,4", "menu 5,6" }, seen);
        events.Dispose();
        Assert.Empty(control.Sinks);
    }

    [Fact]
    public void DHTMLSafeEventsReachTheHandlersUntilRemoved()
    {
        var control = new Control<_DHTMLSafeEvents>();
        var events = new _DHTMLSafeEvents_EventProvider(control);
        var seen = new List<string>();
        _DHTMLSafeEvents_DocumentCompleteEventHandler loaded = () => seen.Add("loaded");
        events.remove_DocumentComplete(loaded);
        events.add_DocumentComplete(loaded);
        events.add_ContextMenuAction(i => seen.Add($"item {i}"));
        control.Fire(e => e.DocumentComplete());
        control.Fire(e => e.ContextMenuAction(2));
        events.remove_DocumentComplete(loaded);
        control.Fire(e => e.DocumentComplete());
        control.Fire(e => e.ContextMenuAction(7));
        Assert.Equal(new[] { "loaded", "item 2", "item 7" }, seen);
        events.Dispose();
        Assert.Empty(control.Sinks);
    }
}
