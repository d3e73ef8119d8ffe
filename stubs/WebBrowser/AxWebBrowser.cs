// Stand-in for the WebBrowser ActiveX control's wrapper (AxSHDocVw.AxWebBrowser). There is no browser
// engine: it loads the page at an address (a file, or http), shows the page's text in a read-only text
// box, and keeps the back/forward history. Home is the first address it was sent to.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace AxSHDocVw
{
    public class AxWebBrowser : UserControl, ISupportInitialize
    {
        readonly TextBox page = new TextBox { Multiline = true, ReadOnly = true, ScrollBars = ScrollBars.Both, Dock = DockStyle.Fill };
        readonly List<Uri> history = new List<Uri>();
        int current = -1;
        WebClient loader;

        public AxWebBrowser() { Controls.Add(page); }

        public AxHost.State OcxState { get; set; }

        public void Navigate(string URL) { Navigate2(URL); }

        // A new address drops the pages ahead of the current one.
        public void Navigate2(object URL)
        {
            history.RemoveRange(current + 1, history.Count - current - 1);
            history.Add(Address(URL.ToString()));
            current = history.Count - 1;
            Load();
        }

        public void GoBack() { if (current > 0) { current--; Load(); } }

        public void GoForward() { if (current < history.Count - 1) { current++; Load(); } }

        public void GoHome() { if (history.Count > 0) Navigate2(history[0]); }

        // Stops a page that is still loading.
        public void Stop() { loader?.CancelAsync(); }

        // Loads the current page again.
        public new void Refresh()
        {
            if (current >= 0) Load();
            base.Refresh();
        }

        static Uri Address(string text)
        {
            Uri u;
            if (File.Exists(text)) return new Uri(Path.GetFullPath(text));
            return Uri.TryCreate(text, UriKind.Absolute, out u) ? u : new Uri("http://" + text);
        }

        void Load()
        {
            loader?.CancelAsync();
            WebClient w = loader = new WebClient { Encoding = Encoding.UTF8 };
            w.DownloadStringCompleted += (s, e) =>
            {
                if (w == loader && !e.Cancelled) page.Text = e.Error != null ? e.Error.Message : PageText(e.Result);
            };
            w.DownloadStringAsync(history[current]);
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
