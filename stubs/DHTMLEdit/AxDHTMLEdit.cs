// Stand-in for the DHTML Editing ActiveX control's wrapper (AxDHTMLEDLib.AxDHTMLEdit). There is no
// browser engine: it is a plain HTML editor over a text box holding the document's HTML. The editing
// commands wrap, unwrap or change the selected HTML; BrowseMode shows the page's text, read-only;
// LoadDocument/SaveDocument read and write the file (asking for a name when told to prompt).
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using System.Net;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using DHTMLEDLib;

namespace AxDHTMLEDLib
{
    public class AxDHTMLEdit : UserControl, ISupportInitialize
    {
        readonly TextBox box = new TextBox { Multiline = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill, HideSelection = false, AcceptsTab = true };
        readonly TextBox view = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill, Visible = false };
        readonly Stack<string> undo = new Stack<string>(), redo = new Stack<string>();
        string shown = "";
        bool restoring;

        public AxDHTMLEdit()
        {
            Controls.Add(box);
            Controls.Add(view);
            // Every change of the HTML, typed or commanded, is one undo step.
            box.TextChanged += delegate
            {
                if (!restoring) { undo.Push(shown); redo.Clear(); }
                shown = box.Text;
            };
        }

        public AxHost.State OcxState { get; set; }

        public string CurrentDocumentPath { get; private set; } = "";

        // The text box always shows every tag, so the details are always in view.
        public bool ShowDetails { get; set; }

        public bool BrowseMode
        {
            get { return view.Visible; }
            set
            {
                if (value) view.Text = PageText(box.Text);
                view.Visible = value;
                box.Visible = !value;
            }
        }

        protected override void OnContextMenuChanged(EventArgs e)
        {
            box.ContextMenu = ContextMenu;
            base.OnContextMenuChanged(e);
        }

        public object ExecCommand(DHTMLEDITCMDID cmdID, OLECMDEXECOPT cmdexecopt, object pVar = null)
        {
            switch (cmdID)
            {
                case DHTMLEDITCMDID.DECMD_BOLD: Wrap("b", null, null); break;
                case DHTMLEDITCMDID.DECMD_ITALIC: Wrap("i", null, null); break;
                case DHTMLEDITCMDID.DECMD_UNDERLINE: Wrap("u", null, null); break;
                case DHTMLEDITCMDID.DECMD_JUSTIFYLEFT: Wrap("div", "align", "left"); break;
                case DHTMLEDITCMDID.DECMD_JUSTIFYCENTER: Wrap("div", "align", "center"); break;
                case DHTMLEDITCMDID.DECMD_JUSTIFYRIGHT: Wrap("div", "align", "right"); break;
                case DHTMLEDITCMDID.DECMD_ORDERLIST: List("ol"); break;
                case DHTMLEDITCMDID.DECMD_UNORDERLIST: List("ul"); break;
                case DHTMLEDITCMDID.DECMD_SETFORECOLOR: Wrap("font", "color", pVar); break;
                case DHTMLEDITCMDID.DECMD_SETBACKCOLOR: Wrap("span", "style", "background-color:" + pVar); break;
                case DHTMLEDITCMDID.DECMD_SETFONTNAME: Wrap("font", "face", pVar); break;
                case DHTMLEDITCMDID.DECMD_SETFONTSIZE: Wrap("font", "size", pVar); break;
                case DHTMLEDITCMDID.DECMD_GETFONTSIZE: return FontSize();
                case DHTMLEDITCMDID.DECMD_HYPERLINK:
                    string href = Interaction.InputBox("Address:", "Hyperlink", "http://");
                    if (href.Length > 0) Wrap("a", "href", href);
                    break;
                case DHTMLEDITCMDID.DECMD_UNLINK: Put(Regex.Replace(box.SelectedText, @"</?a\b[^>]*>", "", RegexOptions.IgnoreCase)); break;
                case DHTMLEDITCMDID.DECMD_IMAGE:
                    string src = Interaction.InputBox("Picture source:", "Picture", "");
                    if (src.Length > 0) Put("<img src=\"" + src + "\">");
                    break;
                case DHTMLEDITCMDID.DECMD_BRING_FORWARD: Layer(1, false); break;
                case DHTMLEDITCMDID.DECMD_BRING_TO_FRONT: Layer(1, true); break;
                case DHTMLEDITCMDID.DECMD_SEND_BACKWARD: Layer(-1, false); break;
                case DHTMLEDITCMDID.DECMD_SEND_TO_BACK: Layer(-1, true); break;
                case DHTMLEDITCMDID.DECMD_FINDTEXT:
                    string what = Interaction.InputBox("Find what:", "Find", box.SelectedText);
                    int at = what.Length > 0 ? box.Text.IndexOf(what, box.SelectionStart + box.SelectedText.Length, StringComparison.CurrentCultureIgnoreCase) : -1;
                    if (at >= 0) box.Select(at, what.Length);
                    break;
                case DHTMLEDITCMDID.DECMD_CUT: box.Cut(); break;
                case DHTMLEDITCMDID.DECMD_COPY: box.Copy(); break;
                case DHTMLEDITCMDID.DECMD_PASTE: box.Paste(); break;
                case DHTMLEDITCMDID.DECMD_DELETE: Put(""); break;
                case DHTMLEDITCMDID.DECMD_SELECTALL: box.SelectAll(); break;
                case DHTMLEDITCMDID.DECMD_UNDO: Restore(undo, redo); break;
                case DHTMLEDITCMDID.DECMD_REDO: Restore(redo, undo); break;
            }
            return null;
        }

