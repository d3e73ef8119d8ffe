// Stand-in for the Compona SyntaxBox editor control (Compona.Windows.Forms.SyntaxBoxControl and the
// Compona.Windows.Forms.SyntaxBox types), built on a WinForms TextBox bound to a SyntaxDocument: caret,
// selection, clipboard, undo, find, go-to-line, bookmarks, a new line's indent, the AutoList pop-up, the InfoTip and keyboard
// actions. Colouring, the gutter, line numbers, white space, folding and split views are the original's renderer:
// their settings are kept as plain properties and not drawn.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using Compona.SourceCode;
using Compona.Windows.Forms.SyntaxBox;

namespace Compona.Windows.Forms
{
    public enum BorderStyle { FixedSingle = 7 }

    public class SyntaxBoxControl : TextBox
    {
        SyntaxDocument document;
        string shown = "";      // the text box's text as last synchronised with the document
        bool syncing;
        int anchor = -1;        // the fixed end of a selection made by the caret's Move methods
        string findText = "";
        readonly ListBox autoList = new ListBox { Visible = false, TabStop = false, BackColor = SystemColors.Window, Size = new Size(240, 150), DrawMode = DrawMode.OwnerDrawFixed, ItemHeight = 18 };
        readonly ToolTip autoListTip = new ToolTip();
        readonly Tip infoTip = new Tip();
        TextPoint autoListPosition, infoTipPosition;
        string infoTipText = "";
        Image infoTipImage;
        int infoTipCount = 1, infoTipSelectedIndex = 1;
        string fontName = "Courier New";
        float fontSize = 10;
        BorderStyle borderStyle = BorderStyle.FixedSingle;

        /// <summary>The InfoTip's box: an image at the left, the text wrapped beside it.</summary>
        class Tip : Control
        {
            Image image;
            public Tip() { Visible = false; TabStop = false; BackColor = SystemColors.Info; ForeColor = SystemColors.InfoText; }
            int TextLeft { get { return image != null ? image.Width + 8 : 4; } }

            public void Set(string text, Image image)
            {
                this.image = image;
                Text = text;
                var size = TextRenderer.MeasureText(text, Font, new Size(400, 0), TextFormatFlags.WordBreak);
                Size = new Size(TextLeft + size.Width + 6, Math.Max(size.Height, image?.Height ?? 0) + 8);
                Invalidate();
            }

            protected override void OnPaint(PaintEventArgs e)
            {
                e.Graphics.DrawRectangle(SystemPens.WindowFrame, 0, 0, Width - 1, Height - 1);
                if (image != null) e.Graphics.DrawImage(image, 4, 4, image.Width, image.Height);
                TextRenderer.DrawText(e.Graphics, Text, Font, new Rectangle(TextLeft, 4, Width - TextLeft - 2, Height - 6), ForeColor, TextFormatFlags.WordBreak);
            }
        }

        class AutoListItem
        {
            public string Text, InsertText, ToolTip;
            public int ImageIndex;
            public override string ToString() { return Text; }
        }

        public SyntaxBoxControl()
        {
            Multiline = true; WordWrap = false; ScrollBars = ScrollBars.Both;
            AcceptsTab = true; AcceptsReturn = true; HideSelection = false; MaxLength = int.MaxValue;
            ApplyFont();
            Caret = new Caret(this);
            Selection = new Selection(this);
            KeyboardActions = new KeyboardActionList
            {
                new KeyboardAction(Keys.Z, false, true, false, false, Undo),
                new KeyboardAction(Keys.Y, false, true, false, false, Redo),
                new KeyboardAction(Keys.F, false, true, false, true, () => { if (AskFindText()) FindNext(); }),
                new KeyboardAction(Keys.F3, false, false, false, true, FindNext),
                new KeyboardAction(Keys.G, false, true, false, true, ShowGotoLine),
            };
            autoList.DrawItem += AutoList_DrawItem;
            autoList.SelectedIndexChanged += (s, e) => autoListTip.SetToolTip(autoList, (autoList.SelectedItem as AutoListItem)?.ToolTip);
            autoList.DoubleClick += (s, e) => AutoListInsert();
            autoList.Click += (s, e) => Focus();
            Document = new SyntaxDocument();
        }

