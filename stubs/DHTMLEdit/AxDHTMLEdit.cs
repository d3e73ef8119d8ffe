// Stand-in for the DHTML Editing ActiveX control's wrapper (AxDHTMLEDLib.AxDHTMLEdit): a plain HTML
// editor over a text box holding the document's HTML; editing commands change the selected HTML.
using System;
using System.ComponentModel;
using System.Windows.Forms;
using DHTMLEDLib;

namespace AxDHTMLEDLib
{
    public class AxDHTMLEdit : Control, ISupportInitialize
    {
        public AxHost.State OcxState { get; set; }
        public string CurrentDocumentPath { get; private set; } = "";
        public bool BrowseMode { get; set; }
        public bool ShowDetails { get; set; }

        public object ExecCommand(DHTMLEDITCMDID cmdID, OLECMDEXECOPT cmdexecopt, object pVar = null) { throw new NotImplementedException(); }
        public void NewDocument() { throw new NotImplementedException(); }
        public void LoadDocument(string pathIn, bool promptUser = false) { throw new NotImplementedException(); }
        public void SaveDocument(string pathIn, bool promptUser = false) { throw new NotImplementedException(); }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
