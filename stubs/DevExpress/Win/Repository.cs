// Stands in for DevExpress.XtraEditors.Repository (the settings object behind each editor, "Properties"):
// plain objects that keep what is set and that the editor controls read (data source, display/value members,
// buttons, masks, formats, items, read-only, appearances).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors.Mask
{
    public enum MaskType { None, DateTime, DateTimeAdvancingCaret, Numeric, RegEx, Regular, Simple, Custom, TimeSpan, DateOnly, TimeOnly }
    public enum AutoCompleteType { Default, None, Strong, Optimistic }
    public partial class MaskProperties
    {
        public MaskType MaskType { get; set; }
        public string EditMask { get; set; } = "";
        public bool UseMaskAsDisplayFormat { get; set; }
        public bool ShowPlaceHolders { get; set; } = true;
        public bool SaveLiteral { get; set; } = true;
        public char PlaceHolder { get; set; } = '_';
        public bool IgnoreMaskBlank { get; set; } = true;
        public bool BeepOnError { get; set; }
        public AutoCompleteType AutoComplete { get; set; }
        public System.Globalization.CultureInfo Culture { get; set; }
        public void Assign(MaskProperties o) { MaskType = o.MaskType; EditMask = o.EditMask; UseMaskAsDisplayFormat = o.UseMaskAsDisplayFormat; }
    }
    public partial class MaskSettings
    {
        readonly Dictionary<string, object> values = new Dictionary<string, object>();
        public string MaskManagerType { get; set; }
        public string MaskExpression { get => Get<string>("mask"); set => Set("mask", value); }
        public void Set(string name, object value) => values[name] = value;
        public T Get<T>(string name) => values.TryGetValue(name, out var v) && v is T t ? t : default(T);
        public void Configure<T>() { MaskManagerType = typeof(T).Name; }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public enum CalendarView { Default, Classic, Vista, TouchUI, ClassicNew }
    /// <summary>Settings of an editor; an in-place grid column editor is one of these too.</summary>
    public partial class RepositoryItem : Component
    {
        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;
        public event ConvertEditValueEventHandler ParseEditValue;
        public event ConvertEditValueEventHandler FormatEditValue;
        public event CustomDisplayTextEventHandler CustomDisplayText;
        public event EventHandler Enter;
        public event EventHandler Leave;
        public event CancelEventHandler Validating;
        public event KeyEventHandler KeyDown;
        public event KeyPressEventHandler KeyPress;
        public event KeyEventHandler KeyUp;
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event MouseEventHandler MouseDown;
        public event EventHandler Modified;
        public object Tag { get; set; }
        public string Name { get; set; }
        public BaseEdit OwnerEdit { get; internal set; }
        public bool ReadOnly { get => readOnly; set { readOnly = value; OwnerEdit?.OnPropertiesChanged(); } }
        bool readOnly;
        public bool Enabled { get; set; } = true;
        public bool AutoHeight { get; set; } = true;
        public bool AllowFocused { get; set; } = true;
        public bool AllowMouseWheel { get; set; } = true;
        public DefaultBoolean AllowHtmlDraw { get; set; }
        public string AccessibleName { get; set; }
        public string AccessibleDescription { get; set; }
        public string NullText { get; set; } = "";
        public BorderStyles BorderStyle { get; set; }
        public EditValueChangedFiringMode EditValueChangedFiringMode { get; set; }
        public int EditValueChangedDelay { get; set; }
        public Data.ExportMode ExportMode { get; set; }
        public bool ValidateOnEnterKey { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceReadOnly { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
        public FormatInfo DisplayFormat { get; } = new FormatInfo();
        public FormatInfo EditFormat { get; } = new FormatInfo();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public virtual string EditorTypeName => GetType().Name.Replace("RepositoryItem", "");
        public bool IsLoading => false;
        public void BeginInit() { }
        public void EndInit() { }
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public void CancelUpdate() { }
        public virtual void Assign(RepositoryItem item)
        {
            if (item == null) return;
            ReadOnly = item.ReadOnly; NullText = item.NullText; Tag = item.Tag; AutoHeight = item.AutoHeight; BorderStyle = item.BorderStyle;
            Appearance.Assign(item.Appearance); AppearanceDisabled.Assign(item.AppearanceDisabled); AppearanceFocused.Assign(item.AppearanceFocused); AppearanceReadOnly.Assign(item.AppearanceReadOnly);
            DisplayFormat.Assign(item.DisplayFormat); EditFormat.Assign(item.EditFormat);
            EditValueChanged += (s, e) => { if (!syncFromBar) item.EditValueChanged?.Invoke(s, e); };
        }
        public virtual RepositoryItem Clone() { var r = (RepositoryItem)Activator.CreateInstance(GetType()); r.Assign(this); return r; }
        public virtual BaseEdit CreateEditor() => new TextEdit();
        /// <summary>The text shown for a value: the custom handler's text, else the display format's.</summary>
        public virtual string GetDisplayText(object editValue) => GetDisplayText(DisplayFormat, editValue);
        public virtual string GetDisplayText(FormatInfo format, object editValue)
        {
            var text = (editValue == null || editValue is DBNull) ? NullText ?? "" : (format ?? DisplayFormat).GetDisplayText(editValue);
            if (CustomDisplayText != null) { var e = new CustomDisplayTextEventArgs(editValue, text); CustomDisplayText(this, e); text = e.DisplayText; }
            return text;
        }
        /// <summary>Set while a bar item pushes a value set in code to its shown editors: the repository item's own handlers see only the user's edits.</summary>
        [ThreadStatic] internal static bool syncFromBar;
        internal void RaiseEditValueChanged(object sender, EventArgs e) => EditValueChanged?.Invoke(sender, e);
        internal void RaiseEditValueChanging(object sender, ChangingEventArgs e) => EditValueChanging?.Invoke(sender, e);
        internal object RaiseParseEditValue(object sender, object value)
        {
            if (ParseEditValue == null) return value;
            var e = new ConvertEditValueEventArgs(value); ParseEditValue(sender, e); return e.Value;
        }
        internal object RaiseFormatEditValue(object sender, object value)
        {
            if (FormatEditValue == null) return value;
            var e = new ConvertEditValueEventArgs(value); FormatEditValue(sender, e); return e.Value;
        }
        internal void RaiseEnter(object s) => Enter?.Invoke(s, EventArgs.Empty);
        internal void RaiseLeave(object s) => Leave?.Invoke(s, EventArgs.Empty);
        internal void RaiseKeyDown(object s, KeyEventArgs e) => KeyDown?.Invoke(s, e);
        internal void RaiseKeyPress(object s, KeyPressEventArgs e) => KeyPress?.Invoke(s, e);
        internal void RaiseKeyUp(object s, KeyEventArgs e) => KeyUp?.Invoke(s, e);
        internal void RaiseClick(object s) => Click?.Invoke(s, EventArgs.Empty);
        internal void RaiseDoubleClick(object s) => DoubleClick?.Invoke(s, EventArgs.Empty);
        internal void RaiseModified(object s) => Modified?.Invoke(s, EventArgs.Empty);
        internal void RaiseMouseDown(object s, MouseEventArgs e) => MouseDown?.Invoke(s, e);
        internal void RaiseValidating(object s) => Validating?.Invoke(s, new CancelEventArgs());
    }
    public partial class RepositoryItemTextEdit : RepositoryItem
    {
        public Mask.MaskProperties Mask { get; } = new Mask.MaskProperties();
        public Mask.MaskSettings MaskSettings { get; } = new DevExpress.Data.Mask.Internal.MaskSettings<Mask.MaskType>();
        public bool UseMaskAsDisplayFormat { get => Mask.UseMaskAsDisplayFormat; set => Mask.UseMaskAsDisplayFormat = value; }
        public char PasswordChar { get; set; }
        public bool UseSystemPasswordChar { get; set; }
        public int MaxLength { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        public string NullValuePrompt { get; set; }
        public bool NullValuePromptShowForEmptyValue { get; set; }
        public bool ShowNullValuePromptWhenFocused { get; set; }
        public bool HideSelection { get; set; } = true;
        public DefaultBoolean AllowNullInput { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean AllowNullInputProperty { get; set; }
        public HorzAlignment TextAlignment { get; set; }
        public bool AutoComplete { get; set; }
        public ContextImageOptions ContextImageOptions { get; } = new ContextImageOptions();
        public override BaseEdit CreateEditor() => new TextEdit();
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemTextEdit t) { Mask.Assign(t.Mask); PasswordChar = t.PasswordChar; MaxLength = t.MaxLength; CharacterCasing = t.CharacterCasing; }
        }
    }
    public partial class ContextImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public ContextImageAlignment Alignment { get; set; } }
    public enum ContextImageAlignment { Near, Far }
    public partial class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        public RepositoryItemButtonEdit() { Buttons = new EditorButtonCollection(this); }
        public EditorButtonCollection Buttons { get; }
        public TextEditStyles TextEditStyle { get => textEditStyle; set { textEditStyle = value; OwnerEdit?.OnPropertiesChanged(); } }
        TextEditStyles textEditStyle;
        public BorderStyles ButtonsStyle { get; set; }
        public event ButtonPressedEventHandler ButtonClick;
        public event ButtonPressedEventHandler ButtonPressed;
        internal void RaiseButtonClick(object s, ButtonPressedEventArgs e) => ButtonClick?.Invoke(s, e);
        internal void RaiseButtonPressed(object s, ButtonPressedEventArgs e) => ButtonPressed?.Invoke(s, e);
        public override BaseEdit CreateEditor() => new ButtonEdit();
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemButtonEdit b) { TextEditStyle = b.TextEditStyle; Buttons.Clear(); foreach (EditorButton x in b.Buttons) Buttons.Add(x); ButtonClick += (s, e) => b.ButtonClick?.Invoke(s, e); }
        }
    }
    public enum ShowDropDownMode { }
    public partial class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        public RepositoryItemPopupBase() { Buttons.Add(new EditorButton(ButtonPredefines.Combo)); }
        public bool ImmediatePopup { get; set; }
        public bool ShowPopupShadow { get; set; }
        public ShowDropDown ShowDropDown { get; set; }
        public ResizeMode PopupResizeMode { get; set; }
        public Size PopupFormSize { get; set; }
        public Size PopupFormMinSize { get; set; }
        public bool CloseOnOuterMouseClick { get; set; } = true;
        public PopupBorderStyles PopupBorderStyle { get; set; }
        public AppearanceObject AppearanceDropDown2 { get; } = new AppearanceObject();
        public event CancelEventHandler QueryPopUp;
        public event CancelEventHandler QueryCloseUp;
        public event EventHandler Popup;
        public event CloseUpEventHandler CloseUp;
        public event ClosedEventHandler Closed;
        internal void RaisePopup(object s) => Popup?.Invoke(s, EventArgs.Empty);
        internal bool RaiseQueryPopUp(object s) { var e = new CancelEventArgs(); QueryPopUp?.Invoke(s, e); return !e.Cancel; }
        internal void RaiseCloseUp(object s, CloseUpEventArgs e) => CloseUp?.Invoke(s, e);
        internal void RaiseClosed(object s, ClosedEventArgs e) => Closed?.Invoke(s, e);
    }
    public partial class RepositoryItemPopupBaseAutoSearchEdit : RepositoryItemPopupBase
    {
        public bool AutoComplete2 { get; set; }
        public PopupFilterMode PopupFilterMode { get; set; }
        public event ProcessNewValueEventHandler ProcessNewValue;
        internal bool RaiseProcessNewValue(object s, ProcessNewValueEventArgs e) { ProcessNewValue?.Invoke(s, e); return e.Handled; }
    }
    public partial class RepositoryItemComboBox : RepositoryItemPopupBaseAutoSearchEdit
    {
        public RepositoryItemComboBox() { Items = CreateItemCollection(); }
        protected virtual ComboBoxItemCollection CreateItemCollection() => new ComboBoxItemCollection(this);
        public ComboBoxItemCollection Items { get; }
        public int DropDownRows { get; set; } = 7;
        public bool Sorted { get; set; }
        public bool CycleOnDblClick { get; set; }
        public bool UseCtrlScroll { get; set; }
        public event ListBoxDrawItemEventHandler DrawItem;
        protected virtual void RaiseDropDownCustomDrawItem(ListBoxDrawItemEventArgs e) => DrawItem?.Invoke(this, e);
        public event CustomItemDisplayTextEventHandler CustomItemDisplayText;
        public override BaseEdit CreateEditor() => new ComboBoxEdit();
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemComboBox c) { Items.Clear(); foreach (var i in c.Items) Items.Add(i); }
        }
    }
    public partial class RepositoryItemImageComboBox : RepositoryItemComboBox
    {
        protected override ComboBoxItemCollection CreateItemCollection() => new ImageComboBoxItemCollection(this);
        public new ImageComboBoxItemCollection Items => (ImageComboBoxItemCollection)base.Items;
        public object SmallImages { get; set; }
        public object LargeImages { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public override BaseEdit CreateEditor() => new ImageComboBoxEdit();
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            var item = Items.GetItem(editValue);
            return item != null ? item.Description : base.GetDisplayText(format, editValue);
        }
    }
    public partial class RepositoryItemMRUEdit : RepositoryItemComboBox
    {
        public int MaxItemCount { get; set; } = 10;
        public event AddingMRUItemEventHandler AddingMRUItem;
        internal void RaiseAddingMRUItem(object s, AddingMRUItemEventArgs e) => AddingMRUItem?.Invoke(s, e);
        public override BaseEdit CreateEditor() => new MRUEdit();
    }
    public partial class RepositoryItemLookUpEditBase : RepositoryItemPopupBaseAutoSearchEdit
    {
        object dataSource;
        public object DataSource { get => dataSource; set { dataSource = value; OwnerEdit?.OnPropertiesChanged(); (OwnerEdit as DevExpress.XtraEditors.LookUpEditBase)?.OnDataSourceChanged(); } }
        string displayMember = "", valueMember = "";
        public string DisplayMember { get => displayMember; set { displayMember = value ?? ""; OwnerEdit?.OnPropertiesChanged(); } }
        public string ValueMember { get => valueMember; set { valueMember = value ?? ""; OwnerEdit?.OnPropertiesChanged(); } }
        public bool ShowFooter { get; set; }
        public bool ShowHeader { get; set; } = true;
        public bool ShowLines { get; set; } = true;
        public bool ShowAddNewButton { get; set; }
        public bool ShowClearButton { get; set; } = true;
        public bool AcceptEditorTextAsNewValue { get; set; }
        public DefaultBoolean AcceptEditorTextAsNewValueProperty { get; set; }
        public int DropDownRows { get; set; } = 7;
        public int PopupWidth { get; set; }
        public BestFitMode BestFitMode { get; set; }
        public int BestFitWidth { get; set; }
        public TextEditStyles TextEditStyleDefault { get; set; }
        public SearchMode SearchMode { get; set; }
        public int AutoSearchColumnIndex { get; set; }
        public bool CaseSensitiveSearch { get; set; }
        public bool HighlightedItemStyle { get; set; }
        public bool ThrowExceptionOnInvalidLookUpEditValueType { get; set; }
        public event EventHandler AddNewValue;
        public event CustomDisplayTextEventHandler CustomDisplayText2;
        /// <summary>The rows of the data source as a list.</summary>
        public IList GetRows() => LookUpData.GetList(DataSource);
        public object GetDataSourceRowByKeyValue(object key) => LookUpData.FindRow(GetRows(), ValueMember, key);
        public object GetDataSourceRowByDisplayValue(object text) => LookUpData.FindRow(GetRows(), DisplayMember, text);
        public object GetDataSourceValue(string fieldName, int rowIndex) { var rows = GetRows(); return rowIndex >= 0 && rowIndex < rows.Count ? LookUpData.GetValue(rows[rowIndex], fieldName) : null; }
        public object GetKeyValue(int rowIndex) => GetDataSourceValue(ValueMember, rowIndex);
        public object GetDisplayValueByKeyValue(object key) { var r = GetDataSourceRowByKeyValue(key); return r == null ? null : LookUpData.GetValue(r, DisplayMember); }
        public object GetKeyValueByDisplayValue(object text) { var r = GetDataSourceRowByDisplayValue(text); return r == null ? null : LookUpData.GetValue(r, ValueMember); }
        public int GetDataSourceRowIndex(string fieldName, object value) { var rows = GetRows(); for (int i = 0; i < rows.Count; i++) if (LookUpData.Same(LookUpData.GetValue(rows[i], fieldName), value)) return i; return -1; }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            if (editValue == null || editValue is DBNull) return base.GetDisplayText(format, editValue);
            var row = GetDataSourceRowByKeyValue(editValue);
            if (row == null) return base.GetDisplayText(format, editValue);
            return Convert.ToString(LookUpData.GetValue(row, DisplayMember));
        }
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemLookUpEditBase l) { DataSource = l.DataSource; DisplayMember = l.DisplayMember; ValueMember = l.ValueMember; }
        }
    }
    /// <summary>Reading rows and members of a lookup's data source (lists, list sources, data tables, persistent objects).</summary>
    public static partial class LookUpData
    {
        public static IList GetList(object ds)
        {
            if (ds == null) return new object[0];
            var l = ListBindingHelper.GetList(ds) as IList;
            if (l != null) return l;
            if (ds is IEnumerable e) { var r = new ArrayList(); foreach (var o in e) r.Add(o); return r; }
            return new object[0];
        }
        public static object GetValue(object row, string member)
        {
            if (row == null) return null;
            if (string.IsNullOrEmpty(member)) return row;
            object cur = row;
            foreach (var part in member.Split('.'))
            {
                if (cur == null) return null;
                if (cur is System.Data.DataRowView drv) { cur = drv.Row.Table.Columns.Contains(part) ? drv[part] : null; continue; }
                if (cur is System.Data.DataRow dr) { cur = dr.Table.Columns.Contains(part) ? dr[part] : null; continue; }
                var pd = TypeDescriptor.GetProperties(cur).Find(part, true);
                if (pd != null) { cur = pd.GetValue(cur); continue; }
                var pi = cur.GetType().GetProperty(part);
                cur = pi?.GetValue(cur, null);
            }
            return cur is DBNull ? null : cur;
        }
        public static bool Same(object a, object b)
        {
            if (a == null || a is DBNull) return b == null || b is DBNull;
            if (b == null || b is DBNull) return false;
            if (a.Equals(b)) return true;
            if (a is IConvertible && b is IConvertible && !(a is string) && !(b is string))
                try { return Convert.ToDecimal(a) == Convert.ToDecimal(b); } catch { }
            return string.Equals(Convert.ToString(a), Convert.ToString(b));
        }
        public static object FindRow(IList rows, string member, object value)
        {
            foreach (var r in rows) if (Same(GetValue(r, member), value)) return r;
            return null;
        }
    }
    public partial class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        public LookUpColumnInfoCollection Columns { get; } = new LookUpColumnInfoCollection();
        public bool ShowDropDown2 { get; set; }
        public override BaseEdit CreateEditor() => new LookUpEdit();
        public void PopulateColumns() { Columns.Clear(); var rows = GetRows(); if (rows.Count > 0) foreach (PropertyDescriptor p in TypeDescriptor.GetProperties(rows[0])) Columns.Add(new LookUpColumnInfo(p.Name, p.DisplayName)); }
        public void ForceInitialize() { }
    }
    public partial class RepositoryItemGridLookUpEditBase : RepositoryItemLookUpEditBase
    {
        public XtraGrid.Views.Grid.GridView View { get; set; } = new XtraGrid.Views.Grid.GridView();
        public XtraGrid.Views.Grid.GridView PopupView { get => View; set => View = value; }
        public PopupFilterMode PopupFilterMode2 { get; set; }
        public bool ShowFooter2 { get; set; }
        public ShowDropDown ShowDropDown2 { get; set; }
        public XtraGrid.Views.Base.ColumnView GetView() => View;
    }
    public partial class RepositoryItemGridLookUpEdit : RepositoryItemGridLookUpEditBase
    {
        public override BaseEdit CreateEditor() => new GridLookUpEdit();
    }
    public partial class RepositoryItemSearchLookUpEdit : RepositoryItemGridLookUpEditBase
    {
        public bool ShowClearButton2 { get; set; }
        public override BaseEdit CreateEditor() => new SearchLookUpEdit();
    }
    public partial class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        public CalendarView CalendarView { get; set; }
        public DefaultBoolean VistaDisplayMode { get; set; }
        public DefaultBoolean VistaEditTime { get; set; }
        public VistaCalendarViewStyle VistaCalendarViewStyle { get; set; }
        public DefaultBoolean CalendarTimeEditing { get; set; }
        public RepositoryItemTimeEdit CalendarTimeProperties { get; } = new RepositoryItemTimeEdit();
        public DateTime MinValue { get; set; } = DateTime.MinValue;
        public DateTime MaxValue { get; set; } = DateTime.MaxValue;
        public DateTime NullDate { get; set; } = DateTime.MinValue;
        public object NullDateCalendarValue { get; set; }
        public bool ShowWeekNumbers { get; set; }
        public bool ShowToday { get; set; } = true;
        public bool ShowClear { get; set; } = true;
        public DefaultBoolean HighlightHolidays { get; set; }
        public DayOfWeek FirstDayOfWeek { get; set; } = DayOfWeek.Monday;
        public override BaseEdit CreateEditor() => new DateEdit();
    }
    public partial class RepositoryItemTimeEdit : RepositoryItemButtonEdit
    {
        public bool ShowDropDown3 { get; set; }
        public TimeEditStyle TimeEditStyle { get; set; }
        public override BaseEdit CreateEditor() => new TimeEdit();
    }
    public enum TimeEditStyle { SpinButtons, TouchUI }
    public partial class RepositoryItemTimeSpanEdit : RepositoryItemTimeEdit
    {
        public bool AllowEditDays { get; set; } = true;
        public bool AllowEditHours { get; set; } = true;
        public bool AllowEditMinutes { get; set; } = true;
        public bool AllowEditSeconds { get; set; } = true;
        public override BaseEdit CreateEditor() => new TimeSpanEdit();
    }
    public partial class RepositoryItemBaseSpinEdit : RepositoryItemButtonEdit { }
    public partial class RepositoryItemSpinEdit : RepositoryItemBaseSpinEdit
    {
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        public decimal Increment { get; set; } = 1;
        public bool IsFloatValue { get; set; } = true;
        public SpinStyles SpinStyle { get; set; }
        public override BaseEdit CreateEditor() => new SpinEdit();
    }
    public partial class RepositoryItemCalcEdit : RepositoryItemPopupBase
    {
        public int Precision { get; set; } = 6;
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        public bool ShowCloseButton { get; set; }
        public override BaseEdit CreateEditor() => new CalcEdit();
    }
    public partial class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public bool WordWrap { get; set; } = true;
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public int LinesCount { get; set; }
        public bool AcceptsTab { get; set; }
        public bool AcceptsReturn { get; set; } = true;
        public override BaseEdit CreateEditor() => new MemoEdit();
    }
    public partial class RepositoryItemMemoExEdit : RepositoryItemPopupBase
    {
        public bool ShowIcon { get; set; }
        public bool WordWrap { get; set; } = true;
        public ScrollBars ScrollBars { get; set; }
    }
    public partial class RepositoryItemCheckEdit : RepositoryItem
    {
        string caption = "";
        public string Caption { get => caption; set { caption = value; OwnerEdit?.OnPropertiesChanged(); } }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
        public object ValueGrayed { get; set; }
        public bool AllowGrayed { get; set; }
        public CheckStyles CheckStyle { get; set; }
        public CheckBoxOptions CheckBoxOptions { get; } = new CheckBoxOptions();
        public StyleIndeterminate NullStyle { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public int RadioGroupIndex { get; set; } = -1;
        public Image PictureChecked { get; set; }
        public Image PictureUnchecked { get; set; }
        public Image PictureGrayed { get; set; }
        public bool FullFocusRect { get; set; }
        public event EventHandler CheckedChanged;
        public event QueryCheckStateByValueEventHandler QueryCheckStateByValue;
        internal void RaiseCheckedChanged(object s) => CheckedChanged?.Invoke(s, EventArgs.Empty);
        public override BaseEdit CreateEditor() => new CheckEdit();
        public override string GetDisplayText(FormatInfo format, object editValue) => Convert.ToString(editValue);
        public override void Assign(RepositoryItem item)
        {
            base.Assign(item);
            if (item is RepositoryItemCheckEdit c) { Caption = c.Caption; ValueChecked = c.ValueChecked; ValueUnchecked = c.ValueUnchecked; AllowGrayed = c.AllowGrayed; CheckedChanged += (s, e) => c.CheckedChanged?.Invoke(s, e); }
        }
    }
    public partial class CheckBoxOptions { public CheckBoxStyle Style { get; set; } public object SvgImageSize { get; set; } }
    public partial class RepositoryItemPictureEdit : RepositoryItem
    {
        public PictureSizeMode SizeMode { get; set; }
        public bool ShowMenu { get; set; } = true;
        public bool ShowCameraMenuItem2 { get; set; }
        public CameraMenuItemVisibility ShowCameraMenuItem { get; set; }
        public bool ShowZoomSubMenu2 { get; set; }
        public DefaultBoolean ShowZoomSubMenu { get; set; }
        public bool ShowScrollBars { get; set; }
        public int ZoomPercent { get; set; } = 100;
        public int ZoomAccelerationFactor { get; set; } = 1;
        public bool UseCtrlScroll2 { get; set; }
        public System.Drawing.Drawing2D.InterpolationMode PictureInterpolationMode { get; set; }
        public PictureAlignment PictureAlignment { get; set; }
        public DefaultBoolean AllowScrollOnMouseWheel { get; set; }
        public bool AllowZoom { get; set; }
        public ContextButtonCollection ContextButtons { get; } = new ContextButtonCollection();
        public ContextButtonOptions ContextButtonOptions { get; } = new ContextButtonOptions();
        public override BaseEdit CreateEditor() => new PictureEdit();
    }
    public enum PictureAlignment { TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }
    public partial class ContextButtonOptions { public Color TopPanelColor { get; set; } public Color BottomPanelColor { get; set; } public int Indent { get; set; } public bool AllowGlyphSkinning { get; set; } }
    public partial class ContextButtonCollection : List<object> { }
    public partial class RepositoryItemRadioGroup : RepositoryItem
    {
        public RadioGroupItemCollection Items { get; } = new RadioGroupItemCollection();
        public int Columns { get; set; }
        public bool EnableFocusRect { get; set; }
        public RadioGroupItemsLayout ItemsLayout { get; set; }
        public HorzAlignment GlyphAlignment { get; set; }
        public override BaseEdit CreateEditor() => new RadioGroup();
        public override string GetDisplayText(FormatInfo format, object editValue) { foreach (RadioGroupItem i in Items) if (LookUpData.Same(i.Value, editValue)) return i.Description; return base.GetDisplayText(format, editValue); }
    }
    public partial class RepositoryItemHyperLinkEdit : RepositoryItemButtonEdit
    {
        public string Caption { get; set; }
        public bool SingleClick { get; set; }
        public Color LinkColor { get; set; }
        public event OpenLinkEventHandler OpenLink;
        internal bool RaiseOpenLink(object s, OpenLinkEventArgs e) { OpenLink?.Invoke(s, e); return e.Handled; }
        public override BaseEdit CreateEditor() => new HyperLinkEdit();
    }
    public partial class RepositoryItemPopupContainerEdit : RepositoryItemPopupBase
    {
        public PopupContainerControl PopupControl { get; set; }
        public bool ShowPopupCloseButton { get; set; } = true;
    }
    public partial class RepositoryItemCheckedComboBoxEdit : RepositoryItemPopupContainerEdit
    {
        public CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollection();
        public char SeparatorChar { get; set; } = ',';
        public string SelectAllItemCaption { get; set; } = "(Select All)";
        public bool SelectAllItemVisible { get; set; } = true;
        public object DataSource { get; set; }
        public string DisplayMember { get; set; } = "";
        public string ValueMember { get; set; } = "";
        public bool AllowMultiSelect { get; set; }
        public int DropDownRows { get; set; } = 7;
        public bool IncrementalSearch { get; set; }
        public bool ForceUpdateEditValue2 { get; set; }
        public DefaultBoolean ForceUpdateEditValue { get; set; }
        public EditValueTypeCollection EditValueType { get; set; }
        public event EventHandler<CheckedListBoxItemEventArgs> ItemCheck2;
        public override BaseEdit CreateEditor() => new CheckedComboBoxEdit();
        public string GetCheckedItems() => string.Join(SeparatorChar + " ", Items.GetCheckedValues().ConvertAll(Convert.ToString));
        public void SetItemsCheckState(object editValue)
        {
            var parts = new HashSet<string>();
            if (editValue is IEnumerable e && !(editValue is string)) foreach (var o in e) parts.Add(Convert.ToString(o));
            else foreach (var s in Convert.ToString(editValue).Split(SeparatorChar)) if (s.Trim().Length > 0) parts.Add(s.Trim());
            foreach (CheckedListBoxItem i in Items) i.CheckState = parts.Contains(Convert.ToString(i.Value)) ? CheckState.Checked : CheckState.Unchecked;
        }
        public override string GetDisplayText(FormatInfo format, object editValue)
        {
            var texts = new List<string>();
            var saved = new List<CheckState>(); foreach (CheckedListBoxItem i in Items) saved.Add(i.CheckState);
            SetItemsCheckState(editValue);
            foreach (CheckedListBoxItem i in Items) if (i.CheckState == CheckState.Checked) texts.Add(i.Description ?? Convert.ToString(i.Value));
            int k = 0; foreach (CheckedListBoxItem i in Items) i.CheckState = saved[k++];
            return string.Join(SeparatorChar + " ", texts);
        }
    }
    public enum EditValueTypeCollection { CSV, List }
    public partial class RepositoryItemColorEdit : RepositoryItemPopupBase { public event EventHandler ColorChanged; internal void RaiseColorChanged(object s) => ColorChanged?.Invoke(s, EventArgs.Empty); public bool ShowSystemColors { get; set; } = true; public bool ShowWebColors { get; set; } = true; public bool StoreColorAsInteger { get; set; } }
    public partial class RepositoryItemColorPickEdit : RepositoryItemColorEdit { public Color AutomaticColor { get; set; } public bool ShowMoreColorsButton { get; set; } public override BaseEdit CreateEditor() => new ColorPickEdit(); }
    public partial class RepositoryItemFontEdit : RepositoryItemComboBox { }
    public partial class RepositoryItemBaseProgressBar : RepositoryItem
    {
        public bool ShowTitle { get; set; }
        public bool PercentView { get; set; } = true;
        public ProgressViewStyle ProgressViewStyle { get; set; }
        public Color StartColor { get; set; }
        public Color EndColor { get; set; }
        public DefaultBoolean ProgressKind2 { get; set; }
    }
    public enum ProgressViewStyle { Broken, Solid }
    public partial class RepositoryItemProgressBar : RepositoryItemBaseProgressBar
    {
        public int Minimum { get; set; }
        public int Maximum { get; set; } = 100;
        public int Step { get; set; } = 10;
        public override BaseEdit CreateEditor() => null;
    }
    public partial class RepositoryItemMarqueeProgressBar : RepositoryItemBaseProgressBar { public int MarqueeAnimationSpeed { get; set; } = 100; }
    public partial class RepositoryItemZoomTrackBar : RepositoryItem
    {
        public int Minimum { get; set; }
        public int Maximum { get; set; } = 100;
        public int Middle { get; set; }
        public int SmallChange { get; set; } = 1;
        public int LargeChange { get; set; } = 10;
        public bool ShowValueToolTip { get; set; }
        public int ScrollThumbStyle { get; set; }
    }
    public partial class RepositoryItemTrackBar : RepositoryItemZoomTrackBar { }
    public partial class RepositoryItemRichTextEdit : RepositoryItem { }
    public partial class RepositoryItemTokenEdit : RepositoryItem { public char[] Separators2 { get; set; } }
    public partial class RepositoryItemButtonEditEx : RepositoryItemButtonEdit { }
    public partial class RepositoryItemImageEdit : RepositoryItemPopupBase { }
    public partial class RepositoryItemPopupGalleryEdit : RepositoryItemPopupBase { }
    public partial class RepositoryItemBreadCrumbEdit : RepositoryItemPopupBase { }
    public partial class RepositoryItemTreeListLookUpEdit : RepositoryItemLookUpEditBase
    {
        public XtraTreeList.TreeList TreeList { get; set; } = new XtraTreeList.TreeList();
        public override BaseEdit CreateEditor() => new TreeListLookUpEdit();
    }
    public partial class RepositoryItemCollection : List<RepositoryItem>
    {
        public RepositoryItem Add(string editorName) { RepositoryItem r = (RepositoryItem)System.Activator.CreateInstance(System.Type.GetType("DevExpress.XtraEditors.Repository.RepositoryItem" + editorName) ?? typeof(RepositoryItemTextEdit)); base.Add(r); return r; }
        public void AddRange(RepositoryItem[] items) => base.AddRange(items);
    }
    public partial class PersistentRepository : Component
    {
        public PersistentRepository() { }
        public PersistentRepository(IContainer c) { c?.Add(this); }
        public RepositoryItemCollection Items { get; } = new RepositoryItemCollection();
    }
    public partial class EditorButtonSettings { }
    public partial class ClearButton : EditorButton { public ClearButton() : base(ButtonPredefines.Clear) { } }
    public partial class SearchButton : EditorButton { public SearchButton() : base(ButtonPredefines.Search) { } }
}