        public SyntaxDocument Document
        {
            get { return document; }
            set
            {
                if (value == null || value == document) return;
                if (document != null) { document.Change -= Document_Change; document.CaptureStarted -= Document_CaptureStarted; }
                document = value;
                document.Change += Document_Change;
                document.CaptureStarted += Document_CaptureStarted;
                Reload(new TextPoint(0, 0));
            }
        }

        public Caret Caret { get; }
        public Selection Selection { get; }
        public KeyboardActionList KeyboardActions { get; }

        public event EventHandler<RowMouseEventArgs> RowClick;

        // ---- keeping the text box and the document in step ----

        /// <summary>Shows a change made through the document (not typed here) and keeps the caret with its text.</summary>
        void Document_Change(object sender, EventArgs e)
        {
            if (syncing) return;
            TextPoint c = Caret.Position, a = document.ChangeStart, b = document.ChangeOldEnd;
            var lines = SyntaxDocument.Split(document.ChangeText);
            var n = new TextPoint((lines.Length == 1 ? a.X : 0) + lines[lines.Length - 1].Length, a.Y + lines.Length - 1);
            var to = document.Hint ?? (NotAfter(c, a) ? new TextPoint(c.X, c.Y) : !NotAfter(b, c) ? a
                     : c.Y == b.Y ? new TextPoint(n.X + c.X - b.X, n.Y) : new TextPoint(c.X, c.Y + n.Y - b.Y));
            int i0 = IndexOf(a), i1 = IndexOf(b);
            syncing = true;
            if (i0 == 0 && i1 >= shown.Length) base.Text = document.Text;
            else { Select(i0, i1 - i0); SelectedText = document.ChangeText; }
            shown = base.Text;
            syncing = false;
            MoveTo(to, false);
        }

        /// <summary>Ends a capture once the message loop runs again: one a command leaves open (the toolbar's Copy) would group every later edit into one undo step.</summary>
        void Document_CaptureStarted(object sender, EventArgs e)
        {
            if (IsHandleCreated) BeginInvoke((Action)((SyntaxDocument)sender).EndUndoCapture);
        }

        static bool NotAfter(TextPoint p, TextPoint q) { return p.Y < q.Y || (p.Y == q.Y && p.X <= q.X); }

        /// <summary>Selects a range; the selection is collapsed first, as Mono's text box misplaces a range set over a line break otherwise.</summary>
        public new void Select(int start, int length) { base.Select(start, 0); base.Select(start, length); }

        void Reload(TextPoint caret)
        {
            var p = new TextPoint(caret.X, caret.Y);
            syncing = true;
            base.Text = document.Text;
            shown = base.Text;
            syncing = false;
            MoveTo(p, false);
        }

        protected override void OnTextChanged(EventArgs e)
        {
            if (!syncing && document != null)
            {
                string now = base.Text;
                int pre = 0, max = Math.Min(now.Length, shown.Length);
                while (pre < max && now[pre] == shown[pre]) pre++;
                int suf = 0;
                while (suf < max - pre && now[now.Length - 1 - suf] == shown[shown.Length - 1 - suf]) suf++;
                // keep a "\r\n" pair whole on either side of the change
                if (pre > 0 && pre < shown.Length && shown[pre - 1] == '\r' && shown[pre] == '\n') pre--;
                var a = PointAt(shown, pre);
                var b = PointAt(shown, shown.Length - suf);
                string inserted = now.Substring(pre, now.Length - suf - pre);
                syncing = true;
                shown = now;
                document.Replace(a, b, inserted, true);
                syncing = false;
                UpdateAutoList();
            }
            base.OnTextChanged(e);
        }

