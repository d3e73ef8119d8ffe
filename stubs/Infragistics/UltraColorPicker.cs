// Stand-in for Infragistics' UltraColorPicker (Infragistics.Win.UltraWinEditors): a swatch with a button that
// opens the WinForms ColorDialog; Color is the chosen colour (Empty until one is chosen), ColorHtml and
// ColorWin32 the same colour in HTML and Win32 form.
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    public class UltraColorPicker : Control
    {
        private readonly Label swatch = new Label { Dock = DockStyle.Fill, BorderStyle = BorderStyle.FixedSingle, TextAlign = ContentAlignment.MiddleLeft };
        private readonly Button choose = new Button { Dock = DockStyle.Right, Width = 24, Text = "..." };
        private Color color = Color.Empty;

        public UltraColorPicker()
        {
            Controls.Add(swatch);
            Controls.Add(choose);
            Height = 21;
            choose.Click += delegate { Choose(); };
            swatch.DoubleClick += delegate { Choose(); };
            ShowColor();
        }

        public Color Color
        {
            get { return color; }
            set
            {
                color = value;
                ShowColor();
            }
        }

        public string ColorHtml { get { return ColorTranslator.ToHtml(color); } }

        public int ColorWin32 { get { return ColorTranslator.ToWin32(color); } }

        private void Choose()
        {
            using (var dialog = new ColorDialog { FullOpen = true })
            {
                if (!color.IsEmpty) dialog.Color = color;
                if (dialog.ShowDialog(FindForm()) == DialogResult.OK) Color = dialog.Color;
            }
        }

        private void ShowColor()
        {
            swatch.BackColor = color.IsEmpty ? SystemColors.Window : color;
            swatch.ForeColor = color.IsEmpty || color.GetBrightness() > 0.5f ? Color.Black : Color.White;
            swatch.Text = color.IsEmpty ? "" : ColorHtml;
        }
    }
}
