// Stand-in for a browser engine (a renderer) behind Mono's System.Windows.Forms.WebBrowser, which
// loads it when MONO_BROWSER_ENGINE=webkit. It renders nothing: Navigation.Go fetches an absolute
// URL with an HTTP GET, off the UI thread, sending the user name and password that the URL carries.
// It is C# because Visual Basic cannot implement IWebBrowser (its CreateNewWindow delegate returns
// a Boolean). Members that nothing calls do nothing.
using System;
using System.Net;
using System.Text;
using System.Threading;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

#pragma warning disable 67
namespace Mono.WebKit
{
    /// <summary>
    /// Draws no page, raises none of its events and gives null for Window and Document, unlike a
    /// working engine, which renders into the handle given to Load and exposes the loaded DOM. Only
    /// Navigation.Go acts: it queues a background HTTP GET of an absolute URL, discards the
    /// response and keeps no history.
    /// </summary>
    public class WebBrowser : IWebBrowser
    {
        readonly Navigation navigation = new Navigation();

        public bool Load(IntPtr handle, int width, int height) { return true; }
        public void Shutdown() { }
        public void FocusIn(FocusOption focus) { }
        public void FocusOut() { }
        public void Activate() { }
        public void Deactivate() { }
        public void Resize(int width, int height) { }
        public void Render(byte[] data) { }
        public void Render(string html) { }
        public void Render(string html, string uri, string contentType) { }
        public void ExecuteScript(string script) { }
        public bool Initialized { get { return true; } }
        public IWindow Window { get { return null; } }
        public IDocument Document { get { return null; } }
        public bool Offline { get; set; }
        public INavigation Navigation { get { return navigation; } }

        public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick,
            MouseDown, MouseEnter, MouseLeave, MouseMove, MouseUp;
        public event EventHandler Focus;
        public event CreateNewWindowEventHandler CreateNewWindow;
        public event AlertEventHandler Alert;
        public event LoadStartedEventHandler LoadStarted;
        public event LoadCommitedEventHandler LoadCommited;
        public event ProgressChangedEventHandler ProgressChanged;
        public event LoadFinishedEventHandler LoadFinished;
        public event StatusChangedEventHandler StatusChanged;
        public event SecurityChangedEventHandler SecurityChanged;
        public event ContextMenuEventHandler ContextMenuShown;
        public event NavigationRequestedEventHandler NavigationRequested;
    }

    class Navigation : INavigation
    {
        public void Go(string url)
        {
            Uri uri;
            if (Uri.TryCreate(url, UriKind.Absolute, out uri))
                ThreadPool.QueueUserWorkItem(delegate { Fetch(uri); });
        }

        static void Fetch(Uri uri)
        {
            try
            {
                var request = (HttpWebRequest)WebRequest.Create(uri);
                if (uri.UserInfo != "")
                    request.Headers[HttpRequestHeader.Authorization] = "Basic " +
                        Convert.ToBase64String(Encoding.UTF8.GetBytes(Uri.UnescapeDataString(uri.UserInfo)));
                request.GetResponse().Close();
            }
            catch (WebException e)
            {
                if (e.Response != null)
                    e.Response.Close();
            }
        }

        public void Go(string url, LoadFlags flags) { Go(url); }
        public bool CanGoBack { get { return false; } }
        public bool CanGoForward { get { return false; } }
        public int HistoryCount { get { return 0; } }
        public bool Back() { return false; }
        public bool Forward() { return false; }
        public void Home() { }
        public void Reload() { }
        public void Reload(ReloadOption option) { }
        public void Stop() { }
        public void Go(int index) { }
        public void Go(int index, bool relative) { }
    }
}
