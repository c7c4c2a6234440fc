// Stands in for DevExpress.XtraTab: XtraTabControl is a Windows Forms TabControl and XtraTabPage a TabPage; the
// page collection is the tab control's own pages (created through the overridable CreatePage).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraTab
{
    public enum ClosePageButtonShowMode { Default, InActiveTabPageHeader, InAllTabPageHeaders, InAllTabPagesAndTabControlHeader, InActiveTabPageAndTabControlHeader, InTabControlHeader, InActiveTabPageHeaderAndOnMouseHover }
    public enum PinPageButtonShowMode { Default, InActiveTabPageHeader, InAllTabPageHeaders }
    public enum TabHeaderLocation { Top, Left, Bottom, Right }
    public enum TabOrientation { Default, Horizontal, Vertical }
    public enum TabPageImagePosition { Near, Far, Center, None }
    public enum TabMiddleClickFiringMode { Default, MouseUp, MouseDown, None }
    [Flags] public enum TabButtons { None = 0, Prev = 1, Next = 2, Close = 4, Default = 8 }
    public enum TabButtonShowMode { Default, Always, WhenNeeded, Never }
    public partial class TabPageChangedEventArgs : EventArgs { public TabPageChangedEventArgs(XtraTabPage prevPage, XtraTabPage page) { PrevPage = prevPage; Page = page; } public XtraTabPage PrevPage { get; } public XtraTabPage Page { get; } }
    public delegate void TabPageChangedEventHandler(object sender, TabPageChangedEventArgs e);
    public partial class TabPageChangingEventArgs : TabPageChangedEventArgs { public TabPageChangingEventArgs(XtraTabPage prevPage, XtraTabPage page) : base(prevPage, page) { } public bool Cancel { get; set; } }
    public delegate void TabPageChangingEventHandler(object sender, TabPageChangingEventArgs e);
    public partial class TabPageCancelEventArgs : CancelEventArgs { public TabPageCancelEventArgs(XtraTabPage page, bool cancel) : base(cancel) { Page = page; } public XtraTabPage Page { get; } }
    public delegate void TabPageCancelEventHandler(object sender, TabPageCancelEventArgs e);
    public partial class PageAppearance { public AppearanceObject Header { get; } = new AppearanceObject(); public AppearanceObject HeaderActive { get; } = new AppearanceObject(); public AppearanceObject HeaderHotTracked { get; } = new AppearanceObject(); public AppearanceObject HeaderDisabled { get; } = new AppearanceObject(); public AppearanceObject PageClient { get; } = new AppearanceObject(); }
    public partial class XtraTabPageImageOptions { public object SvgImage { get; set; } public int ImageIndex { get; set; } = -1; public Size SvgImageSize { get; set; } }
    public partial class XtraTabPage : TabPage
    {
        public XtraTabPage() { }
        public XtraTabPage(string text) : base(text) { }
        public PageAppearance Appearance { get; } = new PageAppearance();
        public bool PageVisible { get => pageVisible; set { if (pageVisible == value) return; pageVisible = value; (TabControl as XtraTabControl)?.PageVisibilityChanged(this); } }
        bool pageVisible = true;
        public bool PageEnabled { get => Enabled; set => Enabled = value; }
        public XtraTabControl TabControl => owner;
        internal XtraTabControl owner;
        public Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public new int ImageIndex { get => ImageOptions.ImageIndex; set => ImageOptions.ImageIndex = value; }
        public XtraTabPageImageOptions ImageOptions { get; } = new XtraTabPageImageOptions();
        public DefaultBoolean ShowCloseButton { get; set; }
        public DefaultBoolean AllowGlyphSkinning { get; set; }
        public int TabPageWidth { get; set; }
        public string Tooltip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public string TooltipTitle { get; set; }
        public ToolTipIconType TooltipIconType { get; set; }
        public TabPageImagePosition ImagePadding2 { get; set; }
        public int Index2 => owner?.TabPages.IndexOf(this) ?? -1;
    }
    /// <summary>The pages of an XtraTabControl; hidden pages (PageVisible = False) stay in the collection but off the tab strip.</summary>
    public partial class XtraTabPageCollection : IEnumerable<XtraTabPage>, IEnumerable
    {
        readonly List<XtraTabPage> pages = new List<XtraTabPage>();
        public XtraTabPageCollection(XtraTabControl tabControl) { TabControl = tabControl; }
        public XtraTabControl TabControl { get; }
        public event CollectionChangeEventHandler CollectionChanged;
        public int Count => pages.Count;
        public XtraTabPage this[int i] => i >= 0 && i < pages.Count ? pages[i] : null;
        public XtraTabPage this[string name] => pages.FirstOrDefault(p => p.Name == name);
        protected virtual XtraTabPage CreatePage() => new XtraTabPage();
        public XtraTabPage Add() => Add("");
        public XtraTabPage Add(string text) { var p = CreatePage(); p.Text = text; Add(p); return p; }
        public void Add(XtraTabPage p) { if (pages.Contains(p)) return; p.owner = TabControl; pages.Add(p); TabControl.SyncPages(); CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Add, p)); }
        public void AddRange(XtraTabPage[] ps) { foreach (var p in ps) Add(p); }
        public void Insert(int i, XtraTabPage p) { p.owner = TabControl; pages.Insert(Math.Max(0, Math.Min(i, pages.Count)), p); TabControl.SyncPages(); CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Add, p)); }
        public void Remove(XtraTabPage p) { if (pages.Remove(p)) { TabControl.SyncPages(); CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Remove, p)); } }
        public void RemoveAt(int i) => Remove(this[i]);
        public void Clear() { pages.Clear(); TabControl.SyncPages(); CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Refresh, null)); }
        public bool Contains(XtraTabPage p) => pages.Contains(p);
        public int IndexOf(XtraTabPage p) => pages.IndexOf(p);
        public void Move(int newIndex, XtraTabPage p) { if (pages.Remove(p)) { pages.Insert(Math.Max(0, Math.Min(newIndex, pages.Count)), p); TabControl.SyncPages(); } }
        public IEnumerator<XtraTabPage> GetEnumerator() => pages.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
    public partial class XtraTabControl : TabControl
    {
        XtraTabPageCollection tabPages;
        bool syncing;
        XtraTabPage lastSelected;
        public XtraTabControl() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        protected virtual XtraTabPageCollection CreateTabCollection() => new XtraTabPageCollection(this);
        public new XtraTabPageCollection TabPages => tabPages ?? (tabPages = CreateTabCollection());
        public PageAppearance AppearancePage { get; } = new PageAppearance();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public ClosePageButtonShowMode ClosePageButtonShowMode { get; set; }
        public PinPageButtonShowMode PinPageButtonShowMode { get; set; }
        public TabHeaderLocation HeaderLocation { get => headerLocation; set { headerLocation = value; Alignment = value == TabHeaderLocation.Bottom ? TabAlignment.Bottom : value == TabHeaderLocation.Left ? TabAlignment.Left : value == TabHeaderLocation.Right ? TabAlignment.Right : TabAlignment.Top; } }
        TabHeaderLocation headerLocation;
        public TabOrientation HeaderOrientation { get; set; }
        public DefaultBoolean HeaderAutoFill { get; set; }
        public TabButtons HeaderButtons { get; set; }
        public TabButtonShowMode HeaderButtonsShowMode { get; set; }
        /// <summary>
        /// ShowTabHeader is only stored here: False does not hide the tab strip, unlike DevExpress,
        /// where it removes the page headers.
        /// </summary>
        public DefaultBoolean ShowTabHeader { get => showTabHeader; set { showTabHeader = value; } }
        DefaultBoolean showTabHeader;
        public DefaultBoolean ShowHeaderFocus { get; set; }
        public DefaultBoolean ShowToolTips { get; set; }
        public DefaultBoolean MultiLine2 { get; set; }
        public TabPageImagePosition PageImagePosition { get; set; }
        public object Images { get; set; }
        public XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public XtraEditors.Controls.BorderStyles BorderStylePage { get; set; }
        public TabMiddleClickFiringMode TabMiddleClickFiringMode { get; set; }
        public DefaultBoolean AllowHotTrack { get; set; }
        public bool Transition2 { get; set; }
        public List<object> CustomHeaderButtons { get; } = new List<object>();
        public event TabPageChangedEventHandler SelectedPageChanged;
        public event TabPageChangingEventHandler SelectedPageChanging;
        /// <summary>
        /// CloseButtonClick is never raised in this stub, and ClosePageButtonShowMode draws no
        /// close buttons. In DevExpress, the event fires when a page's close button is clicked.
        /// </summary>
        public event EventHandler CloseButtonClick;
        public event ViewInfo.CustomHeaderButtonEventHandler CustomHeaderButtonClick;
        public event EventHandler<EventArgs> HeaderButtonClick2;
        public XtraTabPage SelectedTabPage
        {
            get => SelectedTab as XtraTabPage;
            // Set to null, no page is taken as selected: the next page set raises SelectedPageChanged even if it was shown (003's TlacakForm selects null, then its panel's page, to load the new panel).
            set { if (value == null) { lastSelected = null; return; } if (base.TabPages.Contains(value)) { SelectedTab = value; ShowSelected(); FireIfChanged(); } }
        }
        public int SelectedTabPageIndex { get => SelectedTabPage == null ? -1 : TabPages.IndexOf(SelectedTabPage); set { var p = TabPages[value]; if (p != null) SelectedTabPage = p; } }
        internal void SyncPages()
        {
            syncing = true;
            try
            {
                var sel = SelectedTab;
                var want = TabPages.Where(p => p.PageVisible).ToList();
                foreach (TabPage p in base.TabPages.Cast<TabPage>().ToList()) if (!want.Contains(p)) base.TabPages.Remove(p);
                for (int i = 0; i < want.Count; i++)
                {
                    var idx = base.TabPages.IndexOf(want[i]);
                    if (idx == i) continue;
                    if (idx >= 0) base.TabPages.Remove(want[i]);
                    base.TabPages.Insert(i, want[i]);
                }
                if (sel != null && base.TabPages.Contains(sel)) SelectedTab = sel;
                ShowSelected();
            }
            finally { syncing = false; }
            FireIfChanged();
        }
        internal void PageVisibilityChanged(XtraTabPage p) => SyncPages();
        // Mono's TabControl leaves a page hidden that was taken out and put back at the selected index (PageVisible): the selected page is shown (through Control.Visible: TabPage's own Visible setter does nothing), as the control shows it.
        void ShowSelected() { Control c = SelectedTab; if (c != null && !c.Visible) c.Visible = true; }
        protected override void OnSelecting(TabControlCancelEventArgs e)
        {
            base.OnSelecting(e);
            if (syncing) return;
            var a = new TabPageChangingEventArgs(lastSelected, e.TabPage as XtraTabPage);
            SelectedPageChanging?.Invoke(this, a);
            if (a.Cancel) e.Cancel = true;
        }
        protected override void OnSelectedIndexChanged(EventArgs e) { base.OnSelectedIndexChanged(e); FireIfChanged(); }
        void FireIfChanged()
        {
            if (initializing) return;
            var cur = SelectedTabPage;
            if (cur == lastSelected) return;
            var prev = lastSelected; lastSelected = cur;
            SelectedPageChanged?.Invoke(this, new TabPageChangedEventArgs(prev, cur));
        }
        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (!syncing && e.Control is XtraTabPage p && !TabPages.Contains(p)) { p.owner = this; syncing = true; try { TabPages.Add(p); } finally { syncing = false; } }
        }
        /// <summary>
        /// BeginUpdate and EndUpdate do nothing in this stub, unlike DevExpress, where changes made
        /// between the two calls are laid out and painted once, at EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        /// <summary>
        /// This stub hit-tests only page headers, so any other point gives HitTest None. DevExpress
        /// also reports PageHeaderButtons for the header buttons and PageClient for a page's client
        /// area.
        /// </summary>
        public ViewInfo.XtraTabHitInfo CalcHitInfo(Point p) { for (int i = 0; i < base.TabPages.Count; i++) if (GetTabRect(i).Contains(p)) return new ViewInfo.XtraTabHitInfo { Page = base.TabPages[i] as XtraTabPage, HitTest = ViewInfo.XtraTabHitTest.PageHeader }; return new ViewInfo.XtraTabHitInfo(); }
        /// <summary>
        /// MakePageVisible does nothing in this stub, unlike DevExpress, which scrolls the tab
        /// headers so that the page's header comes into view.
        /// </summary>
        public void MakePageVisible(XtraTabPage p) { }
    }
}
namespace DevExpress.XtraTab.ViewInfo
{
    public enum XtraTabHitTest { None, PageHeader, PageHeaderButtons, PageClient }
    public partial class XtraTabHitInfo { public XtraTabPage Page { get; set; } public XtraTabHitTest HitTest { get; set; } }
    public partial class CustomHeaderButtonEventArgs : EventArgs { public CustomHeaderButtonEventArgs(object button, XtraTabPage page) { Button = button; ActivePage = page; } public object Button { get; } public XtraTabPage ActivePage { get; } }
    public delegate void CustomHeaderButtonEventHandler(object sender, CustomHeaderButtonEventArgs e);
    public partial class ClosePageButtonEventArgs : EventArgs { public ClosePageButtonEventArgs(object page) { Page = page; } public object Page { get; } }
}
namespace DevExpress.XtraTab.Buttons { public partial class CustomHeaderButton { public CustomHeaderButton() { } public CustomHeaderButton(XtraEditors.Controls.ButtonPredefines kind) { Kind = kind; } public XtraEditors.Controls.ButtonPredefines Kind { get; set; } public string Caption { get; set; } public string ToolTip { get; set; } public object Tag { get; set; } public bool Visible { get; set; } = true; public bool Enabled { get; set; } = true; public Image Image { get; set; } } }
