// Stand-in for the RapidSpell spell checker's dialog component (Com.Keyoti.RapidSpell.RapidSpellGUI and
// its RapidSpellDialog): checks each word of a text box against the word list at DictFilePath (one word
// a line) in a small dialog where the user replaces or ignores each unknown word.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Com.Keyoti.RapidSpell
{
    public class RapidSpellGUI : Component
    {
        HashSet<string> words;
        TextBoxBase box;
        int at;
        Form dialog;
        TextBox wordBox;

        public string DictFilePath { get; set; }

        public event EventHandler Closed;
        public event EventHandler<Event.SpellCheckEventArgs> SpellCheckFinished;

        // Opens the dialog beside the text box's form at the first unknown word.
        public void Check(TextBoxBase textBox)
        {
            words = new HashSet<string>(File.ReadAllLines(DictFilePath), StringComparer.OrdinalIgnoreCase);
            box = textBox;
            box.HideSelection = false;
            at = 0;
            dialog = new Form { Text = "Spelling", FormBorderStyle = FormBorderStyle.FixedDialog, ClientSize = new Size(320, 84), MaximizeBox = false, MinimizeBox = false, ShowInTaskbar = false, StartPosition = FormStartPosition.CenterParent };
            dialog.Controls.Add(new Label { Text = "Not in dictionary:", Location = new Point(8, 10), AutoSize = true });
            wordBox = new TextBox { Location = new Point(8, 30), Width = 304 };
            dialog.Controls.Add(wordBox);
            AddButton("&Replace", 8, Replace);
            AddButton("&Ignore", 88, delegate { at = box.SelectionStart + box.SelectedText.Length; Next(); });
            AddButton("&Close", 232, delegate { dialog.Close(); });
            dialog.FormClosed += delegate { Closed?.Invoke(this, EventArgs.Empty); };
            dialog.Show(box.FindForm());
            Next();
        }

        void AddButton(string text, int x, EventHandler click)
        {
            Button b = new Button { Text = text, Location = new Point(x, 56), Width = 80 };
            b.Click += click;
            dialog.Controls.Add(b);
        }

        void Replace(object sender, EventArgs e)
        {
            at = box.SelectionStart + wordBox.Text.Length;
            box.SelectedText = wordBox.Text;
            Next();
        }

        // Selects the next word from 'at' that the list lacks; with none left the check is finished.
        void Next()
        {
            for (Match m = Regex.Match(box.Text.Substring(at), @"[A-Za-z]+('[A-Za-z]+)?"); m.Success; m = m.NextMatch())
                if (!words.Contains(m.Value))
                {
                    box.Select(at + m.Index, m.Length);
                    box.ScrollToCaret();
                    wordBox.Text = m.Value;
                    return;
                }
            SpellCheckFinished?.Invoke(this, new Event.SpellCheckEventArgs());
            dialog.Close();
        }
    }

    public class RapidSpellDialog : Component { }
}

namespace Com.Keyoti.RapidSpell.Event
{
    public class SpellCheckEventArgs : EventArgs { }
}