        /// <summary>Row and column of a character index in a text box string, whatever its line breaks.</summary>
        static TextPoint PointAt(string s, int index)
        {
            int y = 0, start = 0;
            for (int i = 0; i < index; i++)
                if (s[i] == '\n') { y++; start = i + 1; }
                else if (s[i] == '\r' && (i + 1 >= s.Length || s[i + 1] != '\n')) { y++; start = i + 1; }
            int x = index - start;
            if (index > 0 && s[index - 1] == '\r' && index < s.Length && s[index] == '\n') { x = index - 1 - start; }
            return new TextPoint(x, y);
        }

        internal int IndexOf(TextPoint p)
        {
            string s = shown;
            int y = 0, i = 0;
            while (y < p.Y && i < s.Length)
            {
                if (s[i] == '\n' || (s[i] == '\r' && (i + 1 >= s.Length || s[i + 1] != '\n'))) y++;
                i++;
            }
            int x = 0;
            while (x < p.X && i < s.Length && s[i] != '\r' && s[i] != '\n') { x++; i++; }
            return i;
        }

        internal int CaretIndex
        {
            get
            {
                int length = SelectedText.Length, end = SelectionStart + length;   // Mono miscounts SelectionLength over line breaks
                return length > 0 && anchor == end ? SelectionStart : end;
            }
        }

        internal TextPoint PointOfIndex(int index) { return PointAt(shown, Math.Min(index, shown.Length)); }
        internal TextPoint CaretPoint { get { return PointOfIndex(CaretIndex); } }

        internal void MoveTo(TextPoint p, bool select)
        {
            int i = IndexOf(document.Clamp(p)), from = CaretIndex;
            if (select)
            {
                if (SelectedText.Length == 0 || anchor < 0) anchor = from;
                Select(Math.Min(anchor, i), Math.Abs(anchor - i));
                if (anchor == i) anchor = -1;
            }
            else { anchor = -1; Select(i, 0); }
            ScrollToCaret();
            Caret.Sync();
        }

        // ---- editing commands ----

        public new void Undo() { document.Undo(); }
        public void Redo() { document.Redo(); }

        public void Delete()
        {
            if (SelectedText.Length == 0 && SelectionStart < shown.Length)
                Select(SelectionStart, SelectionStart + 1 < shown.Length && shown[SelectionStart] == '\r' && shown[SelectionStart + 1] == '\n' ? 2 : 1);
            SelectedText = "";
        }

        public new void SelectAll() { anchor = -1; base.SelectAll(); }

        /// <summary>Finds the last searched text again after the caret (asking for it the first time), wrapping round.</summary>
        public void FindNext()
        {
            if (findText.Length == 0 && !AskFindText()) return;
            int from = Math.Min(SelectionStart + SelectedText.Length, shown.Length);
            int i = shown.IndexOf(findText, from, StringComparison.CurrentCultureIgnoreCase);
            if (i < 0) i = shown.IndexOf(findText, 0, StringComparison.CurrentCultureIgnoreCase);
            if (i < 0) { MessageBox.Show(this, "\"" + findText + "\" was not found.", "Find"); return; }
            anchor = -1;
            Select(i, findText.Length);
            ScrollToCaret();
        }

        bool AskFindText()
        {
            string s = Prompt("Find", "Find what:", SelectedText.Length > 0 ? SelectedText : findText);
            if (string.IsNullOrEmpty(s)) return false;
            findText = s;
            return true;
        }

        /// <summary>Asks for a line number and moves the caret to the start of that line.</summary>
        public void ShowGotoLine()
        {
            string s = Prompt("Go To Line", "Line number (1 - " + document.Rows.Count + "):", (Caret.Position.Y + 1).ToString());
            if (int.TryParse(s, out int line)) { MoveTo(new TextPoint(0, line - 1), false); Focus(); }
        }

