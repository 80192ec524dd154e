// Stand-in for the web engine behind Mono's WebBrowser control, whose own engine (Gecko) is gone
// here. With MONO_BROWSER_ENGINE=webkit, Mono loads the class Mono.WebKit.WebBrowser from the
// assembly mono-webkit. It fetches pages with WebRequest (so http_proxy applies), reads their
// titles and keeps a history, but draws nothing. It is C#, not Visual Basic, because Visual Basic
// cannot implement IWebBrowser: its CreateNewWindow event has a delegate that returns Boolean
// (error BC31084).
using System;
using System.Collections.Generic;
using System.IO;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;
using System.Windows.Forms;
using Mono.WebBrowser;
using Mono.WebBrowser.DOM;

namespace Mono.WebKit
{
    public class WebBrowser : IWebBrowser, INavigation
    {
        Control host;
        readonly List<string> history = new List<string>();
        int current = -1;
        // The number of the newest load: the events of an older or stopped load are dropped.
        int load;
        readonly Document document = new Document();

        public bool Load(IntPtr handle, int width, int height)
        {
            host = Control.FromHandle(handle);
            // Mono's WebBrowser gives DocumentTitle only once its Document was read after the load.
            ((System.Windows.Forms.WebBrowser)host).DocumentCompleted += (sender, e) =>
            {
                var read = ((System.Windows.Forms.WebBrowser)sender).Document;
            };
            return true;
        }

        public void Go(string url)
        {
            url = (url ?? "").Trim();
            if (url.Length == 0)
                url = "about:blank";
            else if (!url.Contains("://") && !url.StartsWith("about:"))
                url = "http://" + url;
            history.RemoveRange(current + 1, history.Count - current - 1);
            history.Add(url);
            current++;
            Open(url);
        }

        public bool Back()
        {
            if (!CanGoBack) return false;
            Open(history[--current]);
            return true;
        }

        public bool Forward()
        {
            if (!CanGoForward) return false;
            Open(history[++current]);
            return true;
        }

        public void Reload(ReloadOption option)
        {
            if (current >= 0) Open(history[current]);
        }

        public void Stop() => load++;

        public bool CanGoBack => current > 0;
        public bool CanGoForward => current < history.Count - 1;
        public int HistoryCount => history.Count;

        void Open(string url)
        {
            int id = ++load;
            LoadStarted?.Invoke(this, new LoadStartedEventArgs(url, ""));
            ThreadPool.QueueUserWorkItem(state =>
            {
                string title = "";
                if (url != "about:blank")
                {
                    try
                    {
                        using (var response = WebRequest.Create(url).GetResponse())
                        using (var stream = response.GetResponseStream())
                        {
                            var page = new MemoryStream();
                            var buffer = new byte[4096];
                            int count;
                            while ((count = stream.Read(buffer, 0, buffer.Length)) > 0)
                            {
                                page.Write(buffer, 0, count);
                                int read = (int)page.Length, length = (int)Math.Max(response.ContentLength, read);
                                Raise(id, () => ProgressChanged?.Invoke(this, new Mono.WebBrowser.ProgressChangedEventArgs(read, length)));
                            }
                            var match = Regex.Match(Encoding.UTF8.GetString(page.ToArray()), "<title>(.*?)</title>",
                                RegexOptions.IgnoreCase | RegexOptions.Singleline);
                            if (match.Success) title = WebUtility.HtmlDecode(match.Groups[1].Value.Trim());
                        }
                    }
                    catch (System.Exception e)
                    {
                        title = e.Message;
                    }
                }
                Raise(id, () =>
                {
                    LoadCommited?.Invoke(this, new LoadCommitedEventArgs(url));
                    document.Url = url;
                    document.Title = title;
                    LoadFinished?.Invoke(this, new LoadFinishedEventArgs(url));
                });
            });
        }

        // Runs an event of load id on the UI thread, unless a newer load or Stop came since.
        void Raise(int id, Action raise)
        {
            try
            {
                host.BeginInvoke((MethodInvoker)(() => { if (id == load) raise(); }));
            }
            catch (InvalidOperationException)
            {
                // The browser's window is gone, and the load with it.
            }
        }

