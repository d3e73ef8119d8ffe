// Stand-ins for the simpler Syncfusion controls (Syncfusion.Windows.Forms.Tools), each the WinForms control
// doing the same work: ComboBoxAdv a combo box; FontComboBox a combo box of font names (the installed
// fonts unless given items), each drawn in its font; DateTimePickerExt a date picker; ButtonEdit a text
// box with ButtonEditChildButton buttons at its right; ProgressBarEx a progress bar; StatusBarAdvPanel a
// status text; WizardContainer a panel.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms.Tools
{
    public class ComboBoxAdv : ComboBox
    {
    }

    public class FontComboBox : ComboBox
    {
        public FontComboBox()
        {
            DropDownStyle = ComboBoxStyle.DropDownList;
            DrawMode = DrawMode.OwnerDrawFixed;
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            if (Items.Count == 0)
                foreach (FontFamily family in FontFamily.Families) Items.Add(family.Name);
        }

        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            e.DrawBackground();
            if (e.Index >= 0)
            {
                string name = Convert.ToString(Items[e.Index]);
                Font font = Font;
                try { font = new Font(name, Font.Size); } catch (ArgumentException) { }
                TextRenderer.DrawText(e.Graphics, name, font, e.Bounds, e.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
                if (font != Font) font.Dispose();
            }
            e.DrawFocusRectangle();
            base.OnDrawItem(e);
        }
    }

    public class DateTimePickerExt : DateTimePicker
    {
    }

    public class ButtonEditChildButton : Button
    {
        public ButtonEditChildButton()
        {
            Text = "...";
            Width = 24;
        }
    }

    public class ButtonEdit : Control
    {
        public ButtonEdit()
        {
            TextBox = new TextBox { Dock = DockStyle.Fill };
            Controls.Add(TextBox);
            Height = TextBox.PreferredHeight;
        }

        public TextBox TextBox { get; private set; }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is ButtonEditChildButton) e.Control.Dock = DockStyle.Right;
        }
    }

    public class ProgressBarEx : ProgressBar, ISupportInitialize
    {
        public Color BackGradientEndColor { get; set; }
        public Color BackGradientStartColor { get; set; }
        public Color[] BackMultipleColors { get; set; }
        public bool BackSegments { get; set; }
        public Color BackTubeEndColor { get; set; }
        public Color BackTubeStartColor { get; set; }
        public Color BorderColor { get; set; }
        public Color FontColor { get; set; }
        public Image ForegroundImage { get; set; }
        public Color GradientEndColor { get; set; }
        public Color GradientStartColor { get; set; }
        public Color[] MultipleColors { get; set; }
        public int SegmentWidth { get; set; }
        public bool ThemesEnabled { get; set; }
        public Color TubeEndColor { get; set; }
        public Color TubeStartColor { get; set; }
        public int WaitingGradientWidth { get; set; }

        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }

    public class StatusBarAdvPanel : Label
    {
    }

    public class WizardContainer : Panel
    {
    }
}