        string Prompt(string title, string label, string value)
        {
            using (var f = new Form { Text = title, FormBorderStyle = FormBorderStyle.FixedDialog, MinimizeBox = false, MaximizeBox = false, ShowInTaskbar = false, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(300, 90) })
            {
                var box = new TextBox { Text = value, Location = new Point(10, 28), Width = 280 };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Location = new Point(130, 58) };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Location = new Point(212, 58) };
                f.Controls.AddRange(new Control[] { new Label { Text = label, Location = new Point(10, 8), AutoSize = true }, box, ok, cancel });
                f.AcceptButton = ok; f.CancelButton = cancel;
                return f.ShowDialog(FindForm()) == DialogResult.OK ? box.Text : null;
            }
        }

        // ---- bookmarks ----

        public void ToggleBookmark() { Caret.CurrentRow.Bookmarked = !Caret.CurrentRow.Bookmarked; }
        public void GotoNextBookmark() { GotoBookmark(1); }
        public void GotoPreviousBookmark() { GotoBookmark(-1); }

        void GotoBookmark(int step)
        {
            int n = document.Rows.Count, y = Caret.Position.Y;
            for (int i = 1; i <= n; i++)
            {
                int r = ((y + step * i) % n + n) % n;
                if (document.Rows[r].Bookmarked) { MoveTo(new TextPoint(0, r), false); return; }
            }
        }

        // ---- keys and mouse ----

        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (autoList.Visible)
            {
                switch (keyData)
                {
                    case Keys.Escape: AutoListVisible = false; InfoTipVisible = false; return true;
                    case Keys.Enter: case Keys.Tab: AutoListInsert(); return true;
                    case Keys.Up: case Keys.Down: case Keys.PageUp: case Keys.PageDown:
                        int step = keyData == Keys.Up ? -1 : keyData == Keys.Down ? 1 : keyData == Keys.PageUp ? -8 : 8;
                        if (autoList.Items.Count > 0)
                            autoList.SelectedIndex = Math.Max(0, Math.Min(autoList.Items.Count - 1, autoList.SelectedIndex + step));
                        return true;
                }
            }
            if (keyData == Keys.Escape && infoTip.Visible) { InfoTipVisible = false; return true; }
            if (keyData == Keys.Enter && Indent != IndentStyle.None && !ReadOnly)
            {
                // a new line starts at the indent of the caret's row (Scope and Smart alike: the scopes are the renderer's)
                string row = Caret.CurrentRow.Text;
                SelectedText = "\r\n" + row.Substring(0, row.Length - row.TrimStart(' ', '\t').Length);
                return true;
            }
            Keys key = keyData & Keys.KeyCode;
            bool shift = (keyData & Keys.Shift) != 0, control = (keyData & Keys.Control) != 0, alt = (keyData & Keys.Alt) != 0;
            foreach (var action in KeyboardActions.ToArray())
                if (action.Key == key && action.Shift == shift && action.Control == control && action.Alt == alt && (action.AllowReadOnly || !ReadOnly))
                {
                    action.Action();
                    return true;
                }
            return base.ProcessCmdKey(ref msg, keyData);
        }

        protected override void OnKeyUp(KeyEventArgs e)
        {
            base.OnKeyUp(e);
            UpdateAutoList();
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            RowClick?.Invoke(this, new RowMouseEventArgs());
        }

        // ---- AutoList: a list of entries shown at AutoListPosition; the chosen entry replaces the text typed since ----

        public ImageList AutoListIcons { get; set; }
        public bool AutoListAutoSelect { get; set; }

        public void AutoListClear() { autoList.Items.Clear(); }
        public void AutoListBeginLoad() { autoList.BeginUpdate(); }
        public void AutoListEndLoad() { autoList.EndUpdate(); }

        public void AutoListAdd(string text, int imageIndex) { AutoListAdd(text, text, null, imageIndex); }
        public void AutoListAdd(string text, string insertText, int imageIndex) { AutoListAdd(text, insertText, null, imageIndex); }
        public void AutoListAdd(string text, string insertText, string toolTip, int imageIndex)
        {
            autoList.Items.Add(new AutoListItem { Text = text, InsertText = insertText, ToolTip = toolTip, ImageIndex = imageIndex });
        }

        public TextPoint AutoListPosition
        {
            get { return autoListPosition; }
            set { autoListPosition = value; if (autoList.Visible) Place(autoList, value); }
        }

        public string AutoListSelectedText
        {
            get { return (autoList.SelectedItem as AutoListItem)?.Text ?? ""; }
            set
            {
                for (int i = 0; i < autoList.Items.Count; i++)
                    if (((AutoListItem)autoList.Items[i]).Text == value) { autoList.SelectedIndex = i; return; }
            }
        }

        public bool AutoListVisible
        {
            get { return autoList.Visible; }
            set
            {
                if (value)
                {
                    if (autoListPosition == null) autoListPosition = new TextPoint(Caret.Position.X, Caret.Position.Y);
                    if (autoList.Items.Count > 0 && autoList.SelectedIndex < 0) autoList.SelectedIndex = 0;
                    Place(autoList, autoListPosition);
                }
                autoList.Visible = value && autoList.Parent != null;
                if (value) { autoList.BringToFront(); UpdateAutoList(); }
            }
        }

        /// <summary>Follows the word typed since the list opened (after the key that opened it); the list closes when
        /// the caret leaves that span or anything but a word is typed.</summary>
        void UpdateAutoList()
        {
            if (!autoList.Visible || autoListPosition == null) return;
            var c = Caret.Position;
            if (c.Y != autoListPosition.Y || c.X < autoListPosition.X) { AutoListVisible = false; return; }
            string typed = document.GetRange(document.Clamp(autoListPosition), document.Clamp(c));
            if (typed.Length > 0 && !IsWordChar(typed[0])) typed = typed.Substring(1);
            foreach (char ch in typed) if (!IsWordChar(ch)) { AutoListVisible = false; return; }
            if (!AutoListAutoSelect || typed.Length == 0) return;
            for (int i = 0; i < autoList.Items.Count; i++)
            {
                string text = ((AutoListItem)autoList.Items[i]).Text;
                int w = 0;
                while (w < text.Length && !IsWordChar(text[w])) w++;   // "<table>" is matched from "table>"
                if (string.Compare(text, w, typed, 0, typed.Length, StringComparison.OrdinalIgnoreCase) == 0) { autoList.SelectedIndex = i; return; }
            }
        }

        internal static bool IsWordChar(char c) { return char.IsLetterOrDigit(c) || c == '_'; }

        void AutoListInsert()
        {
            var item = autoList.SelectedItem as AutoListItem;
            AutoListVisible = false;
            if (item == null || autoListPosition == null) return;
            var a = document.Clamp(autoListPosition);
            var b = document.Clamp(Caret.Position);
            if (b.Y != a.Y || b.X < a.X) b = a;
            document.Replace(a, b, item.InsertText, true);
            var lines = SyntaxDocument.Split(item.InsertText);
            MoveTo(lines.Length == 1 ? new TextPoint(a.X + item.InsertText.Length, a.Y) : new TextPoint(lines[lines.Length - 1].Length, a.Y + lines.Length - 1), false);
            Focus();
        }

        void AutoList_DrawItem(object sender, DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index < 0) return;
            var item = (AutoListItem)autoList.Items[e.Index];
            int x = e.Bounds.Left + 2;
            if (AutoListIcons != null && item.ImageIndex >= 0 && item.ImageIndex < AutoListIcons.Images.Count)
                e.Graphics.DrawImage(AutoListIcons.Images[item.ImageIndex], x, e.Bounds.Top + 1, 16, 16);
            TextRenderer.DrawText(e.Graphics, item.Text, e.Font, new Point(x + 20, e.Bounds.Top + 2), e.ForeColor);
        }

        // ---- InfoTip: a tip with text, image, and "n of count" when there are several ----

        public string InfoTipText { get { return infoTipText; } set { infoTipText = value ?? ""; UpdateInfoTip(); } }
        public Image InfoTipImage { get { return infoTipImage; } set { infoTipImage = value; UpdateInfoTip(); } }
        public int InfoTipCount { get { return infoTipCount; } set { infoTipCount = value; UpdateInfoTip(); } }
        public int InfoTipSelectedIndex { get { return infoTipSelectedIndex; } set { infoTipSelectedIndex = value; UpdateInfoTip(); } }
        public TextPoint InfoTipPosition { get { return infoTipPosition; } set { infoTipPosition = value; UpdateInfoTip(); } }

        public bool InfoTipVisible
        {
            get { return infoTip.Visible; }
            set { infoTip.Visible = value; UpdateInfoTip(); }
        }

        void UpdateInfoTip()
        {
            if (!infoTip.Visible) return;
            // the tip text is written with a few HTML tags: line breaks are kept, other tags dropped
            string text = Regex.Replace(infoTipText, "<(br|hr)[^>]*>", "\n", RegexOptions.IgnoreCase);
            text = Regex.Replace(text, "<[^>]*>", "").Replace("&lt;", "<").Replace("&gt;", ">").Replace("&amp;", "&");
            text = Regex.Replace(text, " *\n[ \n]*", "\n").Trim();
            if (infoTipCount > 1) text = infoTipSelectedIndex + " of " + infoTipCount + "\n" + text;
            infoTip.Set(text, infoTipImage);
            Place(infoTip, infoTipPosition ?? Caret.Position);
            infoTip.Visible = infoTip.Parent != null;
            infoTip.BringToFront();
        }

        /// <summary>Puts a pop-up on the form just under the given text position.</summary>
        void Place(Control popup, TextPoint p)
        {
            var form = FindForm();
            if (form == null) return;
            if (popup.Parent != form) form.Controls.Add(popup);
            var at = GetPositionFromCharIndex(Math.Min(IndexOf(document.Clamp(p)), Math.Max(0, TextLength - 1)));
            if (p.X > 0 && IndexOf(document.Clamp(p)) >= TextLength) at.X += TextRenderer.MeasureText("W", Font).Width / 2;
            var pt = form.PointToClient(PointToScreen(new Point(at.X, at.Y + Font.Height + 2)));
            pt.X = Math.Max(0, Math.Min(pt.X, form.ClientSize.Width - popup.Width));
            popup.Location = pt;
        }

        // ---- view settings (drawn by the original's renderer; kept as plain values here) ----

        public string FontName { get { return fontName; } set { fontName = value; ApplyFont(); } }
        public float FontSize { get { return fontSize; } set { fontSize = value; ApplyFont(); } }
        void ApplyFont() { if (fontSize > 0) Font = new Font(fontName, fontSize); }

        public new BorderStyle BorderStyle
        {
            get { return borderStyle; }
            set { borderStyle = value; base.BorderStyle = value == BorderStyle.FixedSingle ? System.Windows.Forms.BorderStyle.FixedSingle : System.Windows.Forms.BorderStyle.Fixed3D; }
        }

        public ActiveView ActiveView { get; set; }
        public IndentStyle Indent { get; set; }
        public bool AllowBreakPoints { get; set; }
        public bool BracketMatching { get; set; } = true;
        public bool CopyAsRTF { get; set; }
        public bool HighLightActiveLine { get; set; }
        public bool LockCursorUpdate { get; set; }
        public bool ShowGutterMargin { get; set; } = true;
        public bool ShowLineNumbers { get; set; } = true;
        public bool ShowTabGuides { get; set; }
        public bool ShowWhitespace { get; set; }
        public bool SmoothScroll { get; set; }
        public int SmoothScrollSpeed { get; set; }
        public int GutterMarginWidth { get; set; }
        public int SplitviewH { get; set; }
        public int SplitviewV { get; set; }
        public Color BracketBorderColor { get; set; }
        public Color GutterMarginColor { get; set; }
        public Color HighLightedLineColor { get; set; }
        public Color LineNumberBorderColor { get; set; }
        public Color LineNumberForeColor { get; set; }
        public Color OutlineColor { get; set; }
        public Color ScopeIndicatorColor { get; set; }
        public Color TabGuideColor { get; set; }
        public Color WhitespaceColor { get; set; }
    }
}