        public INavigation Navigation => this;
        public IDocument Document => document;
        public bool Initialized => host != null;
        public IWindow Window => null;
        /// <summary>
        /// Offline is only stored here: Open fetches every page over the network whatever its
        /// value, where an engine that honours it would not go online.
        /// </summary>
        public bool Offline { get; set; }
        public void Shutdown() => load++;
        public void FocusIn(FocusOption focus) { }
        public void FocusOut() { }
        public void Activate() { }
        public void Deactivate() { }
        public void Resize(int width, int height) { }
        public void Render(byte[] data) { }
        public void Render(string html) { }
        public void Render(string html, string uri, string contentType) { }
        /// <summary>
        /// The script is ignored and nothing runs, unlike a real browser engine, which runs it in
        /// the loaded page.
        /// </summary>
        public void ExecuteScript(string script) { }
        /// <summary>
        /// This does nothing and leaves history and the page as they are, unlike a real engine,
        /// which loads its home page.
        /// </summary>
        public void Home() { }
        public void Reload() => Reload(ReloadOption.None);
        /// <summary>
        /// Both Go overloads that take an index ignore it and stay on the current page, unlike a
        /// real engine, which moves through history by index; only Back and Forward change current
        /// here.
        /// </summary>
        public void Go(int index) { }
        public void Go(int index, bool relative) { }
        public void Go(string url, LoadFlags flags) => Go(url);

        public event LoadStartedEventHandler LoadStarted;
        public event LoadCommitedEventHandler LoadCommited;
        public event Mono.WebBrowser.ProgressChangedEventHandler ProgressChanged;
        public event LoadFinishedEventHandler LoadFinished;
        public event NodeEventHandler KeyDown, KeyPress, KeyUp, MouseClick, MouseDoubleClick, MouseDown, MouseEnter,
            MouseLeave, MouseMove, MouseUp;
        public event EventHandler Focus;
        public event CreateNewWindowEventHandler CreateNewWindow;
        public event AlertEventHandler Alert;
        public event StatusChangedEventHandler StatusChanged;
        public event SecurityChangedEventHandler SecurityChanged;
        public event ContextMenuEventHandler ContextMenuShown;
        public event NavigationRequestedEventHandler NavigationRequested;
    }

    // The loaded page: its address and the text of its <title>; it has no element tree.
    class Document : IDocument
    {
        public string Url { get; set; }
        public string Title { get; set; }
        public string ActiveLinkColor { get; set; }
        public string Background { get; set; }
        public string BackColor { get; set; }
        public string Charset { get; set; }
        public string Cookie { get; set; }
        public string ForeColor { get; set; }
        public string LinkColor { get; set; }
        public string VisitedLinkColor { get; set; }
        public string Value { get; set; }
        public string Domain => null;
        public string LocalName => null;
        public IElement Active => null;
        public IElement Body => null;
        public IElement DocumentElement => null;
        public IElementCollection Anchors => null;
        public IElementCollection Applets => null;
        public IElementCollection Forms => null;
        public IElementCollection Images => null;
        public IElementCollection Links => null;
        public IDocumentType DocType => null;
        public IDOMImplementation Implementation => null;
        public IStylesheetList Stylesheets => null;
        public IWindow Window => null;
        public IAttributeCollection Attributes => null;
        public INodeList ChildNodes => null;
        public INode FirstChild => null;
        public INode LastChild => null;
        public INode Next => null;
        public INode Parent => null;
        public INode Previous => null;
        public IDocument Owner => this;
        public NodeType Type => NodeType.Document;
        public IntPtr AccessibleObject => IntPtr.Zero;
        public IAttribute CreateAttribute(string name) => null;
        public IElement CreateElement(string tagName) => null;
        public IElement GetElementById(string id) => null;
        public IElement GetElement(int x, int y) => null;
        public IElementCollection GetElementsByTagName(string id) => null;
        public void Write(string text) { }
        public string InvokeScript(string script) => null;
        public INode InsertBefore(INode newChild, INode refChild) => null;
        public INode ReplaceChild(INode newChild, INode oldChild) => null;
        public INode RemoveChild(INode child) => null;
        public INode AppendChild(INode child) => null;
        public void FireEvent(string eventName) { }
        public void AttachEventHandler(string eventName, EventHandler handler) { }
        public void DetachEventHandler(string eventName, EventHandler handler) { }
        public void AttachEventHandler(string eventName, Delegate handler) { }
        public void DetachEventHandler(string eventName, Delegate handler) { }

        public event EventHandler LoadStopped;
        public event NodeEventHandler Click, DoubleClick, KeyDown, KeyPress, KeyUp, MouseDown, MouseEnter, MouseLeave,
            MouseMove, MouseOver, MouseUp, OnFocus, OnBlur;
    }
}
