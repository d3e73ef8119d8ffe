// Stand-in for the Compona SyntaxBox document model (namespace Compona.SourceCode): the text held as
// rows, with insert, undo/redo, the modified flag, bookmarks and printing. Syntax parsing and colouring
// belong to the original's renderer and are left out: of SyntaxFile only the keywords whose case is
// normalized are read (see SyntaxFile), ParseAll only reports.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Xml;
using System.Text.RegularExpressions;

namespace Compona.SourceCode
{
    /// <summary>A place in a document: X is the column, Y the row (both from 0).</summary>
    public class TextPoint
    {
        public TextPoint(int x, int y) { X = x; Y = y; }
        public int X { get; internal set; }
        public int Y { get; internal set; }
    }

    /// <summary>One line of a document, with the marks a view sets on it.</summary>
    public class Row
    {
        internal string Text = "";
        public bool Bookmarked { get; set; }
        public Color BackColor { get; set; } = Color.Empty;
        /// <summary>The words of the row that carry an error mark (HasError, ErrorColor), by their column.</summary>
        internal readonly Dictionary<int, Word> Words = new Dictionary<int, Word>();
    }

    /// <summary>The word at the caret.</summary>
    public class Word
    {
        internal Word(string text) { Text = text; }
        public string Text { get; }
        public bool HasError { get; set; }
        public Color ErrorColor { get; set; } = Color.Red;
    }

    public class SyntaxDocument : Component
    {
        class Edit { public TextPoint Start; public string Removed, Inserted; }

        internal readonly List<Row> Rows = new List<Row> { new Row() };
        readonly List<List<Edit>> undo = new List<List<Edit>>();
        int undoStep;
        bool capturing;
        List<Edit> captured;

        /// <summary>Raised after every change of the text: the text from ChangeStart to ChangeOldEnd became ChangeText.
        /// Hint is where the caret belongs after an undo or redo, else null.</summary>
        internal event EventHandler Change;
        internal TextPoint ChangeStart, ChangeOldEnd, Hint;
        internal string ChangeText;

        internal SyntaxDocument() { }
        public SyntaxDocument(IContainer container) { container.Add(this); }

        public event EventHandler Parsing;
        public event EventHandler ParsingCompleted;

        /// <summary>
        /// Name of the syntax file for the document's language. The words of its Keywords elements marked
        /// NormalizeCase="true" are written in their listed case, whatever the case they are typed in
        /// (outside "quoted strings"): in the text when the file is set and in text loaded afterwards,
        /// not as one types.
        /// </summary>
        public string SyntaxFile
        {
            get { return syntaxFile; }
            set
            {
                syntaxFile = value ?? "";
                keywordCase = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
                var syntax = new XmlDocument();
                if (File.Exists(syntaxFile)) syntax.Load(syntaxFile);
                foreach (XmlElement keywords in syntax.GetElementsByTagName("Keywords"))
                    if (keywords.GetAttribute("NormalizeCase") == "true")
                        foreach (string word in keywords.InnerText.Split((char[])null, StringSplitOptions.RemoveEmptyEntries))
                            keywordCase[word] = word;
                for (int y = 0; y < Rows.Count; y++)
                {
                    string row = NormalizeCase(Rows[y].Text);
                    if (row != Rows[y].Text) Replace(new TextPoint(0, y), new TextPoint(Rows[y].Text.Length, y), row, true);
                }
            }
        }
        string syntaxFile = "";
        Dictionary<string, string> keywordCase = new Dictionary<string, string>();

        string NormalizeCase(string text)
        {
            return keywordCase.Count == 0 ? text : Regex.Replace(text, "\"[^\"]*\"|\\w+", m => keywordCase.TryGetValue(m.Value, out string word) ? word : m.Value);
        }
        public bool Folding { get; set; }
        public bool Modified { get; set; }
        public int MaxUndoBufferSize { get; set; } = 1000;

        /// <summary>Folding is a view's drawing of collapsed regions; this text-box stand-in shows every row.</summary>
        public void FoldAll() { }
        public void UnFoldAll() { }

