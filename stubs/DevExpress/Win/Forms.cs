// Stands in for the DevExpress.XtraEditors forms, panels, buttons, labels, list boxes, message and input boxes:
// each derives from its nearest Windows Forms control and keeps its appearance settings.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors
{
    public partial class FormShowMode2 { }
    /// <summary>A skinnable form: a Windows Forms Form.</summary>
    public partial class XtraForm : Form
    {
        public XtraForm() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public FormBorderEffect FormBorderEffect { get; set; }
        public DefaultBoolean AllowFormSkin { get; set; }
        public bool AllowMdiBar { get; set; }
        public bool ShowMdiChildCaptionInParentTitle { get; set; }
        public string HtmlText { get; set; }
        public Image IconOptionsImage { get; set; }
        public FormIconOptions IconOptions { get; } = new FormIconOptions();
        public DefaultBoolean ShowMdiChildCaptionInParentTitle2 { get; set; }
        public static bool ProgressMode { get; set; }
        public bool IsMdiChildForm => IsMdiChild;
        public Color ActiveGlowColor { get; set; }
        public Color InactiveGlowColor { get; set; }
        // Mono's Form validates every selectable child when it closes (WM_CLOSE calls ValidateChildren()), hidden ones
        // too; Windows Forms validates only the active control there, which is never a hidden one: so hidden ones
        // are left out while it closes.
        int zatvaranie;
        protected override void WndProc(ref Message m)
        {
            if (m.Msg != 0x0010) { base.WndProc(ref m); return; }
            zatvaranie++;
            try { base.WndProc(ref m); } finally { zatvaranie--; }
        }
        public override bool ValidateChildren() => zatvaranie > 0 ? ValidateChildren(ValidationConstraints.Selectable | ValidationConstraints.Visible) : base.ValidateChildren();
    }
    public partial class FormIconOptions { public Image Image { get; set; } public object SvgImage { get; set; } public Icon Icon { get; set; } public bool ShowIcon { get; set; } = true; public Image LargeImage { get; set; } }
    public partial class XtraUserControl : UserControl
    {
        public XtraUserControl() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public string HtmlTemplate2 { get; set; }
    }
    public partial class XtraScrollableControl : ScrollableControl
    {
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool FireScrollEventOnMouseWheel { get; set; }
    }
    public partial class XtraPanel : Panel { }
    /// <summary>A push button: a Windows Forms Button.</summary>
    public partial class BaseButton : Button
    {
        public BaseButton() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); painter = CreatePainter(); }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHovered { get; } = new AppearanceObject();
        public AppearanceObject AppearancePressed { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public BorderStyles ButtonStyle { get; set; }
        public IStyleController StyleController { get; set; }
        public bool AllowFocus { get => allowFocus; set { allowFocus = value; SetStyle(ControlStyles.Selectable, value); } }
        bool allowFocus = true;
        public bool AllowHtmlDraw2 { get; set; }
        public DefaultBoolean AllowHtmlDraw { get; set; }
        public bool AllowGlyphSkinning2 { get; set; }
        public DefaultBoolean AllowGlyphSkinning { get; set; }
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public PaintStyles PaintStyle { get; set; }
        public bool ShowFocusRectangle2 { get; set; }
        public DefaultBoolean ShowFocusRectangle { get; set; }
        public SimpleButtonImageOptions ImageOptions { get; } = new SimpleButtonImageOptions();
        public ImageLocation ImageLocation { get; set; }
        public new ImageList ImageList { get; set; }
        public object ImageList2 { get; set; }
        public new int ImageIndex { get; set; } = -1;
        public AutoWidthMode AutoWidthInLayoutControl2 { get; set; }
        public bool AutoWidthInLayoutControl { get; set; }
        public bool AllowHtmlTextInToolTip2 { get; set; }
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            if (Image == null && ImageOptions.Image != null) Image = ImageOptions.Image;
            if (Appearance.Options.UseFont) Font = Appearance.Font;
            if (Appearance.Options.UseForeColor) ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseBackColor) BackColor = Appearance.BackColor;
            if (Image != null && !string.IsNullOrEmpty(Text)) TextImageRelation = TextImageRelation.ImageBeforeText;
        }
    }
    public enum AutoWidthMode { Default }
    public partial class SimpleButtonImageOptions : EditorButtonImageOptions
    {
        public ImageAlignToText ImageToTextAlignment { get; set; }
        public int ImageToTextIndent { get; set; }
    }
    public partial class SimpleButton : BaseButton { }
    public partial class CheckButton : SimpleButton
    {
        bool chk;
        public bool Checked { get => chk; set { if (chk == value) return; chk = value; if (value && GroupIndex > 0 && Parent != null) foreach (var b in Parent.Controls.OfType<CheckButton>()) if (b != this && b.GroupIndex == GroupIndex) b.Checked = false; CheckedChanged?.Invoke(this, EventArgs.Empty); Invalidate(); } }
        public int GroupIndex { get; set; }
        public bool AllowAllUnchecked { get; set; } = true;
        public event EventHandler CheckedChanged;
        protected override void OnClick(EventArgs e) { if (!(Checked && GroupIndex > 0 && !AllowAllUnchecked)) Checked = !Checked; base.OnClick(e); }
    }
    public enum DropDownArrowStyle { Default, SplitButton, Show, Hide }
    public partial class DropDownButton : SimpleButton
    {
        public IDXDropDownControl DropDownControl { get; set; }
        public DropDownArrowStyle DropDownArrowStyle { get; set; }
        public bool ActAsDropDown { get; set; }
        public event EventHandler ArrowButtonClick;
        public event EventHandler ShowDropDownControl;
        public void ShowDropDown() { ShowDropDownControl?.Invoke(this, EventArgs.Empty); DropDownControl?.Show(null, PointToScreen(new Point(0, Height))); }
        public void HideDropDown() => DropDownControl?.Hide();
        protected override void OnClick(EventArgs e) { if (ActAsDropDown) { ArrowButtonClick?.Invoke(this, e); ShowDropDown(); } else base.OnClick(e); }
    }
    public interface IDXDropDownControl { void Show(object manager, Point p); void Hide(); bool Visible { get; } }
    /// <summary>A label: a Windows Forms Label.</summary>
    public partial class LabelControl : Label
    {
        public LabelControl() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); AutoSize = true; }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceHovered { get; } = new AppearanceObject();
        public AppearanceObject AppearancePressed { get; } = new AppearanceObject();
        /// <summary>
        /// Vertical turns AutoSize off, so the label keeps its set height; DevExpress instead wraps
        /// the text and grows the height to fit.
        /// </summary>
        public LabelAutoSizeMode AutoSizeMode { get => autoSizeMode; set { autoSizeMode = value; AutoSize = value != LabelAutoSizeMode.None && value != LabelAutoSizeMode.Vertical; } }
        LabelAutoSizeMode autoSizeMode;
        public LineOrientation LineOrientation { get; set; }
        public LineStyle LineStyle { get; set; }
        public bool LineVisible { get; set; }
        public LabelLineLocation LineLocation { get; set; }
        public bool AllowHtmlString { get; set; }
        public string ToolTip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public IStyleController StyleController { get; set; }
        public BorderStyles BorderStyle2 { get; set; }
        /// <summary>
        /// The border style is stored but never drawn here, unlike DevExpress, which draws the
        /// chosen border around the label.
        /// </summary>
        public new BorderStyles BorderStyle { get; set; }
        public bool ShowLineShadow { get; set; }
        public LabelControlImageOptions ImageOptions { get; } = new LabelControlImageOptions();
        public ImageAlignToText ImageAlignToText { get; set; }
        public new Image Image { get => base.Image; set => base.Image = value; }
        public int IndentBetweenImageAndText { get; set; }
        public event HyperlinkClickEventHandler HyperlinkClick;
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            // Appearance is copied onto the label once, when it is created, so later changes to
            // Appearance do not show here, unlike DevExpress, where they apply at once.
            if (Appearance.Options.UseFont) Font = Appearance.Font;
            if (Appearance.Options.UseForeColor) ForeColor = Appearance.ForeColor;
            if (Appearance.Options.UseBackColor) BackColor = Appearance.BackColor;
            // Only the horizontal alignment is used and the text is always centred vertically, so
            // Appearance.TextOptions.VAlignment is ignored here, unlike in DevExpress.
            if (Appearance.Options.UseTextOptions || Appearance.TextOptions.HAlignment != HorzAlignment.Default)
                TextAlign = Appearance.TextOptions.HAlignment == HorzAlignment.Center ? ContentAlignment.MiddleCenter : Appearance.TextOptions.HAlignment == HorzAlignment.Far ? ContentAlignment.MiddleRight : ContentAlignment.MiddleLeft;
            if (Image == null && ImageOptions.Image != null) Image = ImageOptions.Image;
        }
    }
    public partial class LabelControlImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public ImageAlignment Alignment { get; set; } public int ImageIndex { get; set; } = -1; public object Images { get; set; } }
    public enum ImageAlignment { Default }
    public enum LineOrientation { Default, Horizontal, Vertical }
    public enum LineStyle { Solid, Dash, Dot, DashDot, DashDotDot }
    public enum LabelLineLocation { Default, Top, Center, Bottom }
    public partial class HyperlinkClickEventArgs : EventArgs { public string Link { get; set; } public string Text { get; set; } public MouseEventArgs MouseArgs { get; set; } }
    public delegate void HyperlinkClickEventHandler(object sender, HyperlinkClickEventArgs e);
    public partial class HyperlinkLabelControl : LabelControl { }
    /// <summary>A panel: a Windows Forms Panel.</summary>
    public partial class PanelControl : Panel
    {
        public PanelControl() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public new BorderStyles BorderStyle { get => borderStyle; set { borderStyle = value; base.BorderStyle = value == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle; } }
        BorderStyles borderStyle;
        public IStyleController StyleController { get; set; }
        public bool AllowTouchScroll { get; set; }
        public string ToolTip { get; set; }
        public bool ContentImageAlignment2 { get; set; }
        public Image ContentImage { get; set; }
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            if (Appearance.Options.UseBackColor) BackColor = Appearance.BackColor;
        }
    }
    /// <summary>A panel with a caption (drawn on top like a GroupBox).</summary>
    public partial class GroupControl : PanelControl
    {
        public GroupControl() { Padding = new Padding(2, 20, 2, 2); }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public bool ShowCaption { get => showCaption; set { showCaption = value; Padding = value ? new Padding(2, 20, 2, 2) : new Padding(2); Invalidate(); } }
        bool showCaption = true;
        /// <summary>
        /// CaptionLocation is stored but ignored: OnPaint always draws the caption as an 18-pixel
        /// strip along the top edge, unlike DevExpress, which can place it on any side.
        /// </summary>
        public Locations CaptionLocation { get; set; }
        public HorzAlignment CaptionImageLocation2 { get; set; }
        public GroupElementLocation CaptionImageLocation { get; set; }
        public GroupCaptionImageOptions CaptionImageOptions { get; } = new GroupCaptionImageOptions();
        public Image CaptionImage { get; set; }
        public ButtonsPanelControl2 CustomHeaderButtons { get; } = new ButtonsPanelControl2();
        public event EventHandler<EventArgs> CustomButtonClick2;
        public override string Text { get => base.Text; set { base.Text = value; Invalidate(); } }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!ShowCaption) return;
            var f = AppearanceCaption.Options.UseFont ? AppearanceCaption.Font : Font;
            e.Graphics.FillRectangle(SystemBrushes.ControlLight, 0, 0, Width, 18);
            TextRenderer.DrawText(e.Graphics, Text, f, new Rectangle(4, 1, Width - 8, 17), AppearanceCaption.Options.UseForeColor ? AppearanceCaption.ForeColor : ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter);
        }
    }
    public enum GroupElementLocation { Default, BeforeText, AfterText }
    public partial class GroupCaptionImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public GroupElementLocation Location { get; set; } }
    public partial class ButtonsPanelControl2 : List<object> { public void AddRange(object[] items) => base.AddRange(items); }
    public partial class ButtonsPanelControl { }
    public partial class SeparatorControl : Control
    {
        public SeparatorControl() { Height = 16; }
        public int LineThickness { get; set; } = 1;
        public Color LineColor { get; set; }
        public Orientation LineOrientation { get; set; }
        public bool AutoSizeMode2 { get; set; }
        /// <summary>
        /// LineThickness, LineColor and LineOrientation are ignored: the line is always one pixel,
        /// horizontal, drawn at half the height in the system dark colour, unlike DevExpress, which
        /// uses these settings.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height / 2, Width, Height / 2); }
    }
    /// <summary>A split container: a Windows Forms SplitContainer.</summary>
    public partial class SplitContainerControl : SplitContainer
    {
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool Horizontal { get => Orientation == Orientation.Vertical; set => Orientation = value ? Orientation.Vertical : Orientation.Horizontal; }
        public int SplitterPosition { get => SplitterDistance; set { try { SplitterDistance = Math.Max(0, value); } catch { } } }
        public new SplitFixedPanel FixedPanel { get => fixedPanel; set { fixedPanel = value; base.FixedPanel = value == SplitFixedPanel.Panel1 ? System.Windows.Forms.FixedPanel.Panel1 : value == SplitFixedPanel.Panel2 ? System.Windows.Forms.FixedPanel.Panel2 : System.Windows.Forms.FixedPanel.None; } }
        SplitFixedPanel fixedPanel;
        public SplitCollapsePanel CollapsePanel { get; set; }
        public bool Collapsed { get => Panel1Collapsed || Panel2Collapsed; set { if (CollapsePanel == SplitCollapsePanel.Panel1) Panel1Collapsed = value; else if (CollapsePanel == SplitCollapsePanel.Panel2) Panel2Collapsed = value; } }
        public SplitPanelVisibility PanelVisibility { get => Panel1Collapsed ? SplitPanelVisibility.Panel2 : Panel2Collapsed ? SplitPanelVisibility.Panel1 : SplitPanelVisibility.Both; set { Panel1Collapsed = value == SplitPanelVisibility.Panel2; Panel2Collapsed = value == SplitPanelVisibility.Panel1; } }
        public bool ShowCaption { get; set; }
        public bool AlwaysScrollActiveControlIntoView { get; set; }
        /// <summary>
        /// Nothing in this stub raises this event, while DevExpress raises it when a panel
        /// collapses or expands.
        /// </summary>
        public event EventHandler SplitGroupPanelCollapsed;
        /// <summary>
        /// Removing a handler does nothing here, so a handler once added keeps firing on every
        /// SplitterMoved, unlike a DevExpress event, where removing a handler stops it.
        /// </summary>
        public event EventHandler SplitterPositionChanged { add => SplitterMoved += (s, e) => value(s, e); remove { } }
        public SplitterPanel PanelFor(int i) => i == 1 ? Panel1 : Panel2;
        /// <summary>
        /// This is an empty body, so the panels stay where they are, unlike DevExpress, which swaps
        /// their contents and sizes.
        /// </summary>
        public void SwapPanels() { }
        public void BeginInit2() { }
    }
    public partial class ListBoxDrawItemEventArgs : EventArgs
    {
        public ListBoxDrawItemEventArgs(GraphicsCache cache, AppearanceObject appearance, Rectangle bounds, object item, int index, DrawItemState state) { Cache = cache; Appearance = appearance; Bounds = bounds; Item = item; Index = index; State = state; }
        public GraphicsCache Cache { get; }
        public Graphics Graphics => Cache?.Graphics;
        public AppearanceObject Appearance { get; }
        public Rectangle Bounds { get; }
        public object Item { get; }
        public int Index { get; }
        public DrawItemState State { get; }
        public bool Handled { get; set; }
        /// <summary>
        /// This is an empty body, so calling it draws nothing, unlike DevExpress, where it paints
        /// the item in its default way.
        /// </summary>
        public void DefaultDraw() { }
    }
    public delegate void ListBoxDrawItemEventHandler(object sender, ListBoxDrawItemEventArgs e);
    public partial class CustomItemDisplayTextEventArgs : EventArgs
    {
        public CustomItemDisplayTextEventArgs(object item, string displayText) { Item = item; Value = item; DisplayText = displayText; }
        public object Item { get; }
        public object Value { get; }
        public string DisplayText { get; set; }
    }
    public delegate void CustomItemDisplayTextEventHandler(object sender, CustomItemDisplayTextEventArgs e);
    /// <summary>A list box: a Windows Forms ListBox (Items, data source with DisplayMember/ValueMember).</summary>
    public partial class BaseListBoxControl : ListBox
    {
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public new BorderStyles BorderStyle { get; set; }
        public HotTrackSelectMode HotTrackSelectMode { get; set; }
        public bool HotTrackItems { get; set; }
        public bool HighlightedItemStyle { get; set; }
        public IStyleController StyleController { get; set; }
        public event CustomItemDisplayTextEventHandler CustomItemDisplayText;
        public event ListBoxDrawItemEventHandler DrawItem2;
        public object GetItem(int index) => index >= 0 && index < Items.Count ? Items[index] : null;
        public object GetItemValue(int index) { var i = GetItem(index); return i is ListBoxItem l ? l.Value : string.IsNullOrEmpty(ValueMember) ? i : Repository.LookUpData.GetValue(i, ValueMember); }
        public string GetItemText2(int index) => GetItemText(GetItem(index));
        public int ItemCount => Items.Count;
        public void ClearSelected2() => ClearSelected();
        public new void Refresh() => base.Refresh();
        protected override void OnFormat(ListControlConvertEventArgs e)
        {
            base.OnFormat(e);
            if (CustomItemDisplayText != null) { var a = new CustomItemDisplayTextEventArgs(e.ListItem, Convert.ToString(e.Value)); CustomItemDisplayText(this, a); e.Value = a.DisplayText; }
        }
    }
    public partial class ListBoxControl : BaseListBoxControl { }
    public partial class ImageListBoxControl : ListBoxControl { public object ImageList2 { get; set; } }
    /// <summary>A checked list: a ListBox whose items carry a check state, drawn with a check box.</summary>
    public partial class CheckedListBoxControl : BaseListBoxControl
    {
        public CheckedListBoxControl() { DrawMode = DrawMode.OwnerDrawFixed; ItemHeight = 18; ((CheckedListBoxItemCollectionHost)Items).Owner = this; }
        public new CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollectionHost();
        public bool CheckOnClick { get; set; }
        public event Controls.ItemCheckEventHandler ItemCheck;
        public event ItemCheckingEventHandler ItemChecking;
        public CheckedListBoxControl(bool sync) : this() { }
        void Sync() { if (base.Items.Count != Items.Count || DataSource == null) { base.Items.Clear(); foreach (var i in Items) base.Items.Add(i); } }
        protected override void OnCreateControl() { base.OnCreateControl(); ((CheckedListBoxItemCollectionHost)Items).Owner = this; Sync(); }
        internal void ItemsChanged() { if (DataSource == null) { base.Items.Clear(); foreach (var i in Items) base.Items.Add(i); } }
        // Bound to a DataSource the rows are the list's own items (e.g. DataRowView) and their check states are kept here.
        bool Viazany => DataSource != null;
        readonly Dictionary<int, CheckState> viazaneStavy = new Dictionary<int, CheckState>();
        int PocetPoloziek => Viazany ? base.Items.Count : Items.Count;
        protected override void OnDataSourceChanged(EventArgs e) { viazaneStavy.Clear(); base.OnDataSourceChanged(e); }
        public CheckState GetItemCheckState(int index) => index < 0 || index >= PocetPoloziek ? CheckState.Unchecked : Viazany ? (viazaneStavy.TryGetValue(index, out var st) ? st : CheckState.Unchecked) : Items[index].CheckState;
        public bool GetItemChecked(int index) => GetItemCheckState(index) == CheckState.Checked;
        public void SetItemCheckState(int index, CheckState state)
        {
            if (index < 0 || index >= PocetPoloziek) return;
            var old = GetItemCheckState(index); if (old == state) return;
            var c = new ItemCheckingEventArgs(index, state, old); ItemChecking?.Invoke(this, c); if (c.Cancel) return;
            if (Viazany) viazaneStavy[index] = c.NewValue;
            else { stavNastavujem = true; Items[index].CheckState = c.NewValue; stavNastavujem = false; }
            Invalidate(); ItemCheck?.Invoke(this, new Controls.ItemCheckEventArgs(index, c.NewValue));
        }
        public void SetItemChecked(int index, bool value) => SetItemCheckState(index, value ? CheckState.Checked : CheckState.Unchecked);
        public void CheckAll() { for (int i = 0; i < PocetPoloziek; i++) SetItemChecked(i, true); }
        public void UnCheckAll() { for (int i = 0; i < PocetPoloziek; i++) SetItemChecked(i, false); }
        public void UnCheckSelectedItems() { foreach (int i in SelectedIndices) SetItemChecked(i, false); }
        public List<object> CheckedItems2 => Items.GetCheckedValues();
        public CheckedIndexCollection CheckedIndices { get { var c = new CheckedIndexCollection(); for (int i = 0; i < PocetPoloziek; i++) if (GetItemCheckState(i) == CheckState.Checked) c.Add(i); return c; } }
        /// <summary>The checked items: the CheckedListBoxItems, or bound to a DataSource its checked rows.</summary>
        public List<object> CheckedItems => CheckedIndices.Select(i => Viazany ? base.Items[i] : (object)Items[i]).ToList();
        protected override void OnDrawItem(DrawItemEventArgs e)
        {
            if (e.Index < 0 || e.Index >= PocetPoloziek) return;
            e.DrawBackground();
            CheckBoxRenderer.DrawCheckBox(e.Graphics, new Point(e.Bounds.Left + 1, e.Bounds.Top + 1), GetItemCheckState(e.Index) == CheckState.Checked ? System.Windows.Forms.VisualStyles.CheckBoxState.CheckedNormal : System.Windows.Forms.VisualStyles.CheckBoxState.UncheckedNormal);
            var ap = new AppearanceObject { Font = e.Font }; DrawItem?.Invoke(this, new ListBoxDrawItemEventArgs(new GraphicsCache(e.Graphics), ap, e.Bounds, GetItem(e.Index), e.Index, e.State));
            TextRenderer.DrawText(e.Graphics, Viazany ? GetItemText(base.Items[e.Index]) : Items[e.Index].ToString(), ap.Font, new Point(e.Bounds.Left + 18, e.Bounds.Top + 1), e.ForeColor);
        }
        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            var i = IndexFromPoint(e.Location);
            if (i >= 0 && (CheckOnClick || e.X < 18)) SetItemChecked(i, !GetItemChecked(i));
        }
        class CheckedListBoxItemCollectionHost : CheckedListBoxItemCollection
        {
            public CheckedListBoxControl Owner;
            public CheckedListBoxItemCollectionHost() { CollectionChanged += (s, e) => Owner?.ItemsChanged(); }
            protected override void OnInsertComplete(int index, object value) { base.OnInsertComplete(index, value); if (value is CheckedListBoxItem i) i.CheckStateSet += (s, e) => Owner?.ItemCheckStateSet((CheckedListBoxItem)s); }
        }
    }
    public partial class CheckedIndexCollection : List<int> { }
    public partial class ProgressBarControl : ProgressBar
    {
        public Repository.RepositoryItemProgressBar Properties { get; } = new Repository.RepositoryItemProgressBar();
        public int Position { get => Value; set => Value = Math.Max(Minimum, Math.Min(Maximum, value)); }
        public void Increment(int v) => Position = Position + v;
        public void PerformStep() => Position = Position + Properties.Step;
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        /// <summary>
        /// Properties.Minimum and Maximum reach the bar only when it is created. For example, with
        /// Properties.Maximum set to 500, setting Position to 300 before creation clamps it to the
        /// bar's default maximum of 100. In DevExpress the new range applies at once.
        /// </summary>
        protected override void OnCreateControl() { base.OnCreateControl(); Minimum = Properties.Minimum; Maximum = Properties.Maximum; }
        public object EditValue { get => Value; set => Position = Convert.ToInt32(value); }
    }
    public partial class MarqueeProgressBarControl : ProgressBar
    {
        public MarqueeProgressBarControl() { Style = ProgressBarStyle.Marquee; }
        public Repository.RepositoryItemMarqueeProgressBar Properties { get; } = new Repository.RepositoryItemMarqueeProgressBar();
        public object EditValue { get; set; }
    }
    public partial class ZoomTrackBarControl : TrackBar
    {
        public Repository.RepositoryItemZoomTrackBar Properties { get; } = new Repository.RepositoryItemZoomTrackBar();
        public object EditValue { get => Value; set => Value = Math.Max(Minimum, Math.Min(Maximum, Convert.ToInt32(value))); }
        public event EventHandler EditValueChanged { add => ValueChanged += value; remove => ValueChanged -= value; }
        /// <summary>
        /// The range and step sizes come from Properties only at creation, so later changes to
        /// Properties are not seen here, unlike DevExpress, where they apply at once.
        /// </summary>
        protected override void OnCreateControl() { base.OnCreateControl(); Minimum = Properties.Minimum; Maximum = Properties.Maximum; SmallChange = Properties.SmallChange; LargeChange = Properties.LargeChange; }
    }
    public partial class TrackBarControl : ZoomTrackBarControl { }
    public partial class XtraInputBoxArgs
    {
        public XtraInputBoxArgs() { }
        public XtraInputBoxArgs(IWin32Window owner, string prompt, string caption, object defaultResponse) { Owner = owner; Prompt = prompt; Caption = caption; DefaultResponse = defaultResponse; }
        public IWin32Window Owner { get; set; }
        public string Prompt { get; set; }
        public string Caption { get; set; }
        public object DefaultResponse { get; set; }
        public BaseEdit Editor { get; set; }
        public DefaultBoolean AllowHtmlText { get; set; }
        public MessageBoxButtons DefaultButtonIndex2 { get; set; }
        public int DefaultButtonIndex { get; set; }
        public IWin32Window Owner2 { get; set; }
    }
    /// <summary>An input box: a small form with the prompt, an editor and OK/Cancel.</summary>
    public static partial class XtraInputBox
    {
        public static string Show(string prompt, string title, string defaultResponse) => Convert.ToString(Show(new XtraInputBoxArgs(null, prompt, title, defaultResponse)));
        public static string Show(IWin32Window owner, string prompt, string title, string defaultResponse) => Convert.ToString(Show(new XtraInputBoxArgs(owner, prompt, title, defaultResponse)));
        public static object Show(XtraInputBoxArgs args)
        {
            using (var f = new Form { Text = args.Caption ?? "", FormBorderStyle = FormBorderStyle.FixedDialog, StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(360, 110), MinimizeBox = false, MaximizeBox = false })
            {
                var lbl = new Label { Text = args.Prompt ?? "", Left = 8, Top = 8, Width = 344, Height = 20 };
                var ed = args.Editor ?? new TextEdit();
                ed.SetBounds(8, 32, 344, 22);
                ed.EditValue = args.DefaultResponse;
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = 196, Top = 72, Width = 75 };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = 277, Top = 72, Width = 75 };
                f.Controls.AddRange(new Control[] { lbl, ed, ok, cancel });
                f.AcceptButton = ok; f.CancelButton = cancel;
                // AllowHtmlText and DefaultButtonIndex in the args are ignored here, and the box
                // is a plain form rather than a skinned DevExpress dialog.
                return f.ShowDialog(args.Owner) == DialogResult.OK ? ed.EditValue : null;
            }
        }
        public static T Show<T>(string prompt, string title, T defaultResponse) { var r = Show(new XtraInputBoxArgs(null, prompt, title, defaultResponse)); return r == null ? default(T) : (T)Convert.ChangeType(r, typeof(T)); }
    }
    public partial class XtraMessageBoxArgs
    {
        public XtraMessageBoxArgs() { }
        public XtraMessageBoxArgs(IWin32Window owner, string text, string caption, DialogResult[] buttons, Icon icon, int defaultButtonIndex) { Owner = owner; Text = text; Caption = caption; Buttons = buttons; Icon = icon; DefaultButtonIndex = defaultButtonIndex; }
        public IWin32Window Owner { get; set; }
        public string Text { get; set; }
        public string Caption { get; set; }
        public DialogResult[] Buttons { get; set; }
        public Icon Icon { get; set; }
        public int DefaultButtonIndex { get; set; }
        public DefaultBoolean AllowHtmlText { get; set; }
        public int AutoCloseOptions2 { get; set; }
        public MessageBoxAutoCloseOptions AutoCloseOptions { get; } = new MessageBoxAutoCloseOptions();
        public bool DoNotShowAgainCheckBoxVisible { get; set; }
    }
    public partial class MessageBoxAutoCloseOptions { public int Delay { get; set; } public bool ShowTimerOnDefaultButton { get; set; } }
    /// <summary>A message box: handed on to the Windows Forms MessageBox. A test may set Answer to reply without showing it.</summary>
    public static partial class XtraMessageBox
    {
        public static bool AllowHtmlText { get; set; }
        public static bool SmartTextWrap { get; set; }
        public static DefaultBoolean AllowCustomLookAndFeel { get; set; }
        /// <summary>When set, the box is not shown and this answers it (the text asked is kept in LastText).</summary>
        public static Func<string, string, MessageBoxButtons, DialogResult> Answer { get; set; }
        public static string LastText { get; private set; }
        static DialogResult Do(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton def)
        {
            LastText = text;
            if (Answer != null) return Answer(text, caption, buttons);
            return owner == null ? MessageBox.Show(text ?? "", caption ?? "", buttons, icon, def) : MessageBox.Show(owner, text ?? "", caption ?? "", buttons, icon, def);
        }
        public static DialogResult Show(string text) => Do(null, text, "", MessageBoxButtons.OK, MessageBoxIcon.None, 0);
        public static DialogResult Show(string text, string caption) => Do(null, text, caption, MessageBoxButtons.OK, MessageBoxIcon.None, 0);
        public static DialogResult Show(IWin32Window owner, string text) => Do(owner, text, "", MessageBoxButtons.OK, MessageBoxIcon.None, 0);
        public static DialogResult Show(IWin32Window owner, string text, string caption) => Do(owner, text, caption, MessageBoxButtons.OK, MessageBoxIcon.None, 0);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons) => Do(null, text, caption, buttons, MessageBoxIcon.None, 0);
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons) => Do(owner, text, caption, buttons, MessageBoxIcon.None, 0);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => Do(null, text, caption, buttons, icon, 0);
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => Do(owner, text, caption, buttons, icon, 0);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton def) => Do(null, text, caption, buttons, icon, def);
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton def) => Do(owner, text, caption, buttons, icon, def);
        /// <summary>
        /// allowHtml is dropped, so markup in the text shows as plain characters, unlike
        /// DevExpress, which formats it when allowed.
        /// </summary>
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton def, DefaultBoolean allowHtml) => Do(owner, text, caption, buttons, icon, def);
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, DefaultBoolean allowHtml) => Do(null, text, caption, buttons, icon, 0);
        /// <summary>
        /// The look-and-feel argument is ignored and the system MessageBox is shown, unlike
        /// DevExpress, which skins the box with it.
        /// </summary>
        public static DialogResult Show(object lookAndFeel, IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => Do(owner, text, caption, buttons, icon, 0);
        public static DialogResult Show(object lookAndFeel, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) => Do(null, text, caption, buttons, icon, 0);
        public static DialogResult Show(XtraMessageBoxArgs args)
        {
            var b = args.Buttons ?? new[] { DialogResult.OK };
            // Only four button sets can come out of this. For example, Buttons {Retry, Cancel} has
            // no Yes but has Cancel, so it shows OK and Cancel here, while DevExpress shows the
            // buttons as given.
            var mb = b.Contains(DialogResult.Yes) ? (b.Contains(DialogResult.Cancel) ? MessageBoxButtons.YesNoCancel : MessageBoxButtons.YesNo) : b.Contains(DialogResult.Cancel) ? MessageBoxButtons.OKCancel : MessageBoxButtons.OK;
            // The args' Icon, DefaultButtonIndex, AutoCloseOptions and
            // DoNotShowAgainCheckBoxVisible are not passed on, so no icon, default button, timer
            // or check box appears, unlike in DevExpress.
            return Do(args.Owner, args.Text, args.Caption, mb, MessageBoxIcon.None, 0);
        }
    }
    public static partial class XtraDialog
    {
        public static DialogResult Show(Control content, string caption) => Show(null, content, caption, MessageBoxButtons.OKCancel);
        public static DialogResult Show(Control content, string caption, MessageBoxButtons buttons) => Show(null, content, caption, buttons);
        public static DialogResult Show(IWin32Window owner, Control content, string caption, MessageBoxButtons buttons)
        {
            using (var f = new Form { Text = caption ?? "", StartPosition = FormStartPosition.CenterParent, ClientSize = new Size(content.Width + 16, content.Height + 48) })
            {
                content.Location = new Point(8, 8); f.Controls.Add(content);
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Left = f.ClientSize.Width - 162, Top = content.Bottom + 10 };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Left = f.ClientSize.Width - 83, Top = content.Bottom + 10 };
                // Every buttons value other than OK adds OK and Cancel, so YesNo returns OK or
                // Cancel here instead of Yes or No as in DevExpress.
                f.Controls.Add(ok); if (buttons != MessageBoxButtons.OK) f.Controls.Add(cancel);
                f.AcceptButton = ok; f.CancelButton = cancel;
                var r = f.ShowDialog(owner); f.Controls.Remove(content); return r;
            }
        }
    }
    public partial class SearchControl : TextEdit
    {
        public object Client { get; set; }
        public new RepositoryItemSearchControl Properties => (RepositoryItemSearchControl)base.Properties;
        protected override Repository.RepositoryItem CreateRepositoryItem() => new RepositoryItemSearchControl();
    }
    public partial class RepositoryItemSearchControl : Repository.RepositoryItemButtonEdit { public bool ShowClearButton { get; set; } = true; public bool ShowSearchButton { get; set; } = true; public int FindDelay { get; set; } }
    public partial class FilterChangedEventArgs : EventArgs { public FilterChangedAction Action { get; set; } public object CurrentNode { get; set; } }
    public enum FilterChangedAction { }
    public partial class FilterTextChangedEventArgs : EventArgs { public string Text { get; set; } public bool IsValid { get; set; } }
    public partial class XtraFolderBrowserDialog : Component
    {
        readonly FolderBrowserDialog d = new FolderBrowserDialog();
        public XtraFolderBrowserDialog() { }
        public XtraFolderBrowserDialog(IContainer c) { c?.Add(this); }
        public string SelectedPath { get => d.SelectedPath; set => d.SelectedPath = value; }
        public string Description { get => d.Description; set => d.Description = value; }
        /// <summary>
        /// Title is stored but never passed to the wrapped FolderBrowserDialog, so it never shows,
        /// unlike in DevExpress, where it is the dialog's caption.
        /// </summary>
        public string Title { get; set; }
        public bool ShowNewFolderButton { get => d.ShowNewFolderButton; set => d.ShowNewFolderButton = value; }
        public DialogResult ShowDialog() => d.ShowDialog();
        public DialogResult ShowDialog(IWin32Window owner) => d.ShowDialog(owner);
        public FolderBrowserDialogStyle DialogStyle { get; set; }
    }
    public enum FolderBrowserDialogStyle { Compact, Wide }
    public partial class XtraOpenFileDialog : Component
    {
        readonly OpenFileDialog d = new OpenFileDialog();
        public XtraOpenFileDialog() { }
        public XtraOpenFileDialog(IContainer c) { c?.Add(this); }
        public string FileName { get => d.FileName; set => d.FileName = value; }
        public string[] FileNames => d.FileNames;
        public string Filter { get => d.Filter; set => d.Filter = value; }
        public string InitialDirectory { get => d.InitialDirectory; set => d.InitialDirectory = value; }
        public string Title { get => d.Title; set => d.Title = value; }
        public bool Multiselect { get => d.Multiselect; set => d.Multiselect = value; }
        public int FilterIndex { get => d.FilterIndex; set => d.FilterIndex = value; }
        public DialogResult ShowDialog() => d.ShowDialog();
        public DialogResult ShowDialog(IWin32Window owner) => d.ShowDialog(owner);
    }
    public partial class XtraSaveFileDialog : Component
    {
        readonly SaveFileDialog d = new SaveFileDialog();
        public XtraSaveFileDialog() { }
        public XtraSaveFileDialog(IContainer c) { c?.Add(this); }
        public string FileName { get => d.FileName; set => d.FileName = value; }
        public string Filter { get => d.Filter; set => d.Filter = value; }
        public string InitialDirectory { get => d.InitialDirectory; set => d.InitialDirectory = value; }
        public string Title { get => d.Title; set => d.Title = value; }
        public string DefaultExt { get => d.DefaultExt; set => d.DefaultExt = value; }
        public DialogResult ShowDialog() => d.ShowDialog();
        public DialogResult ShowDialog(IWin32Window owner) => d.ShowDialog(owner);
    }
}
