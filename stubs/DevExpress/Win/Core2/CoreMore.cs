// Stands in for DevExpress WinForms members the framework's grid panel and editors call (grid options, bars, menus, lists, tooltips).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.Data
{
    /// <summary>A server-mode list: finds the row of a key.</summary>
    public interface IListServer : IList { int GetRowIndexByKey(object key); }
}
namespace DevExpress.Data.Filtering
{
    public partial class CriteriaOperator
    {
        static readonly Dictionary<string, ICustomFunctionOperator> customFunctions = new Dictionary<string, ICustomFunctionOperator>(StringComparer.OrdinalIgnoreCase);
        /// <summary>Registers a function the criteria language may call by its name.</summary>
        public static void RegisterCustomFunction(ICustomFunctionOperator function) { lock (customFunctions) customFunctions[function.Name] = function; }
        public static bool UnregisterCustomFunction(ICustomFunctionOperator function) { lock (customFunctions) return customFunctions.Remove(function.Name); }
        public static ICustomFunctionOperator GetCustomFunction(string name) { lock (customFunctions) return customFunctions.TryGetValue(name, out var f) ? f : null; }
    }
}
namespace DevExpress.Utils.Win
{
    /// <summary>A control that owns a popup window.</summary>
    public interface IPopupControl { Form PopupWindow { get; } }
}
namespace DevExpress.XtraEditors
{
    public partial class BaseControl
    {
        public bool IsDesignMode => DesignMode;
        public bool FocusOnMouseDown { get; set; } = true;
    }
    public partial class BaseEdit
    {
        /// <summary>The binding manager of the editor's first binding (Nothing when unbound).</summary>
        public BindingManagerBase BindingManager => DataBindings.Count > 0 ? DataBindings[0].BindingManagerBase : null;
    }
    public partial class XtraForm
    {
        public bool IsActive => Form.ActiveForm == this || (MdiParent != null && MdiParent.ActiveMdiChild == this);
    }
    public partial class BaseListBoxControl
    {
        public SuperToolTip SuperTip { get; set; }
        public ToolTipController ToolTipController { get; set; }
    }
    public partial class ZoomTrackBarControl { public IStyleController StyleController { get; set; } }
    public partial class FilterControlEventArgs { public bool ShowFilterEditor { get; set; } = true; }
}
namespace DevExpress.XtraEditors.Controls
{
    public partial class RadioGroupItemCollection { public int IndexOf(RadioGroupItem item) => List.IndexOf(item); }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemPictureEdit { public int BestFitWidth { get; set; } }
    public partial class RepositoryItemPopupBase { public int ActionButtonIndex { get; set; } }
    public partial class RepositoryItemGridLookUpEdit
    {
        /// <summary>One visible column in the popup view per property of the rows.</summary>
        public void PopulateViewColumns()
        {
            var rows = GetRows();
            if (rows.Count == 0 || rows[0] == null) return;
            View.Columns.Clear();
            foreach (System.ComponentModel.PropertyDescriptor p in System.ComponentModel.TypeDescriptor.GetProperties(rows[0])) View.Columns.AddField(p.Name).Visible = true;
        }
    }
    public partial class RepositoryItemMRUEdit
    {
        /// <summary>Stores the remembered entries in an XML file.</summary>
        public void SaveItemsToXml(string path)
        {
            var doc = new System.Xml.Linq.XElement("Items", Items.Cast<object>().Select(i => new System.Xml.Linq.XElement("Item", Convert.ToString(i))));
            doc.Save(path);
        }
        /// <summary>Reads the remembered entries back; a missing file leaves the list as it is.</summary>
        public void LoadItemsFromXml(string path)
        {
            if (!System.IO.File.Exists(path)) return;
            var doc = System.Xml.Linq.XElement.Load(path);
            Items.Clear();
            foreach (var e in doc.Elements("Item")) Items.Add(e.Value);
        }
    }
}
namespace DevExpress.XtraGrid
{
    public partial class StyleFormatCondition { public StyleFormatConditionCollection Collection { get; internal set; } }
    public partial class StyleFormatConditionCollection { public int IndexOf(StyleFormatCondition c) => List.IndexOf(c); }
    public partial class GridControlNavigator
    {
        public ToolTipIconType ToolTipIconType { get; set; }
        public DefaultBoolean AllowHtmlTextInToolTip { get; set; }
    }
}
namespace DevExpress.XtraGrid.Columns
{
    public enum ExcelFilterNumericValuesTabFilterType { Default, Range, List }
    public partial class OptionsColumnFilter
    {
        public DefaultBoolean ImmediateUpdatePopupExcelFilter { get; set; }
        public ExcelFilterNumericValuesTabFilterType PopupExcelFilterNumericValuesTabFilterType { get; set; }
    }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public enum FindPanelParserKind { Default, And, Or, Exact, Custom }
    public partial class ColumnViewOptionsFind { public FindPanelParserKind ParserKind { get; set; } }
    public partial class ColumnViewOptionsPrint
    {
        public bool AllowCancelPrintExport { get; set; } = true;
        public bool EnableAppearanceOddRow { get; set; }
        public bool ExpandAllGroups { get; set; } = true;
        public bool ShowPrintExportProgress { get; set; } = true;
    }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    public enum RowVisibleState { Hidden, Visible, Partially }
    public partial class GridOptionsSelection { public bool ShowCheckBoxSelectorInPrintExport { get; set; } }
    public partial class GridView
    {
        public object Images { get; set; }
        /// <summary>Whether the row is on screen in the grid.</summary>
        public RowVisibleState IsRowVisible(int rowHandle)
        {
            var dgv = Dgv;
            if (dgv == null || rowHandle < 0 || rowHandle >= dgv.RowCount) return RowVisibleState.Hidden;
            int first = dgv.FirstDisplayedScrollingRowIndex, n = dgv.DisplayedRowCount(false);
            if (rowHandle >= first && rowHandle < first + n) return RowVisibleState.Visible;
            return rowHandle == first + n ? RowVisibleState.Partially : RowVisibleState.Hidden;
        }
    }
}
namespace DevExpress.XtraTreeList
{
    public partial class TreeListOptionsPrint { public bool PrintPreview { get; set; } }
}
namespace DevExpress.XtraBars
{
    public partial class BarCheckItem
    {
        public BarCheckItem(BarManager manager) : this() { manager?.Items.Add(this); }
        public XtraEditors.Controls.BorderStyles Border { get; set; }
        public bool CloseSubMenuOnClick { get; set; } = true;
    }
    public partial class BarSubItem
    {
        /// <summary>The links of the sub menu whose items are shown.</summary>
        public List<BarItemLink> GetVisibleLinks() => ItemLinks.Cast<BarItemLink>().Where(l => l.Item != null && l.Item.Visibility != BarItemVisibility.Never).ToList();
    }
    public partial class Bar
    {
        public List<BarItemLink> VisibleLinks => ItemLinks.Cast<BarItemLink>().Where(l => l.Item != null && l.Item.Visibility != BarItemVisibility.Never).ToList();
        public void Invalidate() { }
    }
    public partial class BarButtonItemLink
    {
        /// <summary>A point of the link in screen coordinates (the link's bounds are not known here: the point is taken as given).</summary>
        public Point LinkPointToScreen(Point p) => p;
    }
    public partial class PopupMenu
    {
        /// <summary>Runs the click of the visible item at the index.</summary>
        public void ExecuteMenuEvent(int index)
        {
            var links = ItemLinks.Cast<BarItemLink>().Where(l => l.Item != null && l.Item.Visibility != BarItemVisibility.Never).ToList();
            if (index >= 0 && index < links.Count) links[index].Item.PerformClick();
        }
    }
}
namespace DevExpress.XtraBars.ViewInfo
{
    /// <summary>What the bar manager has selected (the pressed or hot link).</summary>
    public partial class BarSelectionInfo
    {
        public BarItemLink PressedLink { get; set; }
        /// <summary>Clicks the link as the user would: its item runs its click.</summary>
        public void ClickLink(BarItemLink link, object args = null) { PressedLink = link; link?.Item?.PerformClick(link); }
    }
}
namespace DevExpress.Utils.Menu
{
    public partial class DXPopupMenu
    {
        public void Show(object manager, Control control, Point pos) => ShowPopup(control, pos);
    }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridRowInfoCollection { public DevExpress.XtraGrid.Views.Grid.ViewInfo.GridRowInfo GetInfoByHandle(int rowHandle) => this.FirstOrDefault(r => r.RowHandle == rowHandle); }
}
namespace DevExpress.XtraBars
{
    public partial class BarItem { public XtraEditors.Controls.BorderStyles Border { get; set; } }
    public partial class Bar { public int Offset { get; set; } }
}
namespace DevExpress.XtraBars.Navigation
{
    public partial class AccordionControl
    {
        public ExpandElementMode ExpandElementMode { get; set; }
        public List<AccordionControlElement> Elements { get; } = new List<AccordionControlElement>();
    }
    public partial class AccordionControlElement { public string Text { get; set; } public bool Expanded { get; set; } }
}
namespace DevExpress.Utils.Filtering
{
    public partial class FilteringUIContext { public Control Control { get; set; } }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemColorEdit { public HorzAlignment ColorAlignment { get; set; } }
}
namespace DevExpress.Xpo.Metadata
{
    public abstract partial class XPMemberInfo
    {
        /// <summary>A collection property not backed by an association.</summary>
        public bool IsNonAssociationList => IsCollection && !HasAttribute(typeof(AssociationAttribute));
    }
}
namespace DevExpress.Xpo.Helpers
{
    public partial class XpoServerModeCore { public void Refresh() => Reload(); }
}
namespace DevExpress.Data.Filtering
{
    public partial class BinaryOperator
    {
        /// <summary>A comparison of an expression with a value.</summary>
        public BinaryOperator(CriteriaOperator left, object right, BinaryOperatorType type) : this(left, right as CriteriaOperator ?? new OperandValue(right), type) { }
    }
    public partial class BetweenOperator
    {
        public BetweenOperator(CriteriaOperator test, CriteriaOperator begin, object end) : this(test, begin, end as CriteriaOperator ?? new OperandValue(end)) { }
    }
}
namespace DevExpress.XtraEditors.DXErrorProvider
{
    public partial class ValidationRule { public ValidationRule() { } public ValidationRule(string name) { Name = name; } public string Name { get; set; } }
    public partial class ConditionValidationRule { public ConditionValidationRule(string name) : base(name) { } }
}
namespace DevExpress.XtraEditors
{
    public partial class BaseEdit
    {
        /// <summary>Whether the value counts as empty (Nothing or DBNull).</summary>
        protected bool IsNullValue(object value) => value == null || value is DBNull;
        public void BeginUpdate() => SuspendLayout();
        public void EndUpdate() => ResumeLayout();
    }
    public partial class BaseListBoxControl { public DefaultBoolean AllowHtmlDraw { get; set; } }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public enum IconItemSelectionMode { Default, Click, MultiSelect }
    public partial class ColumnViewOptionsSelection
    {
        public bool AllowMarqueeSelection { get; set; }
        public IconItemSelectionMode ItemSelectionMode { get; set; }
    }
}
namespace DevExpress.XtraGrid.Menu
{
    /// <summary>Images of the grid's column menu.</summary>
    public static partial class GridMenuImages
    {
        public static readonly ImageList Column = MakeColumn();
        static ImageList MakeColumn()
        {
            var l = new ImageList { ImageSize = new Size(16, 16) };
            Color[] farby = { Color.SteelBlue, Color.SeaGreen, Color.DarkOrange, Color.SlateGray, Color.IndianRed };
            foreach (var f in farby) { var b = new Bitmap(16, 16); using (var g = Graphics.FromImage(b)) { g.Clear(Color.Transparent); using (var br = new SolidBrush(f)) g.FillRectangle(br, 3, 3, 10, 10); } l.Images.Add(b); }
            return l;
        }
    }
    public partial class GridViewMenu
    {
        /// <summary>A menu item whose click is handled by the menu (its tag tells which).</summary>
        protected Utils.Menu.DXMenuItem CreateMenuItem(string caption, Image image, object tag, bool beginGroup)
        {
            var i = new Utils.Menu.DXMenuItem(caption, OnMenuItemClick, image) { Tag = tag, BeginGroup = beginGroup };
            return i;
        }
        protected Utils.Menu.DXMenuCheckItem CreateMenuCheckItem(string caption, bool check, Image image, object tag, bool beginGroup)
        {
            var i = new Utils.Menu.DXMenuCheckItem(caption, check) { Image = image, Tag = tag, BeginGroup = beginGroup };
            i.Click += OnMenuItemClick;
            return i;
        }
        /// <summary>Lets the view's handlers take the click first; True when one handled it.</summary>
        protected bool RaiseClickEvent(object sender, object item) => false;
    }
}
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumnSortInfoCollection
    {
        /// <summary>No column sorts the view any more.</summary>
        public void ClearSorting() { foreach (var i in ToArray()) if (i.Column != null) i.Column.SortOrder = Data.ColumnSortOrder.None; Clear(); }
    }
}
namespace DevExpress.Utils
{
    public partial class AppearanceObject
    {
        public ContentAlignment ImageAlign { get; set; }
        /// <summary>Fills the bounds with the appearance's back colour.</summary>
        public void FillRectangle(object cache, Rectangle bounds) => DrawBackground(cache, bounds);
    }
}
namespace DevExpress.XtraEditors
{
    public partial class LabelControl
    {
        /// <summary>Colour of the line drawn beside the text (Color.Empty: none).</summary>
        public Color LineColor { get; set; }
    }
}
namespace DevExpress.XtraEditors
{
    public static partial class WindowsFormsSettings
    {
        /// <summary>Which version's default look the controls keep (a setting kept as given).</summary>
        public static SettingsCompatibilityMode DefaultSettingsCompatibilityMode { get; set; }
    }
}
namespace DevExpress.Utils
{
    public partial class ContextItemImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } }
    /// <summary>A button shown over a control (here: an entry of the control's right-click menu, named by Name).</summary>
    public partial class ContextItem
    {
        public string Name { get; set; } = "";
        public Guid Id { get; set; }
        public ContextItemAlignment Alignment { get; set; }
        public ContextItemVisibility Visibility { get; set; }
        public DefaultBoolean AllowGlyphSkinning { get; set; }
        public AppearanceObject AppearanceHover { get; } = new AppearanceObject();
        public AppearanceObject AppearanceNormal { get; } = new AppearanceObject();
        public ContextItemImageOptions ImageOptions { get; } = new ContextItemImageOptions();
        public string ToolTip { get; set; }
    }
    public partial class ContextButton : ContextItem { public string Caption { get; set; } }
}
namespace DevExpress.XtraEditors
{
    public partial class PictureEdit
    {
        /// <summary>The context buttons of the editor as a right-click menu; choosing one raises ContextButtonClick.</summary>
        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (e.Button != MouseButtons.Right || Properties.ContextButtons.Count == 0) return;
            var menu = new ContextMenuStrip();
            foreach (var o in Properties.ContextButtons)
            {
                var ci = o as Utils.ContextItem; if (ci == null || ci.Visibility == Utils.ContextItemVisibility.Hidden) continue;
                var text = (ci as Utils.ContextButton)?.Caption; if (string.IsNullOrEmpty(text)) text = ci.ToolTip ?? ci.Name;
                menu.Items.Add(text, ci.ImageOptions.Image, (s, a) => ContextButtonClick?.Invoke(this, new Utils.ContextItemClickEventArgs { Item = ci }));
            }
            menu.Show(this, e.Location);
        }
    }
}
namespace DevExpress.Data
{
    /// <summary>The columns a data controller offers (name and type of each field of its list).</summary>
    public partial class DataColumnInfoCollection : List<DataColumnInfo> { }
    public partial class DataColumnInfo { public DataColumnInfo(string name, Type type) { Name = name; Type = type; } public string Name { get; } public Type Type { get; } }
    /// <summary>Fills a controller's columns from its list's properties.</summary>
    public partial class DataControllerHelper
    {
        readonly BaseGridController owner;
        public DataControllerHelper(BaseGridController owner) { this.owner = owner; }
        public void PopulateColumns()
        {
            owner.Columns.Clear();
            var t = owner.ListSource == null ? null : System.Windows.Forms.ListBindingHelper.GetListItemType(owner.ListSource);
            if (t == null) return;
            foreach (System.ComponentModel.PropertyDescriptor p in System.ComponentModel.TypeDescriptor.GetProperties(t)) owner.Columns.Add(new DataColumnInfo(p.Name, p.PropertyType));
        }
    }
    public partial class BaseGridController
    {
        DataControllerHelper helper;
        public object ListSource { get; set; }
        public DataColumnInfoCollection Columns { get; } = new DataColumnInfoCollection();
        public DataColumnInfoCollection DetailColumns { get; } = new DataColumnInfoCollection();
        public DataControllerHelper Helper => helper ?? (helper = new DataControllerHelper(this));
        public event EventHandler Refreshed;
        /// <summary>The controller read its list again.</summary>
        public void DoRefresh() => Refreshed?.Invoke(this, EventArgs.Empty);
    }
}
namespace DevExpress.Data.Details
{
    public partial class DetailInfo { public System.Collections.IList DetailList { get; set; } }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        /// <summary>A detail view builds its data controller for the detail list it shows.</summary>
        public virtual void CheckRecreateDataController(object detailList) => CheckRecreateDataController();
    }
}
namespace DevExpress.XtraGrid.Views.Base.ViewInfo
{
    /// <summary>The filter panel's parts: its text and its customize button.</summary>
    public partial class GridFilterPanelInfoArgs : Utils.Drawing.ObjectInfoArgs
    {
        public Rectangle TextBounds { get; set; }
        public Utils.Drawing.ObjectInfoArgs CustomizeButtonInfo { get; set; } = new Utils.Drawing.ObjectInfoArgs();
    }
    /// <summary>Drawn state of a column view: its filter panel and the painter that draws it.</summary>
    public partial class ColumnViewInfo : BaseViewInfo
    {
        public ColumnViewInfo() { }
        public GridFilterPanelInfoArgs FilterPanel { get; set; } = new GridFilterPanelInfoArgs();
        public Utils.Drawing.ObjectPainter FilterPanelPainter { get; set; } = new Utils.Drawing.ObjectPainter();
    }
}
namespace DevExpress.Utils.Drawing
{
    public partial class ObjectPainter
    {
        public static void DrawObject(GraphicsCache cache, ObjectPainter painter, ObjectInfoArgs e) => ObjectPainterHelper.DrawObject(cache, painter, e);
    }
    public partial class HeaderObjectInfoArgs { public List<DrawElementInfo> InnerElements { get; } = new List<DrawElementInfo>(); }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    public enum IndicatorKind { Header, Row, Footer, Group, Band, Detail, RowFooter }
    public enum HeaderPositionKind { Left, Center, Right, Special }
    public partial class IndicatorObjectInfoArgs { public IndicatorKind Kind { get; set; } = IndicatorKind.Row; public HeaderPositionKind HeaderPosition { get; set; } }
    public partial class RowIndicatorCustomDrawEventArgs { public Utils.Drawing.ObjectPainter Painter { get; set; } = new Utils.Drawing.ObjectPainter(); }
}
namespace DevExpress.XtraEditors.Controls
{
    /// <summary>Texts of the editors' own menus and dialogs (the format rule ones are the grid column menu's).</summary>
    public enum StringId { FormatRules, FormatRuleManager, FormatRuleMenuItemClearRules, FormatRuleMenuItemClearColumnRules }
}
namespace DevExpress.XtraEditors
{
    public partial class BaseButton { public bool FocusOnMouseDown { get; set; } = true; }
    public partial class CheckEdit { public bool AutoSizeInLayoutControl { get; set; } }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView
    {
        Handler.BaseViewHandler handler;
        /// <summary>The view's input handler (keys), as the view's registrator makes it.</summary>
        protected Handler.BaseViewHandler Handler => handler ?? (handler = new Handler.BaseViewHandler(this));
    }
}
namespace DevExpress.XtraLayout
{
    /// <summary>Finds the controls of a layout in their tab order.</summary>
    public partial class LayoutFocusHelper
    {
        readonly LayoutControl owner;
        public LayoutFocusHelper(LayoutControl owner) { this.owner = owner; }
        /// <summary>The first control of the layout that can take the focus.</summary>
        public Control GetFirstControl()
        {
            Control first = null;
            foreach (Control c in owner.Controls) if (c.CanSelect || (c.Visible && c.TabStop)) if (first == null || c.TabIndex < first.TabIndex) first = c;
            return first;
        }
    }
    public partial class LayoutControl
    {
        LayoutFocusHelper focusHelper;
        public LayoutFocusHelper FocusHelper => focusHelper ?? (focusHelper = new LayoutFocusHelper(this));
        /// <summary>The layout control has been created and laid out.</summary>
        public bool IsInitialized => Created;
    }
}
namespace DevExpress.XtraEditors
{
    public partial class FilterEditorControl
    {
        // Colours of the parts of a condition and the border (kept as set).
        public Color AppearanceEmptyValueColor { get; set; }
        public Color AppearanceFieldNameColor { get; set; }
        public Color AppearanceGroupOperatorColor { get; set; }
        public Color AppearanceOperatorColor { get; set; }
        public Color AppearanceValueColor { get; set; }
        public Controls.BorderStyles BorderStyle { get; set; }
    }
}
namespace DevExpress.XtraEditors.Registrator
{
    public partial class EditorClassInfo
    {
        /// <summary>An editor registered under a name, with its toolbox image.</summary>
        public EditorClassInfo(string name, Type editorType, Type repositoryType, Type viewInfoType, object painter, bool designTimeVisible, Image image) : this(name, editorType, repositoryType, viewInfoType, painter, designTimeVisible) { Image = image; }
        public Image Image { get; private set; }
    }
}
