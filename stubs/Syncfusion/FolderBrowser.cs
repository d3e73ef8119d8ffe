// Stand-in for Syncfusion's FolderBrowser and PopupControlContainer (Syncfusion.Windows.Forms).
// FolderBrowser shows the WinForms folder dialog and hands the chosen path to FolderBrowserCallback.
// PopupControlContainer is a bordered panel the program shows and hides.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace Syncfusion.Windows.Forms
{
    public enum FolderBrowserStyles
    {
        BrowseForEverything
    }

    public class FolderBrowserCallbackEventArgs : EventArgs
    {
        internal FolderBrowserCallbackEventArgs(string path) { Path = path; }
        public string Path { get; private set; }
    }

    public delegate void FolderBrowserCallbackEventHandler(object sender, FolderBrowserCallbackEventArgs e);

    public class FolderBrowser : Component
    {
        public event FolderBrowserCallbackEventHandler FolderBrowserCallback;

        public FolderBrowserStyles Style { get; set; }
        public string Description { get; set; } = "";

        public DialogResult ShowDialog(IWin32Window owner)
        {
            using (var dialog = new FolderBrowserDialog())
            {
                dialog.Description = Description;
                DialogResult result = dialog.ShowDialog(owner);
                if (result == DialogResult.OK && dialog.SelectedPath.Length > 0)
                    FolderBrowserCallback?.Invoke(this, new FolderBrowserCallbackEventArgs(dialog.SelectedPath));
                return result;
            }
        }
    }

    public class PopupControlContainer : Panel
    {
        public PopupControlContainer()
        {
            BorderStyle = BorderStyle.FixedSingle;
        }
    }
}