        public void NewDocument()
        {
            Open("<html>\r\n<body>\r\n</body>\r\n</html>\r\n", "");
        }

        public void LoadDocument(string pathIn, bool promptUser)
        {
            if (promptUser)
                using (OpenFileDialog d = new OpenFileDialog { FileName = pathIn, Filter = "HTML files|*.htm;*.html|All files|*.*" })
                {
                    if (d.ShowDialog() != DialogResult.OK) return;
                    pathIn = d.FileName;
                }
            Open(File.ReadAllText(pathIn), pathIn);
        }

        public void SaveDocument(string pathIn, bool promptUser = false)
        {
            if (promptUser)
                using (SaveFileDialog d = new SaveFileDialog { FileName = pathIn, Filter = "HTML files|*.htm;*.html|All files|*.*", DefaultExt = "htm" })
                {
                    if (d.ShowDialog() != DialogResult.OK) return;
                    pathIn = d.FileName;
                }
            File.WriteAllText(pathIn, box.Text);
            CurrentDocumentPath = pathIn;
        }

        void Open(string html, string path)
        {
            restoring = true;
            box.Text = html;
            restoring = false;
            undo.Clear();
            redo.Clear();
            CurrentDocumentPath = path;
            if (BrowseMode) BrowseMode = true;
        }

        // Replaces the selection with the given HTML and selects that.
        void Put(string html)
        {
            int at = box.SelectionStart;
            box.Text = box.Text.Remove(at, box.SelectedText.Length).Insert(at, html);
            box.Select(at, html.Length);
        }

        // Wraps the selection in <tag attr="value">; a selection already wrapped in that tag is
        // unwrapped (a tag without attribute) or given the new value.
        void Wrap(string tag, string attr, object value)
        {
            string a = attr == null ? "" : " " + attr + "=\"";
            Match m = Regex.Match(box.SelectedText, "^<" + tag + (attr == null ? "" : a + "[^\"]*\"") + ">(.*)</" + tag + ">$", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            string inner = m.Success ? m.Groups[1].Value : box.SelectedText;
            Put(m.Success && attr == null ? inner : "<" + tag + (attr == null ? "" : a + value + "\"") + ">" + inner + "</" + tag + ">");
        }

        // Each line of the selection becomes an item of a new list.
        void List(string tag)
        {
            IEnumerable<string> items = box.SelectedText.Split(new[] { "\r\n", "\n" }, StringSplitOptions.None).Select(l => "<li>" + l + "</li>\r\n");
            Put("<" + tag + ">\r\n" + string.Concat(items) + "</" + tag + ">");
        }

        // The size of the innermost <font size> open at the selection; 3 where none is.
        int FontSize()
        {
            Stack<int> sizes = new Stack<int>(new[] { 3 });
            string upTo = box.Text.Substring(0, box.SelectionStart) + Regex.Match(box.SelectedText, "^<font\\b[^>]*>", RegexOptions.IgnoreCase).Value;
            foreach (Match m in Regex.Matches(upTo, "<(/?)font\\b([^>]*)>", RegexOptions.IgnoreCase))
            {
                Match size = Regex.Match(m.Groups[2].Value, "size=\"?(\\d+)", RegexOptions.IgnoreCase);
                if (m.Groups[1].Length > 0) { if (sizes.Count > 1) sizes.Pop(); }
                else sizes.Push(size.Success ? int.Parse(size.Groups[1].Value) : sizes.Peek());
            }
            return sizes.Peek();
        }

        // Moves the z-index of the selected element one step, or past every other one.
        void Layer(int step, bool all)
        {
            string sel = box.SelectedText;
            Match m = Regex.Match(sel, @"z-index:\s*(-?\d+)");
            int z = m.Success ? int.Parse(m.Groups[1].Value) : 0;
            if (all)
            {
                IEnumerable<int> zs = Regex.Matches(box.Text, @"z-index:\s*(-?\d+)").Cast<Match>().Select(x => int.Parse(x.Groups[1].Value)).DefaultIfEmpty(0);
                z = step > 0 ? zs.Max() : zs.Min();
            }
            z += step;
            Put(m.Success ? sel.Remove(m.Index, m.Length).Insert(m.Index, "z-index:" + z) : Regex.Replace(sel, @"^<(\w+)", "<$1 style=\"z-index:" + z + "\""));
        }

        void Restore(Stack<string> from, Stack<string> to)
        {
            if (from.Count == 0) return;
            to.Push(box.Text);
            restoring = true;
            box.Text = from.Pop();
            restoring = false;
        }

        // The text a reader sees: no scripts, styles or tags; block tags start new lines.
        static string PageText(string html)
        {
            string t = Regex.Replace(html, @"<(script|style)\b.*?</\1\s*>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            t = Regex.Replace(t, @"\s+", " ");
            t = Regex.Replace(t, @"</?(br|p|div|li|tr|h\d|title)\b[^>]*>", "\r\n", RegexOptions.IgnoreCase);
            t = WebUtility.HtmlDecode(Regex.Replace(t, "<[^>]*>", ""));
            return Regex.Replace(t, @"( *\r\n *)+", "\r\n").Trim();
        }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
