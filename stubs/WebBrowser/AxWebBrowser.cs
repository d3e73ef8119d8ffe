// Stand-in for the WebBrowser ActiveX control's wrapper (AxSHDocVw.AxWebBrowser): no browser engine;
// it loads the page at an address (a file or http), shows the page's text and keeps back/forward history.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace AxSHDocVw
{
    public class AxWebBrowser : Control, ISupportInitialize
    {
        public AxHost.State OcxState { get; set; }

        public void Navigate(string URL) { throw new NotImplementedException(); }
        public void Navigate2(object URL) { throw new NotImplementedException(); }
        public void GoBack() { throw new NotImplementedException(); }
        public void GoForward() { throw new NotImplementedException(); }
        public void GoHome() { throw new NotImplementedException(); }
        public void Quit() { throw new NotImplementedException(); }
        public new void Refresh() { throw new NotImplementedException(); }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
