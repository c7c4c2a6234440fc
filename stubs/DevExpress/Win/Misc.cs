// Stands in for smaller pieces of the DevExpress WinForms suite that the window framework touches: editor painters
// and view infos (kept as plain objects the editors hand to overridable Draw methods), the error and validation
// providers (DXErrorProvider on a Windows Forms ErrorProvider; DXValidationProvider checking its rules), the splash
// screen manager (a small form with the wait caption), the progress panel, the nav bar (a list of groups and links on
// a TreeView), filter controls, token and explorer views, the taskbar assistant and layout-serialising contracts.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors.Drawing
{
    public partial class ControlGraphicsInfoArgs : Utils.Drawing.GraphicsInfoArgs
    {
        public ControlGraphicsInfoArgs() { }
        public ControlGraphicsInfoArgs(ViewInfo.BaseControlViewInfo viewInfo, GraphicsCache cache, Rectangle bounds) { ViewInfo = viewInfo; Cache = cache; Bounds = bounds; }
        public ViewInfo.BaseControlViewInfo ViewInfo { get; set; }
    }
    public partial class BaseControlPainter { public virtual void Draw(ControlGraphicsInfoArgs info) { DrawContent(info); } protected virtual void DrawContent(ControlGraphicsInfoArgs info) { } }
    public partial class BaseButtonPainter : BaseControlPainter { }
    public partial class TextEditPainter : BaseControlPainter { }
    public partial class ButtonEditPainter : TextEditPainter { }
    public partial class ImageComboBoxEditPainter : ButtonEditPainter { }
    public partial class EditorButtonObjectInfoArgs : Utils.Drawing.StyleObjectInfoArgs { public Controls.EditorButton Button { get; set; } }
    public partial class GridFilterButtonInfoArgs : Utils.Drawing.StyleObjectInfoArgs { }
}
namespace DevExpress.XtraEditors.ViewInfo
{
    public partial class BaseControlViewInfo { public Rectangle Bounds { get; set; } public Rectangle ClientRect { get; set; } public AppearanceObject PaintAppearance { get; } = new AppearanceObject(); public Utils.Drawing.ObjectState State { get; set; } }
    public partial class BaseStyleControlViewInfo : BaseControlViewInfo { }
    public partial class BaseEditViewInfo : BaseControlViewInfo { public object EditValue { get; set; } public string DisplayText { get; set; } public Repository.RepositoryItem Item { get; set; } }
    public partial class TextEditViewInfo : BaseEditViewInfo { public Rectangle MaskBoxRect { get; set; } }
    public partial class ButtonEditViewInfo : TextEditViewInfo { public List<Drawing.EditorButtonObjectInfoArgs> RightButtons { get; } = new List<Drawing.EditorButtonObjectInfoArgs>(); public List<Drawing.EditorButtonObjectInfoArgs> LeftButtons { get; } = new List<Drawing.EditorButtonObjectInfoArgs>(); }
    public partial class CalcEditViewInfo : ButtonEditViewInfo { }
    public partial class ImageComboBoxEditViewInfo : ButtonEditViewInfo { public int ImageIndex { get; set; } }
    public partial class SimpleButtonViewInfo : BaseStyleControlViewInfo { public Utils.Drawing.StyleObjectInfoArgs ButtonInfo { get; } = new Utils.Drawing.StyleObjectInfoArgs(); }
}
namespace DevExpress.XtraEditors
{
    public partial class BaseButton { protected virtual Drawing.BaseControlPainter CreatePainter() => new Drawing.BaseButtonPainter(); }
    public partial class TokenEdit : BaseEdit
    {
        protected override Repository.RepositoryItem CreateRepositoryItem() => new Repository.RepositoryItemTokenEdit();
        /// <summary>
        /// A plain TextBox is the inner control in this stub, so text is not split into tokens.
        /// DevExpress's TokenEdit shows and picks separate tokens.
        /// </summary>
        protected override Control CreateInnerControl() => new TextBox();
    }
    /// <summary>The criteria of a filter, edited as text in the criteria language (a TextBox); the columns of the source are offered through the view info's column menu.</summary>
    public partial class FilterControl : Control
    {
        internal readonly TextBox Text2 = new TextBox { Dock = DockStyle.Fill, Multiline = true, ScrollBars = ScrollBars.Vertical };
        Data.Filtering.CriteriaOperator criteria;
        public FilterControl()
        {
            Controls.Add(Text2);
            // Text that does not parse is dropped here and the previous criteria stay.
            // DevExpress's FilterControl is edited as a visual tree of conditions, not as free
            // text.
            Text2.Validated += (s, e) => { try { FilterString = Text2.Text; } catch (Exception) { } };
        }
        public object SourceControl { get; set; }
        public Data.Filtering.CriteriaOperator FilterCriteria { get => criteria; set { criteria = value; Text2.Text = FilterString; FilterChanged2?.Invoke(this, new FilterControlEventArgs()); } }
        public string FilterString { get => ReferenceEquals(FilterCriteria, null) ? "" : FilterCriteria.ToString(); set => FilterCriteria = string.IsNullOrEmpty(value) ? null : Data.Filtering.CriteriaOperator.Parse(value); }
        public FilterColumnCollection FilterColumns { get; } = new FilterColumnCollection();
        public bool ShowOperandTypeIcon { get; set; }
        public bool ShowGroupCommandsIcon { get; set; }
        public bool AllowAggregateEditing2 { get; set; }
        public bool UseMenuForOperandsAndOperators { get; set; }
        public FilterControlAllowAggregateEditing AllowAggregateEditing { get; set; }
        public BaseEdit ActiveEditor { get; protected set; }
        public event EventHandler<FilterControlEventArgs> FilterChanged2;
        public void ApplyFilter() { try { FilterString = Text2.Text; } catch (Exception) { } }
        ViewInfo.BaseStyleControlViewInfo viewInfo;
        public ViewInfo.BaseStyleControlViewInfo ViewInfo2 => viewInfo ?? (viewInfo = CreateViewInfo());
        protected virtual ViewInfo.BaseStyleControlViewInfo CreateViewInfo() => new FilterControlViewInfo(this);
        protected virtual bool IsHaveToShowPopupEditor() => ActiveEditor == null;
        protected virtual void InitRepositoryProperties(Repository.RepositoryItem item) { }
        /// <summary>The menu of the columns a condition can be made on (one item per column the view info offers).</summary>
        public Utils.Menu.DXMenuItemCollection CreateColumnMenu()
        {
            var items = new Utils.Menu.DXMenuItemCollection();
            IsHaveToShowPopupEditor();
            (ViewInfo2 as FilterControlViewInfo)?.AddColumnMenuItems(items);
            return items;
        }
    }
    public partial class FilterControlEventArgs : EventArgs { }
    public partial class FilterColumnCollection : List<Filtering.FilterColumn> { }
    /// <summary>The filter editor: the tree control (CreateTreeControl) docked in it.</summary>
    public partial class FilterEditorControl : Control
    {
        FilterControl tree;
        public FilterEditorControl() { }
        FilterControl Tree { get { if (tree == null) { tree = CreateTreeControl() ?? new FilterControl(); tree.Dock = DockStyle.Fill; tree.UseMenuForOperandsAndOperators = UseMenuForOperandsAndOperators; Controls.Add(tree); } return tree; } }
        protected virtual FilterControl CreateTreeControl() => new FilterControl();
        protected override void OnCreateControl() { base.OnCreateControl(); var t = Tree; }
        public object SourceControl { get => Tree.SourceControl; set => Tree.SourceControl = value; }
        public Data.Filtering.CriteriaOperator FilterCriteria { get => Tree.FilterCriteria; set { Tree.FilterCriteria = value; FilterChanged?.Invoke(this, new FilterChangedEventArgs()); } }
        public string FilterString { get => Tree.FilterString; set { Tree.FilterString = value; FilterChanged?.Invoke(this, new FilterChangedEventArgs()); } }
        public string FilterText { get => FilterString; set => FilterString = value; }
        public bool ShowOperandTypeIcon { get; set; }
        public bool ShowDateTimeOperators { get; set; }
        public bool ShowFunctions { get; set; }
        public bool ShowGroupCommandsIcon { get; set; }
        public bool ShowIsNullOperatorsForStrings { get; set; }
        public FilterControlAllowAggregateEditing AllowAggregateEditing { get; set; }
        bool useMenu;
        public bool UseMenuForOperandsAndOperators { get => useMenu; set { useMenu = value; if (tree != null) tree.UseMenuForOperandsAndOperators = value; } }
        public bool AllowCustomExpressions { get; set; }
        public FilterEditorViewMode ViewMode { get; set; }
        public FilterControl FilterControl2 => Tree;
        public IFilterControl2 FilterControl { get; set; }
        public event FilterTextChangedEventHandler FilterTextChanged;
        public event EventHandler<FilterChangedEventArgs> FilterChanged;
        public void ApplyFilter() { Tree.ApplyFilter(); FilterTextChanged?.Invoke(this, new FilterTextChangedEventArgs { Text = FilterString, IsValid = true }); }
    }
    public interface IFilterControl2 { }
    public delegate void FilterTextChangedEventHandler(object sender, FilterTextChangedEventArgs e);
    public enum FilterEditorViewMode { Visual, Text, VisualAndText, TextAndVisual }
    /// <summary>Builds the column menu of a filter control from its columns.</summary>
    public partial class FilterControlViewInfo : ViewInfo.BaseStyleControlViewInfo
    {
        public FilterControlViewInfo() { }
        public FilterControlViewInfo(FilterControl control) { OwnerControl = control; }
        public FilterControl OwnerControl { get; }
        internal void AddColumnMenuItems(Utils.Menu.DXMenuItemCollection items) { if (OwnerControl != null) foreach (var c in OwnerControl.FilterColumns) AddColumnMenuItem(items, c); }
        protected virtual void AddColumnMenuItem(Utils.Menu.DXMenuItemCollection menuItems, Data.ITreeSelectableItem selectableItem)
        {
            if (selectableItem == null || !(selectableItem.AllowSelect || (selectableItem.Children?.Count ?? 0) > 0)) return;
            menuItems.Add(new Utils.Menu.DXMenuItem(selectableItem.Text) { Tag = selectableItem });
        }
    }
    public partial class PopupBaseForm : Form { public PopupBaseEdit OwnerEdit { get; set; } }
    public partial class PopupLookUpEditForm : PopupBaseForm { }
}
namespace DevExpress.XtraEditors.Filtering
{
    /// <summary>A column a filter condition can be made on; as a tree item its text is the caption and its children the related object's columns.</summary>
    public partial class FilterColumn : Data.IBoundProperty, Data.ITreeSelectableItem
    {
        public virtual string FieldName => "";
        public virtual string ColumnCaption => FieldName;
        public virtual Type ColumnType => typeof(object);
        public virtual Repository.RepositoryItem ColumnEditor => null;
        public virtual Image Image => null;
        public virtual bool IsList => false;
        public virtual bool HasChildren => Children.Count > 0;
        public virtual bool IsAggregate => false;
        public virtual Data.IBoundProperty Parent { get; set; }
        public List<FilterColumn> Children { get; } = new List<FilterColumn>();
        Data.ITreeSelectableItem Data.ITreeSelectableItem.Parent => Parent as Data.ITreeSelectableItem;
        bool Data.ITreeSelectableItem.AllowSelect => !IsList || IsAggregate;
        string Data.ITreeSelectableItem.Text => ColumnCaption;
        List<Data.ITreeSelectableItem> Data.ITreeSelectableItem.Children => Children.ConvertAll(c => (Data.ITreeSelectableItem)c);
        string Data.IBoundProperty.Name => FieldName;
        Type Data.IBoundProperty.Type => ColumnType;
    }
    public partial class UnboundFilterColumn : FilterColumn
    {
        readonly string caption, field; readonly Type type; readonly Repository.RepositoryItem editor;
        public UnboundFilterColumn() { }
        public UnboundFilterColumn(string caption, string fieldName, Type columnType, Repository.RepositoryItem editor, FilterColumnClauseClass clauseClass) { this.caption = caption; field = fieldName; type = columnType; this.editor = editor; }
        public override string FieldName => field ?? "";
        public override string ColumnCaption => caption ?? FieldName;
        public override Type ColumnType => type ?? typeof(object);
        public override Repository.RepositoryItem ColumnEditor => editor;
    }
    public enum FilterColumnClauseClass { Generic, String, DateTime, Lookup, Blob }
}
namespace DevExpress.XtraEditors.Popup
{
    public partial class PopupSearchLookUpEditForm : PopupBaseForm { public object Properties { get; set; } public TextEdit FindEdit2 { get; set; } public object ViewInfo { get; set; } protected virtual void FindClick(string text, bool isButtonClick) { } }
    public partial class PopupGridLookUpEditForm : PopupBaseForm { }
}
namespace DevExpress.XtraEditors.Registrator
{
    public partial class EditorClassInfo { public EditorClassInfo(string name, Type editorType, Type repositoryType, Type viewInfoType, object painter, bool designTimeVisible) { Name = name; EditorType = editorType; RepositoryType = repositoryType; } public EditorClassInfo(string name, Type editorType, Type repositoryType, Type viewInfoType, object painter, bool designTimeVisible, Image image, Type accessible) : this(name, editorType, repositoryType, viewInfoType, painter, designTimeVisible) { } public string Name { get; } public Type EditorType { get; } public Type RepositoryType { get; } }
    public partial class EditorRegistrationInfo { public static EditorRegistrationInfo Default { get; } = new EditorRegistrationInfo(); public List<EditorClassInfo> Editors { get; } = new List<EditorClassInfo>(); }
    public partial class UserRepositoryItemAttribute : Attribute { public UserRepositoryItemAttribute(string name) { Name = name; } public string Name { get; } }
    public partial class UserRepositoryItem : UserRepositoryItemAttribute { public UserRepositoryItem(string name) : base(name) { } }
}
namespace DevExpress.XtraEditors.Design { public partial class ExpressionEditorForm : Form { public ExpressionEditorForm(object contextInstance, object editorControl) { } public string Expression { get; set; } } public class ConditionExpressionEditorForm : ExpressionEditorForm { public ConditionExpressionEditorForm(object a, object b) : base(a, b) { } } }
namespace DevExpress.XtraEditors.Designer.Utils { }
namespace DevExpress.XtraEditors.Customization
{
    /// <summary>The list of a column chooser: the hidden columns of the form's view; a double click shows the column again.</summary>
    public partial class CustomizationListBoxBase : ListBox
    {
        public CustomizationListBoxBase() { DisplayMember = "Caption"; }
        public CustomizationListBoxBase(Form customizationForm) : this() { CustomizationForm = customizationForm; DoubleClick += (s, e) => { if (SelectedItem is XtraGrid.Columns.GridColumn c) { c.Visible = true; Populate(); } }; }
        public Form CustomizationForm { get; }
        public Controls.BorderStyles BorderStyle2 { get; set; }
        public new Controls.BorderStyles BorderStyle { get; set; }
        protected XtraGrid.Views.Grid.GridView View => (CustomizationForm as XtraGrid.Views.Grid.Customization.CustomizationForm)?.View;
        /// <summary>The items shown; a subclass may leave some out.</summary>
        protected virtual bool ShowItem(object item) => true;
        public virtual void Populate()
        {
            Items.Clear();
            var v = View; if (v == null) return;
            foreach (XtraGrid.Columns.GridColumn c in v.Columns) if (!c.Visible && c.OptionsColumn.ShowInCustomizationForm && ShowItem(c)) Items.Add(c);
        }
    }
}
namespace DevExpress.XtraEditors.ColorWheel { public partial class ColorWheelForm : Form { public Color SelectedColor { get; set; } public bool IsDefaultColor { get; set; } public object SkinMaskColor { get; set; } public object SkinMaskColor2 { get; set; } public object SkinMaskColorPalette { get; set; } public object SourceLookAndFeel { get; set; } public bool ShowOrderButtons { get; set; } } }
namespace DevExpress.XtraEditors.Calendar { public partial class CalendarControl : MonthCalendar { public DateTime DateTime { get => SelectionStart; set => SetDate(value); } public object EditValue { get => SelectionStart; set { if (value is DateTime d) SetDate(d); } } } }
namespace DevExpress.XtraEditors.Windows.Forms { }
namespace DevExpress.XtraEditors.DXErrorProvider
{
    /// <summary>An error provider: SetError shows the text through a Windows Forms ErrorProvider and keeps it; a
    /// bound data source's IDXDataErrorInfo errors are read for the controls bound to it.</summary>
    public partial class DXErrorProvider : Component
    {
        readonly ErrorProvider inner = new ErrorProvider { BlinkStyle = ErrorBlinkStyle.NeverBlink };
        readonly Dictionary<Control, ErrorInfo> errors = new Dictionary<Control, ErrorInfo>();
        public DXErrorProvider() { }
        public DXErrorProvider(IContainer c) { c?.Add(this); }
        public DXErrorProvider(ContainerControl parent) { ContainerControl = parent; }
        public ContainerControl ContainerControl { get => inner.ContainerControl; set => inner.ContainerControl = value; }
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public void SetError(Control c, string errorText) => SetError(c, errorText, string.IsNullOrEmpty(errorText) ? ErrorType.None : ErrorType.Default);
        public void SetError(Control c, string errorText, ErrorType errorType) { if (c == null) return; SetErrorInfo(c, errorText, errorType); }
        protected virtual void SetErrorInfo(Control control, string errorText, ErrorType errorType) { errors[control] = new ErrorInfo(errorText ?? "", errorType); SetControlError(control, errorText, errorType); }
        /// <summary>
        /// In this stub every ErrorType shows the same Windows Forms error icon. DevExpress's
        /// DXErrorProvider shows different icons for warnings, information and critical errors.
        /// </summary>
        protected virtual void SetControlError(Control control, string errorText, ErrorType errorType) { inner.SetError(control, errorText ?? ""); }
        public string GetError(Control c) => c != null && errors.TryGetValue(c, out var e) ? e.ErrorText : "";
        public ErrorType GetErrorType(Control c) => c != null && errors.TryGetValue(c, out var e) ? e.ErrorType : ErrorType.None;
        public bool HasErrors => errors.Values.Any(e => !string.IsNullOrEmpty(e.ErrorText));
        public bool HasErrorsOfType(ErrorType t) => errors.Values.Any(e => e.ErrorType == t && !string.IsNullOrEmpty(e.ErrorText));
        public void ClearErrors() { foreach (var c in errors.Keys.ToList()) inner.SetError(c, ""); errors.Clear(); }
        public Control[] GetControlsWithError() => errors.Where(e => !string.IsNullOrEmpty(e.Value.ErrorText)).Select(e => e.Key).ToArray();
        public Control[] GetControlsWithError(ErrorType t) => errors.Where(e => e.Value.ErrorType == t && !string.IsNullOrEmpty(e.Value.ErrorText)).Select(e => e.Key).ToArray();
        public void SetIconAlignment(Control c, ErrorIconAlignment a) => inner.SetIconAlignment(c, a);
        /// <summary>
        /// UpdateBinding, RefreshControls and RefreshControl do nothing in this stub, so errors
        /// from a bound IDXDataErrorInfo source never reach the controls. DevExpress refreshes the
        /// shown errors from the data source.
        /// </summary>
        public void UpdateBinding() { }
        public void RefreshControls() { }
        public void RefreshControl(Control c) { }
        /// <summary>
        /// Here this only stores the source and member. DevExpress also binds to the source and
        /// shows its IDXDataErrorInfo errors next to the bound controls.
        /// </summary>
        public void BindToDataAndErrors(object dataSource, string dataMember) { DataSource = dataSource; DataMember = dataMember; }
    }
    public enum ConditionOperator { None, Equals, NotEquals, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, BeginsWith, EndsWith, Contains, NotContains, Like, NotLike, IsBlank, IsNotBlank, AnyOf, NotAnyOf }
    public abstract partial class ValidationRuleBase
    {
        public string ErrorText { get; set; } = "";
        public ErrorType ErrorType { get; set; } = ErrorType.Default;
        public object Tag { get; set; }
        public abstract bool Validate(Control control, object value);
    }
    public partial class ValidationRule : ValidationRuleBase
    {
        public override bool Validate(Control control, object value) => true;
        public static object GetValue(Control c) => c is BaseEdit e ? e.EditValue : c?.Text;
    }
    /// <summary>Checks one condition against a control's value.</summary>
    public partial class ConditionValidationRule : ValidationRule
    {
        public ConditionValidationRule() { }
        public ConditionValidationRule(string name, ConditionOperator op) { ConditionOperator = op; }
        public ConditionValidationRule(string name, ConditionOperator op, object v1) : this(name, op) { Value1 = v1; }
        public ConditionValidationRule(string name, ConditionOperator op, object v1, object v2) : this(name, op, v1) { Value2 = v2; }
        public ConditionOperator ConditionOperator { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public bool CaseSensitive { get; set; }
        public override bool Validate(Control control, object value)
        {
            string s = Convert.ToString(value);
            int Cmp(object a, object b) { try { return Comparer.Default.Compare(Convert.ChangeType(a, b.GetType()), b); } catch { return string.Compare(Convert.ToString(a), Convert.ToString(b)); } }
            switch (ConditionOperator)
            {
                case ConditionOperator.IsNotBlank: return value != null && !(value is DBNull) && s.Trim().Length > 0;
                case ConditionOperator.IsBlank: return value == null || value is DBNull || s.Trim().Length == 0;
                case ConditionOperator.Equals: return XtraEditors.Repository.LookUpData.Same(value, Value1);
                case ConditionOperator.NotEquals: return !XtraEditors.Repository.LookUpData.Same(value, Value1);
                case ConditionOperator.Greater: return value != null && Value1 != null && Cmp(value, Value1) > 0;
                case ConditionOperator.GreaterOrEqual: return value != null && Value1 != null && Cmp(value, Value1) >= 0;
                case ConditionOperator.Less: return value != null && Value1 != null && Cmp(value, Value1) < 0;
                case ConditionOperator.LessOrEqual: return value != null && Value1 != null && Cmp(value, Value1) <= 0;
                case ConditionOperator.Between: return value != null && Cmp(value, Value1) >= 0 && Cmp(value, Value2) <= 0;
                case ConditionOperator.Contains: return s.IndexOf(Convert.ToString(Value1), CaseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase) >= 0;
                case ConditionOperator.BeginsWith: return s.StartsWith(Convert.ToString(Value1), !CaseSensitive, null);
                case ConditionOperator.EndsWith: return s.EndsWith(Convert.ToString(Value1), !CaseSensitive, null);
            }
            // In this stub NotBetween, NotContains, Like, NotLike, AnyOf and NotAnyOf fall through
            // to here and accept every value. DevExpress's ConditionValidationRule checks those
            // operators too.
            return true;
        }
    }
    public partial class CompareAgainstControlValidationRule : ValidationRule { public Control Control { get; set; } public CompareControlOperator CompareControlOperator { get; set; } public override bool Validate(Control control, object value) => CompareControlOperator != CompareControlOperator.Equals || XtraEditors.Repository.LookUpData.Same(value, GetValue(Control)); }
    public enum CompareControlOperator { Equals, NotEquals, Less, Greater, LessOrEqual, GreaterOrEqual }
    public enum ValidationMode { Auto, Manual }
    public partial class ValidationFailedEventArgs : EventArgs { public ValidationFailedEventArgs(Control c, string text) { InvalidControl = c; ErrorText = text; } public Control InvalidControl { get; } public string ErrorText { get; } }
    public delegate void ValidationFailedEventHandler(object sender, ValidationFailedEventArgs e);
    public partial class ValidationSucceededEventArgs : EventArgs { public ValidationSucceededEventArgs(Control c) { ValidControl = c; } public Control ValidControl { get; } }
    public delegate void ValidationSucceededEventHandler(object sender, ValidationSucceededEventArgs e);
    /// <summary>Validation of controls by their rules: Validate checks each and marks the failing ones.</summary>
    public partial class DXValidationProvider : DXErrorProvider
    {
        readonly Dictionary<Control, ValidationRuleBase> rules = new Dictionary<Control, ValidationRuleBase>();
        public DXValidationProvider() { }
        public DXValidationProvider(IContainer c) : base(c) { }
        /// <summary>
        /// This stub only stores the mode: values are checked only when Validate is called. In Auto
        /// mode DevExpress validates a control by itself as focus leaves it.
        /// </summary>
        public ValidationMode ValidationMode { get; set; }
        public bool ValidateHiddenControls { get; set; } = true;
        public event ValidationFailedEventHandler ValidationFailed;
        public event ValidationSucceededEventHandler ValidationSucceeded;
        public virtual void SetValidationRule(Control c, ValidationRuleBase rule) { if (c == null) return; if (rule == null) rules.Remove(c); else rules[c] = rule; }
        public ValidationRuleBase GetValidationRule(Control c) => c != null && rules.TryGetValue(c, out var r) ? r : null;
        public bool Validate() { bool ok = true; foreach (var c in rules.Keys.ToList()) if (ValidateHiddenControls || c.Visible) ok &= Validate(c); return ok; }
        public bool Validate(Control c)
        {
            var r = GetValidationRule(c); if (r == null) return true;
            var ok = r.Validate(c, ValidationRule.GetValue(c));
            if (ok) { SetError(c, ""); ValidationSucceeded?.Invoke(this, new ValidationSucceededEventArgs(c)); }
            else { SetError(c, r.ErrorText, r.ErrorType); ValidationFailed?.Invoke(this, new ValidationFailedEventArgs(c, r.ErrorText)); }
            return ok;
        }
        public List<Control> GetInvalidControls() => GetControlsWithError().ToList();
        public void RemoveControlError(Control c) => SetError(c, "");
    }
}
namespace DevExpress.XtraSplashScreen
{
    public enum SplashFormStartPosition { Default, Manual }
    public enum ParentFormState { Locked, Unlocked }
    /// <summary>The wait/splash window: shows a small form with the caption and description sent to it.</summary>
    public partial class SplashScreenManager : Component
    {
        public static SplashScreenManager Default { get; private set; }
        Form shown;
        Label caption, description;
        public SplashScreenManager() { }
        /// <summary>
        /// useFadeIn and useFadeOut are ignored, and the form is shown on the calling thread.
        /// DevExpress fades the splash form in and out and runs it on a thread of its own.
        /// </summary>
        public SplashScreenManager(Form parent, Type splashFormType, bool useFadeIn, bool useFadeOut) { ParentForm = parent; SplashFormType = splashFormType; }
        public SplashScreenManager(IContainer c) { c?.Add(this); }
        public Form ParentForm { get; set; }
        public Type SplashFormType { get; set; }
        public bool IsSplashFormVisible => shown != null && !shown.IsDisposed && shown.Visible;
        public string ActiveSplashFormTypeInfo2 { get; set; }
        public SplashFormStartPosition SplashFormStartPosition { get; set; }
        public Point SplashFormLocation { get; set; }
        public bool ClosingDelay2 { get; set; }
        public int ClosingDelay { get; set; }
        public static void ShowForm(Type splashFormType) => ShowForm(null, splashFormType, true, true, false);
        public static void ShowForm(Form parent, Type splashFormType) => ShowForm(parent, splashFormType, true, true, false);
        public static void ShowForm(Form parent, Type splashFormType, bool useFadeIn, bool useFadeOut) => ShowForm(parent, splashFormType, useFadeIn, useFadeOut, false);
        /// <summary>
        /// throwExceptionIfAlreadyOpened is ignored here: an open form is always closed and
        /// replaced. DevExpress throws when this is true and a splash form is already open.
        /// </summary>
        public static void ShowForm(Form parent, Type splashFormType, bool useFadeIn, bool useFadeOut, bool throwExceptionIfAlreadyOpened)
        {
            CloseForm(false);
            Default = new SplashScreenManager(parent, splashFormType, useFadeIn, useFadeOut);
            Default.ShowWaitForm();
        }
        public static void ShowForm(Form parent, Type splashFormType, bool useFadeIn, bool useFadeOut, bool throwException, ParentFormState state) => ShowForm(parent, splashFormType, useFadeIn, useFadeOut, throwException);
        /// <summary>
        /// Passing WaitForm makes ShowWaitForm build its plain two-label form, with no animation.
        /// DevExpress shows its own animated default wait form.
        /// </summary>
        public static void ShowDefaultWaitForm() => ShowForm(null, typeof(XtraWaitForm.WaitForm), true, true, false);
        public static void ShowDefaultWaitForm(string caption, string description) { ShowDefaultWaitForm(); Default.SetWaitFormCaption(caption); Default.SetWaitFormDescription(description); }
        public static void CloseForm() => CloseForm(false);
        public static void CloseForm(bool throwExceptionIfAlreadyClosed) { Default?.CloseWaitForm(); Default = null; }
        /// <summary>
        /// closingDelay and formToActivate are ignored in this stub (the next overload also ignores
        /// waitForSplashFormClose). The form closes at once and no other form is activated.
        /// </summary>
        public static void CloseForm(bool throwExceptionIfAlreadyClosed, int closingDelay, Form formToActivate) => CloseForm(throwExceptionIfAlreadyClosed);
        public static void CloseForm(bool throwExceptionIfAlreadyClosed, int closingDelay, Form formToActivate, bool waitForSplashFormClose) => CloseForm(throwExceptionIfAlreadyClosed);
        public void ShowWaitForm()
        {
            if (IsSplashFormVisible) return;
            // A form of the program's own (a SplashScreen or SplashFormBase subclass) is shown as it is and gets the commands.
            if (SplashFormType != null && typeof(Form).IsAssignableFrom(SplashFormType) && SplashFormType != typeof(XtraWaitForm.WaitForm) && !SplashFormType.IsAbstract)
            {
                try { shown = (Form)Activator.CreateInstance(SplashFormType); shown.Show(); shown.Refresh(); return; } catch { shown = null; }
            }
            shown = new Form { FormBorderStyle = FormBorderStyle.FixedSingle, ControlBox = false, ShowInTaskbar = false, StartPosition = FormStartPosition.CenterScreen, ClientSize = new Size(260, 70), TopMost = true, Text = "" };
            caption = new Label { Left = 12, Top = 10, Width = 236, Height = 20, Font = new Font(SystemFonts.DefaultFont, FontStyle.Bold), Text = "Please wait" };
            description = new Label { Left = 12, Top = 36, Width = 236, Height = 20, Text = "Loading ..." };
            shown.Controls.Add(caption); shown.Controls.Add(description);
            try { shown.Show(); shown.Refresh(); } catch { }
        }
        public void CloseWaitForm() { if (shown != null && !shown.IsDisposed) { try { shown.Close(); shown.Dispose(); } catch { } } shown = null; }
        /// <summary>
        /// Only the labels of the built-in form are updated. When a form of the program's own type
        /// is shown, caption is null and nothing changes, while DevExpress passes the text on to
        /// the wait form's SetCaption.
        /// </summary>
        public void SetWaitFormCaption(string c) { if (caption != null) { caption.Text = c; caption.Refresh(); } }
        /// <summary>
        /// As with the caption, a form of the program's own type gets no description here.
        /// DevExpress hands it to the wait form's SetDescription.
        /// </summary>
        public void SetWaitFormDescription(string d) { if (description != null) { description.Text = d; description.Refresh(); } }
        public void SendCommand(Enum cmd, object arg)
        {
            if (shown is SplashScreen ss) { ss.ProcessCommand(cmd, arg); return; }
            if (shown is SplashFormBase sf) { sf.ProcessCommand(cmd, arg); return; }
            if (description != null && arg is string s) { description.Text = s; description.Refresh(); }
        }
        public void SendCommand(object cmd, object arg) { if (cmd is Enum e) SendCommand(e, arg); else if (description != null && arg is string s) { description.Text = s; description.Refresh(); } }
        /// <summary>
        /// Does nothing in this stub.
        /// </summary>
        public void Invalidate() { }
        public static bool IsSplashFormVisible2 => Default?.IsSplashFormVisible ?? false;
    }
    public partial class SplashScreen : XtraEditors.XtraForm { public virtual void ProcessCommand(Enum cmd, object arg) { } }
    public partial class SplashFormBase : XtraEditors.XtraForm { public virtual void ProcessCommand(Enum cmd, object arg) { } }
}
namespace DevExpress.XtraWaitForm
{
    public partial class WaitForm : XtraSplashScreen.SplashFormBase { public virtual void SetCaption(string c) { } public virtual void SetDescription(string d) { } }
    /// <summary>A progress panel: caption and description labels with a marquee bar.</summary>
    public partial class ProgressPanel : XtraEditors.PanelControl
    {
        readonly Label cap = new Label { Dock = DockStyle.Top, Height = 18, Font = new Font(SystemFonts.DefaultFont, FontStyle.Bold) };
        readonly Label desc = new Label { Dock = DockStyle.Top, Height = 18 };
        readonly ProgressBar bar = new ProgressBar { Dock = DockStyle.Top, Height = 10, Style = ProgressBarStyle.Marquee };
        public ProgressPanel() { Controls.Add(bar); Controls.Add(desc); Controls.Add(cap); Caption = "Please Wait"; Description = "Loading ..."; }
        public string Caption { get => cap.Text; set => cap.Text = value; }
        public string Description { get => desc.Text; set => desc.Text = value; }
        public bool ShowCaption { get => cap.Visible; set => cap.Visible = value; }
        public bool ShowDescription { get => desc.Visible; set => desc.Visible = value; }
        /// <summary>
        /// The caption and description appearances are only kept here and never applied to the
        /// labels. DevExpress's ProgressPanel draws its text with them.
        /// </summary>
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDescription { get; } = new AppearanceObject();
        public int AnimationToTextDistance { get; set; }
        public int ImageHorzOffset { get; set; }
        public int LineAnimationElementHeight { get; set; }
        public ProgressStyle2 WaitAnimationType2 { get; set; }
        /// <summary>
        /// The animation type and the frame settings are only stored, and the bar is always a
        /// marquee. DevExpress's ProgressPanel draws the chosen waiting animation.
        /// </summary>
        public Utils.Animation.WaitingAnimatorType WaitAnimationType { get; set; }
        public int FrameInterval { get; set; }
        public int FrameCount { get; set; }
        public bool AutoHeight { get; set; }
        public string ContentAlignment2 { get; set; }
        public HorzAlignment ContentAlignment { get; set; }
    }
    public enum ProgressStyle2 { }
}
namespace DevExpress.Utils.Animation { public enum WaitingAnimatorType { Default, Ring, Line, Bar } }
namespace DevExpress.XtraNavBar
{
    public enum NavPaneState { Expanded, Collapsed }
    public enum NavBarHitTest { None, Link, LinkImage, LinkCaption, GroupCaption, GroupCaptionButton, GroupTop, GroupBottom, NavigationPaneHeader }
    public partial class NavElement { public string Caption { get; set; } = ""; public string Name { get; set; } public bool Visible { get; set; } = true; public object Tag { get; set; } public SuperToolTip SuperTip { get; set; } public string Hint { get; set; } public NavElementImageOptions ImageOptions { get; } = new NavElementImageOptions(); public AppearanceObject Appearance { get; } = new AppearanceObject(); public AppearanceObject AppearanceHotTracked { get; } = new AppearanceObject(); public AppearanceObject AppearancePressed { get; } = new AppearanceObject(); public Image SmallImage { get => ImageOptions.SmallImage; set => ImageOptions.SmallImage = value; } public Image LargeImage { get => ImageOptions.LargeImage; set => ImageOptions.LargeImage = value; } public int SmallImageIndex { get; set; } = -1; public int LargeImageIndex { get; set; } = -1; }
    public partial class NavElementImageOptions { public Image SmallImage { get; set; } public Image LargeImage { get; set; } public object SvgImage { get; set; } public Size SvgImageSize { get; set; } public int SmallImageIndex { get; set; } = -1; public int LargeImageIndex { get; set; } = -1; }
    public partial class NavBarItem : NavElement { public bool Enabled { get; set; } = true; public NavBarControl NavBar { get; set; } public event NavBarLinkEventHandler LinkClicked; public event NavBarLinkEventHandler LinkPressed; internal void RaiseClicked(NavBarItemLink l) { LinkPressed?.Invoke(this, new NavBarLinkEventArgs(l)); LinkClicked?.Invoke(this, new NavBarLinkEventArgs(l)); } }
    public partial class NavBarItemLink { public NavBarItemLink(NavBarItem item) { Item = item; } public NavBarItem Item { get; } public NavBarGroup Group { get; internal set; } public string Caption => Item.Caption; public bool Visible { get; set; } = true; public object Tag { get => Item.Tag; set => Item.Tag = value; } }
    public partial class NavLinkCollection : List<NavBarItemLink> { internal NavBarGroup owner; public NavBarItemLink Add(NavBarItem item) { var l = new NavBarItemLink(item) { Group = owner }; Add(l); owner?.NavBar?.Rebuild(); return l; } public void AddRange(NavBarItemLink[] links) { foreach (var l in links) { l.Group = owner; Add(l); } owner?.NavBar?.Rebuild(); } }
    public partial class NavBarGroup : NavElement
    {
        public NavBarGroup() { ItemLinks = new NavLinkCollection { owner = this }; }
        public NavBarGroup(string caption) : this() { Caption = caption; }
        public NavLinkCollection ItemLinks { get; }
        public bool Expanded { get; set; }
        public NavBarControl NavBar { get; internal set; }
        public NavBarGroupStyle GroupStyle { get; set; }
        public NavBarGroupControlContainer ControlContainer { get; set; }
        public int GroupClientHeight { get; set; }
        public bool UseSmallImage { get; set; } = true;
        public NavBarItemLink AddItem() { var i = new NavBarItem(); NavBar?.Items.Add(i); return ItemLinks.Add(i); }
        public bool IsVisible => Visible;
    }
    public enum NavBarGroupStyle { Default, SmallIconsText, LargeIconsText, SmallIconsList, LargeIconsList, ControlContainer }
    public partial class NavBarGroupControlContainer : Panel { }
    public partial class NavBarGroupCollection : List<NavBarGroup> { internal NavBarControl owner; public new NavBarGroup Add(NavBarGroup g) { g.NavBar = owner; base.Add(g); owner?.Rebuild(); return g; } public NavBarGroup Add() => Add(new NavBarGroup()); public void AddRange(NavBarGroup[] gs) { foreach (var g in gs) Add(g); } public NavBarGroup this[string caption] => this.FirstOrDefault(g => g.Caption == caption); }
    public partial class NavItemCollection : List<NavBarItem> { internal NavBarControl owner; public new NavBarItem Add(NavBarItem i) { i.NavBar = owner; base.Add(i); return i; } public NavBarItem Add() => Add(new NavBarItem()); public void AddRange(NavBarItem[] items) { foreach (var i in items) Add(i); } }
    public partial class NavBarLinkEventArgs : EventArgs { public NavBarLinkEventArgs(NavBarItemLink link) { Link = link; } public NavBarItemLink Link { get; } }
    public delegate void NavBarLinkEventHandler(object sender, NavBarLinkEventArgs e);
    public partial class NavBarGroupEventArgs : EventArgs { public NavBarGroupEventArgs(NavBarGroup g) { Group = g; } public NavBarGroup Group { get; } }
    public partial class NavBarHitInfo { public NavBarGroup Group { get; set; } public NavBarItemLink Link { get; set; } public bool InLink => Link != null; public bool InGroup => Group != null; public bool InGroupCaption => Group != null && Link == null; public NavBarHitTest HitTest { get; set; } }
    public partial class OptionsNavPane { public NavPaneState NavPaneState { get; set; } public int ExpandedWidth { get; set; } public bool ShowOverflowPanel { get; set; } = true; public bool ShowOverflowButton { get; set; } = true; public bool ShowExpandButton { get; set; } = true; public bool ShowSplitter { get; set; } = true; public bool ShowGroupImageInHeader { get; set; } public int MaxPopupFormHeight { get; set; } public bool AllowOptionsMenuItem { get; set; } }
    /// <summary>A nav bar: groups with their links on a TreeView; clicking a link raises LinkClicked.</summary>
    public partial class NavBarControl : Control, ISupportInitialize
    {
        readonly TreeView tree = new TreeView { Dock = DockStyle.Fill, HideSelection = false, ShowLines = false };
        public NavBarControl()
        {
            Groups = new NavBarGroupCollection { owner = this }; Items = new NavItemCollection { owner = this };
            Controls.Add(tree);
            // A click is handled whatever the item's Enabled value, and SelectedLink is not
            // updated. In DevExpress's NavBarControl a disabled link cannot be clicked, and the
            // clicked link can become the selected one.
            tree.NodeMouseClick += (s, e) => { if (e.Node.Tag is NavBarItemLink l) { l.Item.RaiseClicked(l); LinkClicked?.Invoke(this, new NavBarLinkEventArgs(l)); } };
            tree.AfterExpand += (s, e) => { if (e.Node.Tag is NavBarGroup g) { g.Expanded = true; GroupExpanded?.Invoke(this, new NavBarGroupEventArgs(g)); } };
            tree.AfterCollapse += (s, e) => { if (e.Node.Tag is NavBarGroup g) { g.Expanded = false; GroupCollapsed?.Invoke(this, new NavBarGroupEventArgs(g)); } };
        }
        public NavBarGroupCollection Groups { get; }
        public NavItemCollection Items { get; }
        /// <summary>
        /// Setting ActiveGroup here raises no ActiveGroupChanged and changes nothing on screen,
        /// unlike DevExpress's NavBarControl.
        /// </summary>
        public NavBarGroup ActiveGroup { get; set; }
        public NavBarItemLink SelectedLink { get; set; }
        public OptionsNavPane OptionsNavPane { get; } = new OptionsNavPane();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        /// <summary>
        /// The image lists, the paint style and the view are only kept. The tree shows bare
        /// captions, while DevExpress draws groups and links in the chosen style with their images.
        /// </summary>
        public object SmallImages { get; set; }
        public object LargeImages { get; set; }
        public object PaintStyleKind { get; set; }
        public object View { get; set; }
        public bool ShowGroupHint { get; set; }
        public bool ShowLinkHint { get; set; }
        public bool AllowSelectedLink { get; set; }
        public bool SkinExplorerBarViewScrollStyle2 { get; set; }
        public object MenuManager { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public NavBarAppearances Appearance { get; } = new NavBarAppearances();
        public event NavBarLinkEventHandler LinkClicked;
        public event NavBarLinkEventHandler LinkPressed;
        public event EventHandler<NavBarGroupEventArgs> GroupExpanded;
        public event EventHandler<NavBarGroupEventArgs> GroupCollapsed;
        public event EventHandler ActiveGroupChanged;
        public NavBarHitInfo CalcHitInfo(Point p) { var n = tree.GetNodeAt(p); return new NavBarHitInfo { Group = n?.Tag as NavBarGroup ?? (n?.Tag as NavBarItemLink)?.Group, Link = n?.Tag as NavBarItemLink, HitTest = n == null ? NavBarHitTest.None : n.Tag is NavBarItemLink ? NavBarHitTest.Link : NavBarHitTest.GroupCaption }; }
        int upd;
        public void BeginUpdate() { upd++; }
        public void EndUpdate() { if (upd > 0) upd--; Rebuild(); }
        public void BeginInit() { upd++; }
        public void EndInit() { if (upd > 0) upd--; Rebuild(); }
        public void ClearGroups() { Groups.Clear(); Rebuild(); }
        public void ClearItems() { Items.Clear(); Rebuild(); }
        public void ClearAll() { Groups.Clear(); Items.Clear(); Rebuild(); }
        internal void Rebuild()
        {
            if (upd > 0) return;
            tree.BeginUpdate(); tree.Nodes.Clear();
            foreach (var g in Groups.Where(x => x.Visible))
            {
                var gn = tree.Nodes.Add(g.Caption); gn.Tag = g;
                foreach (var l in g.ItemLinks.Where(x => x.Visible && x.Item.Visible)) { var ln = gn.Nodes.Add(l.Caption); ln.Tag = l; }
                if (g.Expanded) gn.Expand();
            }
            tree.EndUpdate();
        }
    }
    public partial class NavBarAppearances : BaseAppearanceCollection { public AppearanceObject GroupHeader => Get("GroupHeader"); public AppearanceObject Item => Get("Item"); public AppearanceObject ItemHotTracked => Get("ItemHotTracked"); public AppearanceObject ItemPressed => Get("ItemPressed"); public AppearanceObject Background => Get("Background"); public AppearanceObject GroupHeaderActive => Get("GroupHeaderActive"); public AppearanceObject NavigationPaneHeader => Get("NavigationPaneHeader"); }
}
namespace DevExpress.XtraTabbedMdi
{
    public partial class XtraMdiTabPage { public Form MdiChild { get; set; } public string Text { get; set; } public Image Image { get; set; } public bool ShowCloseButton2 { get; set; } }
    public partial class MdiTabPageEventArgs : EventArgs { public MdiTabPageEventArgs(XtraMdiTabPage page) { Page = page; } public XtraMdiTabPage Page { get; } }
    public delegate void MdiTabPageEventHandler(object sender, MdiTabPageEventArgs e);
    public partial class XtraTabbedMdiManager : Component { public XtraTabbedMdiManager() { } public XtraTabbedMdiManager(IContainer c) { c?.Add(this); } public Form MdiParent { get; set; } public List<XtraMdiTabPage> Pages { get; } = new List<XtraMdiTabPage>(); public XtraMdiTabPage SelectedPage { get; set; } public event MdiTabPageEventHandler PageAdded; public event MdiTabPageEventHandler PageRemoved; public event EventHandler SelectedPageChanged; }
}
namespace DevExpress.Utils.Serializing
{
    public interface IXtraSerializableLayoutEx
    {
        bool AllowProperty(OptionsLayoutBase options, string propertyName, int id);
        void ResetProperties(OptionsLayoutBase options);
    }
    public interface IXtraSerializable { void OnEndDeserializing(string restoredVersion); void OnEndSerializing(); void OnStartDeserializing(LayoutAllowEventArgs e); void OnStartSerializing(); }
    public partial class XtraSerializableProperty : Attribute { public XtraSerializableProperty() { } public XtraSerializableProperty(int order) { } public XtraSerializableProperty(XtraSerializationVisibility v) { } public XtraSerializableProperty(XtraSerializationVisibility v, bool b) { } }
    public enum XtraSerializationVisibility { Hidden, Visible, Content, Collection, Reference, SimpleCollection, NameCollection }
}
namespace DevExpress.Utils.Taskbar
{
    /// <summary>Taskbar progress of the main window: keeps the progress state it is given.</summary>
    public partial class TaskbarAssistant : Component
    {
        public TaskbarAssistant() { }
        public TaskbarAssistant(IContainer c) { c?.Add(this); }
        public Control ParentControl { get; set; }
        public Core.TaskbarButtonProgressMode ProgressMode { get; set; }
        public int ProgressCurrentValue { get; set; }
        public int ProgressMaximumValue { get; set; } = 100;
        public Icon OverlayIcon { get; set; }
        public string OverlayIconDescription2 { get; set; }
        /// <summary>
        /// Does nothing in this stub. The progress mode, values and overlay icon are only kept,
        /// while DevExpress's TaskbarAssistant shows them on the window's taskbar button.
        /// </summary>
        public void Refresh() { }
    }
}
namespace DevExpress.Utils.Taskbar.Core { public enum TaskbarButtonProgressMode { NoProgress, Indeterminate, Normal, Error, Paused } }
namespace DevExpress.Utils.Layout
{
    public enum StackPanelLayoutDirection { LeftToRight, TopDown, RightToLeft, BottomUp }
    public partial class StackPanel : FlowLayoutPanel { public StackPanelLayoutDirection LayoutDirection { get => ld; set { ld = value; FlowDirection = value == StackPanelLayoutDirection.TopDown ? FlowDirection.TopDown : value == StackPanelLayoutDirection.RightToLeft ? FlowDirection.RightToLeft : value == StackPanelLayoutDirection.BottomUp ? FlowDirection.BottomUp : FlowDirection.LeftToRight; } } StackPanelLayoutDirection ld; public bool UseSkinIndents { get; set; } }
    public partial class TablePanel : TableLayoutPanel { }
}
namespace DevExpress.Utils.Svg { public partial class SvgPalette { public string Name { get; set; } public SvgColorCollection Colors { get; } = new SvgColorCollection(); public Color this[string name] { get => Colors[name]?.Value ?? Color.Empty; set => Colors.Set(name, value); } } public partial class SvgColor { public SvgColor(string name, Color value) { Name = name; Value = value; } public string Name { get; set; } public Color Value { get; set; } } /* The palette's named colours in order; a position the palette does not fill reads as an empty colour. */ public partial class SvgColorCollection : List<SvgColor> { public new SvgColor this[int i] => i >= 0 && i < Count ? base[i] : new SvgColor("", Color.Empty); public SvgColor this[string name] => Find(c => c.Name == name); public void Set(string name, Color value) { var c = this[name]; if (c == null) Add(new SvgColor(name, value)); else c.Value = value; } } public class SvgImage { public static SvgImage FromFile(string f) => new SvgImage(); public static SvgImage FromStream(System.IO.Stream s) => new SvgImage(); public double Width { get; set; } public double Height { get; set; } public Image Render(object palette, double scale = 1) => new Bitmap(Math.Max(1, (int)Width), Math.Max(1, (int)Height)); } public class SvgImageCollection : Dictionary<string, SvgImage> { } }
namespace DevExpress.Utils.Svg.Extensions { public static partial class SvgSkinExtensions { public static bool IsSvgSkin(this LookAndFeel.UserLookAndFeel l) => false; } }
namespace DevExpress.Utils.Filtering { public partial class FilteringUIContext : Component { public object Client { get; set; } public object ModelType { get; set; } public void RetrieveFields() { } } }
namespace DevExpress.Utils.Filtering.Internal { }
namespace DevExpress.Data.Filtering
{
    public enum FunctionCategory { DateTime, Logical, Math, String, All }
    public interface ICustomFunctionOperator { string Name { get; } object Evaluate(params object[] operands); Type ResultType(params Type[] operands); }
    public interface ICustomFunctionOperatorBrowsable : ICustomFunctionOperator { int MinOperandCount { get; } int MaxOperandCount { get; } bool IsValidOperandCount(int count); bool IsValidOperandType(int operandIndex, int operandCount, Type type); FunctionCategory Category { get; } string Description { get; } }
    public interface ICustomFunctionOperatorFormattable : ICustomFunctionOperator { string Format(Type providerType, params string[] operands); }
}
namespace DevExpress.Data
{
    public interface IDataColumnInfo { string Caption { get; } List<IDataColumnInfo> Columns { get; } DataControllerBase Controller { get; } string FieldName { get; } Type FieldType { get; } string Name { get; } string UnboundExpression { get; } }
    public partial class DataControllerBase { }
    public partial class ServerModeDataController : BaseGridController { public virtual void PopulateColumns() { } }
    public partial class NotifyingCollectionChangedEventArgs : EventArgs { }
    public partial class NotifyingCollectionBeforeItemAddedEventArgs : EventArgs { public object Item { get; set; } public bool Cancel { get; set; } }
}
namespace DevExpress.XtraGrid.Views.WinExplorer
{
    public enum WinExplorerViewStyle { Default, ExtraLarge, Large, Medium, Small, Tiles, List, Content }
    public partial class WinExplorerViewColumns { public Columns.GridColumn TextColumn { get; set; } public Columns.GridColumn DescriptionColumn { get; set; } public Columns.GridColumn CheckBoxColumn { get; set; } public Columns.GridColumn ExtraLargeImageColumn { get; set; } public Columns.GridColumn LargeImageColumn { get; set; } public Columns.GridColumn MediumImageColumn { get; set; } public Columns.GridColumn SmallImageColumn { get; set; } public Columns.GridColumn GroupColumn { get; set; } }
    public partial class WinExplorerViewOptionsView { public WinExplorerViewStyle Style { get; set; } public bool ShowCheckBoxes { get; set; } public bool ShowExpandCollapseButtons { get; set; } public bool ShowViewCaption { get; set; } public bool DrawCheckedItemsAsSelected { get; set; } }
    public partial class WinExplorerView : Base.ColumnView { protected internal override string ViewName => "WinExplorerView"; public WinExplorerViewColumns ColumnSet { get; } = new WinExplorerViewColumns(); public WinExplorerViewOptionsView OptionsViewStyles2 { get; } = new WinExplorerViewOptionsView(); public WinExplorerViewOptionsView OptionsView { get; } = new WinExplorerViewOptionsView(); public WinExplorerViewHitInfo CalcHitInfo(Point p) => new WinExplorerViewHitInfo(); }
    public partial class WinExplorerViewHitInfo { public int RowHandle { get; set; } = GridControl.InvalidRowHandle; public bool InItem => RowHandle >= 0; }
}
namespace DevExpress.XtraGrid.Views.WinExplorer.ViewInfo { public partial class WinExplorerViewInfo { } }
namespace DevExpress.XtraGrid.Views.Card { public partial class CardView : Base.ColumnView { protected internal override string ViewName => "CardView"; } }
namespace DevExpress.XtraGrid.Views.Layout { public partial class LayoutView : Base.ColumnView { protected internal override string ViewName => "LayoutView"; } }
namespace DevExpress.XtraGrid.Views.Printing { public partial class GridViewPrintInfo { } }
namespace DevExpress.XtraGrid.Views.BandedGrid.ViewInfo { public partial class BandedGridHitInfo : Grid.ViewInfo.GridHitInfo { } }
namespace DevExpress.XtraGrid.Views.BandedGrid.Customization { public partial class BandedCustomizationForm : Grid.Customization.CustomizationForm { public BandedCustomizationForm(Grid.GridView v) : base(v) { } protected override void CreateListBox() { base.CreateListBox(); _columns = ActiveListBox; } private XtraEditors.Customization.CustomizationListBoxBase _columns; } }
namespace DevExpress.XtraGrid.Blending { public partial class XtraGridBlending : Component { public GridControl GridControl { get; set; } public bool Enabled { get; set; } } }
namespace DevExpress.XtraGrid.Drawing { public partial class GridPainter { } }
namespace DevExpress.XtraGrid.Designer { }
namespace DevExpress.XtraBars.Docking2010.Views.Widget { }

namespace DevExpress.Utils.Menu
{
    /// <summary>The default menu manager: shows a DXPopupMenu as a context menu.</summary>
    public partial class StandardExMenuManager : IDXMenuManager { public void ShowPopupMenu(DXPopupMenu menu, Control control, Point pos) => menu?.ShowPopup(control, pos); }
}
namespace DevExpress.Compression
{
    public partial class ProgressEventArgs : EventArgs { public ProgressEventArgs(double progress) { Progress = progress; } public double Progress { get; } public bool CanContinue { get; set; } = true; }
    public delegate void ProgressEventHandler(object sender, ProgressEventArgs e);
}
namespace DevExpress.Data
{
    /// <summary>A property a filter or expression is bound to.</summary>
    public interface IBoundProperty { string Name { get; } System.Type Type { get; } }
    /// <summary>An item of a tree the user picks from (the filter's column menu).</summary>
    public interface ITreeSelectableItem { ITreeSelectableItem Parent { get; } bool AllowSelect { get; } string Text { get; } System.Collections.Generic.List<ITreeSelectableItem> Children { get; } }
}