namespace Compona.Windows.Forms.SyntaxBox
{
    public enum ActiveView { BottomRight }
    public enum IndentStyle { None, Scope, Smart }

    public delegate void ActionDelegate();

    public class RowMouseEventArgs : EventArgs { }

    /// <summary>A key with its modifiers, and what it does in the editor.</summary>
    public class KeyboardAction
    {
        internal readonly Keys Key;
        internal readonly bool Shift, Control, Alt, AllowReadOnly;
        internal readonly ActionDelegate Action;

        public KeyboardAction(Keys key, bool shift, bool control, bool alt, bool allowReadOnly, ActionDelegate action)
        {
            Key = key; Shift = shift; Control = control; Alt = alt; AllowReadOnly = allowReadOnly; Action = action;
        }
    }

    public class KeyboardActionList : List<KeyboardAction>
    {
        public void Remove(Keys key, bool shift, bool control, bool alt)
        {
            RemoveAll(a => a.Key == key && a.Shift == shift && a.Control == control && a.Alt == alt);
        }
    }

    /// <summary>The editor's caret. Position is the caret's own TextPoint, kept up to date as the caret moves.</summary>
    public class Caret
    {
        readonly SyntaxBoxControl box;
        readonly TextPoint position = new TextPoint(0, 0);

        internal Caret(SyntaxBoxControl box) { this.box = box; }