        public void ParseAll()
        {
            Parsing?.Invoke(this, EventArgs.Empty);
            ParsingCompleted?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>Loading text replaces the document: the undo buffer is emptied, Modified is cleared, the caret goes home.</summary>
        public string Text
        {
            get { return string.Join("\r\n", Lines); }
            set
            {
                Replace(new TextPoint(0, 0), End, NormalizeCase(value ?? ""), false, new TextPoint(0, 0));
                undo.Clear(); undoStep = 0; Modified = false;
            }
        }

        public string[] Lines
        {
            get { return Rows.ConvertAll(r => r.Text).ToArray(); }
            set { Text = string.Join("\r\n", value); }
        }

        public void Clear() { Text = ""; }

        public int Count { get { return Rows.Count; } }
        public Row this[int index] { get { return Rows[index]; } }

        public void InsertText(string text, int x, int y, bool storeUndo)
        {
            var p = Clamp(new TextPoint(x, y));
            Replace(p, p, text, storeUndo);
        }

        /// <summary>Groups the edits of one command into one undo step; a view ends a capture left open once its message loop runs again.</summary>
        public void StartUndoCapture() { capturing = true; captured = null; CaptureStarted?.Invoke(this, EventArgs.Empty); }
        internal event EventHandler CaptureStarted;
        public void EndUndoCapture() { capturing = false; captured = null; }

        /// <summary>How many undo steps are applied; setting it undoes or redoes up to that step.</summary>
        public int UndoStep
        {
            get { return undoStep; }
            set
            {
                while (undoStep > value && undoStep > 0) Undo();
                while (undoStep < value && undoStep < undo.Count) Redo();
            }
        }

        internal void Undo()
        {
            if (undoStep == 0) return;
            var step = undo[--undoStep];
            for (int i = step.Count - 1; i >= 0; i--)
                Replace(step[i].Start, After(step[i].Start, step[i].Inserted), step[i].Removed, false, After(step[i].Start, step[i].Removed));
        }

        internal void Redo()
        {
            if (undoStep == undo.Count) return;
            foreach (var e in undo[undoStep++])
                Replace(e.Start, After(e.Start, e.Removed), e.Inserted, false, After(e.Start, e.Inserted));
        }

        internal TextPoint End { get { return new TextPoint(Rows[Rows.Count - 1].Text.Length, Rows.Count - 1); } }

        internal TextPoint Clamp(TextPoint p)
        {
            int y = Math.Max(0, Math.Min(p.Y, Rows.Count - 1));
            return new TextPoint(Math.Max(0, Math.Min(p.X, Rows[y].Text.Length)), y);
        }

        internal static string[] Split(string text) { return Regex.Split(text, "\r\n|\n|\r"); }

        static TextPoint After(TextPoint start, string text)
        {
            var lines = Split(text);
            return lines.Length == 1 ? new TextPoint(start.X + text.Length, start.Y)
                                     : new TextPoint(lines[lines.Length - 1].Length, start.Y + lines.Length - 1);
        }

        internal string GetRange(TextPoint a, TextPoint b)
        {
            if (a.Y == b.Y) return Rows[a.Y].Text.Substring(a.X, b.X - a.X);
            var parts = new List<string> { Rows[a.Y].Text.Substring(a.X) };
            for (int y = a.Y + 1; y < b.Y; y++) parts.Add(Rows[y].Text);
            parts.Add(Rows[b.Y].Text.Substring(0, b.X));
            return string.Join("\r\n", parts);
        }

        /// <summary>Replaces the text from a to b (a before b) and records the change for undo.</summary>
        internal void Replace(TextPoint a, TextPoint b, string text, bool storeUndo, TextPoint hint = null)
        {
            a = Clamp(a); b = Clamp(b);
            string removed = GetRange(a, b);
            var lines = Split(text);
            string tail = Rows[b.Y].Text.Substring(b.X);
            Rows[a.Y].Text = Rows[a.Y].Text.Substring(0, a.X) + lines[0];
            Rows.RemoveRange(a.Y + 1, b.Y - a.Y);
            for (int i = 1; i < lines.Length; i++) Rows.Insert(a.Y + i, new Row { Text = lines[i] });
            Rows[a.Y + lines.Length - 1].Text += tail;
            if (storeUndo)
            {
                if (undoStep < undo.Count) undo.RemoveRange(undoStep, undo.Count - undoStep);
                var edit = new Edit { Start = a, Removed = removed, Inserted = text };
                if (capturing && captured != null) captured.Add(edit);
                else
                {
                    captured = new List<Edit> { edit };
                    undo.Add(captured);
                    if (undo.Count > MaxUndoBufferSize) undo.RemoveAt(0);
                    undoStep = undo.Count;
                    if (!capturing) captured = null;
                }
            }
            Modified = true;
            ChangeStart = a; ChangeOldEnd = b; ChangeText = string.Join("\r\n", lines); Hint = hint;
            Change?.Invoke(this, EventArgs.Empty);
            Hint = null;
        }
    }

    /// <summary>Prints a document's lines in a fixed-width font, page after page.</summary>
    public class SourceCodePrintDocument : PrintDocument
    {
        readonly SyntaxDocument document;
        int next;

        public SourceCodePrintDocument(SyntaxDocument document) { this.document = document; }

        protected override void OnBeginPrint(PrintEventArgs e) { next = 0; base.OnBeginPrint(e); }

        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            base.OnPrintPage(e);
            var lines = document.Lines;
            using (var font = new Font(FontFamily.GenericMonospace, 10))
            {
                float y = e.MarginBounds.Top, h = font.GetHeight(e.Graphics);
                while (next < lines.Length && y + h <= e.MarginBounds.Bottom)
                {
                    e.Graphics.DrawString(lines[next++].Replace("\t", "    "), font, Brushes.Black, e.MarginBounds.Left, y);
                    y += h;
                }
            }
            e.HasMorePages = next < lines.Length;
        }
    }
}
