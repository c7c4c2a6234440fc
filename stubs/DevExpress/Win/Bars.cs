// Stands in for DevExpress.XtraBars: BarManager with its bars, items and links. When the manager's form is set up
// (EndInit) each bar becomes a Windows Forms MenuStrip (main menu), StatusStrip (status bar) or ToolStrip in its
// dock control; items become ToolStrip items (sub items open their links as drop-downs, edit items host their
// editor) and raise ItemClick on the item and on the manager. PopupMenu is shown as a ContextMenuStrip.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraBars
{
    public enum BarItemVisibility { Always, Never, OnlyInCustomizing, OnlyInRuntime }
    public enum BarItemPaintStyle { Standard, Caption, CaptionInMenu, CaptionGlyph }
    public enum BarDockStyle { None, Left, Top, Right, Bottom, Standalone }
    public enum BarCanDockStyle { None = 0, Floating = 1, Left = 2, Top = 4, Right = 8, Bottom = 16, Standalone = 32, All = 63 }
    public enum BarButtonStyle { Default, Check, DropDown, CheckDropDown }
    public enum BarItemLinkAlignment { Default, Left, Right }
    [Flags] public enum BarLinkUserDefines { None = 0, Caption = 1, Glyph = 2, PaintStyle = 4, Width = 8, KeyTip = 16, DropDownKeyTip = 32, ActAsDropDown = 64, LargeGlyph = 128 }
    public enum BarItemEventFireMode { Default, Immediate, Postponed }
    public enum BarStaticItemSize { None, Content, Spring }
    public enum CheckBoxVisibility { None, BeforeText, AfterText }
    public enum AnimationType { System, None, Random, Unfold, Slide, Fade }
    public enum BarMenuMerge { Add, MergeItems, Replace, Remove }
    public enum MdiMode { Default, Tabbed }

    public partial class ItemClickEventArgs : EventArgs
    {
        public ItemClickEventArgs(BarItem item, BarItemLink link) { Item = item; Link = link; }
        public BarItem Item { get; }
        public BarItemLink Link { get; }
    }
    public delegate void ItemClickEventHandler(object sender, ItemClickEventArgs e);
    public partial class LinkEventArgs : EventArgs { public LinkEventArgs(BarItemLink link) { Link = link; } public BarItemLink Link { get; } }
    public delegate void LinkEventHandler(object sender, LinkEventArgs e);
    public partial class HighlightedLinkChangedEventArgs : EventArgs { public HighlightedLinkChangedEventArgs(BarItemLink link, BarItemLink prevLink) { Link = link; PrevLink = prevLink; } public BarItemLink Link { get; } public BarItemLink PrevLink { get; } }
    public delegate void HighlightedLinkChangedEventHandler(object sender, HighlightedLinkChangedEventArgs e);
    public partial class BarShortcut
    {
        public static readonly BarShortcut Empty = new BarShortcut(Keys.None);
        public BarShortcut() { }
        public BarShortcut(Keys key) { Key = key; }
        public BarShortcut(Keys key1, Keys key2) { Key = key1; SecondKey = key2; }
        public BarShortcut(Shortcut s) { Key = (Keys)s; }
        public Keys Key { get; set; }
        public Keys SecondKey { get; set; }
        public bool IsExist => Key != Keys.None;
        public override string ToString() => Key == Keys.None ? "" : new KeysConverter().ConvertToString(Key);
    }
    public partial class BarItemImageOptions
    {
        public Image Image { get; set; }
        public Image LargeImage { get; set; }
        public Image DisabledImage { get; set; }
        public Image DisabledLargeImage { get; set; }
        public object SvgImage { get; set; }
        public Size SvgImageSize { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int LargeImageIndex { get; set; } = -1;
        public object Images { get; set; }
        public bool AllowGlyphSkinning { get; set; }
        public DefaultBoolean AllowStubGlyph { get; set; }
        public Image ImageUri2 { get; set; }
    }
    public partial class BarItemAppearances : StateAppearances
    {
        // A bar item's state appearances are AppearanceObjectEx (designers cast them for FontSizeDelta).
        protected override AppearanceObject Create(string name) => new AppearanceObjectEx { Name = name };
    }
    /// <summary>A command of a bar or menu.</summary>
    public partial class BarItem : Component
    {
        internal readonly List<ToolStripItem> shownAs = new List<ToolStripItem>();
        string caption = ""; bool enabled = true; BarItemVisibility visibility;
        public BarItem() { Links = new BarItemLinkReadOnlyCollection(this); }
        public BarItem(BarManager manager, string caption) : this() { Caption = caption; manager?.Items.Add(this); }
        public BarManager Manager { get; set; }
        public string Name { get; set; } = "";
        public int Id { get; set; } = -1;
        public string Caption { get => caption; set { caption = value ?? ""; Refresh(); } }
        public bool Enabled { get => enabled; set { enabled = value; Refresh(); } }
        public BarItemVisibility Visibility { get => visibility; set { visibility = value; Refresh(); } }
        public object Tag { get; set; }
        public string Hint { get; set; }
        public string Description { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public BarShortcut ItemShortcut { get; set; } = BarShortcut.Empty;
        public string ShortcutKeyDisplayString { get; set; }
        public BarItemPaintStyle PaintStyle { get; set; }
        public BarItemImageOptions ImageOptions { get; } = new BarItemImageOptions();
        public Image Glyph { get => ImageOptions.Image; set { ImageOptions.Image = value; Refresh(); } }
        public Image LargeGlyph { get => ImageOptions.LargeImage; set => ImageOptions.LargeImage = value; }
        public int ImageIndex { get => ImageOptions.ImageIndex; set => ImageOptions.ImageIndex = value; }
        public int LargeImageIndex { get => ImageOptions.LargeImageIndex; set => ImageOptions.LargeImageIndex = value; }
        public BarItemAppearances ItemAppearance { get; } = new BarItemAppearances();
        public BarItemAppearances ItemInMenuAppearance { get; } = new BarItemAppearances();
        public AppearanceObject Appearance => ItemAppearance.Normal;
        public BarItemLinkAlignment Alignment { get; set; }
        public BarMenuMerge MergeType { get; set; }
        public int MergeOrder { get; set; }
        public string AccessibleName { get; set; }
        public string AccessibleDescription { get; set; }
        public int Width { get; set; }
        public int Size2 { get; set; }
        public Size Size { get; set; }
        public Ribbon.RibbonItemStyles RibbonStyle { get; set; }
        public bool AllowHtmlText2 { get; set; }
        public DefaultBoolean AllowHtmlText { get; set; }
        public bool CausesValidation { get; set; }
        public bool ShowItemShortcut2 { get; set; }
        public DefaultBoolean ShowItemShortcut { get; set; }
        public string KeyTip { get; set; }
        public int CategoryGuid2 { get; set; }
        public BarManagerCategory Category { get; set; }
        public Guid CategoryGuid { get; set; }
        public bool IsLoading => false;
        public BarItemLinkReadOnlyCollection Links { get; }
        public BarItemLink Link => Links.Count > 0 ? Links[0] : null;
        public event ItemClickEventHandler ItemClick;
        public event ItemClickEventHandler ItemDoubleClick;
        public event ItemClickEventHandler ItemPress;
        public event EventHandler HyperlinkClick;
        /// <summary>Clicks the item: raises ItemClick on it and on its manager.</summary>
        public void PerformClick() => PerformClick(Link);
        public virtual void PerformClick(BarItemLink link) { if (!Enabled) return; OnClick(link); }
        protected virtual void OnClick(BarItemLink link)
        {
            var e = new ItemClickEventArgs(this, link);
            ItemPress?.Invoke(this, e);
            ItemClick?.Invoke(this, e);
            Manager?.RaiseItemClick(e);
        }
        internal void RaiseDoubleClick(BarItemLink link) => ItemDoubleClick?.Invoke(this, new ItemClickEventArgs(this, link));
        public void Refresh() { foreach (var t in shownAs.ToList()) UpdateShown(t); }
        public void Reset() { }
        public void ResetSuperTip() { SuperTip = null; }
        /// <summary>
        /// BeginUpdate holds nothing back: each Caption, Enabled, Visibility or Glyph change
        /// updates the shown items at once, and EndUpdate just refreshes them again. In DevExpress,
        /// updates are locked until EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { Refresh(); }
        public BarItemLink CreateLink(BarItemLinkCollection owner) => new BarItemLink(this, owner);
        protected virtual void UpdateShown(ToolStripItem t)
        {
            t.Text = Caption; t.Enabled = Enabled;
            t.Visible = Visibility != BarItemVisibility.Never && Visibility != BarItemVisibility.OnlyInCustomizing;
            // Only ImageOptions.Image is shown. An ImageIndex into the manager's Images is not
            // used, nor are the large and disabled images, while DevExpress takes the glyph from
            // Images by ImageIndex.
            t.Image = ImageOptions.Image ?? Glyph;
            t.ToolTipText = Hint ?? SuperTip?.ToolTipText;
            // Shortcuts work only through a ToolStripMenuItem's ShortcutKeys, so ItemShortcut has
            // no effect on a toolbar button. SecondKey is never used, and keys the menu item
            // rejects are dropped. DevExpress's bar manager handles an item's shortcut wherever
            // the item is linked.
            if (t is ToolStripMenuItem m && ItemShortcut != null && ItemShortcut.IsExist) { try { m.ShortcutKeys = ItemShortcut.Key; } catch { } }
        }
        /// <summary>The ToolStrip item that shows this item in a menu or bar.</summary>
        internal virtual ToolStripItem CreateShown(BarItemLink link, bool inMenu)
        {
            ToolStripItem t = inMenu ? (ToolStripItem)new ToolStripMenuItem() : new ToolStripButton();
            t.Click += (s, e) => PerformClick(link);
            t.DoubleClickEnabled = true;
            t.DoubleClick += (s, e) => RaiseDoubleClick(link);
            Attach(t);
            return t;
        }
        internal void Attach(ToolStripItem t) { t.Tag = this; shownAs.Add(t); t.Disposed += (s, e) => shownAs.Remove(t); UpdateShown(t); }
        public override string ToString() => Caption;
    }
    public partial class BarManagerCategory { public BarManagerCategory() { } public BarManagerCategory(string name) { Name = name; } public BarManagerCategory(string name, Guid guid) { Name = name; Guid = guid; } public string Name { get; set; } public Guid Guid { get; set; } }
    public partial class BarBaseButtonItem : BarItem
    {
        bool down;
        public bool Down { get => down; set { if (down == value) return; down = value; Refresh(); DownChanged?.Invoke(this, new ItemClickEventArgs(this, Link)); } }
        public int GroupIndex { get; set; }
        public bool AllowAllUp { get; set; }
        public BarButtonStyle ButtonStyle { get; set; }
        public event ItemClickEventHandler DownChanged;
        protected override void UpdateShown(ToolStripItem t)
        {
            base.UpdateShown(t);
            if (t is ToolStripMenuItem m) m.Checked = Down; else if (t is ToolStripButton b) b.Checked = Down;
        }
    }
    public partial class BarButtonItem : BarBaseButtonItem
    {
        public BarButtonItem() { }
        public BarButtonItem(BarManager manager, string caption) : base() { Caption = caption; manager?.Items.Add(this); }
        public BarButtonItem(BarManager manager, string caption, int imageIndex) : this(manager, caption) { ImageIndex = imageIndex; }
        public BarButtonItem(BarManager manager, string caption, int imageIndex, BarShortcut shortcut) : this(manager, caption) { ImageIndex = imageIndex; ItemShortcut = shortcut; }
        public PopupMenu DropDownControl2 { get; set; }
        public object DropDownControl { get; set; }
        public bool ActAsDropDown { get; set; }
        public bool DropDownEnabled { get; set; } = true;
        public bool AllowRightClickInMenu { get; set; } = true;
        public bool RememberLastCommand { get; set; }
        protected override void OnClick(BarItemLink link)
        {
            // Down is toggled for this item alone: other check buttons with the same GroupIndex
            // are not released. In DevExpress, pressing one button of a group releases the rest.
            if (ButtonStyle == BarButtonStyle.Check) { if (GroupIndex > 0 && Down && !AllowAllUp) { } else Down = !Down; }
            base.OnClick(link);
            if (ActAsDropDown && DropDownControl is PopupMenu pm) pm.ShowPopup(Control.MousePosition);
        }
    }
    public partial class BarLargeButtonItem : BarButtonItem { public int CaptionAlignment2 { get; set; } }
    public partial class BarCheckItem : BarBaseButtonItem
    {
        public BarCheckItem() { ButtonStyle = BarButtonStyle.Check; }
        public BarCheckItem(BarManager manager, bool check) : this() { Checked = check; manager?.Items.Add(this); }
        public BarCheckItem(BarManager manager, string caption) : this() { Caption = caption; manager?.Items.Add(this); }
        public bool Checked { get => Down; set { if (Down == value) return; Down = value; CheckedChanged?.Invoke(this, new ItemClickEventArgs(this, Link)); } }
        public CheckBoxVisibility CheckBoxVisibility { get; set; }
        public CheckStyles2 CheckStyle { get; set; }
        public event ItemClickEventHandler CheckedChanged;
        protected override void OnClick(BarItemLink link)
        {
            // As with BarButtonItem, Checked flips for this item only and items sharing its
            // GroupIndex keep their state, whereas DevExpress unchecks them.
            if (!(GroupIndex > 0 && Checked && !AllowAllUp)) Checked = !Checked;
            base.OnClick(link);
        }
    }
    public enum CheckStyles2 { }
    public partial class BarToggleSwitchItem : BarCheckItem { }
    public partial class BarStaticItem : BarItem
    {
        public BarStaticItem() { }
        public BarStaticItem(BarManager manager, string caption) { Caption = caption; manager?.Items.Add(this); }
        public StringAlignment TextAlignment { get; set; }
        public BarStaticItemSize AutoSize { get; set; } = BarStaticItemSize.Content;
        public int LeftIndent { get; set; }
        public int RightIndent { get; set; }
        public bool ShowImageInToolbar { get; set; } = true;
        public XtraEditors.Controls.BorderStyles Border { get; set; }
        internal override ToolStripItem CreateShown(BarItemLink link, bool inMenu)
        {
            ToolStripItem t = link?.OwnerBar?.IsStatusBar == true ? new ToolStripStatusLabel { Spring = AutoSize == BarStaticItemSize.Spring, TextAlign = ContentAlignment.MiddleLeft } : (ToolStripItem)new ToolStripLabel();
            t.Click += (s, e) => PerformClick(link);
            Attach(t);
            return t;
        }
    }
    public partial class BarHeaderItem : BarItem
    {
        public MultiColumn2 MultiColumn { get; set; }
        public object OptionsMultiColumn { get; set; }
        internal override ToolStripItem CreateShown(BarItemLink link, bool inMenu) { var t = new ToolStripLabel { Font = new Font(SystemFonts.MenuFont ?? SystemFonts.DefaultFont, FontStyle.Bold) }; Attach(t); return t; }
    }
    public enum MultiColumn2 { Default, True, False }
    /// <summary>An item that holds a list of links (a sub menu).</summary>
    public partial class BarCustomContainerItem : BarItem
    {
        public BarCustomContainerItem() { ItemLinks = new BarItemLinkCollection(this); }
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo => ItemLinks.persist;
        public BarMenuAppearance MenuAppearance { get; } = new BarMenuAppearance();
        public MenuDrawMode MenuDrawMode { get; set; }
        public bool ShowNavigationHeader2 { get; set; }
        public DefaultBoolean ShowNavigationHeader { get; set; }
        public int MenuCaption2 { get; set; }
        public string MenuCaption { get; set; }
        public bool ShowMenuCaption { get; set; }
        public event EventHandler Popup;
        public event EventHandler CloseUp;
        public event EventHandler GetItemData;
        public event LinkEventHandler LinkAdded;
        internal void RaiseLinkAdded(BarItemLink l) => LinkAdded?.Invoke(this, new LinkEventArgs(l));
        public BarItemLink AddItem(BarItem item) => ItemLinks.Add(item);
        public void AddItems(BarItem[] items) { foreach (var i in items) ItemLinks.Add(i); }
        public BarItemLink InsertItem(BarItemLink before, BarItem item) => ItemLinks.Insert(before, item);
        public void RemoveLink(BarItemLink link) => ItemLinks.Remove(link);
        public void ClearLinks() => ItemLinks.Clear();
        internal void RaisePopup() { GetItemData?.Invoke(this, EventArgs.Empty); Popup?.Invoke(this, EventArgs.Empty); }
        internal void RaiseCloseUp() => CloseUp?.Invoke(this, EventArgs.Empty);
        internal override ToolStripItem CreateShown(BarItemLink link, bool inMenu)
        {
            ToolStripDropDownItem t = inMenu ? (ToolStripDropDownItem)new ToolStripMenuItem() : new ToolStripDropDownButton();
            t.DropDownItems.Add(new ToolStripMenuItem(""));
            t.DropDownOpening += (s, e) => { RaisePopup(); FillDropDown(t.DropDownItems); };
            t.DropDownClosed += (s, e) => RaiseCloseUp();
            Attach(t);
            return t;
        }
        internal virtual void FillDropDown(ToolStripItemCollection items)
        {
            items.Clear();
            foreach (BarItemLink l in ItemLinks)
            {
                if (l.BeginGroup && items.Count > 0) items.Add(new ToolStripSeparator());
                items.Add(l.Item.CreateShown(l, true));
            }
        }
        public override string ToString() => Caption;
    }
    public partial class BarMenuAppearance : BaseAppearanceCollection { public AppearanceObject Menu => Get("Menu"); public AppearanceObject HeaderItemAppearance => Get("HeaderItemAppearance"); public AppearanceObject AppearanceMenu2 => Get("AppearanceMenu"); public BarItemAppearances AppearanceMenu { get; } = new BarItemAppearances(); }
    public enum MenuDrawMode { Default, SmallImagesText, LargeImagesText, LargeImagesTextDescription }
    public partial class BarSubItem : BarCustomContainerItem
    {
        public BarSubItem() { }
        public BarSubItem(BarManager manager, string caption) { Caption = caption; manager?.Items.Add(this); }
        public BarSubItem(BarManager manager, string caption, BarItem[] items) : this(manager, caption) { AddItems(items); }
        public bool AllowDrawArrow2 { get; set; }
        public DefaultBoolean AllowDrawArrow { get; set; }
        public event EventHandler Popup2;
    }
    public partial class BarLinkContainerItem : BarCustomContainerItem
    {
        internal override ToolStripItem CreateShown(BarItemLink link, bool inMenu) => base.CreateShown(link, inMenu);
    }
    public partial class BarLinkContainerExItem : BarLinkContainerItem { }
    public partial class BarButtonGroup : BarLinkContainerItem { }
    public partial class BarListItem : BarItem
    {
        /// <summary>
        /// Strings are never shown. BarListItem keeps BarItem's plain button or menu item, so the
        /// list appears as one command and a click raises ItemClick, not ListItemClick. DevExpress
        /// shows each string as its own entry.
        /// </summary>
        public List<object> Strings { get; } = new List<object>();
        public int ItemIndex { get; set; } = -1;
        public bool ShowChecks { get; set; }
        public event ListItemClickEventHandler ListItemClick;
        internal void RaiseListItemClick(int i) { ItemIndex = i; ListItemClick?.Invoke(this, new ListItemClickEventArgs(i)); }
    }
    public partial class ListItemClickEventArgs : EventArgs { public ListItemClickEventArgs(int index) { Index = index; } public int Index { get; } }
    public delegate void ListItemClickEventHandler(object sender, ListItemClickEventArgs e);
    /// <summary>Lists the MDI form's child windows; choosing one activates it.</summary>
    public partial class BarMdiChildrenListItem : BarCustomContainerItem
    {
        public bool ShowNumbers { get; set; } = true;
        public bool ShowCheckBox2 { get; set; }
        public event EventHandler<ListItemClickEventArgs> ListItemClick;
        internal override void FillDropDown(ToolStripItemCollection items)
        {
            items.Clear();
            var f = Manager?.Form as Form ?? (Manager?.Form as Control)?.FindForm();
            int i = 1;
            foreach (var c in f?.MdiChildren ?? new Form[0])
            {
                var child = c;
                var mi = new ToolStripMenuItem((ShowNumbers ? (i++) + " " : "") + child.Text) { Checked = f.ActiveMdiChild == child };
                mi.Click += (s, e) => child.Activate();
                items.Add(mi);
            }
        }
    }
    public partial class BarToolbarsListItem : BarCustomContainerItem { public bool ShowCustomizationItem { get; set; } = true; public bool ShowToolbars { get; set; } = true; public bool ShowDockPanels { get; set; } = true; }
    public partial class BarDockingMenuItem : BarCustomContainerItem { }
    public partial class BarWorkspaceMenuItem : BarCustomContainerItem { public object WorkspaceManager { get; set; } }
    public partial class SkinBarSubItem : BarSubItem { }
    public partial class SkinDropDownButtonItem : BarButtonItem { }
    public partial class SkinPaletteDropDownButtonItem : BarButtonItem { }
    public partial class SkinPaletteRibbonGalleryBarItem : BarItem { }
    public partial class BarLinkContainerItemEx : BarLinkContainerItem { }
    /// <summary>An item that hosts an editor (from its repository item) in a bar.</summary>
    public partial class BarEditItem : BarItem
    {
        object editValue;
        public BarEditItem() { }
        public BarEditItem(BarManager manager, RepositoryItem edit) { Edit = edit; manager?.Items.Add(this); }
        public RepositoryItem Edit { get; set; }
        public int EditWidth { get; set; } = 100;
        public int EditHeight { get; set; } = -1;
        public bool AutoFillWidth2 { get; set; }
        public bool AutoFillWidth { get; set; }
        public bool CaptionAlignment2 { get; set; }
        public HorzAlignment CaptionAlignment { get; set; }
        public bool CanOpenEdit { get; set; } = true;
        public object EditValue { get => editValue; set { if (Equals(editValue, value)) return; editValue = value; RepositoryItem.syncFromBar = true; try { foreach (var e in editors) if (!Equals(e.EditValue, value)) e.EditValue = value; } finally { RepositoryItem.syncFromBar = false; } EditValueChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler EditValueChanged;
        public event EventHandler ShowingEditor2;
        public event EventHandler ShownEditor;
        public event EventHandler HiddenEditor;
        readonly List<XtraEditors.BaseEdit> editors = new List<XtraEditors.BaseEdit>();
        public XtraEditors.BaseEdit ActiveEditor => editors.FirstOrDefault();
        /// <summary>
        /// HideEditor and ShowEditor do nothing, and the hosted editor is always present in the
        /// strip. DevExpress opens and closes the in-place editor, and ShownEditor and HiddenEditor
        /// are not raised here.
        /// </summary>
        public void HideEditor() { }
        public void ShowEditor() { }
        internal override ToolStripItem CreateShown(BarItemLink link, bool inMenu)
        {
            var ed = Edit?.CreateEditor() ?? new XtraEditors.TextEdit();
            if (Edit != null) ed.Properties.Assign(Edit);
            ed.Width = EditWidth > 0 ? EditWidth : 100;
            RepositoryItem.syncFromBar = true; try { ed.EditValue = editValue; } finally { RepositoryItem.syncFromBar = false; }
            ed.EditValueChanged += (s, e) => EditValue = ed.EditValue;
            editors.Add(ed);
            var host = new ToolStripControlHost(ed) { AutoSize = false, Width = ed.Width + 2 };
            GC.SuppressFinalize(host); // Mono's host finalizer disposes its editor, which lays its strip out through X (gone at exit)
            host.Disposed += (s, e) => editors.Remove(ed);
            shownAs.Add(host);
            // The caption is not shown in either branch, so a BarEditItem appears as its editor
            // alone; DevExpress draws the item's caption beside the editor.
            if (string.IsNullOrEmpty(Caption)) return host;
            return host;
        }
        protected override void UpdateShown(ToolStripItem t) { t.Enabled = Enabled; t.Visible = Visibility != BarItemVisibility.Never; }
    }
    public partial class BarEditItemLink : BarItemLink { public BarEditItemLink(BarItem i, BarItemLinkCollection c) : base(i, c) { } }
    public partial class LinkPersistInfo
    {
        public LinkPersistInfo() { }
        public LinkPersistInfo(BarItem item) { Item = item; }
        public LinkPersistInfo(BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, bool beginGroup) { Item = item; BeginGroup = beginGroup; UserDefine = userDefine; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool mostRecentlyUsed, bool visible, int width, Image glyph, BarItemPaintStyle paintStyle)
        { UserDefine = userDefine; Item = item; UserCaption = caption; BeginGroup = beginGroup; Visible = visible; UserWidth = width; UserPaintStyle = paintStyle; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool mostRecentlyUsed, bool visible, int width, Image glyph, BarItemPaintStyle paintStyle, string keyTip, string dropDownKeyTip)
            : this(userDefine, item, caption, beginGroup, mostRecentlyUsed, visible, width, glyph, paintStyle) { KeyTip = keyTip; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, bool beginGroup, string keyTip) { UserDefine = userDefine; Item = item; BeginGroup = beginGroup; KeyTip = keyTip; }
        public LinkPersistInfo(BarItem item, bool beginGroup, string keyTip) { Item = item; BeginGroup = beginGroup; KeyTip = keyTip; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, bool beginGroup, BarItemPaintStyle paintStyle) { UserDefine = userDefine; Item = item; BeginGroup = beginGroup; UserPaintStyle = paintStyle; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, BarItemPaintStyle paintStyle) { UserDefine = userDefine; Item = item; UserPaintStyle = paintStyle; }
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, int width) { UserDefine = userDefine; Item = item; UserWidth = width; }
        public BarItem Item { get; set; }
        public bool BeginGroup { get; set; }
        public BarLinkUserDefines UserDefine { get; set; }
        public string UserCaption { get; set; }
        public bool Visible { get; set; } = true;
        public int UserWidth { get; set; }
        public BarItemPaintStyle UserPaintStyle { get; set; }
        public string KeyTip { get; set; }
    }
    public partial class LinksInfo : List<LinkPersistInfo>
    {
        internal BarItemLinkCollection Owner;
        public new void AddRange(IEnumerable<LinkPersistInfo> infos) { foreach (var i in infos) Add(i); }
        public new void Add(LinkPersistInfo i) { base.Add(i); if (i.Item != null) Owner?.AddFromInfo(i); }
        // A designer inserts a link among those of a base form's bar (EditDennik's BarHlavny: at 4); the stand-in keeps
        // links a base form added in code out of this list, so the position is taken among the bar's links.
        public new void Insert(int index, LinkPersistInfo i) { base.Insert(Math.Max(0, Math.Min(index, Count)), i); if (i.Item != null) Owner?.InsertFromInfo(index, i); }
    }
    public partial class BarItemLink
    {
        public BarItemLink(BarItem item, BarItemLinkCollection owner) { Item = item; Links = owner; }
        public BarItem Item { get; }
        public BarItemLinkCollection Links { get; }
        public BarItemLinkCollection OwnerCollection => Links;
        public Bar Bar => Links?.OwnerBar;
        internal Bar OwnerBar => Links?.OwnerBar ?? (Links?.OwnerItem?.Link?.OwnerBar);
        public BarItem OwnerItem => Links?.OwnerItem;
        bool beginGroup;
        public bool BeginGroup { get => beginGroup; set { beginGroup = value; Links?.Changed(); } }
        /// <summary>
        /// Setting Visible after the bar is built changes nothing on screen, because only
        /// BeginGroup calls Changed; DevExpress hides or shows the link at once. Popup menus do
        /// check it each time they open.
        /// </summary>
        public bool Visible { get; set; } = true;
        /// <summary>
        /// The strips show the item's Caption, not this one. A user caption set through
        /// LinkPersistInfo is therefore kept but never displayed, unlike DevExpress, which shows
        /// the link's own caption.
        /// </summary>
        public string Caption { get => UserCaption ?? Item.Caption; set => UserCaption = value; }
        public string UserCaption { get; set; }
        public int Width { get; set; }
        public BarItemPaintStyle PaintStyle { get; set; }
        public BarLinkUserDefines UserDefine { get; set; }
        public int UserWidth { get; set; }
        public BarItemPaintStyle UserPaintStyle { get; set; }
        public string KeyTip { get; set; }
        public bool Enabled => Item.Enabled;
        public bool Focused => false;
        public BarItemLinkAlignment Alignment { get; set; }
        /// <summary>
        /// Bounds and ScreenBounds are always empty, Focused is always false, and Focus and
        /// ShowPopup do nothing. DevExpress reports the link's drawn rectangle, so a popup placed
        /// by these bounds here lands at the screen origin.
        /// </summary>
        public Rectangle Bounds => Rectangle.Empty;
        public Rectangle ScreenBounds => Rectangle.Empty;
        public BarManager Manager => Item.Manager;
        public object Data { get; set; }
        public object LinkViewInfo => null;
        public object BarControl => null;
        public void Focus() { }
        public void ShowPopup() { }
        public void Dispose() => Links?.Remove(this);
        public int VisibleIndex => Links?.IndexOf(this) ?? -1;
        public string DisplayCaption => Caption;
    }
    public partial class BarButtonItemLink : BarItemLink { public BarButtonItemLink(BarItem i, BarItemLinkCollection c) : base(i, c) { } }
    public partial class BarSubItemLink : BarItemLink { public BarSubItemLink(BarItem i, BarItemLinkCollection c) : base(i, c) { } public void OpenMenu() { } }
    /// <summary>The links of a bar, sub item or popup menu.</summary>
    public partial class BarItemLinkCollection : IEnumerable<BarItemLink>, IEnumerable
    {
        readonly List<BarItemLink> links = new List<BarItemLink>();
        internal readonly LinksInfo persist = new LinksInfo();
        public BarItemLinkCollection() { persist.Owner = this; }
        internal BarItemLinkCollection(BarItem owner) : this() { OwnerItem = owner; }
        internal BarItemLinkCollection(Bar owner) : this() { OwnerBar = owner; }
        internal BarItemLinkCollection(PopupMenu owner) : this() { OwnerMenu = owner; }
        public BarItem OwnerItem { get; }
        public Bar OwnerBar { get; }
        public PopupMenu OwnerMenu { get; }
        public event CollectionChangeEventHandler CollectionChanged;
        internal void Changed() { CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Refresh, null)); OwnerBar?.Rebuild(); }
        internal void AddFromInfo(LinkPersistInfo i) => InsertFromInfo(links.Count, i);
        internal void InsertFromInfo(int index, LinkPersistInfo i) { var l = MakeLink(i.Item); l.BeginGroup = i.BeginGroup; l.Visible = i.Visible; if (i.UserCaption != null && (i.UserDefine & BarLinkUserDefines.Caption) != 0) l.UserCaption = i.UserCaption; l.UserDefine = i.UserDefine; l.UserWidth = i.UserWidth; l.UserPaintStyle = i.UserPaintStyle; links.Insert(Math.Max(0, Math.Min(index, links.Count)), l); i.Item.Links.Add(l); Changed(); }
        BarItemLink MakeLink(BarItem item) { if (item.Manager == null) item.Manager = OwnerBar?.Manager ?? OwnerItem?.Manager ?? OwnerMenu?.Manager; return item is BarCheckItem ? new BarCheckItemLink(item, this) : new BarItemLink(item, this); }
        public int Count => links.Count;
        public BarItemLink this[int i] => links[i];
        public BarItemLink Add(BarItem item) { var l = MakeLink(item); links.Add(l); item.Links.Add(l); Changed(); (OwnerItem as BarCustomContainerItem)?.RaiseLinkAdded(l); return l; }
        public BarItemLink Add(BarItem item, bool beginGroup) { var l = Add(item); l.BeginGroup = beginGroup; return l; }
        public BarItemLink Add(BarItem item, bool beginGroup, string keyTip) => Add(item, beginGroup);
        public BarItemLink Add(BarItem item, bool beginGroup, string keyTip, string dropDownKeyTip, bool visible) { var l = Add(item, beginGroup); l.Visible = visible; return l; }
        public BarItemLink Add(BarItem item, string keyTip) => Add(item);
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
        public BarItemLink Insert(int index, BarItem item) { var l = MakeLink(item); links.Insert(Math.Max(0, Math.Min(index, links.Count)), l); item.Links.Add(l); Changed(); return l; }
        public BarItemLink Insert(BarItemLink before, BarItem item) => Insert(before == null ? links.Count : links.IndexOf(before), item);
        public void Remove(BarItemLink link) { if (links.Remove(link)) { link.Item.Links.Remove(link); Changed(); } }
        public void Remove(BarItem item) { foreach (var l in links.Where(x => x.Item == item).ToList()) Remove(l); }
        public void RemoveAt(int i) => Remove(links[i]);
        public void Clear() { foreach (var l in links) l.Item.Links.Remove(l); links.Clear(); Changed(); }
        public int IndexOf(BarItemLink l) => links.IndexOf(l);
        public bool Contains(BarItem item) => links.Any(l => l.Item == item);
        public void Move(BarItemLink l, int newIndex) { if (links.Remove(l)) { links.Insert(Math.Max(0, Math.Min(newIndex, links.Count)), l); Changed(); } }
        public bool CanAdd(BarItem item) => true;
        public IEnumerator<BarItemLink> GetEnumerator() => links.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
    public partial class BarItemLinkReadOnlyCollection : List<BarItemLink> { public BarItemLinkReadOnlyCollection(BarItem owner) { } }
    public partial class BarOptions
    {
        public bool UseWholeRow { get; set; }
        public bool DrawDragBorder { get; set; } = true;
        public bool AllowQuickCustomization { get; set; } = true;
        public bool DisableCustomization { get; set; }
        public bool DisableClose { get; set; }
        public bool DrawBorder { get; set; } = true;
        public bool MultiLine { get; set; }
        public bool Hidden { get; set; }
        public bool AllowRename { get; set; }
        public bool DrawSizeGrip { get; set; }
        public bool AllowDelete { get; set; }
        public bool AllowCollapse { get; set; }
        public bool RotateWhenVertical { get; set; } = true;
        public bool AutoPopupMode2 { get; set; }
        public bool MinHeight2 { get; set; }
        public int MinHeight { get; set; }
        public bool DockedBarsMinWidth2 { get; set; }
    }
    /// <summary>A bar: shown as a MenuStrip, StatusStrip or ToolStrip in its dock control.</summary>
    public partial class Bar
    {
        public Bar() { ItemLinks = new BarItemLinkCollection(this); }
        public Bar(BarManager manager) : this() { Manager = manager; manager?.Bars.Add(this); }
        public Bar(BarManager manager, string name) : this(manager) { BarName = name; Text = name; }
        public BarManager Manager { get; internal set; }
        public string BarName { get; set; } = "";
        public string Text { get; set; } = "";
        public BarDockStyle DockStyle { get; set; } = BarDockStyle.Top;
        public BarCanDockStyle CanDockStyle { get; set; } = BarCanDockStyle.All;
        public int DockRow { get; set; }
        public int DockCol { get; set; }
        public Point FloatLocation { get; set; }
        public Size FloatSize { get; set; }
        public Rectangle OriginalSize2 { get; set; }
        public bool Visible { get => visible; set { visible = value; if (strip != null) strip.Visible = value; } }
        bool visible = true;
        public BarOptions OptionsBar { get; } = new BarOptions();
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo => ItemLinks.persist;
        public BarAppearance2 Appearance { get; } = new BarAppearance2();
        public Control StandaloneBarDockControl { get; set; }
        public object Tag { get; set; }
        public bool IsMainMenu => Manager?.MainMenu == this;
        public bool IsStatusBar => Manager?.StatusBar == this;
        public Rectangle Bounds => strip?.Bounds ?? Rectangle.Empty;
        public Control BarControl => strip;
        ToolStrip strip;
        public ToolStrip Strip => strip;
        public BarItemLink AddItem(BarItem item) => ItemLinks.Add(item);
        public BarItemLink AddItem2(BarItem item) => ItemLinks.Add(item);
        public void AddItems(BarItem[] items) { foreach (var i in items) ItemLinks.Add(i); }
        public BarItemLink InsertItem(BarItemLink before, BarItem item) => ItemLinks.Insert(before, item);
        public void RemoveLink(BarItemLink l) => ItemLinks.Remove(l);
        public void ClearLinks() => ItemLinks.Clear();
        /// <summary>
        /// ApplyDockRowCol and Reset do nothing. DockRow and DockCol are read only when the manager
        /// builds its strips, while DevExpress repositions the bar on ApplyDockRowCol.
        /// </summary>
        public void ApplyDockRowCol() { }
        public void Reset() { }
        public void BeginUpdate() { }
        public void EndUpdate() { Rebuild(); }
        internal ToolStrip CreateStrip()
        {
            strip = IsMainMenu ? new MenuStrip() : IsStatusBar ? new StatusStrip() : new ToolStrip();
            strip.Name = BarName; strip.Text = Text; strip.Visible = visible && !OptionsBar.Hidden;
            strip.Tag = this; strip.Dock = System.Windows.Forms.DockStyle.Fill;
            Fill();
            return strip;
        }
        void Fill()
        {
            strip.SuspendLayout();
            foreach (ToolStripItem i in strip.Items.Cast<ToolStripItem>().ToList()) i.Dispose();
            strip.Items.Clear();
            foreach (BarItemLink l in ItemLinks)
            {
                if (l.BeginGroup && strip.Items.Count > 0) strip.Items.Add(new ToolStripSeparator());
                var t = l.Item.CreateShown(l, IsMainMenu);
                if (l.Item.Alignment == BarItemLinkAlignment.Right || l.Alignment == BarItemLinkAlignment.Right) t.Alignment = ToolStripItemAlignment.Right;
                if (!l.Visible) t.Visible = false;
                strip.Items.Add(t);
            }
            strip.ResumeLayout();
        }
        internal void Rebuild() { if (strip != null && !strip.IsDisposed) Fill(); }
        public override string ToString() => BarName;
    }
    public partial class BarAppearance2 : BaseAppearanceCollection { public AppearanceObject Bar => Get("Bar"); }
    public partial class Bars : List<Bar>
    {
        readonly BarManager manager;
        public Bars(BarManager m) { manager = m; }
        public new void Add(Bar b) { b.Manager = manager; if (!Contains(b)) base.Add(b); }
        public void AddRange(Bar[] bars) { foreach (var b in bars) Add(b); }
        public Bar this[string name] => this.FirstOrDefault(b => b.BarName == name);
    }
    public partial class BarItems : List<BarItem>
    {
        readonly BarManager manager;
        public BarItems(BarManager m) { manager = m; }
        public new void Add(BarItem i) { i.Manager = manager; if (!Contains(i)) base.Add(i); }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
        public BarItem this[string name] => this.FirstOrDefault(i => i.Name == name);
        public BarItem FindById(int id) => this.FirstOrDefault(i => i.Id == id);
    }
    /// <summary>The area at a form edge where bars dock: a Panel holding their strips.</summary>
    public partial class BarDockControl : Panel
    {
        public BarDockControl() { AutoSize = true; AutoSizeMode = AutoSizeMode.GrowAndShrink; }
        public BarManager Manager { get; set; }
        public BarDockStyle DockStyle2 { get; set; }
    }
    public partial class StandaloneBarDockControl : BarDockControl { public bool AutoSize2 { get; set; } public bool IsVertical { get; set; } }
    public partial class BarDockControls : List<BarDockControl> { public new void Add(BarDockControl c) { if (!Contains(c)) base.Add(c); } public void AddRange(BarDockControl[] c) { foreach (var x in c) Add(x); } }
    public partial class BarManagerProperties { public bool AllowLinkLighting { get; set; } = true; public AnimationType MenuAnimationType { get; set; } public bool SubmenuHasShadow { get; set; } = true; public bool ScaleIcons { get; set; } = true; public bool LargeIcons { get; set; } public bool AllowDisabledItemsHighlighting { get; set; } }
    public partial class BarAndDockingController : Component
    {
        public static BarAndDockingController Default { get; } = new BarAndDockingController();
        public BarAndDockingController() { }
        public BarAndDockingController(IContainer c) { c?.Add(this); }
        public BarManagerProperties PropertiesBar { get; } = new BarManagerProperties();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public object AppearancesBar { get; set; }
        public DockingProperties PropertiesDocking { get; } = new DockingProperties();
    }
    public partial class DockingProperties { public Docking2010.Views.DockingViewStyle ViewStyle { get; set; } }
    /// <summary>The bar manager of a form.</summary>
    public partial class BarManager : Component, ISupportInitialize
    {
        protected virtual bool ProcessCommandKey(Keys key) => false;
        public BarManager() { Bars = new Bars(this); Items = new BarItems(this); }
        public BarManager(IContainer container) : this() { container?.Add(this); }
        public Bars Bars { get; }
        public BarItems Items { get; }
        public BarDockControls DockControls { get; } = new BarDockControls();
        public RepositoryItemCollection RepositoryItems { get; } = new RepositoryItemCollection();
        public Control Form { get => form; set { form = value; if (value != null && !initializing) Build(); } }
        Control form;
        public Bar MainMenu { get; set; }
        public Bar StatusBar { get; set; }
        public int MaxItemId { get; set; }
        public object Images { get; set; }
        public object LargeImages { get; set; }
        public Size ImageScalingSize2 { get; set; }
        public bool AllowCustomization { get; set; } = true;
        public bool AllowQuickCustomization { get; set; } = true;
        public bool AllowShowToolbarsPopup { get; set; } = true;
        public bool AllowMoveBarOnToolbar { get; set; } = true;
        public bool AllowItemAnimatedHighlighting { get; set; } = true;
        public bool ShowFullMenus { get; set; }
        public bool ShowFullMenusAfterDelay { get; set; } = true;
        public bool ShowScreenTipsInToolbars { get; set; } = true;
        public bool ShowShortcutInScreenTips { get; set; } = true;
        public bool TransparentEditors { get; set; }
        public bool UseAltKeyForMenu { get; set; } = true;
        public bool UseF10KeyForMenu { get; set; } = true;
        public bool AllowHtmlText2 { get; set; }
        public bool CloseButtonAffectAllTabs { get; set; }
        public bool ShowCloseButton { get; set; }
        public bool ShowScreenTipsInMenus { get; set; }
        public bool AutoSaveInRegistry { get; set; }
        public string RegistryPath { get; set; }
        public MdiMode MdiMenuMergeStyle2 { get; set; }
        /// <summary>
        /// MDI menu merging is not carried out: the style is only stored, and no child form's bars
        /// are merged into the parent's, unlike DevExpress.
        /// </summary>
        public BarMdiMenuMergeStyle MdiMenuMergeStyle { get; set; }
        public BarAndDockingController Controller { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public Docking.DockManager DockManager { get; set; }
        public object HighlightedLink { get; set; }
        public bool IsCustomizing => false;
        public bool IsDesignMode => false;
        public bool IsLoading => initializing;
        public BarManagerCategoryCollection Categories { get; } = new BarManagerCategoryCollection();
        public object MenuManager => this;
        public event ItemClickEventHandler ItemClick;
        public event ItemClickEventHandler ItemPress;
        public event HighlightedLinkChangedEventHandler HighlightedLinkChanged;
        public event EventHandler StartCustomization;
        public event EventHandler EndCustomization;
        public event LayoutUpgradeEventHandler LayoutUpgrade;
        public event EventHandler Merge;
        public event EventHandler UnMerge;
        public event EventHandler<EventArgs> QueryShowPopupMenu2;
        internal void RaiseItemClick(ItemClickEventArgs e) { ItemPress?.Invoke(this, e); ItemClick?.Invoke(this, e); }
        bool initializing, built;
        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Build(); }
        public void ForceInitialize() => Build();
        public void ForceLinkCreate() { }
        public void BeginUpdate() { initializing = true; }
        public void EndUpdate() { initializing = false; if (built) Rebuild(); else Build(); }
        public void CancelUpdate() { initializing = false; }
        /// <summary>
        /// Layout persistence does nothing here: no file, stream or registry key is written or
        /// read, so bars keep the layout built from code. DevExpress saves and restores bar
        /// positions and links.
        /// </summary>
        public void SaveLayoutToXml(string file) { }
        public void RestoreLayoutFromXml(string file) { }
        public void SaveToRegistry() { }
        public void RestoreFromRegistry() { }
        public void SaveLayoutToStream(System.IO.Stream s) { }
        public void RestoreLayoutFromStream(System.IO.Stream s) { }
        public int GetNewItemId() => MaxItemId++;
        /// <summary>
        /// Each call adds another MouseUp handler and earlier menus stay attached, so two calls
        /// show two menus. DevExpress keeps one menu per control and replaces it.
        /// GetPopupContextMenu gives null even after this call.
        /// </summary>
        public void SetPopupContextMenu(Control c, PopupMenu menu) { if (c != null && menu != null) c.MouseUp += (s, e) => { if (e.Button == MouseButtons.Right) menu.ShowPopup(c.PointToScreen(e.Location)); }; }
        public PopupMenu GetPopupContextMenu(Control c) => null;
        ViewInfo.BarSelectionInfo selectionInfo;
        public object InternalGetService(Type t) => t == typeof(ViewInfo.BarSelectionInfo) ? (selectionInfo ?? (selectionInfo = new ViewInfo.BarSelectionInfo())) : null;
        public void SelectLink(BarItemLink l) { }
        /// <summary>
        /// CloseMenus does nothing, so an open PopupMenu or drop-down stays open, while DevExpress
        /// closes every menu the manager has open.
        /// </summary>
        public void CloseMenus() { }
        public BarDockControl GetDockControl(BarDockStyle style)
        {
            var want = style == BarDockStyle.Bottom ? DockStyle.Bottom : style == BarDockStyle.Left ? DockStyle.Left : style == BarDockStyle.Right ? DockStyle.Right : DockStyle.Top;
            return DockControls.FirstOrDefault(d => d.Dock == want) ?? DockControls.FirstOrDefault(d => d.Name.IndexOf(style.ToString(), StringComparison.OrdinalIgnoreCase) >= 0);
        }
        /// <summary>Puts a strip for each bar into its dock control.</summary>
        void Build()
        {
            if (initializing || form == null) return;
            built = true;
            foreach (var d in DockControls)
            {
                if (d.Dock == DockStyle.None)
                {
                    var n = d.Name ?? "";
                    d.Dock = n.EndsWith("Bottom", StringComparison.OrdinalIgnoreCase) ? DockStyle.Bottom : n.EndsWith("Left", StringComparison.OrdinalIgnoreCase) ? DockStyle.Left : n.EndsWith("Right", StringComparison.OrdinalIgnoreCase) ? DockStyle.Right : DockStyle.Top;
                }
                d.Manager = this;
                if (d.Parent == null) form.Controls.Add(d);
                foreach (Control c in d.Controls.Cast<Control>().ToList()) { d.Controls.Remove(c); c.Dispose(); }
            }
            foreach (var b in Bars.OrderByDescending(b => b.DockRow).ThenByDescending(b => b.DockCol))
            {
                var host = b.StandaloneBarDockControl ?? (Control)GetDockControl(b.DockStyle) ?? form;
                b.Strip?.Dispose(); // a strip put on the form itself (no dock control on its side) by an earlier build
                var s = b.CreateStrip();
                s.Dock = host is BarDockControl ? (b.DockStyle == BarDockStyle.Left || b.DockStyle == BarDockStyle.Right ? System.Windows.Forms.DockStyle.Left : System.Windows.Forms.DockStyle.Top) : (b.DockStyle == BarDockStyle.Bottom ? System.Windows.Forms.DockStyle.Bottom : System.Windows.Forms.DockStyle.Top);
                if (b.IsStatusBar) s.Dock = System.Windows.Forms.DockStyle.Bottom;
                if (b.IsStatusBar && host is BarDockControl bd && bd.Dock == DockStyle.Bottom) s.Dock = DockStyle.Fill;
                host.Controls.Add(s);
                if (b.IsMainMenu && form is Form f && s is MenuStrip ms) { f.MainMenuStrip = ms; }
            }
        }
        void Rebuild() { foreach (var b in Bars) b.Rebuild(); }
    }
    public enum BarMdiMenuMergeStyle { Always, WhenChildActivated, OnlyWhenChildMaximized, Never }
    public partial class BarManagerCategoryCollection : List<BarManagerCategory> { public BarManagerCategory this[string name] => this.FirstOrDefault(c => c.Name == name); public void AddRange(BarManagerCategory[] c) => base.AddRange(c); }
    /// <summary>A popup menu of bar item links, shown as a ContextMenuStrip.</summary>
    public partial class PopupMenu : Component, XtraEditors.IDXDropDownControl
    {
        public PopupMenu() { ItemLinks = new BarItemLinkCollection(this); }
        public PopupMenu(IContainer container) : this() { container?.Add(this); }
        public PopupMenu(BarManager manager) : this() { Manager = manager; }
        public BarManager Manager { get; set; }
        public object Ribbon { get; set; }
        public BarItemLinkCollection ItemLinks { get; }
        public LinksInfo LinksPersistInfo => ItemLinks.persist;
        public string Name { get; set; }
        public MenuDrawMode MenuDrawMode { get; set; }
        public BarMenuAppearance MenuAppearance { get; } = new BarMenuAppearance();
        /// <summary>
        /// ShowCaption and MenuCaption are kept, but no caption header is drawn on the
        /// ContextMenuStrip, unlike DevExpress.
        /// </summary>
        public bool ShowCaption { get; set; }
        public string MenuCaption { get; set; }
        public bool ShowNavigationHeader2 { get; set; }
        public DefaultBoolean ShowNavigationHeader { get; set; }
        public event CancelEventHandler BeforePopup;
        public event EventHandler Popup;
        public event EventHandler CloseUp;
        public bool Visible => shown != null && shown.Visible;
        public bool Opened => Visible;
        ContextMenuStrip shown;
        public BarItemLink AddItem(BarItem item) => ItemLinks.Add(item);
        public void AddItems(BarItem[] items) { foreach (var i in items) ItemLinks.Add(i); }
        public void ClearLinks() => ItemLinks.Clear();
        public void RemoveLink(BarItemLink l) => ItemLinks.Remove(l);
        public BarItemLink InsertItem(BarItemLink before, BarItem item) => ItemLinks.Insert(before, item);
        ContextMenuStrip Make()
        {
            var m = new ContextMenuStrip();
            foreach (BarItemLink l in ItemLinks) { if (!l.Visible) continue; if (l.BeginGroup && m.Items.Count > 0) m.Items.Add(new ToolStripSeparator()); m.Items.Add(l.Item.CreateShown(l, true)); }
            m.Closed += (s, e) => CloseUp?.Invoke(this, EventArgs.Empty);
            return m;
        }
        public void ShowPopup(Point screenPos)
        {
            var c = new CancelEventArgs(); BeforePopup?.Invoke(this, c); if (c.Cancel) return;
            Popup?.Invoke(this, EventArgs.Empty);
            shown = Make(); shown.Show(screenPos);
        }
        public void ShowPopup(BarManager manager, Point screenPos) { Manager = manager ?? Manager; ShowPopup(screenPos); }
        public void ShowPopup(Point screenPos, object link) => ShowPopup(screenPos);
        public void HidePopup() { shown?.Close(); }
        public void Show(object manager, Point p) => ShowPopup(p);
        public void Hide() => HidePopup();
        public void BeginInit() { }
        public void EndInit() { }
    }
    public partial class ToolbarForm { }
    public partial class TabFormControl : Control { }
}
