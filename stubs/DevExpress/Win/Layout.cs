// Stands in for DevExpress.XtraLayout: the layout control keeps its tree of groups and items; each item's control
// sits in the layout control where the designer placed it, the item's caption is a Label placed before (or above)
// it, hidden items hide their controls, and a tabbed group shows a tab header that switches which page's controls
// are visible.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraLayout.Utils;

namespace DevExpress.XtraLayout.Utils
{
    public enum LayoutVisibility { Always, Never, OnlyInCustomization, OnlyInRuntime }
    public enum InsertType { Left, Right, Top, Bottom }
    public enum LayoutType { Horizontal, Vertical }
    public enum LayoutMode { Regular, Flow, Table }
    public struct Padding
    {
        public Padding(int all) { Left = Right = Top = Bottom = all; }
        public Padding(int left, int right, int top, int bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
        public int All { get => Left; set { Left = Right = Top = Bottom = value; } }
        public int Width => Left + Right;
        public int Height => Top + Bottom;
        public static Padding Empty => new Padding(0);
    }
    public partial class LayoutGroupItemCollection2 { }
}
namespace DevExpress.XtraLayout
{
    public enum SizeConstraintsType { Default, Custom, SupportHorzAlignment, SupportVertAlignment }
    public enum TextAlignModeItem { UseParentOptions, AutoSize, CustomSize, AutoSizeInLayoutControl, AlignLocal, AlignWithControl }
    public enum TextAlignModeGroup { UseParentOptions, AlignLocal, AlignWithChildren, AutoSize }
    public enum AutoAlignMode { AlignLocal, AlignGlobal, AutoSize }
    public enum ContentAlignment2 { }
    public enum ExpandButtonMode { Normal, Inverted }
    public enum FlowDirection2 { }
    public interface ILayoutControlOwner { }
    public interface ILayoutControl { }
    public partial class OptionsItemText { public int TextToControlDistance { get; set; } = 5; public TextAlignModeGroup TextAlignMode { get; set; } public bool AllowHtmlString2 { get; set; } public AutoAlignMode AutoAlignMode2 { get; set; } public TextAlignModeItem TextAlignModeItem2 { get; set; } }
    public partial class OptionsFocus { public bool AllowFocusGroups { get; set; } = true; public bool AllowFocusTabbedGroups { get; set; } = true; public bool AllowFocusControlOnLabelClick { get; set; } public bool AllowFocusReadonlyEditors { get; set; } = true; public bool ActivateSelectedControlOnGotFocus { get; set; } = true; public bool EnableAutoTabOrder { get; set; } = true; public bool MoveFocusDirection2 { get; set; } public MoveFocusDirection MoveFocusDirection { get; set; } public bool MoveFocusRightToLeft { get; set; } public bool AllowFocusControlOnActivatedTabPage { get; set; } }
    public enum MoveFocusDirection { AcrossThenDown, DownThenAcross }
    public partial class OptionsView { public bool UseSkinIndents { get; set; } = true; public bool EnableIndentsInGroupsWithoutBorders2 { get; set; } public DefaultBoolean EnableIndentsInGroupsWithoutBorders { get; set; } public bool DrawItemBorders { get; set; } public bool AllowItemSkinning { get; set; } = true; public bool HighlightFocusedItem { get; set; } public bool ShareLookAndFeelWithChildren { get; set; } = true; public bool AutoSizeInLayoutControl2 { get; set; } public bool AllowHotTrack { get; set; } public bool UseDefaultDragAndDropRendering { get; set; } = true; public bool IsReadOnly2 { get; set; } public DefaultBoolean IsReadOnly { get; set; } public bool AlwaysScrollActiveControlIntoView { get; set; } = true; public bool EnableTransparentBackColor { get; set; } = true; public bool ControlDefaultMaxSizeCalcMode2 { get; set; } public bool AllowExpandAnimation2 { get; set; } public DefaultBoolean AllowExpandAnimation { get; set; } public bool FitControlsToDisplayAreaHeight { get; set; } public bool FitControlsToDisplayAreaWidth { get; set; } public bool GroupStyle2 { get; set; } public GroupStyle GroupStyle { get; set; } public bool AllowScaleControlsToDisplayArea { get; set; } public bool PaddingSpacingMode2 { get; set; } public bool ItemBorderColor2 { get; set; } }
    public enum GroupStyle { Inherited, Light, Title, Card, Group }
    public partial class OptionsCustomizationForm { public Rectangle? DesignTimeCustomizationFormPositionAndSize { get; set; } public bool ShowPropertyGrid { get; set; } public bool ShowLoadButton { get; set; } = true; public bool ShowSaveButton { get; set; } = true; public bool ShowUndoButton { get; set; } = true; public bool ShowRedoButton { get; set; } = true; public bool EnableUndoManager { get; set; } = true; public bool AllowHandleDeleteKey { get; set; } public bool ShowLayoutTreeView { get; set; } = true; public bool QuickModeInitDelay2 { get; set; } public bool DefaultPage2 { get; set; } public bool AllowUndoManager2 { get; set; } }
    public partial class OptionsToolTip { public string ToolTip { get; set; } public string ToolTipTitle { get; set; } public ToolTipIconType ToolTipIconType { get; set; } public Locations IconToolTipLocation2 { get; set; } public bool EnableIconToolTip { get; set; } public string IconToolTip { get; set; } public SuperToolTip SuperTip { get; set; } public bool AllowHtmlString2 { get; set; } public DefaultBoolean AllowHtmlString { get; set; } public bool ImmediateToolTip { get; set; } }
    public partial class OptionsTableLayoutGroup { public ColumnDefinitions ColumnDefinitions { get; } = new ColumnDefinitions(); public RowDefinitions RowDefinitions { get; } = new RowDefinitions(); }
    public partial class ColumnDefinition { public ColumnDefinition() { } public ColumnDefinition(double w, SizeType t) { Width = w; SizeType = t; } public double Width { get; set; } public SizeType SizeType { get; set; } }
    public partial class RowDefinition { public RowDefinition() { } public RowDefinition(double h, SizeType t) { Height = h; SizeType = t; } public double Height { get; set; } public SizeType SizeType { get; set; } }
    public partial class ColumnDefinitions : List<ColumnDefinition> { public void AddRange(ColumnDefinition[] c) => base.AddRange(c); }
    public partial class RowDefinitions : List<RowDefinition> { public void AddRange(RowDefinition[] r) => base.AddRange(r); }
    public partial class OptionsTableLayoutItem { public int ColumnIndex { get; set; } public int RowIndex { get; set; } public int ColumnSpan { get; set; } = 1; public int RowSpan { get; set; } = 1; }
    public partial class OptionsPrintItem { public bool AllowPrint { get; set; } = true; }
    public partial class BaseLayoutItemImageOptions { public object SvgImage { get; set; } public int ImageIndex { get; set; } = -1; public Size SvgImageSize { get; set; } }
    public partial class BaseLayoutItemAppearance : BaseAppearanceCollection { public AppearanceObject ItemCaption => Get("ItemCaption"); public AppearanceObject ItemCaptionDisabled => Get("ItemCaptionDisabled"); public AppearanceObject DisabledLayoutItem => Get("DisabledLayoutItem"); public AppearanceObject DisabledLayoutGroupCaption => Get("DisabledLayoutGroupCaption"); public AppearanceObject Control => Get("Control"); public AppearanceObject ControlDisabled => Get("ControlDisabled"); public AppearanceObject ControlFocused => Get("ControlFocused"); public AppearanceObject ControlReadOnly => Get("ControlReadOnly"); public AppearanceObject ControlDropDown => Get("ControlDropDown"); public AppearanceObject ControlDropDownHeader => Get("ControlDropDownHeader"); public AppearanceObject GroupCaption => Get("GroupCaption"); public AppearanceObject ItemCaptionHovered2 => Get("ItemCaptionHovered"); public AppearanceObject TabbedGroup2 => Get("TabbedGroup"); }

