// Stands in for DevExpress.XtraBars docking (DockManager, DockPanel), the document manager with its tabbed view
// (MDI children are the documents; activating a document activates its form), the ribbon classes the code
// creates (kept as plain item holders), alerts and navigation containers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraBars.Docking
{
    public enum DockVisibility { Visible, Hidden, AutoHide }
    public enum DockingStyle { Float, Top, Bottom, Left, Right, Fill }
    public partial class DockPanelOptions { public bool ShowCloseButton { get; set; } = true; public bool ShowMaximizeButton { get; set; } = true; public bool ShowAutoHideButton { get; set; } = true; public bool FloatOnDblClick { get; set; } = true; public bool AllowDockFill { get; set; } = true; public bool AllowDockAsTabbedDocument { get; set; } public bool AllowFloating { get; set; } = true; public bool ResizeDirection2 { get; set; } public bool AllowDockBottom { get; set; } = true; public bool AllowDockTop { get; set; } = true; public bool AllowDockLeft { get; set; } = true; public bool AllowDockRight { get; set; } = true; }
    public partial class ControlContainer : Panel { }
    public partial class AutoHideContainer : Panel { }
    /// <summary>A dock panel: a Panel docked at the form edge, with its caption on top.</summary>
    public partial class DockPanel : Panel
    {
        public DockPanel() { }
        DockVisibility visibility;
        /// <summary>
        /// Setting AutoHide leaves the panel fully shown in this stub, unlike DevExpress, where an
        /// auto-hidden panel collapses into a tab on the form edge and slides out only on demand.
        /// </summary>
        public DockVisibility Visibility { get => visibility; set { visibility = value; Visible = value != DockVisibility.Hidden; VisibilityChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler VisibilityChanged;
        public event EventHandler ClosingPanel2;
        public event EventHandler ClosedPanel;
        public DockPanelOptions Options { get; } = new DockPanelOptions();
        public Guid ID { get; set; }
        public Size OriginalSize { get; set; }
        public Size FloatSize { get; set; }
        public Point FloatLocation { get; set; }
        public DockingStyle SavedDock { get; set; }
        public int SavedIndex { get; set; }
        public DockingStyle SavedParent2 { get; set; }
        public DockingStyle Dock2 { get; set; }
        public new DockingStyle Dock { get => dock; set { dock = value; base.Dock = value == DockingStyle.Left ? DockStyle.Left : value == DockingStyle.Right ? DockStyle.Right : value == DockingStyle.Top ? DockStyle.Top : value == DockingStyle.Bottom ? DockStyle.Bottom : value == DockingStyle.Fill ? DockStyle.Fill : DockStyle.None; } }
        DockingStyle dock;
        public ControlContainer ControlContainer => Controls.OfType<ControlContainer>().FirstOrDefault();
        public DockManager DockManager { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string Hint { get; set; }
        public Image Image { get; set; }
        public object ImageOptions { get; set; }
        public string TabText { get; set; }
        public DockPanel ParentPanel { get; set; }
        /// <summary>
        /// The count of child panels is always 0 in this stub, even when the panel holds other
        /// DockPanel controls, unlike DevExpress, which counts the nested panels.
        /// </summary>
        public int Count => 0;
        public void Show() { Visibility = DockVisibility.Visible; }
        public new void Hide() { Visibility = DockVisibility.Hidden; }
        public void Close() { Visibility = DockVisibility.Hidden; ClosedPanel?.Invoke(this, EventArgs.Empty); }
        /// <summary>
        /// Sliding an auto-hidden panel in or out does nothing in this stub, unlike DevExpress,
        /// which animates the panel out of or back into its auto-hide container.
        /// </summary>
        public void HideSliding() { }
        public void ShowSliding() { }
        /// <summary>
        /// The panel stays where it is in this stub, unlike DevExpress, which moves it into its own
        /// floating window.
        /// </summary>
        public void MakeFloat() { }
        /// <summary>
        /// Always false in this stub, unlike DevExpress, which reports whether the panel is a tab
        /// inside a tab container.
        /// </summary>
        public bool IsTab => false;
    }
    public partial class DockPanelCollection : List<DockPanel> { public void AddRange(DockPanel[] p) => base.AddRange(p); public DockPanel this[string name] => this.FirstOrDefault(d => d.Name == name); }
    public partial class DockManager : Component, ISupportInitialize
    {
        public DockManager() { }
        public DockManager(IContainer c) { c?.Add(this); }
        public ContainerControl Form { get; set; }
        public object MenuManager { get; set; }
        public DockPanelCollection RootPanels { get; } = new DockPanelCollection();
        /// <summary>Every panel the manager owns, as the suite lists them: the root and hidden panels, the auto-hidden
        /// panels in its hide containers and the panels docked on its form, each with the panels it holds.</summary>
        public DockPanelCollection Panels
        {
            get
            {
                var all = new DockPanelCollection();
                void Add(DockPanel p) { if (p == null || all.Contains(p)) return; all.Add(p); foreach (var c in p.Controls.OfType<DockPanel>()) Add(c); }
                foreach (var p in RootPanels) Add(p);
                foreach (var p in HiddenPanels) Add(p);
                foreach (var h in AutoHideContainers) foreach (var p in h.Controls.OfType<DockPanel>()) Add(p);
                if (Form != null) foreach (var p in Form.Controls.OfType<DockPanel>()) Add(p);
                return all;
            }
        }
        public DockPanelCollection HiddenPanels { get; } = new DockPanelCollection();
        public List<AutoHideContainer> AutoHideContainers { get; } = new List<AutoHideContainer>();
        public string[] TopZIndexControls2 { get; set; }
        public TopZIndexControlCollection TopZIndexControls { get; } = new TopZIndexControlCollection();
        public DockManagerOptions DockingOptions { get; } = new DockManagerOptions();
        public BarAndDockingController Controller { get; set; }
        public object Images { get; set; }
        public DockPanel ActivePanel { get; set; }
        public event EventHandler ActivePanelChanged;
        public event EventHandler ClosingPanel;
        public event EventHandler ClosedPanel;
        public DockPanel AddPanel(DockingStyle dock) { var p = new DockPanel { Dock = dock, DockManager = this }; RootPanels.Add(p); Form?.Controls.Add(p); return p; }
        public void RemovePanel(DockPanel p) { RootPanels.Remove(p); p.Parent?.Controls.Remove(p); }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        /// <summary>
        /// Every layout save and restore here is an empty body, so no file, stream or registry key
        /// is written or read, unlike DevExpress, which persists the panels' docking layout and
        /// applies it back.
        /// </summary>
        public void SaveLayoutToXml(string file) { }
        public void RestoreLayoutFromXml(string file) { }
        public void SaveLayoutToStream(System.IO.Stream s) { }
        public void RestoreLayoutFromStream(System.IO.Stream s) { }
        public void SaveLayoutToRegistry(string p) { }
        public void RestoreLayoutFromRegistry(string p) { }
    }
    public partial class TopZIndexControlCollection : List<string> { public void AddRange(string[] s) => base.AddRange(s); }
    public partial class DockManagerOptions { public bool ShowCaptionImage { get; set; } public bool HideImmediatelyOnAutoHide { get; set; } public bool ShowCaptionOnMouseHover { get; set; } public bool AllowDockToCenter2 { get; set; } public DefaultBoolean AllowDockToCenter { get; set; } }
}
namespace DevExpress.XtraBars.Docking.Helpers { public partial class DockPanelHelper { } }
namespace DevExpress.XtraBars.Docking2010
{
    /// <summary>The document manager of an MDI form: its view's documents are the MDI children.</summary>
    public partial class DocumentManager : Component, ISupportInitialize
    {
        public DocumentManager() { }
        public DocumentManager(IContainer c) { c?.Add(this); }
        Views.BaseView view;
        Form mdiParent;
        public Form MdiParent { get => mdiParent; set { mdiParent = value; if (value != null) value.MdiChildActivate += (s, e) => view?.OnMdiChildActivated(value.ActiveMdiChild); } }
        public ContainerControl ContainerControl { get; set; }
        public Views.BaseView View { get => view; set { view = value; if (value != null) value.Manager = this; } }
        public Views.BaseViewCollection ViewCollection { get; } = new Views.BaseViewCollection();
        public object MenuManager { get; set; }
        public object BarAndDockingController { get; set; }
        public bool ShowThumbnailsInTaskBar2 { get; set; }
        public DefaultBoolean ShowThumbnailsInTaskBar { get; set; }
        public bool SnapMode2 { get; set; }
        public Views.BaseView[] Views => ViewCollection.ToArray();
        public Control ClientControl { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public partial class DocumentManagerCustomization { }
    public partial class FloatDocumentFormInfo { }
}
namespace DevExpress.XtraBars.Docking2010.Customization { public partial class FlyoutDialog { public static DialogResult Show(Form owner, Control content) => DialogResult.None; } public class FlyoutAction { public string Caption { get; set; } public string Description { get; set; } } }
namespace DevExpress.XtraBars.Docking2010.Views
{
    public enum DockingViewStyle { Default, Classic, Light }
    public partial class DocumentEventArgs : EventArgs { public DocumentEventArgs(BaseDocument d) { Document = d; } public BaseDocument Document { get; } }
    public delegate void DocumentEventHandler(object sender, DocumentEventArgs e);
    public partial class DocumentCancelEventArgs : CancelEventArgs { public DocumentCancelEventArgs(BaseDocument d) { Document = d; } public BaseDocument Document { get; } }
    public delegate void DocumentCancelEventHandler(object sender, DocumentCancelEventArgs e);
    public partial class QueryControlEventArgs : DocumentEventArgs { public QueryControlEventArgs(BaseDocument d) : base(d) { } public Control Control { get; set; } }
    public delegate void QueryControlEventHandler(object sender, QueryControlEventArgs e);
    public partial class PopupMenuShowingEventArgs : EventArgs { public Utils.Menu.DXPopupMenu Menu { get; set; } = new Utils.Menu.DXPopupMenu(); public bool Cancel { get; set; } public object HitInfo { get; set; } public Point Point { get; set; } }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
    public partial class BaseDocument : Component
    {
        public string Caption { get; set; } = "";
        public string ControlName { get; set; }
        public string ControlTypeName { get; set; }
        public Control Control { get; set; }
        public Form Form => Control as Form;
        /// <summary>
        /// Always false in this stub, unlike DevExpress, which reports whether the document is in a
        /// floating window; no document ever floats here.
        /// </summary>
        public bool IsFloating => false;
        public bool IsActive => Form != null && Form.MdiParent?.ActiveMdiChild == Form;
        public bool IsVisible => Control?.Visible ?? false;
        public object Tag { get; set; }
        public Image Image { get; set; }
        public BaseDocumentImageOptions ImageOptions { get; } = new BaseDocumentImageOptions();
        public bool Enabled { get; set; } = true;
        public Utils.DefaultBoolean Visibility2 { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public string Header { get; set; }
        public DocumentProperties Properties { get; } = new DocumentProperties();
        public AppearanceObject Appearance2 { get; } = new AppearanceObject();
    }
    public partial class BaseDocumentImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public Size SvgImageSize { get; set; } }
    public partial class DocumentProperties { public Utils.DefaultBoolean AllowClose { get; set; } public Utils.DefaultBoolean AllowFloat { get; set; } public Utils.DefaultBoolean AllowActivate { get; set; } public Utils.DefaultBoolean AllowPin { get; set; } public Utils.DefaultBoolean ShowPinButton { get; set; } public Utils.DefaultBoolean AllowAnimation { get; set; } public Utils.DefaultBoolean AllowTabReordering { get; set; } public Utils.DefaultBoolean ShowInDocumentSelector { get; set; } public Utils.DefaultBoolean AllowFloatOnDoubleClick { get; set; } public Size MaxTabWidth2 { get; set; } public int MaxTabWidth { get; set; } public Utils.DefaultBoolean ShowTabHeader2 { get; set; } public Utils.DefaultBoolean AllowDock { get; set; } public Utils.DefaultBoolean AllowGlyphSkinning { get; set; } }
    public partial class BaseDocumentCollection : List<BaseDocument> { public BaseDocument this[Control c] => this.FirstOrDefault(d => d.Control == c); }
    public partial class BaseViewCollection : List<BaseView> { public void AddRange(BaseView[] v) => base.AddRange(v); }
    public partial class BaseViewController
    {
        readonly BaseView view;
        public BaseViewController(BaseView v) { view = v; }
        public bool Activate(BaseDocument d) { view.LoadDeferred(d); d?.Form?.Activate(); return d != null; }
        public bool Close(BaseDocument d) { d?.Form?.Close(); return d != null; }
        public void CloseAll() { foreach (var d in view.Documents.ToList()) Close(d); }
        public void CloseAllButThis(BaseDocument doc) { foreach (var d in view.Documents.ToList()) if (d != doc) Close(d); }
        /// <summary>
        /// Floating, docking, pinning and document groups all do nothing and report failure in this
        /// stub, unlike DevExpress, which performs each operation on the document.
        /// </summary>
        public bool Float(BaseDocument d) => false;
        public bool Dock(BaseDocument d) => false;
        public bool AddDocument(Control c) { view.AddDocument(c); return true; }
        public bool RemoveDocument(BaseDocument d) { view.Documents.Remove(d); return true; }
        public void Select(BaseDocument d) => Activate(d);
        public bool Pin(BaseDocument d) => false;
        public bool Unpin(BaseDocument d) => false;
        public bool CreateNewDocumentGroup(BaseDocument d) => false;
        public bool MoveToDocumentGroup(BaseDocument d, bool next) => false;
        /// <summary>
        /// Returns true without changing anything in this stub, unlike DevExpress, which restores
        /// the view's default document layout.
        /// </summary>
        public bool ResetLayout() => true;
    }
    /// <summary>A document view: keeps the documents of the MDI children and raises their events.</summary>
    public partial class BaseView : Component, ISupportInitialize
    {
        public BaseView() { Controller = new BaseViewController(this); }
        public BaseView(IContainer c) : this() { c?.Add(this); }
        public DocumentManager Manager { get; internal set; }
        public BaseDocumentCollection Documents { get; } = new BaseDocumentCollection();
        public BaseDocumentCollection FloatDocuments { get; } = new BaseDocumentCollection();
        public BaseViewController Controller { get; }
        public BaseDocument ActiveDocument { get; private set; }
        public DockingViewStyle Style { get; set; }
        public object DocumentProperties { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool UseLoadingIndicator2 { get; set; }
        public DefaultBoolean UseLoadingIndicator { get; set; }
        public DefaultBoolean UseDocumentSelector { get; set; }
        public object FloatingDocumentContainer { get; set; }
        public event DocumentEventHandler DocumentActivated;
        public event DocumentEventHandler DocumentAdded;
        public event DocumentEventHandler DocumentRemoved;
        public event DocumentEventHandler DocumentClosed;
        public event DocumentCancelEventHandler DocumentClosing;
        public event DocumentEventHandler DocumentDeactivated;
        public event QueryControlEventHandler QueryControl;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event EventHandler Paint2;
        public event EventHandler Layout2;
        public event EventHandler EndDocking;
        internal void OnMdiChildActivated(Form f)
        {
            if (f == null) return;
            var d = Documents[f] ?? AddDocument(f);
            if (ActiveDocument == d) return;
            var old = ActiveDocument; ActiveDocument = d;
            if (old != null) DocumentDeactivated?.Invoke(this, new DocumentEventArgs(old));
            DocumentActivated?.Invoke(this, new DocumentEventArgs(d));
        }
        protected virtual BaseDocument CreateDocument(Control c) => new Tabbed.Document { Control = c, Caption = c.Text };
        public BaseDocument AddDocument(Control c)
        {
            var d = Documents[c]; if (d != null) return d;
            d = CreateDocument(c); d.Control = c; d.Caption = c.Text; Documents.Add(d);
            Attach(d, c);
            DocumentAdded?.Invoke(this, new DocumentEventArgs(d));
            return d;
        }
        void Attach(BaseDocument d, Control c)
        {
            if (c is Form f)
            {
                if (Manager?.MdiParent != null && !f.IsMdiChild && !f.TopLevel == false) { try { f.MdiParent = Manager.MdiParent; } catch { } }
                f.FormClosing += (s, e) => { var a = new DocumentCancelEventArgs(d); DocumentClosing?.Invoke(this, a); e.Cancel = a.Cancel; };
                f.FormClosed += (s, e) => { Documents.Remove(d); if (ActiveDocument == d) ActiveDocument = null; DocumentClosed?.Invoke(this, new DocumentEventArgs(d)); DocumentRemoved?.Invoke(this, new DocumentEventArgs(d)); };
                f.TextChanged += (s, e) => d.Caption = f.Text;
            }
        }
        /// <summary>A document added by caption and control name gets its control from QueryControl when it is first activated (deferred load).</summary>
        internal void LoadDeferred(BaseDocument d)
        {
            if (d == null || d.Control != null || !Documents.Contains(d)) return;
            var q = new QueryControlEventArgs(d); QueryControl?.Invoke(this, q);
            if (q.Control == null) return;
            d.Control = q.Control; Attach(d, q.Control);
            if (q.Control is Form f && f.IsMdiChild) f.Show();
        }
        public BaseDocument AddDocument(Control c, string caption) { var d = AddDocument(c); d.Caption = caption; return d; }
        public BaseDocument AddDocument(string caption, string controlName) { var d = CreateDocument(new Control()); d.Control = null; d.Caption = caption; d.ControlName = controlName; Documents.Add(d); DocumentAdded?.Invoke(this, new DocumentEventArgs(d)); return d; }
        public void ActivateDocument(Control c) { var d = Documents[c]; if (d != null) Controller.Activate(d); else (c as Form)?.Activate(); }
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        /// <summary>
        /// Empty in this stub, unlike DevExpress, which recalculates and repaints the view.
        /// </summary>
        public void LayoutChanged() { }
        /// <summary>
        /// Empty in this stub, so the document layout is never written or restored, unlike
        /// DevExpress, which saves and loads it.
        /// </summary>
        public void SaveLayoutToXml(string f) { }
        public void RestoreLayoutFromXml(string f) { }
        public void SaveLayoutToStream(System.IO.Stream s) { }
        public void RestoreLayoutFromStream(System.IO.Stream s) { }
        /// <summary>
        /// Empty in this stub, so a deferred document keeps its control, unlike DevExpress, which
        /// releases it so QueryControl supplies it again on the next activation.
        /// </summary>
        public void ReleaseDeferredLoadControl(BaseDocument d) { }
        public void ReleaseDeferredLoadControls() { }
        public bool IsEmpty => Documents.Count == 0;
        /// <summary>
        /// Always true in this stub, unlike DevExpress, which reports whether the view actually has
        /// the focus.
        /// </summary>
        public bool IsFocused => true;
    }
}
namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
{
    public partial class Document : BaseDocument
    {
        public Document() { }
        public Document(IContainer c) { c?.Add(this); }
        public bool Pinned { get; set; }
        public int TabIndex2 { get; set; }
        public DocumentGroup Parent { get; set; }
    }
    public partial class FloatDocumentContainerDocument : Document { }
    public partial class DocumentGroup : Component { public BaseDocumentCollection Items { get; } = new BaseDocumentCollection(); public DocumentGroupProperties Properties { get; } = new DocumentGroupProperties(); }
    public partial class DocumentGroupProperties { public bool ShowTabHeader2 { get; set; } public DefaultBoolean ShowTabHeader { get; set; } public XtraTab.ClosePageButtonShowMode ClosePageButtonShowMode { get; set; } public XtraTab.PinPageButtonShowMode PinPageButtonShowMode { get; set; } public XtraTab.TabHeaderLocation HeaderLocation { get; set; } public int MaxTabWidth { get; set; } public bool ShowDocumentSelectorButton { get; set; } = true; public bool HeaderAutoFill2 { get; set; } public DefaultBoolean HeaderAutoFill { get; set; } public XtraTab.TabOrientation HeaderOrientation { get; set; } public DefaultBoolean AllowMouseWheelScroll { get; set; } public XtraTab.TabPageImagePosition PageImagePosition { get; set; } public DefaultBoolean ShowPinButton2 { get; set; } public DefaultBoolean TabMiddleClickFiringMode2 { get; set; } public XtraTab.TabMiddleClickFiringMode TabMiddleClickFiringMode { get; set; } public DefaultBoolean CustomHeaderButtons2 { get; set; } public XtraTab.TabButtonShowMode TabButtonShowMode { get; set; } public DefaultBoolean MultiLine { get; set; } }
    public partial class DocumentGroupCollection : List<DocumentGroup> { }
    public partial class TabbedView : BaseView
    {
        public TabbedView() { }
        public TabbedView(IContainer c) : base(c) { }
        public DocumentGroupCollection DocumentGroups { get; } = new DocumentGroupCollection();
        public DocumentGroupProperties DocumentGroupProperties { get; } = new DocumentGroupProperties();
        public DocumentGroupProperties AppearancePage2 { get; set; }
        public TabbedViewAppearancePage AppearancePage { get; } = new TabbedViewAppearancePage();
        public Orientation Orientation { get; set; }
        public bool EnableFreeLayoutMode2 { get; set; }
        public DefaultBoolean EnableFreeLayoutMode { get; set; }
        public DefaultBoolean AllowHotkeyNavigation { get; set; }
        public event EventHandler<EventArgs> DocumentGroupAdded;
        public event EventHandler<EventArgs> CustomHeaderButtonClick2;
        protected override BaseDocument CreateDocument(Control c) => new Document { Control = c };
    }
    public partial class TabbedViewAppearancePage { public AppearanceObject Header { get; } = new AppearanceObject(); public AppearanceObject HeaderActive { get; } = new AppearanceObject(); public AppearanceObject HeaderSelected { get; } = new AppearanceObject(); public AppearanceObject HeaderHotTracked { get; } = new AppearanceObject(); public AppearanceObject PageClient { get; } = new AppearanceObject(); }
}
namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI { public partial class WindowsUIView : BaseView { } }
namespace DevExpress.XtraBars.Ribbon
{
    [Flags] public enum RibbonItemStyles { Default = 0, Large = 1, SmallWithText = 2, SmallWithoutText = 4, All = 7 }
    public enum RibbonControlStyle { Default, Office2007, Office2010, Office2013, Office2019, MacOffice, TabletOffice, OfficeUniversal }
    public enum ReduceOperationBehavior { Single, UntilAvailable }
    public enum ReduceOperationType { LargeButtons, SmallButtonsWithText, ButtonGroups, Gallery, CollapseGroup }
    public partial class ReduceOperation { public ReduceOperationBehavior Behavior { get; set; } public RibbonPageGroup Group { get; set; } public string GroupName { get; set; } public int ItemLinkIndex { get; set; } public int ItemLinksCount { get; set; } public ReduceOperationType Operation { get; set; } }
    public partial class RibbonPageGroup : Component
    {
        public RibbonPageGroup() { ItemLinks = new BarItemLinkCollection(); }
        public RibbonPageGroup(string text) : this() { Text = text; }
        public string Text { get; set; } = "";
        public string Name { get; set; }
        public bool Visible { get; set; } = true;
        public bool AllowTextClipping { get; set; } = true;
        public bool ShowCaptionButton { get; set; } = true;
        public BarItemLinkCollection ItemLinks { get; }
        public RibbonPage Page { get; internal set; }
        public Image Glyph { get; set; }
        public RibbonPageGroupImageOptions ImageOptions { get; } = new RibbonPageGroupImageOptions();
        public object Tag { get; set; }
        public RibbonPageGroupItemsLayout ItemsLayout { get; set; }
        public bool State2 { get; set; }
        public int State { get; set; }
        public string KeyTip { get; set; }
        public event EventHandler<EventArgs> CaptionButtonClick2;
    }
    public enum RibbonPageGroupItemsLayout { Default, OneRow, TwoRows, ThreeRows }
    public partial class RibbonPageGroupImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } }
    public partial class RibbonPageGroupCollection : List<RibbonPageGroup> { readonly RibbonPage page; public RibbonPageGroupCollection(RibbonPage p) { page = p; } public new void Add(RibbonPageGroup g) { g.Page = page; base.Add(g); } public void AddRange(RibbonPageGroup[] g) { foreach (var x in g) Add(x); } public RibbonPageGroup this[string text] => this.FirstOrDefault(g => g.Text == text); public RibbonPageGroup GetGroupByName(string n) => this.FirstOrDefault(g => g.Name == n); }
    public partial class RibbonPage : Component
    {
        public RibbonPage() { Groups = new RibbonPageGroupCollection(this); }
        public RibbonPage(string text) : this() { Text = text; }
        public string Text { get; set; } = "";
        public string Name { get; set; }
        public bool Visible { get; set; } = true;
        public RibbonPageGroupCollection Groups { get; }
        public RibbonPageCategory Category { get; set; }
        public RibbonControl Ribbon { get; internal set; }
        public object Tag { get; set; }
        public Image Image { get; set; }
        public RibbonPageGroupImageOptions ImageOptions { get; } = new RibbonPageGroupImageOptions();
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string KeyTip { get; set; }
        public List<ReduceOperation> ReduceOperations { get; } = new List<ReduceOperation>();
        public RibbonPageGroup GetGroupByName(string n) => Groups.GetGroupByName(n);
        public bool MergeOrder2 { get; set; }
        public int MergeOrder { get; set; }
    }
    public partial class RibbonPageCollection : List<RibbonPage> { public void AddRange(RibbonPage[] p) => base.AddRange(p); public RibbonPage this[string text] => this.FirstOrDefault(p => p.Text == text); public RibbonPage GetPageByName(string n) => this.FirstOrDefault(p => p.Name == n); }
    public partial class RibbonPageCategory : Component { public string Text { get; set; } public string Name { get; set; } public bool Visible { get; set; } = true; public Color Color { get; set; } public RibbonPageCollection Pages { get; } = new RibbonPageCollection(); public RibbonControl Control { get; set; } public AppearanceObject Appearance { get; } = new AppearanceObject(); }
    public partial class RibbonPageCategoryCollection : List<RibbonPageCategory> { public void AddRange(RibbonPageCategory[] c) => base.AddRange(c); }
    /// <summary>A ribbon: its pages' item links are shown as a menu strip on top.</summary>
    public partial class RibbonControl : Control, ISupportInitialize
    {
        public RibbonControl() { Manager = new BarManager(); Dock = DockStyle.Top; Height = 24; }
        public BarManager Manager { get; }
        public RibbonBarItems Items { get; } = new RibbonBarItems();
        public RibbonPageCollection Pages { get; } = new RibbonPageCollection();
        public RibbonPageCategoryCollection PageCategories { get; } = new RibbonPageCategoryCollection();
        public RibbonPageCategoryCollection Categories => PageCategories;
        /// <summary>
        /// Setting the page only stores it in this stub, so SelectedPageChanged is never raised,
        /// unlike DevExpress, which switches the displayed page and raises the event.
        /// </summary>
        public RibbonPage SelectedPage { get; set; }
        public RibbonControlStyle RibbonStyle { get; set; }
        public int MaxItemId { get; set; }
        public bool ShowApplicationButton2 { get; set; }
        public DefaultBoolean ShowApplicationButton { get; set; }
        public ShowPageHeadersMode ShowPageHeadersMode { get; set; }
        public RibbonQuickAccessToolbarLocation ToolbarLocation { get; set; }
        public bool ShowToolbarCustomizeItem { get; set; }
        public bool ShowExpandCollapseButton2 { get; set; }
        public DefaultBoolean ShowExpandCollapseButton { get; set; }
        public bool Minimized { get; set; }
        public object Images { get; set; }
        public object LargeImages { get; set; }
        public RibbonStatusBar StatusBar { get; set; }
        public object ApplicationButtonDropDownControl { get; set; }
        public bool AllowMinimizeRibbon { get; set; }
        public RibbonQuickAccessToolbar Toolbar { get; } = new RibbonQuickAccessToolbar();
        public bool ShowDisplayOptionsMenuButton2 { get; set; }
        public DefaultBoolean ShowDisplayOptionsMenuButton { get; set; }
        public bool OptionsPageCategories2 { get; set; }
        public bool ShowSearchItem { get; set; }
        public bool ShowQatLocationSelector { get; set; }
        public Utils.ImageCollection Images2 { get; set; }
        public XtraEditors.Repository.RepositoryItemCollection RepositoryItems { get; } = new XtraEditors.Repository.RepositoryItemCollection();
        public event ItemClickEventHandler ItemClick;
        public event EventHandler SelectedPageChanged;
        public RibbonPage GetPageByName(string n) => Pages.GetPageByName(n);
        /// <summary>
        /// Merging does nothing in this stub, unlike DevExpress, which merges a child form's ribbon
        /// pages and items into this ribbon and takes them out again on UnMergeRibbon.
        /// </summary>
        public void MergeRibbon(RibbonControl r) { }
        public void UnMergeRibbon() { }
        public void BeginInit() { }
        public void EndInit() { }
        public void ForceInitialize() { }
        /// <summary>
        /// Always null in this stub, unlike DevExpress, which returns the item link under the given
        /// point.
        /// </summary>
        public BarItemLink GetLinkByPoint(Point p) => null;
    }
    public enum ShowPageHeadersMode { Default, Show, Hide, ShowOnMultiplePages }
    public enum RibbonQuickAccessToolbarLocation { Default, Above, Below, Hidden }
    public partial class RibbonQuickAccessToolbar { public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection(); public bool ShowCustomizeItem { get; set; } }
    public partial class RibbonBarItems : List<BarItem> { public void AddRange(BarItem[] items) => base.AddRange(items); public BarItem FindById(int id) => this.FirstOrDefault(i => i.Id == id); }
    public partial class RibbonStatusBar : Control { public RibbonControl Ribbon { get; set; } public BarItemLinkCollection ItemLinks { get; } = new BarItemLinkCollection(); }
    public partial class RibbonForm : XtraEditors.XtraForm { public RibbonControl Ribbon { get; set; } public RibbonStatusBar StatusBar { get; set; } public bool AllowFormGlass2 { get; set; } public DefaultBoolean AllowFormGlass { get; set; } }
    public partial class BackstageViewClientControl : Control { }
    public partial class BackstageViewControl : Control { }
    public partial class GalleryItem
    {
        public GalleryItem() { }
        public GalleryItem(Image image, string caption, string description) { Image = image; Caption = caption; Description = description; }
        public string Caption { get; set; }
        public string Description { get; set; }
        public string Hint { get; set; }
        public Image Image { get; set; }
        public Image HoverImage { get; set; }
        public object Value { get; set; }
        public object Tag { get; set; }
        public bool Checked { get; set; }
        public bool Visible { get; set; } = true;
        public GalleryItemImageOptions ImageOptions { get; } = new GalleryItemImageOptions();
        public SuperToolTip SuperTip { get; set; }
        public AppearanceObject AppearanceCaption2 { get; } = new AppearanceObject();
    }
    public partial class GalleryItemImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public Image HoverImage { get; set; } public int ImageIndex { get; set; } = -1; }
    public partial class GalleryItemCollection : List<GalleryItem> { public void AddRange(GalleryItem[] items) => base.AddRange(items); }
    public partial class GalleryItemGroup { public GalleryItemGroup() { } public GalleryItemGroup(string caption) { Caption = caption; } public string Caption { get; set; } public bool Visible { get; set; } = true; public GalleryItemCollection Items { get; } = new GalleryItemCollection(); public object Tag { get; set; } public bool CaptionAlignment2 { get; set; } }
    public partial class GalleryItemGroupCollection : List<GalleryItemGroup> { public void AddRange(GalleryItemGroup[] g) => base.AddRange(g); }
    public partial class GalleryItemClickEventArgs : EventArgs { public GalleryItemClickEventArgs(GalleryItem item) { Item = item; } public GalleryItem Item { get; } }
    public delegate void GalleryItemClickEventHandler(object sender, GalleryItemClickEventArgs e);
    public partial class StandaloneGallery
    {
        public GalleryItemGroupCollection Groups { get; } = new GalleryItemGroupCollection();
        public bool ShowGroupCaption { get; set; } = true;
        public bool ShowItemText { get; set; }
        public int ColumnCount { get; set; }
        public Size ImageSize { get; set; }
        public Gallery.ItemCheckMode ItemCheckMode { get; set; }
        public object Images { get; set; }
        public object HoverImages { get; set; }
        public bool AllowHoverImages { get; set; }
        public bool ShowScrollBar2 { get; set; }
        public Gallery.ShowScrollBar ShowScrollBar { get; set; }
        public bool AutoSize2 { get; set; }
        public GalleryAutoSize AutoSize { get; set; }
        public Gallery.ImageSize2 ImageSize2 { get; set; }
        public AppearanceObject Appearance2 { get; } = new AppearanceObject();
        public GalleryAppearances Appearance { get; } = new GalleryAppearances();
        public bool ShowItemImage2 { get; set; }
        public event GalleryItemClickEventHandler ItemClick;
        public event GalleryItemClickEventHandler ItemDoubleClick;
        public event GalleryItemClickEventHandler ItemCheckedChanged;
        public List<GalleryItem> GetCheckedItems() => Groups.SelectMany(g => g.Items).Where(i => i.Checked).ToList();
        public List<GalleryItem> GetAllItems() => Groups.SelectMany(g => g.Items).ToList();
        /// <summary>
        /// Only the given item changes in this stub, whatever ItemCheckMode is, unlike DevExpress,
        /// where the radio modes uncheck the other items when one is checked.
        /// </summary>
        public void SetItemCheck(GalleryItem item, bool check) { item.Checked = check; ItemCheckedChanged?.Invoke(this, new GalleryItemClickEventArgs(item)); }
        /// <summary>
        /// Empty in this stub, unlike DevExpress, which scrolls the gallery so the item comes into
        /// view.
        /// </summary>
        public void MakeVisible(GalleryItem item) { }
        public GalleryItem GetItemByValue(object v) => GetAllItems().FirstOrDefault(i => Equals(i.Value, v));
        internal void RaiseClick(GalleryItem i) { ItemClick?.Invoke(this, new GalleryItemClickEventArgs(i)); }
        internal void RaiseDoubleClick(GalleryItem i) { ItemDoubleClick?.Invoke(this, new GalleryItemClickEventArgs(i)); }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public enum GalleryAutoSize { None, Vertical }
    public partial class GalleryAppearances { public AppearanceObject ItemCaptionAppearance2 { get; } = new AppearanceObject(); public GalleryItemAppearances ItemCaptionAppearance { get; } = new GalleryItemAppearances(); public GalleryItemAppearances ItemDescriptionAppearance { get; } = new GalleryItemAppearances(); public AppearanceObject GroupCaption { get; } = new AppearanceObject(); }
    public partial class GalleryItemAppearances { public AppearanceObject Normal { get; } = new AppearanceObject(); public AppearanceObject Hovered { get; } = new AppearanceObject(); public AppearanceObject Pressed { get; } = new AppearanceObject(); }
    /// <summary>A gallery on a ListView (large icons): items raise ItemClick.</summary>
    public partial class GalleryControl : Control
    {
        readonly ListView list = new ListView { Dock = DockStyle.Fill, View = View.LargeIcon, MultiSelect = false };
        public GalleryControl() { Controls.Add(list); list.ItemActivate += (s, e) => { if (list.SelectedItems.Count > 0) Gallery.RaiseDoubleClick((GalleryItem)list.SelectedItems[0].Tag); }; list.Click += (s, e) => { if (list.SelectedItems.Count > 0) Gallery.RaiseClick((GalleryItem)list.SelectedItems[0].Tag); }; }
        public StandaloneGallery Gallery { get; } = new StandaloneGallery();
        public GalleryControlClient Controls2 { get; } = new GalleryControlClient();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public bool DesignGalleryGroupIndex2 { get; set; }
        public int DesignGalleryGroupIndex { get; set; }
        public int DesignGalleryItemIndex { get; set; }
        /// <summary>
        /// Only the captions are listed here; group captions, images and checked states are not
        /// shown, unlike the DevExpress gallery, which draws all of them.
        /// </summary>
        public void RefreshItems() { list.Items.Clear(); foreach (var g in Gallery.Groups) foreach (var i in g.Items) list.Items.Add(new ListViewItem(i.Caption) { Tag = i }); }
        protected override void OnCreateControl() { base.OnCreateControl(); RefreshItems(); }
    }
    public partial class GalleryControlClient : Control { }
}
namespace DevExpress.XtraBars.Ribbon.Gallery { public enum ItemCheckMode { None, SingleCheck, SingleRadio, Multiple, SingleRadioInGroup, SingleCheckInGroup } public enum ShowScrollBar { Auto, Show, Hide } public enum ImageSize2 { } }
namespace DevExpress.XtraBars.Ribbon.ViewInfo { public partial class RibbonHitInfo { } }
namespace DevExpress.XtraBars.Navigation
{
    public enum ExpandElementMode { Single, Multiple }
    public partial class AccordionControl : Control { }
    public partial class OfficeNavigationBar : Control { }
    public partial class TileNavPane : Control { }
    public partial class NavigationFrame : Control { }
    public partial class NavigationPage : Control { public string Caption { get; set; } }
}
namespace DevExpress.XtraBars.Alerter
{
    public partial class AlertInfo { public AlertInfo(string caption, string text) { Caption = caption; Text = text; } public AlertInfo(string caption, string text, Image image) : this(caption, text) { Image = image; } public string Caption { get; set; } public string Text { get; set; } public Image Image { get; set; } public object Tag { get; set; } public string HotTrackedText { get; set; } }
    public partial class AlertClickEventArgs : EventArgs { public AlertInfo Info { get; set; } public object AlertForm { get; set; } }
    public delegate void AlertClickEventHandler(object sender, AlertClickEventArgs e);
    /// <summary>Alert windows: each shown alert is kept (the last ones can be read back); no window pops up.</summary>
    public partial class AlertControl : Component
    {
        public AlertControl() { }
        public AlertControl(IContainer c) { c?.Add(this); }
        public int AutoFormDelay { get; set; } = 7000;
        public bool AllowHtmlText { get; set; }
        public bool ShowPinButton { get; set; } = true;
        public bool ShowCloseButton { get; set; } = true;
        public AlertFormLocation FormLocation { get; set; }
        public AlertFormDisplaySpeed FormDisplaySpeed { get; set; }
        public AlertFormLoadAnimationType FormShowingEffect { get; set; }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceText { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHotTrackedText { get; } = new AppearanceObject();
        public List<object> Buttons { get; } = new List<object>();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public List<AlertInfo> Shown { get; } = new List<AlertInfo>();
        public event AlertClickEventHandler AlertClick;
        public event EventHandler<EventArgs> FormLoad2;
        public event EventHandler<EventArgs> BeforeFormShow2;
        public void Show(Form owner, string caption, string text) => Show(owner, new AlertInfo(caption, text));
        public void Show(Form owner, string caption, string text, Image image) => Show(owner, new AlertInfo(caption, text, image));
        public void Show(Form owner, string caption, string text, string hotTrackedText) => Show(owner, new AlertInfo(caption, text) { HotTrackedText = hotTrackedText });
        public void Show(Form owner, string caption, string text, string hotTrackedText, Image image, object tag) => Show(owner, new AlertInfo(caption, text, image) { HotTrackedText = hotTrackedText, Tag = tag });
        /// <summary>
        /// The info is only stored in this stub, so AlertClick never fires and AutoFormDelay and
        /// the appearance settings have no effect, unlike DevExpress, which displays the alert and
        /// closes it after the delay.
        /// </summary>
        public void Show(Form owner, AlertInfo info) { Shown.Add(info); }
    }
    public enum AlertFormLocation { TopLeft, TopRight, BottomLeft, BottomRight }
    public enum AlertFormDisplaySpeed { Slow, Moderate, Fast }
    public enum AlertFormLoadAnimationType { FadeInFadeOut, SlideHorizontal, SlideVertical, MoveHorizontal, MoveVertical, Static }
}
namespace DevExpress.XtraBars.Helpers { public static partial class SkinHelper { public static void InitSkinPopupMenu(PopupMenu menu) { } public static void InitSkinGallery(object gallery) { } public static void InitSkinPaletteGallery(object gallery) { } } }
namespace DevExpress.XtraBars.Controls { public static partial class Animator { public static bool AllowFadeAnimation { get; set; } = true; } }
namespace DevExpress.XtraBars.Localization { public partial class BarLocalizer { public static BarLocalizer Active { get; set; } = new BarLocalizer(); } }
namespace DevExpress.XtraBars.ViewInfo { public partial class BarLinkViewInfo { public BarItemLink Link { get; set; } public Rectangle Bounds { get; set; } } public class BarButtonLinkViewInfo : BarLinkViewInfo { } public partial class BarControlViewInfo { public Bar Bar { get; set; } } }
namespace DevExpress.XtraBars.Painters { public partial class BarPainter { public virtual void DrawBackground(Utils.Drawing.GraphicsInfoArgs e, ViewInfo.BarControlViewInfo info, object sourceInfo) { } protected virtual void DrawLink(Utils.Drawing.GraphicsInfoArgs e, ViewInfo.BarControlViewInfo viewInfo, ViewInfo.BarLinkViewInfo item) { } } public class SkinBarPainter : BarPainter { public SkinBarPainter(object paintStyle) { } } }
namespace DevExpress.XtraBars.Styles { public partial class BarManagerPaintStyle { } }
namespace DevExpress.XtraBars.Commands { public partial class BarItemCommand { } }
namespace DevExpress.XtraBars.Commands.Ribbon { public partial class RibbonCommand { } }
