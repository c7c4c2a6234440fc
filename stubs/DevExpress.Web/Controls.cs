// Stand-in for the DevExpress ASP.NET containers and small controls (form layout, callback, menu, nav bar, panels,
// popup, page control, splitter, loading panel, timer, hidden field, upload, HTML editor, grid lookup) on the nearest
// System.Web controls; options and styles keep what is set.
using System;
using System.Collections.Generic;
using System.IO;
using System.Web;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxClasses;

namespace DevExpress.Web.ASPxFormLayout
{
    public class LayoutItem
    {
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
    }
    // The layout's items by path ("0_0_1": group, item): each keeps its caption.
    public class ASPxFormLayout : Panel
    {
        readonly Dictionary<string, LayoutItem> items = new Dictionary<string, LayoutItem>();
        public LayoutItem FindItemByPath(string path)
        {
            LayoutItem it;
            if (!items.TryGetValue(path, out it)) items[path] = it = new LayoutItem();
            return it;
        }
    }
    public class LayoutItemNestedControlContainer : Control { }
}
namespace DevExpress.Web.ASPxCallback
{
    public class CallbackEventArgs : EventArgs
    {
        public CallbackEventArgs(string parameter) { Parameter = parameter; }
        public string Parameter { get; private set; }
        public string Result { get; set; }
    }
    public delegate void CallbackEventHandler(object source, CallbackEventArgs e);
    public class ASPxCallback : Control
    {
        public event CallbackEventHandler Callback;
        public string ClientInstanceName { get; set; }
        public JSProperties JSProperties { get; } = new JSProperties();
        public ClientSideEvents ClientSideEvents { get; } = new ClientSideEvents();
        protected virtual void OnCallback(CallbackEventArgs e) { Callback?.Invoke(this, e); }
    }
}
namespace DevExpress.Web.ASPxMenu
{
    public class MenuItem
    {
        public MenuItem() { }
        public MenuItem(string text, string name, string imageUrl) { Text = text; Name = name; Image.Url = imageUrl; }
        public string Text { get; set; }
        public string Name { get; set; }
        public string NavigateUrl { get; set; }
        public string ToolTip { get; set; }
        public bool Visible { get; set; } = true;
        public bool Enabled { get; set; } = true;
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        public ImageProperties Image { get; } = new ImageProperties();
        public Style ItemStyle { get; } = new Style();
        public MenuItemCollection Items { get; } = new MenuItemCollection();
    }
    public class MenuItemCollection : List<MenuItem>
    {
        public MenuItem Add(string text) { return Add(text, text, null); }
        public MenuItem Add(string text, string name) { return Add(text, name, null); }
        public MenuItem Add(string text, string name, string imageUrl) { var it = new MenuItem(text, name, imageUrl); Add(it); return it; }
        public MenuItem FindByName(string name) { return Find(i => i.Name == name); }
        public int IndexOfName(string name) { return FindIndex(i => i.Name == name); }
    }
    // The menu's items (name, text, link, image, sub-items) are shown through the System.Web menu when it renders.
    // The menu holds the System.Web menu it shows (not derived from it: the markup's <Items> then names one property).
    [ParseChildren(true), PersistChildren(false)]
    public class ASPxMenu : WebControl
    {
        public MenuItemCollection Items { get; } = new MenuItemCollection();
        public Orientation Orientation { get; set; } = Orientation.Horizontal;
        public string ClientInstanceName { get; set; }
        public ClientSideEvents ClientSideEvents { get; } = new ClientSideEvents();
        public JSProperties JSProperties { get; } = new JSProperties();
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
        protected override void OnPreRender(EventArgs e)
        {
            var menu = new Menu { Orientation = Orientation };
            if (ID != null) menu.ID = ID + "_m";
            Fill(menu.Items, Items, ClientSideEvents.ItemClick);
            Controls.Clear();
            Controls.Add(menu);
            base.OnPreRender(e);
        }
        // An item without a link runs the menu's client ItemClick handler with the item (e.item.name).
        internal static void Fill(System.Web.UI.WebControls.MenuItemCollection target, MenuItemCollection items, string itemClick)
        {
            foreach (var it in items)
            {
                if (!it.Visible) continue;
                var url = string.IsNullOrEmpty(it.NavigateUrl) && !string.IsNullOrEmpty(itemClick) ? "javascript:(" + itemClick + ")(null,{item:{name:'" + HttpUtility.JavaScriptStringEncode(it.Name ?? "") + "'}});" : it.NavigateUrl ?? "";
                var m = new System.Web.UI.WebControls.MenuItem(it.Text ?? "", it.Name ?? "", it.Image.Url ?? "", url) { Enabled = it.Enabled, ToolTip = it.ToolTip ?? "" };
                Fill(m.ChildItems, it.Items, itemClick);
                target.Add(m);
            }
        }
    }
    public class ASPxPopupMenu : ASPxMenu { }
}
namespace DevExpress.Web.ASPxNavBar
{
    // The nav bar: its items as a vertical menu of links.
    public class ASPxNavBar : DevExpress.Web.ASPxMenu.ASPxMenu
    {
        public ASPxNavBar() { Orientation = Orientation.Vertical; }
        // The markup's groups (<Groups><dx:NavBarGroup><Items><dx:NavBarItem …/>); their items join Items at Init.
        public NavBarGroupCollection Groups { get; } = new NavBarGroupCollection();
        protected override void OnInit(EventArgs e)
        {
            foreach (var g in Groups) Items.AddRange(g.Items);
            base.OnInit(e);
        }
    }
}
namespace DevExpress.Web.ASPxRoundPanel
{
    public class ASPxRoundPanel : Panel
    {
        public string HeaderText { get; set; }
        public bool ShowHeader { get; set; } = true;
    }
}
namespace DevExpress.Web.ASPxLoadingPanel
{
    public class ASPxLoadingPanel : Panel
    {
        public string ClientInstanceName { get; set; }
        public bool Modal { get; set; }
    }
}
namespace DevExpress.Web.ASPxPanel
{
    public class PanelContent : Control { }
    public class ASPxPanel : Panel
    {
        public string ClientInstanceName { get; set; }
        public JSProperties JSProperties { get; } = new JSProperties();
    }
}
namespace DevExpress.Web.ASPxPopupControl
{
    // The popup window: a panel shown in the page; its placement and window options keep what is set.
    public class ASPxPopupControl : Panel
    {
        public string ClientInstanceName { get; set; }
        public string HeaderText { get; set; }
        public string ContentUrl { get; set; }
        public bool Modal { get; set; }
        public bool AllowDragging { get; set; }
        public bool AllowResize { get; set; }
        public bool AutoUpdatePosition { get; set; }
        public bool ShowCloseButton { get; set; } = true;
        public bool ShowOnPageLoad { get; set; }
        public ResizingMode ResizingMode { get; set; }
        public PopupHorizontalAlign PopupHorizontalAlign { get; set; }
        public PopupVerticalAlign PopupVerticalAlign { get; set; }
        public Style HeaderStyle { get; } = new Style();
        public Style ContentStyle { get; } = new Style();
        public JSProperties JSProperties { get; } = new JSProperties();
    }
}
namespace DevExpress.Web.ASPxTabControl
{
    // The page control: a panel whose tab pages are its child views.
    public class ASPxPageControl : Panel
    {
        public int ActiveTabIndex { get; set; }
        public string ClientInstanceName { get; set; }
        public JSProperties JSProperties { get; } = new JSProperties();
    }
}
namespace DevExpress.Web.ASPxSplitter
{
    public class ASPxSplitter : Panel { public string ClientInstanceName { get; set; } }
}
namespace DevExpress.Web.ASPxTimer
{
    // The timer ticks on the page's next post back after Interval (ms): here each post back of an enabled timer.
    public class ASPxTimer : Control
    {
        public event EventHandler Tick;
        public int Interval { get; set; } = 60000;
        public bool Enabled { get; set; } = true;
        public string ClientInstanceName { get; set; }
        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            if (Enabled && Page != null && Page.IsPostBack) Tick?.Invoke(this, EventArgs.Empty);
        }
        // The browser posts the page back when the interval is over (the post back raises Tick).
        protected override void Render(HtmlTextWriter writer)
        {
            if (Enabled) writer.Write("<script>setTimeout(function(){{document.forms[0].submit();}},{0});</script>", Interval);
        }
    }
}
namespace DevExpress.Web.ASPxHiddenField
{
    // The values the page keeps between requests by name (in its view state); they go to the browser in a hidden
    // input (name=value pairs URL-encoded, joined by ;) whose posted values the client script may have changed, as the real one.
    public class ASPxHiddenField : Control, IPostBackDataHandler
    {
        public string ClientInstanceName { get; set; }
        protected override void Render(HtmlTextWriter writer)
        {
            var hodnoty = new List<string>();
            foreach (string k in ViewState.Keys)
                if (k.StartsWith("hf_")) hodnoty.Add(HttpUtility.UrlEncode(k.Substring(3)) + "=" + HttpUtility.UrlEncode(Convert.ToString(ViewState[k])));
            writer.Write("<input type=\"hidden\" name=\"{0}\" value=\"{1}\" />", UniqueID, HttpUtility.HtmlAttributeEncode(string.Join(";", hodnoty)));
        }
        // A value the browser changed comes back as text; one it left keeps its type.
        public bool LoadPostData(string postDataKey, System.Collections.Specialized.NameValueCollection postCollection)
        {
            foreach (var par in (postCollection[postDataKey] ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
            {
                var kv = par.Split(new[] { '=' }, 2);
                string k = HttpUtility.UrlDecode(kv[0]), v = kv.Length > 1 ? HttpUtility.UrlDecode(kv[1]) : "";
                if (v != Convert.ToString(Get(k))) Set(k, v);
            }
            return false;
        }
        public void RaisePostDataChangedEvent() { }
        public void Set(string name, object value) { ViewState["hf_" + name] = value; }
        public object Get(string name) { return ViewState["hf_" + name]; }
        public bool Contains(string name) { return ViewState["hf_" + name] != null; }
        public object this[string name] { get { return Get(name); } set { Set(name, value); } }
        public void Clear() { ViewState.Clear(); }
    }
}
namespace DevExpress.Web.ASPxUploadControl
{
    public enum UploadControlUploadMode { Standard, Advanced, Auto }
    public enum CancelButtonHorizontalPosition { Left, Center, Right }
    public class UploadedFile
    {
        readonly HttpPostedFile file;
        public UploadedFile(HttpPostedFile file) { this.file = file; }
        public string FileName { get { return file == null ? "" : Path.GetFileName(file.FileName); } }
        public long ContentLength { get { return file == null ? 0 : file.ContentLength; } }
        public string ContentType { get { return file == null ? "" : file.ContentType; } }
        public bool IsValid { get; set; } = true;
        byte[] bytes;
        public byte[] FileBytes
        {
            get
            {
                if (bytes == null)
                {
                    if (file == null) return bytes = new byte[0];
                    var ms = new MemoryStream(); file.InputStream.Position = 0; file.InputStream.CopyTo(ms); bytes = ms.ToArray();
                }
                return bytes;
            }
        }
        public Stream FileContent { get { return file?.InputStream; } }
        public void SaveAs(string path) { File.WriteAllBytes(path, FileBytes); }
    }
    public class FileUploadCompleteEventArgs : EventArgs
    {
        public FileUploadCompleteEventArgs(UploadedFile uploadedFile) { UploadedFile = uploadedFile; IsValid = true; }
        public UploadedFile UploadedFile { get; private set; }
        public bool IsValid { get; set; }
        public string CallbackData { get; set; }
        public string ErrorText { get; set; }
    }
    public delegate void FileUploadCompleteEventHandler(object sender, FileUploadCompleteEventArgs e);
    public class UploadButtonProperties { public string Text { get; set; } public ImageProperties Image { get; } = new ImageProperties(); }
    public class UploadAdvancedModeSettings { public string TemporaryFolder { get; set; } = "~/App_Data/UploadTemp/"; public bool EnableMultiSelect { get; set; } }
    // The upload: a posted file raises FileUploadComplete on the post back that carries it.
    public class ASPxUploadControl : FileUpload
    {
        public event FileUploadCompleteEventHandler FileUploadComplete;
        public string ClientInstanceName { get; set; }
        public UploadControlUploadMode UploadMode { get; set; }
        public bool ShowProgressPanel { get; set; }
        public bool ShowUploadButton { get; set; }
        public CancelButtonHorizontalPosition CancelButtonHorizontalPosition { get; set; }
        public UploadButtonProperties UploadButton { get; } = new UploadButtonProperties();
        public UploadButtonProperties BrowseButton { get; } = new UploadButtonProperties();
        public UploadButtonProperties CancelButton { get; } = new UploadButtonProperties();
        public UploadAdvancedModeSettings AdvancedModeSettings { get; } = new UploadAdvancedModeSettings();
        public JSProperties JSProperties { get; } = new JSProperties();
        public ClientSideEvents ClientSideEvents { get; } = new ClientSideEvents();
        public UploadedFile UploadedFile { get; private set; }
        protected override void OnLoad(EventArgs e)
        {
            base.OnLoad(e);
            if (Page != null && Page.IsPostBack && HasFile)
            {
                UploadedFile = new UploadedFile(PostedFile);
                FileUploadComplete?.Invoke(this, new FileUploadCompleteEventArgs(UploadedFile));
            }
        }
    }
}
namespace DevExpress.Web.ASPxHtmlEditor
{
    public enum HtmlEditorImportFormat { Rtf, Html, Txt }
    public enum HtmlEditorExportFormat { Rtf, Html, Txt, Pdf, Docx, Mht, Odt }
    public class HtmlEditorImageUploadSettings { public string UploadImageFolder { get; set; } }
    // The HTML editor: a multi-line text box holding the HTML; RTF is read and written through the
    // stand-in's RichEditDocumentServer (RTF to HTML), text as plain text.
    public class ASPxHtmlEditor : TextBox
    {
        public ASPxHtmlEditor() { TextMode = TextBoxMode.MultiLine; }
        public string Html { get { return Text; } set { Text = value; } }
        public string ClientInstanceName { get; set; }
        public HtmlEditorImageUploadSettings SettingsImageUpload { get; } = new HtmlEditorImageUploadSettings();
        public void Import(HtmlEditorImportFormat format, Stream stream)
        {
            var text = new StreamReader(stream).ReadToEnd();
            if (format == HtmlEditorImportFormat.Rtf && text.TrimStart().StartsWith("{\\rtf"))
            {
                var doc = new DevExpress.XtraRichEdit.RichEditDocumentServer { RtfText = text };
                Html = doc.HtmlText;
            }
            else Html = text;
        }
        public void Export(HtmlEditorExportFormat format, Stream stream)
        {
            string text = Html ?? "";
            if (format == HtmlEditorExportFormat.Rtf)
            {
                var doc = new DevExpress.XtraRichEdit.RichEditDocumentServer { HtmlText = text };
                text = doc.RtfText;
            }
            var w = new StreamWriter(stream); w.Write(text); w.Flush();
        }
    }
}
namespace DevExpress.Web.ASPxGridLookup
{
    // The grid lookup: a drop-down list over its grid's data source (key and text fields); the grid keeps its columns.
    // The markup's <Columns> are its grid's columns.
    [ParseChildren(true), PersistChildren(false)]
    public class ASPxGridLookup : DevExpress.Web.ASPxEditors.ASPxComboBox
    {
        public DevExpress.Web.ASPxGridView.ASPxGridView GridView { get; } = new DevExpress.Web.ASPxGridView.ASPxGridView();
        public DataControlFieldCollection Columns { get { return GridView.Columns; } }
        public bool AutoGenerateColumns { get; set; }
        public string KeyFieldName { get { return DataValueField; } set { DataValueField = value; } }
        public string TextFormatString { get; set; }
    }
}
