// Stand-in for the RapidSpell spell checker's dialog component (Com.Keyoti.RapidSpell.RapidSpellGUI):
// checks each word of a text box against the word list at DictFilePath in a small replace/ignore dialog.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Com.Keyoti.RapidSpell
{
    public class RapidSpellGUI : Component
    {
        public string DictFilePath { get; set; }

        public event EventHandler Closed;
        public event EventHandler<Event.SpellCheckEventArgs> SpellCheckFinished;

        public void Check(TextBoxBase textBox) { throw new NotImplementedException(); }
    }

    public class RapidSpellDialog : Component { }
}

namespace Com.Keyoti.RapidSpell.Event
{
    public class SpellCheckEventArgs : EventArgs { }
}
