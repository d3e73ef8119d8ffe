// Stand-in for Syncfusion's CommandBar and CommandBarController (Syncfusion.Windows.Forms.Tools): a bar
// docked at the top of its form that hosts a ToolBar (or a panel holding one), with a close button that
// hides it and raises CommandBarUserClosed. The controller puts its bars on the host form in row order
// and, with PersistState, keeps which bars are shown in the current user's registry between runs.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;
using Microsoft.Win32;

namespace Syncfusion.Windows.Forms.Tools
{
    public enum CommandBarDockState
    {
        Top = 1
    }

    public class CommandBar : Panel
    {
        private readonly Button closeButton;
        private int minHeight = 26;

        public CommandBar()
        {
            Dock = DockStyle.Top;
            Height = minHeight;
            closeButton = new Button { Dock = DockStyle.Right, Width = 18, Text = "×", FlatStyle = FlatStyle.Flat, TabStop = false };
            closeButton.FlatAppearance.BorderSize = 0;
            closeButton.Click += delegate
            {
                Visible = false;
                CommandBarUserClosed?.Invoke(this, EventArgs.Empty);
            };
            Controls.Add(closeButton);
        }

        /// <summary>Raised when the user closes the bar with its close button.</summary>
        public event EventHandler CommandBarUserClosed;

        /// <summary>Every bar is docked at the top of its form.</summary>
        public CommandBarDockState DockState { get; set; } = CommandBarDockState.Top;

        public int MinHeight
        {
            get { return minHeight; }
            set { minHeight = value; if (Height < value) Height = value; }
        }

        /// <summary>The bar's row among the controller's bars, 0 at the form's edge.</summary>
        public int RowIndex { get; set; }
        public int RowOffset { get; set; }
        public bool DisableFloating { get; set; }
        public bool DockModeWrapping { get; set; }
        public bool HideChevron { get; set; }
        public bool HideDropDownButton { get; set; }
        public bool HideGripper { get; set; }
        public int MaxLength { get; set; }
        public int MinLength { get; set; }
        public bool OccupyFullRow { get; set; }
        public bool ShowDockModeText { get; set; }
    }

    public class CommandBarController : Component, ISupportInitialize
    {
        private Form hostForm;
        private bool initializing;
        private bool persistState;

        public CommandBarController(IContainer container) { container.Add(this); }

        public List<CommandBar> CommandBars { get; } = new List<CommandBar>();

        public Form HostForm
        {
            get { return hostForm; }
            set { hostForm = value; if (!initializing) Place(); }
        }

        /// <summary>When true, the shown/hidden state of the bars is saved as the host form closes.</summary>
        public bool PersistState
        {
            get { return persistState; }
            set
            {
                if (value && !persistState && hostForm != null) hostForm.FormClosing += delegate { SaveState(); };
                persistState = value;
            }
        }

        void ISupportInitialize.BeginInit() { initializing = true; }

        void ISupportInitialize.EndInit()
        {
            initializing = false;
            Place();
        }

        // Bars not yet on a form go onto the host form, the lowest row outermost; a saved state hides
        // the bars that were hidden when it was saved.
        private void Place()
        {
            if (hostForm == null) return;
            foreach (CommandBar bar in CommandBars.Where(b => b.Parent == null).OrderByDescending(b => b.RowIndex).ToList())
                hostForm.Controls.Add(bar);
            using (RegistryKey key = Registry.CurrentUser.OpenSubKey(KeyPath))
                if (key != null)
                    foreach (CommandBar bar in CommandBars)
                        if (Convert.ToString(key.GetValue(bar.Name)) == "0") bar.Visible = false;
        }

        private void SaveState()
        {
            using (RegistryKey key = Registry.CurrentUser.CreateSubKey(KeyPath))
                foreach (CommandBar bar in CommandBars)
                    if (!string.IsNullOrEmpty(bar.Name)) key.SetValue(bar.Name, bar.Visible ? "1" : "0");
        }

        private string KeyPath
        {
            get { return @"Software\" + Application.ProductName + @"\CommandBars\" + hostForm.Name; }
        }
    }
}
