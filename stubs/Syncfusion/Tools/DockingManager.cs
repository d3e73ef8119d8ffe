// Stand-in for Syncfusion's DockingManager (Syncfusion.Windows.Forms.Tools): docks controls at a side of a
// host form in a captioned, resizable (Splitter) frame whose close button hides it; keeps each docked
// control's visibility (Get/SetDockVisibility, raising DockVisibilityChanged) and saves/loads the
// visibility and size of every docked control under the current user's registry.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.Win32;

namespace Syncfusion.Windows.Forms.Tools
{
    public class DockVisibilityChangedEventArgs : EventArgs
    {
    }

    public class DockingManager : Component
    {
        private class Docked
        {
            public Panel Frame;
            public Splitter Splitter;
            public bool Visible;
            public bool DesignVisible;
            public int DesignSize;
        }

        private readonly Dictionary<Control, Docked> docked = new Dictionary<Control, Docked>();
        private readonly List<Control> order = new List<Control>();
        private Control host;

        public DockingManager(IContainer container) { container.Add(this); }

        public event EventHandler<DockVisibilityChangedEventArgs> DockVisibilityChanged;

        /// <summary>When false, SaveDockState writes nothing.</summary>
        public bool PersistState { get; set; }

        /// <summary>Docks control at side of host, size pixels wide (or high), under a caption bar
        /// showing the control's Text. Its visibility and size at this call are its designer state.</summary>
        public void DockControl(Control control, Control host, DockStyle side, int size)
        {
            this.host = host;
            var frame = new Panel { Dock = side, Name = control.Name };
            var caption = new Label { Dock = DockStyle.Top, Height = 18, Text = control.Text, BackColor = SystemColors.ActiveCaption, ForeColor = SystemColors.ActiveCaptionText, TextAlign = ContentAlignment.MiddleLeft };
            var close = new Button { Dock = DockStyle.Right, Width = 18, Text = "×", FlatStyle = FlatStyle.Flat, TabStop = false };
            close.FlatAppearance.BorderSize = 0;
            close.Click += delegate { SetDockVisibility(control, false); };
            caption.Controls.Add(close);
            control.TextChanged += delegate { caption.Text = control.Text; };
            control.Dock = DockStyle.Fill;
            frame.Controls.Add(control);
            frame.Controls.Add(caption);
            var splitter = new Splitter { Dock = side };
            var d = new Docked { Frame = frame, Splitter = splitter, DesignVisible = control.Visible, DesignSize = size };
            docked[control] = d;
            order.Add(control);
            control.Visible = true;
            host.Controls.Add(splitter);
            host.Controls.Add(frame);
            Apply(d, d.DesignVisible, size);
        }

        public bool GetDockVisibility(Control control)
        {
            Docked d;
            return docked.TryGetValue(control, out d) ? d.Visible : control.Visible;
        }

        public void SetDockVisibility(Control control, bool visible)
        {
            Docked d;
            if (!docked.TryGetValue(control, out d))
            {
                control.Visible = visible;
                return;
            }
            Change(control, visible, SizeOf(d));
        }

        public void SaveDockState()
        {
            if (!PersistState || host == null) return;
            using (RegistryKey key = Registry.CurrentUser.CreateSubKey(KeyPath))
                foreach (Control c in order)
                    key.SetValue(c.Name, (GetDockVisibility(c) ? "1," : "0,") + SizeOf(docked[c]));
        }

        public void LoadDockState()
        {
            if (host == null) return;
            using (RegistryKey key = Registry.CurrentUser.OpenSubKey(KeyPath))
            {
                if (key == null) return;
                foreach (Control c in order)
                {
                    string[] v = Convert.ToString(key.GetValue(c.Name, "")).Split(',');
                    int size;
                    if (v.Length == 2 && int.TryParse(v[1], out size)) Change(c, v[0] == "1", size);
                }
            }
        }

        /// <summary>Returns every docked control to the visibility and size it was docked with.</summary>
        public void LoadDesignerDockState()
        {
            foreach (Control c in order) Change(c, docked[c].DesignVisible, docked[c].DesignSize);
        }

        private string KeyPath
        {
            get { return @"Software\" + Application.ProductName + @"\DockingManager\" + host.Name; }
        }

        private void Change(Control control, bool visible, int size)
        {
            Docked d = docked[control];
            bool was = d.Visible;
            Apply(d, visible, size);
            if (was != visible) DockVisibilityChanged?.Invoke(this, new DockVisibilityChangedEventArgs());
        }

        private static void Apply(Docked d, bool visible, int size)
        {
            d.Visible = visible;
            d.Frame.Visible = visible;
            d.Splitter.Visible = visible;
            if (d.Frame.Dock == DockStyle.Left || d.Frame.Dock == DockStyle.Right) d.Frame.Width = size;
            else d.Frame.Height = size;
        }

        private static int SizeOf(Docked d)
        {
            return d.Frame.Dock == DockStyle.Left || d.Frame.Dock == DockStyle.Right ? d.Frame.Width : d.Frame.Height;
        }
    }
}