    /// <summary>An element of the layout tree.</summary>
    public partial class BaseLayoutItem : Component
    {
        LayoutVisibility visibility; string text = "";
        public BaseLayoutItem() { }
        public string Name { get; set; } = "";
        public virtual string Text { get => text; set { text = value ?? ""; Owner?.RequestLayout(); } }
        public bool TextVisible { get => textVisible; set { textVisible = value; Owner?.RequestLayout(); } }
        bool textVisible = true;
        public Size TextSize { get; set; }
        public Locations TextLocation { get; set; }
        public int TextToControlDistance { get; set; } = 5;
        public TextAlignModeItem TextAlignMode { get; set; }
        /// <summary>
        /// Only Always and OnlyInRuntime count as visible, and this stub has no customization mode,
        /// so an OnlyInRuntime item always shows and an OnlyInCustomization item never does.
        /// DevExpress switches these two as customization mode starts and ends.
        /// </summary>
        public LayoutVisibility Visibility { get => visibility; set { if (visibility == value) return; bool bolo = Visible; visibility = value; Owner?.RequestLayout(); ZmenaViditelnosti(bolo); } }
        public bool Visible => visibility == LayoutVisibility.Always || visibility == LayoutVisibility.OnlyInRuntime;
        public bool IsHidden => !Visible;
        public Point Location { get; set; }
        public Size Size { get; set; }
        public int Width { get => Size.Width; set => Size = new Size(value, Size.Height); }
        public int Height { get => Size.Height; set => Size = new Size(Size.Width, value); }
        public int X { get => Location.X; set => Location = new Point(value, Location.Y); }
        public int Y { get => Location.Y; set => Location = new Point(Location.X, value); }
        public Rectangle Bounds => new Rectangle(Location, Size);
        public Size MinSize { get; set; }
        public Size MaxSize { get; set; }
        public SizeConstraintsType SizeConstraintsType { get; set; }
        public Utils.Padding Padding { get; set; }
        public Utils.Padding Spacing { get; set; }
        public bool AllowHotTrack { get; set; } = true;
        public bool AllowHtmlStringInCaption { get; set; }
        public string CustomizationFormText { get; set; } = "";
        public OptionsToolTip OptionsToolTip { get; } = new OptionsToolTip();
        public OptionsTableLayoutItem OptionsTableLayoutItem { get; } = new OptionsTableLayoutItem();
        public OptionsPrintItem OptionsPrint { get; } = new OptionsPrintItem();
        public BaseLayoutItemAppearance AppearanceItemCaption2 { get; } = new BaseLayoutItemAppearance();
        public AppearanceObject AppearanceItemCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceItemCaptionDisabled { get; } = new AppearanceObject();
        public BaseLayoutItemImageOptions ImageOptions { get; } = new BaseLayoutItemImageOptions();
        public Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public int ImageIndex { get; set; } = -1;
        public object Images { get; set; }
        public Image ImageToTextDistance2 { get; set; }
        public int ImageToTextDistance { get; set; }
        public ImageAlignment2 ImageAlignment { get; set; }
        public object Tag { get; set; }
        public bool Selected { get; set; }
        public bool StartNewLine { get; set; }
        public bool ShowInCustomizationForm { get; set; } = true;
        public bool AllowDrag2 { get; set; }
        public bool IsInitialized => Owner != null;
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        internal void RaiseClick() => Click?.Invoke(this, EventArgs.Empty);
        internal void RaiseDoubleClick() => DoubleClick?.Invoke(this, EventArgs.Empty);
        internal void RaiseMouseDown(MouseEventArgs e) => MouseDown?.Invoke(this, e);
        // Setting it moves the item into that group's Items (out of the former group's).
        LayoutControlGroup parent;
        public LayoutControlGroup Parent { get => parent; set { if (value == parent) return; var old = parent; parent = value; if (old != null && old.Items.Contains(this)) old.Items.Remove(this); if (value != null && !value.Items.Contains(this)) value.Items.Add(this); } }
        public LayoutControl Owner { get; internal set; }
        public virtual bool IsGroup => false;
        public virtual string TypeName => GetType().Name;
        public virtual void BeginUpdate() { }
        public virtual void EndUpdate() { Owner?.RequestLayout(); }
        public void BeginInit() { }
        public void EndInit() { }
        public void Update() => Owner?.RequestLayout();
        public void Invalidate() => Owner?.Invalidate();
        /// <summary>
        /// This stub only sets Visibility to Never, so the item stays in its group's Items and
        /// HiddenItems is left unchanged. DevExpress takes the item out of the layout and puts it
        /// among the customization form's hidden items.
        /// </summary>
        public void HideToCustomization() { Visibility = LayoutVisibility.Never; }
        public void RestoreFromCustomization() { Visibility = LayoutVisibility.Always; }
        /// <summary>
        /// The target item and insert type are ignored: the item is just made Always visible where
        /// it already sits in its group. DevExpress puts the restored item beside the target, on
        /// the given side.
        /// </summary>
        public void RestoreFromCustomization(BaseLayoutItem target, InsertType t) => RestoreFromCustomization();
        /// <summary>
        /// Nothing moves in this stub: the item keeps its group and bounds, and true is returned
        /// regardless. DevExpress moves the item next to the target, on the given side, and changes
        /// the layout tree to match.
        /// </summary>
        public bool Move(BaseLayoutItem target, InsertType t) => true;
        /// <summary>
        /// The group argument is ignored and the same item comes back unmoved. DevExpress moves the
        /// item into that group.
        /// </summary>
        public BaseLayoutItem Move(LayoutGroup g) => this;
        public void SetColumnSpan2(int n) { }
        public override string ToString() => Name;
    }
    public enum ImageAlignment2 { }
    public partial class LayoutItemContainer : BaseLayoutItem { public AppearanceObject AppearanceGroup { get; } = new AppearanceObject(); }
    public partial class LayoutItem : LayoutItemContainer { }
    /// <summary>An item that shows one control (and its caption).</summary>
    public partial class LayoutControlItem : LayoutItem
    {
        Control control;
        public LayoutControlItem() { }
        public LayoutControlItem(LayoutControl layoutControl, Control control) { Control = control; layoutControl?.Root.AddItem(this); }
        public LayoutControlItem(LayoutControlGroup parent, bool b) { parent?.AddItem(this); }
        public LayoutControlItem(LayoutGroup parent) { (parent as LayoutControlGroup)?.AddItem(this); }
        public Control Control { get => control; set { control = value; Owner?.RequestLayout(); } }
        public bool ContentVisible { get => contentVisible; set { contentVisible = value; Owner?.RequestLayout(); } }
        bool contentVisible = true;
        public System.Drawing.ContentAlignment ControlAlignment { get; set; }
        public bool FillControlToClientArea { get; set; } = true;
        public Size ControlMaxSize { get; set; }
        public Size ControlMinSize { get; set; }
        public bool TrimClientAreaToControl { get; set; } = true;
        public string HighlightFocusedItem2 { get; set; }
        internal Label label;
    }
    public partial class EmptySpaceItem : LayoutControlItem
    {
        public EmptySpaceItem() { TextVisible = false; }
        public EmptySpaceItem(LayoutGroup parent) : this() { (parent as LayoutControlGroup)?.AddItem(this); }
    }
    public partial class SimpleLabelItem : EmptySpaceItem
    {
        public SimpleLabelItem() { TextVisible = true; }
        public SimpleLabelItem(LayoutGroup parent) : base(parent) { TextVisible = true; }
        internal Label label;
    }
    public partial class SimpleSeparator : EmptySpaceItem { public SimpleSeparator() { } public SimpleSeparator(LayoutGroup parent) : base(parent) { } }
    public partial class SplitterItem : EmptySpaceItem
    {
        public SplitterItem() { }
        public SplitterItem(LayoutGroup parent) : base(parent) { }
        public DefaultBoolean IsCollapsible { get; set; }
        public bool IsCollapsed { get; set; }
        public int Position2 { get; set; }
        public SplitterItemFixedStyles FixedStyle { get; set; }
        public bool ShowSplitGlyph2 { get; set; }
        public DefaultBoolean ShowSplitGlyph { get; set; }
        public event EventHandler PositionChanged;
        protected void RaisePositionChanged() => PositionChanged?.Invoke(this, EventArgs.Empty);
    }
    public enum SplitterItemFixedStyles { None, LeftTop, RightBottom }
    /// <summary>A group of items.</summary>
    public partial class LayoutGroup : LayoutItemContainer
    {
        public LayoutGroup() { Items = new LayoutGroupItemCollection(this); }
        public LayoutGroup(LayoutGroup parent) : this() { (parent as LayoutControlGroup)?.AddItem(this); }
        public LayoutGroupItemCollection Items { get; }
        public override bool IsGroup => true;
        public bool GroupBordersVisible { get; set; } = true;
        public bool EnableIndentsWithoutBorders2 { get; set; }
        public DefaultBoolean EnableIndentsWithoutBorders { get; set; }
        public AppearanceObject AppearanceTabPage2 { get; } = new AppearanceObject();
        public LayoutGroupAppearanceTabPage AppearanceTabPage { get; } = new LayoutGroupAppearanceTabPage();
        public Image CaptionImage { get => CaptionImageOptions.Image; set => CaptionImageOptions.Image = value; }
        public BaseLayoutItemImageOptions CaptionImageOptions { get; } = new BaseLayoutItemImageOptions();
        public Locations CaptionImageLocation { get; set; }
        public bool ExpandButtonVisible { get; set; }
        public ExpandButtonMode ExpandButtonMode { get; set; }
        public bool Expanded { get; set; } = true;
        public bool ExpandOnDoubleClick { get; set; }
        public bool HeaderButtonsLocation2 { get; set; }
        public LayoutType DefaultLayoutType { get; set; }
        public LayoutMode LayoutMode { get; set; }
        public OptionsTableLayoutGroup OptionsTableLayoutGroup { get; } = new OptionsTableLayoutGroup();
        public OptionsItemText OptionsItemText { get; } = new OptionsItemText();
        public TextAlignModeGroup TextAlignMode2 { get; set; }
        public bool AllowDrawBackground { get; set; } = true;
        public bool AllowBorderColorBlending { get; set; }
        public Utils.Padding ItemPadding { get; set; }
        public bool ShowTabPageCloseButton { get; set; }
        public List<object> CustomHeaderButtons { get; } = new List<object>();
        public event EventHandler<EventArgs> CustomButtonClick2;
        public int Count => Items.Count;
        public LayoutControlItem AddItem() { var i = new LayoutControlItem(); AddItem(i); return i; }
        public LayoutControlItem AddItem(string text) { var i = new LayoutControlItem { Text = text }; AddItem(i); return i; }
        public LayoutControlItem AddItem(string text, Control control) { var i = new LayoutControlItem { Text = text, Control = control }; AddItem(i); return i; }
        public BaseLayoutItem AddItem(BaseLayoutItem item) { Items.Add(item); return item; }
        /// <summary>
        /// baseItem and insertType are ignored, so the item is appended to the end of Items.
        /// DevExpress places it next to baseItem on the side the insert type names.
        /// </summary>
        public BaseLayoutItem AddItem(BaseLayoutItem item, BaseLayoutItem baseItem, InsertType insertType) => AddItem(item);
        public BaseLayoutItem AddItem(BaseLayoutItem item, InsertType insertType) => AddItem(item);
        public LayoutControlGroup AddGroup() { var g = new LayoutControlGroup(); AddItem(g); return g; }
        public LayoutControlGroup AddGroup(string text) { var g = new LayoutControlGroup { Text = text }; AddItem(g); return g; }
        public LayoutControlGroup AddGroup(LayoutControlGroup g) { AddItem(g); return g; }
        public TabbedControlGroup AddTabbedGroup() { var t = new TabbedControlGroup(); AddItem(t); return t; }
        public TabbedControlGroup AddTabbedGroup(TabbedControlGroup t) { AddItem(t); return t; }
        public void Remove(BaseLayoutItem item) => Items.Remove(item);
        public void Clear() => Items.Clear();
        public void RemoveAt2(int i) => Items.RemoveAt(i);
        public IEnumerable<BaseLayoutItem> AllItems() { foreach (var i in Items) { yield return i; if (i is LayoutGroup g) foreach (var x in g.AllItems()) yield return x; if (i is TabbedGroup t) foreach (var p in t.TabPages) { yield return p; foreach (var x in p.AllItems()) yield return x; } } }
        public void SetColumnSpan(int span) { }
        /// <summary>
        /// Empty in this stub, so no item is resized. DevExpress resizes the group's items to fit
        /// their content.
        /// </summary>
        public void BestFit() { }
    }
    public partial class LayoutGroupAppearanceTabPage { public AppearanceObject Header { get; } = new AppearanceObject(); public AppearanceObject HeaderActive { get; } = new AppearanceObject(); public AppearanceObject PageClient { get; } = new AppearanceObject(); }
    public partial class LayoutControlGroup : LayoutGroup
    {
        public LayoutControlGroup() { }
        public LayoutControlGroup(LayoutGroup parent) : base(parent) { }
        public LayoutControlGroup(LayoutControl owner) { Owner = owner; }
        public new LayoutControl Owner { get => base.Owner; set => base.Owner = value; }
    }
    public partial class LayoutGroupItemCollection : IEnumerable<BaseLayoutItem>, IEnumerable
    {
        readonly List<BaseLayoutItem> list = new List<BaseLayoutItem>();
        readonly LayoutGroup owner;
        public LayoutGroupItemCollection(LayoutGroup g) { owner = g; }
        public int Count => list.Count;
        public BaseLayoutItem this[int i] => list[i];
        public BaseLayoutItem this[string name] => list.FirstOrDefault(x => x.Name == name);
        public void Add(BaseLayoutItem i) { if (list.Contains(i)) return; i.Parent = owner as LayoutControlGroup; list.Add(i); SetOwner(i, owner.Owner); owner.Owner?.RequestLayout(); }
        public void AddRange(BaseLayoutItem[] items) { foreach (var i in items) Add(i); }
        public void Remove(BaseLayoutItem i) { if (list.Remove(i)) owner.Owner?.RequestLayout(); }
        public void RemoveAt(int i) => Remove(list[i]);
        public void Clear() { list.Clear(); owner.Owner?.RequestLayout(); }
        public bool Contains(BaseLayoutItem i) => list.Contains(i);
        public int IndexOf(BaseLayoutItem i) => list.IndexOf(i);
        public BaseLayoutItem FindByName(string name) => owner.AllItems().FirstOrDefault(x => x.Name == name);
        internal static void SetOwner(BaseLayoutItem i, LayoutControl o)
        {
            if (o == null) return;
            i.Owner = o;
            if (i is LayoutGroup g) foreach (var x in g.Items) SetOwner(x, o);
            if (i is TabbedGroup t) foreach (var p in t.TabPages) SetOwner(p, o);
        }
        public IEnumerator<BaseLayoutItem> GetEnumerator() => list.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
    public partial class TabbedGroupPageCollection : IEnumerable<LayoutGroup>, IEnumerable
    {
        readonly List<LayoutGroup> list = new List<LayoutGroup>();
        readonly TabbedGroup owner;
        public TabbedGroupPageCollection(TabbedGroup t) { owner = t; }
        public int Count => list.Count;
        public LayoutGroup this[int i] => i >= 0 && i < list.Count ? list[i] : null;
        public void Add(LayoutGroup g) { if (list.Contains(g)) return; list.Add(g); g.ParentTabbedGroup = owner; LayoutGroupItemCollection.SetOwner(g, owner.Owner); owner.Owner?.RequestLayout(); }
        public void AddRange(LayoutGroup[] gs) { foreach (var g in gs) Add(g); }
        public LayoutControlGroup Add() { var g = new LayoutControlGroup(); Add(g); return g; }
        public LayoutControlGroup Add(LayoutControlGroup g) { Add((LayoutGroup)g); return g; }
        public void Remove(LayoutGroup g) { if (list.Remove(g) && g.ParentTabbedGroup == owner) g.ParentTabbedGroup = null; owner.Owner?.RequestLayout(); }
        public void Insert(int i, LayoutGroup g) { list.Insert(i, g); g.ParentTabbedGroup = owner; owner.Owner?.RequestLayout(); }
        public int IndexOf(LayoutGroup g) => list.IndexOf(g);
        public IEnumerator<LayoutGroup> GetEnumerator() => list.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
    public partial class LayoutTabPageChangedEventArgs : EventArgs { public LayoutTabPageChangedEventArgs(LayoutGroup prevPage, LayoutGroup page) { PrevPage = prevPage; Page = page; } public LayoutGroup PrevPage { get; } public LayoutGroup Page { get; } }
    public delegate void LayoutTabPageChangedEventHandler(object sender, LayoutTabPageChangedEventArgs e);
    public partial class LayoutTabPageChangingEventArgs : LayoutTabPageChangedEventArgs { public LayoutTabPageChangingEventArgs(LayoutGroup prevPage, LayoutGroup page) : base(prevPage, page) { } public bool Cancel { get; set; } }
    public delegate void LayoutTabPageChangingEventHandler(object sender, LayoutTabPageChangingEventArgs e);
    /// <summary>A group whose pages are shown one at a time under a tab header.</summary>
    public partial class TabbedGroup : BaseLayoutItem
    {
        public TabbedGroup() { TabPages = new TabbedGroupPageCollection(this); }
        public TabbedGroup(LayoutGroup parent) : this() { (parent as LayoutControlGroup)?.AddItem(this); }
        public TabbedGroupPageCollection TabPages { get; }
        LayoutGroup selected;
        // A page not yet among TabPages (the designer selects it before TabPages.AddRange) is only remembered: no page change is raised.
        public LayoutGroup SelectedTabPage { get => selected ?? TabPages[0]; set { if (value != null && TabPages.IndexOf(value) < 0) { selected = value; return; } var prev = SelectedTabPage; if (prev == value) return; var c = new LayoutTabPageChangingEventArgs(prev, value); SelectedPageChanging?.Invoke(this, c); if (c.Cancel) return; selected = value; Owner?.RequestLayout(); SelectedPageChanged?.Invoke(this, new LayoutTabPageChangedEventArgs(prev, value)); value?.ZobrazenaStranka(); } }
        public int SelectedTabPageIndex { get => TabPages.IndexOf(SelectedTabPage); set => SelectedTabPage = TabPages[value]; }
        public override bool IsGroup => true;
        public AppearanceObject AppearanceTabPage2 { get; } = new AppearanceObject();
        public LayoutGroupAppearanceTabPage AppearanceTabPage { get; } = new LayoutGroupAppearanceTabPage();
        public bool MultiLine2 { get; set; }
        public DefaultBoolean MultiLine { get; set; }
        public XtraTab.TabHeaderLocation HeaderLocation { get; set; }
        public XtraTab.TabOrientation HeaderOrientation { get; set; }
        public bool ShowTabHeader2 { get; set; }
        public DefaultBoolean ShowTabHeader { get; set; }
        public bool ShowTabPageCloseButton { get; set; }
        public XtraTab.TabPageImagePosition PageImagePosition { get; set; }
        public event LayoutTabPageChangedEventHandler SelectedPageChanged;
        public event LayoutTabPageChangingEventHandler SelectedPageChanging;
        public LayoutControlGroup AddTabPage() => TabPages.Add();
        public LayoutControlGroup AddTabPage(string text) { var g = TabPages.Add(); g.Text = text; return g; }
        public LayoutControlGroup AddTabPage(LayoutControlGroup g) => TabPages.Add(g);
        public void RemoveTabPage(LayoutGroup g) => TabPages.Remove(g);
        internal TabControl header;
    }
    public partial class TabbedControlGroup : TabbedGroup
    {
        public TabbedControlGroup() { }
        public TabbedControlGroup(LayoutGroup parent) : base(parent) { }
    }
    public partial class LayoutControlImplementor
    {
        public LayoutControlImplementor(ILayoutControlOwner owner) { Owner = owner; }
        public ILayoutControlOwner Owner { get; }
        public virtual LayoutGroup CreateLayoutGroup(LayoutGroup parent) => new LayoutControlGroup(parent);
        public virtual BaseLayoutItem CreateLayoutItem(LayoutGroup parent) => new LayoutControlItem(parent);
        public virtual TabbedGroup CreateTabbedGroup(LayoutGroup parent) => new TabbedControlGroup(parent);
        public virtual SplitterItem CreateSplitterItem(LayoutGroup parent) => new SplitterItem(parent);
        public virtual EmptySpaceItem CreateEmptySpaceItem(LayoutGroup parent) => new EmptySpaceItem(parent);
    }
    public partial class PopupMenuShowingEventArgs : EventArgs { public PopupMenuShowingEventArgs(DevExpress.Utils.Menu.DXPopupMenu menu, BaseLayoutItem item) { Menu = menu; HitInfo = new LayoutHitInfo { Item = item }; } public DevExpress.Utils.Menu.DXPopupMenu Menu { get; set; } public LayoutHitInfo HitInfo { get; } public bool Allow { get; set; } = true; public Point Point { get; set; } }
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
    public partial class LayoutHitInfo { public BaseLayoutItem Item { get; set; } public bool IsGroup => Item is LayoutGroup; }
    public partial class LayoutSerializationOptions { public bool RestoreLayoutItemText { get; set; } = true; public bool RestoreTextToControlDistance { get; set; } = true; public bool RestoreAppearanceItemCaption { get; set; } public bool RestoreGroupPadding { get; set; } public bool RestoreGroupSpacing { get; set; } public bool RestoreLayoutItemPadding { get; set; } public bool RestoreLayoutItemSpacing { get; set; } public bool RestoreRootGroupPadding { get; set; } public bool RestoreRootGroupSpacing { get; set; } public bool RestoreTabbedGroupPadding { get; set; } public bool RestoreTabbedGroupSpacing { get; set; } public bool RestoreAppearanceGroup { get; set; } public bool RestoreAppearanceTabPage { get; set; } public bool RestoreTextAlignMode2 { get; set; } }
    public partial class HiddenItemsCollection : List<BaseLayoutItem> { public void AddRange(BaseLayoutItem[] items) => base.AddRange(items); }
    /// <summary>The layout control: a container whose controls are the items' controls.</summary>
    public partial class LayoutControl : ContainerControl, ILayoutControlOwner, ILayoutControl, ISupportInitialize
    {
        LayoutControlGroup root;
        LayoutControlImplementor implementor;
        public LayoutControl() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); AutoScroll = true; }
        /// <summary>
        /// The flag is ignored: Root is still made lazily on its first read, whether or not a
        /// default root was asked for.
        /// </summary>
        public LayoutControl(bool createDefaultRoot) : this() { }
        protected virtual LayoutControlImplementor CreateILayoutControlImplementorCore() => new LayoutControlImplementor(this);
        public LayoutControlImplementor Implementor => implementor ?? (implementor = CreateILayoutControlImplementorCore());
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public LayoutControlGroup Root { get => root ?? (Root = new LayoutControlGroup { Name = "Root" }); set { root = value; if (value != null) { value.Owner = this; LayoutGroupItemCollection.SetOwner(value, this); } RequestLayout(); } }
        public IEnumerable<BaseLayoutItem> Items2 => Root.AllItems();
        public ReadOnlyItemCollection Items => new ReadOnlyItemCollection(new[] { (BaseLayoutItem)Root }.Concat(Root.AllItems()));
        public HiddenItemsCollection HiddenItems { get; } = new HiddenItemsCollection();
        public OptionsView OptionsView { get; } = new OptionsView();
        public OptionsFocus OptionsFocus { get; } = new OptionsFocus();
        public OptionsItemText OptionsItemText { get; } = new OptionsItemText();
        public OptionsCustomizationForm OptionsCustomizationForm { get; } = new OptionsCustomizationForm();
        public LayoutSerializationOptions OptionsSerialization { get; } = new LayoutSerializationOptions();
        public OptionsPrintBase OptionsPrint { get; } = new OptionsPrintBase();
        public BaseLayoutItemAppearance Appearance { get; } = new BaseLayoutItemAppearance();
        public XtraEditors.IStyleController StyleController2 { get; set; }
        public object MenuManager { get; set; }
        public object Images { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public bool AllowCustomization { get; set; } = true;
        public bool AllowCustomizationMenu { get; set; } = true;
        public bool IsModified { get; set; }
        public bool CustomizationMode2 { get; set; }
        public string LayoutVersion { get; set; } = "";
        public OptionsLayoutBase OptionsLayout2 { get; } = new OptionsLayoutBase();
        public event LayoutUpgradeEventHandler LayoutUpgrade;
        public event EventHandler ItemAdded;
        public event EventHandler ItemRemoved;
        public event EventHandler Changed;
        public event PopupMenuShowingEventHandler PopupMenuShowing;
        public event EventHandler ShowCustomization;
        public event EventHandler HideCustomization;
        public event EventHandler<EventArgs> GroupExpandChanged2;
        public event EventHandler LayoutUpdate;
        int lockCount;
        public void BeginInit() { lockCount++; }
        public void EndInit() { if (lockCount > 0) lockCount--; RequestLayout(); }
        public virtual void BeginUpdate() { lockCount++; }
        public virtual void EndUpdate() { if (lockCount > 0) lockCount--; RequestLayout(); }
        /// <summary>
        /// Only the ShowCustomization event is raised and no form opens. DevExpress shows its
        /// customization form as well as raising the event.
        /// </summary>
        public void ShowCustomizationForm() { ShowCustomization?.Invoke(this, EventArgs.Empty); }
        public void HideCustomizationForm() { HideCustomization?.Invoke(this, EventArgs.Empty); }
        /// <summary>
        /// Empty in this stub, so sizes stay as set. DevExpress fits the layout's items to their
        /// content.
        /// </summary>
        public void BestFit() { }
        public void Refresh2() => RequestLayout();
        public LayoutControlItem AddItem() => Root.AddItem();
        public LayoutControlItem AddItem(string text) => Root.AddItem(text);
        public LayoutControlItem AddItem(string text, Control control) { var i = Root.AddItem(text, control); if (control != null && control.Parent != this) Controls.Add(control); return i; }
        public BaseLayoutItem AddItem(BaseLayoutItem item) => Root.AddItem(item);
        public BaseLayoutItem AddItem(BaseLayoutItem item, BaseLayoutItem baseItem, InsertType t) => Root.AddItem(item);
        public LayoutControlGroup AddGroup() => Root.AddGroup();
        public LayoutControlGroup AddGroup(string text) => Root.AddGroup(text);
        public TabbedControlGroup AddTabbedGroup() => Root.AddTabbedGroup();
        public LayoutControlGroup CreateLayoutGroup(LayoutGroup parent) => (LayoutControlGroup)Implementor.CreateLayoutGroup(parent);
        /// <summary>
        /// The item leaves its Parent group's Items and a relayout is queued. Its control and
        /// caption label stay among Controls and are not hidden by this call.
        /// </summary>
        public void Remove(BaseLayoutItem i) { i.Parent?.Remove(i); RequestLayout(); }
        public void RemoveItem(BaseLayoutItem i) => Remove(i);
        public LayoutControlItem GetItemByControl(Control c) => Root.AllItems().OfType<LayoutControlItem>().FirstOrDefault(i => i.Control == c);
        /// <summary>
        /// The group is ignored and every item under Root is searched, so a match outside the group
        /// can be returned. DevExpress restricts the search to the given group.
        /// </summary>
        public LayoutControlItem GetItemByControl(Control c, LayoutGroup g) => GetItemByControl(c);
        public BaseLayoutItem FindItemByName(string n) => Root.AllItems().FirstOrDefault(i => i.Name == n);
        /// <summary>
        /// Each item is written as one element holding only its Name, Visibility and Text. Sizes,
        /// locations and the shape of the group tree are not saved, whereas DevExpress writes the
        /// whole layout.
        /// </summary>
        public virtual void SaveLayoutToXml(string xmlFile) { var x = new System.Xml.Linq.XElement("XtraSerializer", new System.Xml.Linq.XAttribute("version", "1.0"), Root.AllItems().Select(i => new System.Xml.Linq.XElement("Item", new System.Xml.Linq.XAttribute("Name", i.Name ?? ""), new System.Xml.Linq.XAttribute("Visibility", i.Visibility), new System.Xml.Linq.XAttribute("Text", i.Text ?? "")))); x.Save(xmlFile); }
        /// <summary>
        /// Items are matched by Name, and only their Visibility is restored: the saved Text is read
        /// but never applied, and bounds stay as they are. An unreadable file or bad element ends
        /// the loop quietly, so visibilities set before it are kept.
        /// </summary>
        public virtual void RestoreLayoutFromXml(string xmlFile)
        {
            if (!System.IO.File.Exists(xmlFile)) return;
            if (!RaiseBeforeLoadLayout()) return;
            try
            {
                foreach (var e in System.Xml.Linq.XElement.Load(xmlFile).Elements("Item"))
                {
                    var i = FindItemByName((string)e.Attribute("Name"));
                    if (i != null && Enum.TryParse<LayoutVisibility>((string)e.Attribute("Visibility"), out var v)) i.Visibility = v;
                }
            }
            catch { }
            RequestLayout();
        }
        /// <summary>
        /// The stream and registry save and restore methods here have empty bodies, so nothing is
        /// written or read. DevExpress saves the layout to, and restores it from, the stream or
        /// registry path.
        /// </summary>
        public void SaveLayoutToStream(System.IO.Stream s) { }
        public void RestoreLayoutFromStream(System.IO.Stream s) { }
        public void SaveLayoutToRegistry(string p) { }
        public void RestoreLayoutFromRegistry(string p) { }
        /// <summary>
        /// Only the DefaultLayoutLoaded event is raised: no item's visibility, text or bounds
        /// change. DevExpress returns the layout to the one the control had before any layout was
        /// restored or customized.
        /// </summary>
        public void RestoreDefaultLayout() { DefaultLayoutLoaded?.Invoke(this, EventArgs.Empty); }
        /// <summary>
        /// Empty in this stub, so no snapshot is taken. RestoreDefaultLayout therefore has nothing
        /// to revert to.
        /// </summary>
        public void SetDefaultLayout() { }
        protected void RaiseLayoutUpgrade(LayoutUpgradeEventArgs e) => LayoutUpgrade?.Invoke(this, e);
        bool layoutPending;
        internal void RequestLayout()
        {
            if (lockCount > 0 || layoutPending) return;
            if (!IsHandleCreated) { ApplyLayout(); return; }
            layoutPending = true;
            try { BeginInvoke((Action)(() => { layoutPending = false; ApplyLayout(); })); } catch { layoutPending = false; ApplyLayout(); }
        }
        // The editors of hidden items and pages are created with the layout control, so their bindings join (EditVE's Shown
        // reads the invoice number on its first page while its designer selects the second).
        protected override void OnCreateControl() { base.OnCreateControl(); ApplyLayout(); foreach (var e in Controls.OfType<XtraEditors.BaseEdit>().Where(x => !x.IsHandleCreated && x.DataBindings.Count > 0).ToList()) { var h = e.Handle; } }
        /// <summary>Shows each item's control and caption per visibility, selected tab pages and text settings.</summary>
        public void ApplyLayout()
        {
            if (lockCount > 0 || root == null) return;
            SuspendLayout();
            try { Place(root, true); }
            finally { ResumeLayout(); }
            LayoutUpdate?.Invoke(this, EventArgs.Empty);
        }
        void Place(BaseLayoutItem item, bool visible)
        {
            bool vis = visible && item.Visible;
            switch (item)
            {
                case SimpleLabelItem sl:
                    break;
                case LayoutControlItem ci:
                    if (ci.Control != null)
                    {
                        if (ci.Control.Parent == null) Controls.Add(ci.Control);
                        // A control only gets new bounds when its item has a nonzero Size and the
                        // control sits directly in the layout control. Items the designer never
                        // sized keep the control where it was placed.
                        if (!ci.Size.IsEmpty && ci.Control.Parent == this) ci.Control.Bounds = ItemBounds(ci);
                        ci.Control.Visible = vis && ci.ContentVisible;
                        var showText = vis && ci.TextVisible && !string.IsNullOrEmpty(ci.Text);
                        if (showText)
                        {
                            if (ci.label == null) { ci.label = new Label { AutoSize = false, TextAlign = System.Drawing.ContentAlignment.MiddleLeft, BackColor = Color.Transparent }; ci.label.Click += (s, e) => { ci.RaiseClick(); ci.Control?.Focus(); }; ci.label.DoubleClick += (s, e) => ci.RaiseDoubleClick(); ci.label.MouseDown += (s, e) => ci.RaiseMouseDown(e); }
                            var lbl = ci.label;
                            lbl.Text = ci.Text;
                            if (ci.AppearanceItemCaption.Options.UseFont) lbl.Font = ci.AppearanceItemCaption.Font;
                            if (ci.AppearanceItemCaption.Options.UseForeColor) lbl.ForeColor = ci.AppearanceItemCaption.ForeColor;
                            var c = ci.Control;
                            var parent = c.Parent ?? this;
                            if (lbl.Parent != parent) parent.Controls.Add(lbl);
                            var tw = ci.TextSize.Width > 0 ? ci.TextSize.Width : TextRenderer.MeasureText(ci.Text, lbl.Font).Width + 2;
                            var th = Math.Max(ci.TextSize.Height, TextRenderer.MeasureText("Wg", lbl.Font).Height + 2);
                            if (ci.TextLocation == Locations.Top) lbl.SetBounds(c.Left, c.Top - th - 1, Math.Max(c.Width, tw), th);
                            else if (ci.TextLocation == Locations.Right) lbl.SetBounds(c.Right + 3, c.Top, tw, Math.Max(c.Height, th));
                            else lbl.SetBounds(Math.Max(0, c.Left - tw - Math.Max(2, OptionsItemText.TextToControlDistance)), c.Top, tw, Math.Max(Math.Min(c.Height, 40), th));
                            lbl.Visible = true;
                        }
                        else if (ci.label != null) ci.label.Visible = false;
                    }
                    break;
                case TabbedGroup tg:
                    var sel = tg.SelectedTabPage;
                    // Only the selected page's items are placed as visible. Every other page is
                    // placed with visible false, so its controls and captions are hidden even when
                    // the page itself is Always visible.
                    foreach (var p in tg.TabPages) Place(p, vis && p == sel);
                    PlaceTabHeader(tg, vis);
                    break;
                case LayoutGroup g:
                    foreach (var i in g.Items) Place(i, vis);
                    break;
            }
        }
        /// <summary>The place of an item's control: its item's bounds in the root (the last column and row take the room the control has beyond the root's size), less the caption.</summary>
        Rectangle ItemBounds(LayoutControlItem ci)
        {
            var r = ci.Bounds;
            for (var g = ci.Parent; g != null && g != root; g = g.Parent) r.Offset(g.Location);
            if (root.Width > 0 && r.Right >= root.Width) r.Width += Math.Max(0, ClientSize.Width - root.Width);
            if (root.Height > 0 && r.Bottom >= root.Height) r.Height += Math.Max(0, ClientSize.Height - root.Height);
            r.Inflate(-2, -2);
            if (ci.TextVisible && !string.IsNullOrEmpty(ci.Text))
            {
                var t = new Size(ci.TextSize.Width > 0 ? ci.TextSize.Width : TextRenderer.MeasureText(ci.Text, Font).Width + 2, ci.TextSize.Height > 0 ? ci.TextSize.Height : Font.Height);
                if (ci.TextLocation == Locations.Top) { r.Y += t.Height + ci.TextToControlDistance; r.Height -= t.Height + ci.TextToControlDistance; }
                else if (ci.TextLocation != Locations.Right) { r.X += t.Width + ci.TextToControlDistance; r.Width -= t.Width + ci.TextToControlDistance; }
            }
            return new Rectangle(r.X, r.Y, Math.Max(0, r.Width), Math.Max(0, r.Height));
        }
        protected override void OnResize(EventArgs e) { base.OnResize(e); RequestLayout(); }
        // The plainest .resx give a form's layout control no bounds: one never sized fills its parent, as its designer docks it.
        protected override void OnParentChanged(EventArgs e) { base.OnParentChanged(e); if (Parent != null && !(Parent is LayoutControl) && Dock == DockStyle.None && Width <= 1 && Height <= 1) Dock = DockStyle.Fill; }
        void PlaceTabHeader(TabbedGroup tg, bool vis)
        {
            var rects = tg.TabPages.SelectMany(p => p.AllItems()).OfType<LayoutControlItem>().Where(i => i.Control != null).Select(i => i.Control.Bounds).ToList();
            if (tg.header == null)
            {
                tg.header = new TabControl { Height = 22 };
                // A click on a header tab selects the matching page by index. The comparison keeps
                // the programmatic SelectedIndex change in PlaceTabHeader from raising the page
                // change a second time.
                tg.header.SelectedIndexChanged += (s, e) => { var i = tg.header.SelectedIndex; if (i >= 0 && i < tg.TabPages.Count && tg.SelectedTabPage != tg.TabPages[i]) tg.SelectedTabPage = tg.TabPages[i]; };
                Controls.Add(tg.header);
            }
            var h = tg.header;
            if (h.TabPages.Count != tg.TabPages.Count || !h.TabPages.Cast<TabPage>().Select(t => t.Text).SequenceEqual(tg.TabPages.Select(p => p.Text)))
            { h.TabPages.Clear(); foreach (var p in tg.TabPages) h.TabPages.Add(new TabPage(p.Text) { Tag = p }); }
            var idx = tg.TabPages.IndexOf(tg.SelectedTabPage);
            if (idx >= 0 && h.SelectedIndex != idx) h.SelectedIndex = idx;
            if (rects.Count > 0)
            {
                var u = rects.Aggregate(Rectangle.Union);
                var top = Math.Max(0, u.Top - 26);
                // The header sits 26 pixels above the union of all pages' control bounds, starting
                // 90 pixels left of it, both clamped at zero. For example, a union with left 120,
                // top 50 and right 400 gives bounds of 30, 24, 370 and 22.
                h.SetBounds(Math.Max(0, u.Left - 90), top, Math.Max(100, u.Right - Math.Max(0, u.Left - 90)), 22);
            }
            h.Visible = vis;
            h.BringToFront();
        }
    }
    public partial class OptionsPrintBase { public bool AllowFitToPage { get; set; } = true; public bool OldPrinting { get; set; } }
    public partial class DataLayoutControl : LayoutControl { public object DataSource { get; set; } public bool AutoRetrieveFields { get; set; } public void RetrieveFields() { } }
}
namespace DevExpress.XtraLayout.Customization { public partial class CustomizationForm : Form { } }