        internal void Sync()
        {
            var p = box.CaretPoint;
            position.X = p.X; position.Y = p.Y;
        }

        public TextPoint Position { get { Sync(); return position; } }

        public Row CurrentRow { get { return box.Document.Rows[Math.Min(Position.Y, box.Document.Rows.Count - 1)]; } }

        /// <summary>The word the caret is in or just after (letters, digits and _, with a leading &lt; or $).</summary>
        public Word CurrentWord
        {
            get
            {
                string s = CurrentRow.Text;
                int x = Math.Min(Position.X, s.Length), a = x, b = x;
                while (a > 0 && SyntaxBoxControl.IsWordChar(s[a - 1])) a--;
                while (b < s.Length && SyntaxBoxControl.IsWordChar(s[b])) b++;
                if (a > 0 && (s[a - 1] == '<' || s[a - 1] == '$')) a--;
                Word word;
                if (!CurrentRow.Words.TryGetValue(a, out word) || word.Text != s.Substring(a, b - a))
                    CurrentRow.Words[a] = word = new Word(s.Substring(a, b - a));
                return word;
            }
        }

        public void MoveDown(int rows, bool select) { box.MoveTo(new TextPoint(Position.X, Position.Y + rows), select); }
        public void MoveUp(int rows, bool select) { box.MoveTo(new TextPoint(Position.X, Math.Max(0, Position.Y - rows)), select); }
        public void MoveEnd(bool select) { box.MoveTo(new TextPoint(int.MaxValue, Position.Y), select); }
        public void MoveAbsoluteHome(bool select) { box.MoveTo(new TextPoint(0, 0), select); }
        public void MoveAbsoluteEnd(bool select) { box.MoveTo(new TextPoint(int.MaxValue, int.MaxValue), select); }
    }

    /// <summary>The editor's selection; setting Text replaces the selected text.</summary>
    public class Selection
    {
        readonly SyntaxBoxControl box;
        internal Selection(SyntaxBoxControl box) { this.box = box; }

        public string Text
        {
            get { return box.Document.GetRange(box.Document.Clamp(Start), box.Document.Clamp(End)); }
            set { box.SelectedText = value ?? ""; }
        }

        TextPoint Start { get { return box.PointOfIndex(box.SelectionStart); } }
        TextPoint End { get { return box.PointOfIndex(box.SelectionStart + box.SelectedText.Length); } }
    }
}
