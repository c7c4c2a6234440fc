// Stands in for DevExpress.XtraEditors.Controls: editor buttons, list items of lookups, radio groups and checked
// lists, the editors' event arguments and option enums.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors.Controls
{
    /// <summary>
    /// Imitates the DevExpress XtraEditors.Controls types: editor buttons and their collection,
    /// lookup columns, radio group and list box items with their collections, the editors' event
    /// arguments and delegates, and option enums. The collections keep their items in
    /// CollectionBase's inner list and raise CollectionChanged after a change.
    /// EditorButtonCollection sets each button's Collection and Index when it is added, inserted or
    /// removed. CheckedListBoxItemCollection.Add wraps any value that is not already a
    /// CheckedListBoxItem in a new one.
    /// </summary>
    public enum ButtonPredefines { Glyph, Close, Right, Left, Up, Down, Ellipsis, Combo, SpinUp, SpinDown, SpinRight, SpinLeft, Minus, Plus, Redo, Undo, Delete, OK, Clear, Search, Separator, DropDown, Default, OpenText, BoldText, BoldText1, Edit, Calculator, Erase }
    public enum BorderStyles { Default, NoBorder, Simple, Flat, HotFlat, UltraFlat, Style3D, Office2003 }
    public enum TextEditStyles { Standard, DisableTextEditor, HideTextEditor }
    public enum EditValueChangedFiringMode { Default, Buffered }
    public enum ShowDropDown { SingleClick, DoubleClick, Never }
    public enum ResizeMode { Default, FrameResize, LiveResize }
    public enum PopupBorderStyles { Default, NoBorder, Simple, Flat, Style3D }
    public enum BestFitMode { None, BestFit, BestFitResizePopup, Default }
    public enum SearchMode { AutoComplete, AutoFilter, OnlyInPopup, AutoSearch, AutoSuggest }
    public enum SpinStyles { Vertical, Horizontal }
    public enum CheckStyles { Standard, Radio, UserDefined, Style1, Style2, Style3, Style4, Style5, Style6, Style7, Style8, Style9, Style10, Style11, Style12, Style13, Style14, Style15, Style16, Light }
    public enum StyleIndeterminate { Unchecked, Inactive, Grayed, InactiveChecked }
    public enum PictureSizeMode { Clip, Stretch, Zoom, StretchHorizontal, StretchVertical, Squeeze }
    public enum CameraMenuItemVisibility { Auto, Always, Never }
    public enum PaintStyles { Default, Light }
    public enum CloseUpReason { }
    public enum ButtonStates { None, Hottrack, Pressed, Disabled }

    public partial class EditorButtonImageOptions : Utils.ImageCollectionImageOptions
    {
        public object SvgImage { get; set; }
        public Size SvgImageSize { get; set; }
        public ImageLocation Location { get; set; }
        public int ImageIndex { get; set; } = -1;
        public object Images { get; set; }
        public bool AllowGlyphSkinning { get; set; }
    }
    /// <summary>A button of a button editor: a Windows Forms Button inside the editor raises the editor's ButtonClick.</summary>
    public partial class EditorButton
    {
        public EditorButton() { }
        public EditorButton(ButtonPredefines kind) { Kind = kind; }
        public EditorButton(ButtonPredefines kind, string toolTip) { Kind = kind; ToolTip = toolTip; }
        /// <summary>
        /// The imageAlignment argument is ignored in this stub, while DevExpress keeps the
        /// alignment it is given.
        /// </summary>
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, HorzAlignment imageAlignment, Image image)
        { Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft; Image = image; }
        /// <summary>
        /// In this stub the imageLocation, appearance and enableImageTransparency arguments are
        /// dropped, so ImageLocation, Appearance and EnableImageTransparency keep their defaults.
        /// DevExpress applies all of them to the new button.
        /// </summary>
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, ImageLocation imageLocation, Image image, KeyShortcut shortcut, SerializableAppearanceObject appearance, string toolTip, object tag, SuperToolTip superTip, bool enableImageTransparency)
        { Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft; Image = image; Shortcut = shortcut; ToolTip = toolTip; Tag = tag; SuperTip = superTip; }
        public EditorButton(object tag, ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, ImageLocation imageLocation, Image image, KeyShortcut shortcut, SerializableAppearanceObject appearance, SerializableAppearanceObject appearanceHovered, SerializableAppearanceObject appearancePressed, SerializableAppearanceObject appearanceDisabled, string toolTip, object tag2, SuperToolTip superTip, ToolTipAnchor anchor)
        { Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft; Image = image; Shortcut = shortcut; ToolTip = toolTip; Tag = tag2 ?? tag; SuperTip = superTip; }
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, EditorButtonImageOptions imageOptions, KeyShortcut shortcut, SerializableAppearanceObject appearance, SerializableAppearanceObject appearanceHovered, SerializableAppearanceObject appearancePressed, SerializableAppearanceObject appearanceDisabled, string toolTip, object tag, SuperToolTip superTip, ToolTipAnchor anchor)
        { Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft; if (imageOptions != null) Image = imageOptions.Image; Shortcut = shortcut; ToolTip = toolTip; Tag = tag; SuperTip = superTip; }
        ButtonPredefines kind; string caption = ""; bool enabled = true, visible = true; Image image;
        /// <summary>
        /// Changed is raised only when Kind, Caption, Enabled or Visible is set. Setting Width,
        /// IsLeft, ToolTip or the other plain properties raises nothing in this stub.
        /// </summary>
        public event EventHandler Changed;
        void Ch() => Changed?.Invoke(this, EventArgs.Empty);
        public ButtonPredefines Kind { get => kind; set { kind = value; Ch(); } }
        public string Caption { get => caption; set { caption = value; Ch(); } }
        public bool Enabled { get => enabled; set { enabled = value; Ch(); } }
        public bool Visible { get => visible; set { visible = value; Ch(); } }
        /// <summary>
        /// Setting Image here stores a separate field and leaves ImageOptions.Image unchanged; the
        /// getter falls back to ImageOptions.Image only while that field is null. In DevExpress,
        /// Image reads and writes ImageOptions.Image itself.
        /// </summary>
        public Image Image { get => image ?? ImageOptions.Image; set { image = value; Ch(); } }
        public EditorButtonImageOptions ImageOptions { get; } = new EditorButtonImageOptions();
        public ImageLocation ImageLocation { get; set; }
        public int Width { get; set; } = -1;
        public bool IsLeft { get; set; }
        public bool IsDefaultButton { get; set; }
        public string ToolTip { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public object Tag { get; set; }
        public KeyShortcut Shortcut { get; set; }
        public ToolTipAnchor ToolTipAnchor { get; set; }
        public bool EnableImageTransparency { get; set; }
        public SerializableAppearanceObject Appearance { get; } = new SerializableAppearanceObject();
        public SerializableAppearanceObject AppearanceHovered { get; } = new SerializableAppearanceObject();
        public SerializableAppearanceObject AppearancePressed { get; } = new SerializableAppearanceObject();
        public SerializableAppearanceObject AppearanceDisabled { get; } = new SerializableAppearanceObject();
        public int Index { get; internal set; }
        public EditorButtonCollection Collection { get; internal set; }
        public string ShownText
        {
            get
            {
                if (!string.IsNullOrEmpty(Caption)) return Caption;
                switch (Kind)
                {
                    case ButtonPredefines.Ellipsis: return "...";
                    case ButtonPredefines.Combo: case ButtonPredefines.DropDown: return "v";
                    case ButtonPredefines.Plus: return "+";
                    case ButtonPredefines.Minus: return "-";
                    case ButtonPredefines.Delete: case ButtonPredefines.Clear: case ButtonPredefines.Close: return "x";
                    case ButtonPredefines.Search: return "?";
                    case ButtonPredefines.OK: return "OK";
                    case ButtonPredefines.Up: case ButtonPredefines.SpinUp: return "^";
                    case ButtonPredefines.Down: case ButtonPredefines.SpinDown: return "v";
                    case ButtonPredefines.Left: case ButtonPredefines.SpinLeft: return "<";
                    case ButtonPredefines.Right: case ButtonPredefines.SpinRight: return ">";
                    case ButtonPredefines.OpenText: return "...";
                }
                return "";
            }
        }
    }
    public partial class EditorButtonCollection : CollectionBase, IEnumerable<EditorButton>
    {
        public EditorButtonCollection() { }
        public EditorButtonCollection(object owner) { Owner = owner; }
        public object Owner { get; }
        public event CollectionChangeEventHandler CollectionChanged;
        // A button edit holds its one default button until buttons are added: reading the first of none gives it.
        public EditorButton this[int index] { get { if (index == 0 && List.Count == 0 && Owner is Repository.RepositoryItemButtonEdit) Add(new EditorButton()); return (EditorButton)List[index]; } }
        public int Add(EditorButton b) { b.Collection = this; var i = List.Add(b); b.Index = i; return i; }
        public void AddRange(EditorButton[] bs) { foreach (var b in bs) Add(b); }
        public void Insert(int index, EditorButton b) { b.Collection = this; List.Insert(index, b); Reindex(); }
        public void Remove(EditorButton b) { List.Remove(b); Reindex(); }
        public bool Contains(EditorButton b) => List.Contains(b);
        public int IndexOf(EditorButton b) => List.IndexOf(b);
        public int VisibleCount => this.Count(b => b.Visible);
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public EditorButton this[string caption] => this.FirstOrDefault(b => b.Caption == caption);
        void Reindex() { int i = 0; foreach (EditorButton b in List) b.Index = i++; }
        protected override void OnClearComplete() => CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Refresh, null));
        protected override void OnInsertComplete(int index, object value) => CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Add, value));
        protected override void OnRemoveComplete(int index, object value) => CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Remove, value));
        public new IEnumerator<EditorButton> GetEnumerator() { foreach (EditorButton b in List) yield return b; }
    }
    public partial class ButtonPressedEventArgs : EventArgs
    {
        public ButtonPressedEventArgs(EditorButton button) { Button = button; }
        public EditorButton Button { get; }
    }
    public delegate void ButtonPressedEventHandler(object sender, ButtonPressedEventArgs e);
    public partial class ChangingEventArgs : CancelEventArgs
    {
        public ChangingEventArgs(object oldValue, object newValue) { OldValue = oldValue; NewValue = newValue; }
        public ChangingEventArgs(object oldValue, object newValue, bool cancel) : base(cancel) { OldValue = oldValue; NewValue = newValue; }
        public object OldValue { get; }
        public object NewValue { get; set; }
    }
    public delegate void ChangingEventHandler(object sender, ChangingEventArgs e);
    public partial class ConvertEditValueEventArgs : EventArgs
    {
        public ConvertEditValueEventArgs(object value) { Value = value; }
        public object Value { get; set; }
        public bool Handled { get; set; }
    }
    public delegate void ConvertEditValueEventHandler(object sender, ConvertEditValueEventArgs e);
    public partial class CustomDisplayTextEventArgs : EventArgs
    {
        public CustomDisplayTextEventArgs(object value, string displayText) { Value = value; DisplayText = displayText; }
        public object Value { get; }
        public string DisplayText { get; set; }
    }
    public delegate void CustomDisplayTextEventHandler(object sender, CustomDisplayTextEventArgs e);
    public partial class CloseUpEventArgs : EventArgs
    {
        public CloseUpEventArgs(object value) : this(value, true) { }
        public CloseUpEventArgs(object value, bool acceptValue) { Value = value; AcceptValue = acceptValue; }
        public CloseUpEventArgs(object value, bool acceptValue, PopupCloseMode mode) { Value = value; AcceptValue = acceptValue; CloseMode = mode; }
        public object Value { get; set; }
        public bool AcceptValue { get; set; }
        public PopupCloseMode CloseMode { get; }
    }
    public delegate void CloseUpEventHandler(object sender, CloseUpEventArgs e);
    public partial class ClosedEventArgs : EventArgs
    {
        public ClosedEventArgs(PopupCloseMode mode) { CloseMode = mode; }
        public PopupCloseMode CloseMode { get; }
    }
    public delegate void ClosedEventHandler(object sender, ClosedEventArgs e);
    public partial class ProcessNewValueEventArgs : EventArgs
    {
        public ProcessNewValueEventArgs(object displayValue) { DisplayValue = displayValue; }
        public object DisplayValue { get; set; }
        public bool Handled { get; set; }
    }
    public delegate void ProcessNewValueEventHandler(object sender, ProcessNewValueEventArgs e);
    public partial class AddingMRUItemEventArgs : CancelEventArgs
    {
        public AddingMRUItemEventArgs(object item) { Item = item; }
        public object Item { get; set; }
        public AddingItemReason AddReason { get; set; }
    }
    public enum AddingItemReason { Added, Validating, ButtonClick }
    public delegate void AddingMRUItemEventHandler(object sender, AddingMRUItemEventArgs e);
    public partial class OpenLinkEventArgs : EventArgs
    {
        public OpenLinkEventArgs(object editValue) { EditValue = editValue; }
        public object EditValue { get; set; }
        public bool Handled { get; set; }
    }
    public delegate void OpenLinkEventHandler(object sender, OpenLinkEventArgs e);
    public partial class QueryCheckStateByValueEventArgs : EventArgs { public object Value { get; set; } public CheckState CheckState { get; set; } public bool Handled { get; set; } }
    public delegate void QueryCheckStateByValueEventHandler(object sender, QueryCheckStateByValueEventArgs e);
    public partial class ItemCheckEventArgs : EventArgs
    {
        public ItemCheckEventArgs(int index, CheckState state) { Index = index; State = state; }
        public int Index { get; }
        public CheckState State { get; }
    }
    public delegate void ItemCheckEventHandler(object sender, ItemCheckEventArgs e);
    public partial class ItemCheckingEventArgs : CancelEventArgs
    {
        public ItemCheckingEventArgs(int index, CheckState newValue, CheckState oldValue) { Index = index; NewValue = newValue; OldValue = oldValue; }
        public int Index { get; }
        public CheckState NewValue { get; set; }
        public CheckState OldValue { get; }
    }
    public delegate void ItemCheckingEventHandler(object sender, ItemCheckingEventArgs e);
    public partial class CheckedListBoxItemEventArgs : EventArgs { public CheckedListBoxItem Item { get; set; } }

    public partial class LookUpColumnInfo
    {
        public LookUpColumnInfo() { }
        public LookUpColumnInfo(string fieldName) { FieldName = fieldName; }
        public LookUpColumnInfo(string fieldName, string caption) { FieldName = fieldName; Caption = caption; }
        public LookUpColumnInfo(string fieldName, int width) { FieldName = fieldName; Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width) { FieldName = fieldName; Caption = caption; Width = width; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment)
        { FieldName = fieldName; Caption = caption; Width = width; FormatType = formatType; FormatString = formatString; Visible = visible; Alignment = alignment; }
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, Data.ColumnSortOrder sortOrder)
            : this(fieldName, caption, width, formatType, formatString, visible, alignment) { SortOrder = sortOrder; }
        /// <summary>
        /// The allowSort argument is ignored in this stub, unlike DevExpress, where the column
        /// keeps it as its sort permission.
        /// </summary>
        public LookUpColumnInfo(string fieldName, string caption, int width, FormatType formatType, string formatString, bool visible, HorzAlignment alignment, Data.ColumnSortOrder sortOrder, DefaultBoolean allowSort)
            : this(fieldName, caption, width, formatType, formatString, visible, alignment) { SortOrder = sortOrder; }
        public string FieldName { get; set; }
        public string Caption { get; set; }
        public int Width { get; set; }
        public bool Visible { get; set; } = true;
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; }
        public HorzAlignment Alignment { get; set; }
        public Data.ColumnSortOrder SortOrder { get; set; }
    }
    public partial class LookUpColumnInfoCollection : List<LookUpColumnInfo>
    {
        public LookUpColumnInfo this[string fieldName] => this.FirstOrDefault(c => c.FieldName == fieldName);
        public void AddRange(LookUpColumnInfo[] cols) => base.AddRange(cols);
        public int VisibleCount => this.Count(c => c.Visible);
    }
    public partial class RadioGroupItem
    {
        public RadioGroupItem() { }
        public RadioGroupItem(object value, string description) { Value = value; Description = description; }
        public RadioGroupItem(object value, string description, bool enabled) { Value = value; Description = description; Enabled = enabled; }
        public RadioGroupItem(object value, string description, bool enabled, object tag) { Value = value; Description = description; Enabled = enabled; Tag = tag; }
        public object Value { get; set; }
        public string Description { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
        public override string ToString() => Description;
    }
    public partial class RadioGroupItemCollection : CollectionBase, IEnumerable<RadioGroupItem>
    {
        public event CollectionChangeEventHandler CollectionChanged;
        public RadioGroupItem this[int i] => (RadioGroupItem)List[i];
        public int Add(RadioGroupItem item) { var i = List.Add(item); CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Add, item)); return i; }
        public void AddRange(RadioGroupItem[] items) { foreach (var i in items) Add(i); }
        public int GetItemIndexByValue(object value) { for (int i = 0; i < Count; i++) if (Repository.LookUpData.Same(this[i].Value, value)) return i; return -1; }
        /// <summary>
        /// BeginUpdate does nothing in this stub, so each Add between BeginUpdate and EndUpdate
        /// raises CollectionChanged at once, and EndUpdate raises one more Refresh. DevExpress
        /// holds the notifications back until EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Refresh, null)); }
        protected override void OnClearComplete() => CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Refresh, null));
        public new IEnumerator<RadioGroupItem> GetEnumerator() { foreach (RadioGroupItem i in List) yield return i; }
    }
    public partial class ListBoxItem
    {
        public ListBoxItem() { }
        public ListBoxItem(object value) { Value = value; }
        public ListBoxItem(object value, object tag) { Value = value; Tag = tag; }
        public object Value { get; set; }
        public object Tag { get; set; }
        public string Description { get; set; }
        public override string ToString() => Description ?? Convert.ToString(Value);
    }
    public partial class CheckedListBoxItem : ListBoxItem
    {
        public CheckedListBoxItem() { }
        public CheckedListBoxItem(object value) : base(value) { }
        public CheckedListBoxItem(object value, bool isChecked) : base(value) { CheckState = isChecked ? CheckState.Checked : CheckState.Unchecked; }
        public CheckedListBoxItem(object value, CheckState state) : base(value) { CheckState = state; }
        public CheckedListBoxItem(object value, string description) : base(value) { Description = description; }
        public CheckedListBoxItem(object value, string description, CheckState state) : base(value) { Description = description; CheckState = state; }
        public CheckedListBoxItem(object value, string description, CheckState state, bool enabled) : base(value) { Description = description; CheckState = state; Enabled = enabled; }
        public CheckedListBoxItem(object value, bool isChecked, bool enabled) : base(value) { CheckState = isChecked ? CheckState.Checked : CheckState.Unchecked; Enabled = enabled; }
        public CheckState CheckState { get => checkState; set { if (checkState == value) return; checkState = value; CheckStateSet?.Invoke(this, EventArgs.Empty); } }
        CheckState checkState; internal event EventHandler CheckStateSet;
        public bool Enabled { get; set; } = true;
    }
    public partial class ListBoxItemCollection : CollectionBase, IEnumerable<object>
    {
        public event CollectionChangeEventHandler CollectionChanged;
        public object this[int i] { get => List[i]; set => List[i] = value; }
        public virtual int Add(object item) { var i = List.Add(item); Changed(); return i; }
        public void AddRange(object[] items) { foreach (var i in items) List.Add(i); Changed(); }
        public void Insert(int i, object item) { List.Insert(i, item); Changed(); }
        public void Remove(object item) { List.Remove(item); Changed(); }
        public bool Contains(object item) => List.Contains(item);
        public int IndexOf(object item) => List.IndexOf(item);
        /// <summary>
        /// BeginUpdate does nothing in this stub, so Add, Insert and Remove still raise
        /// CollectionChanged at once while an update is open. DevExpress holds the notifications
        /// back until EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { Changed(); }
        protected void Changed() => CollectionChanged?.Invoke(this, new CollectionChangeEventArgs(CollectionChangeAction.Refresh, null));
        protected override void OnClearComplete() => Changed();
        public new IEnumerator<object> GetEnumerator() { foreach (var i in List) yield return i; }
    }
    public partial class CheckedListBoxItemCollection : ListBoxItemCollection, IEnumerable<CheckedListBoxItem>
    {
        public new CheckedListBoxItem this[int i] { get => (CheckedListBoxItem)List[i]; set => List[i] = value; }
        public CheckedListBoxItem this[object value] => this.Cast<CheckedListBoxItem>().FirstOrDefault(x => Repository.LookUpData.Same(x.Value, value));
        public override int Add(object item) => base.Add(item as CheckedListBoxItem ?? new CheckedListBoxItem(item));
        public int Add(object value, bool isChecked) => Add(new CheckedListBoxItem(value, isChecked));
        public int Add(object value, string description) => Add(new CheckedListBoxItem(value, description));
        public int Add(object value, string description, CheckState state, bool enabled) => Add(new CheckedListBoxItem(value, description, state, enabled));
        public int Add(object value, CheckState state) => Add(new CheckedListBoxItem(value, state));
        public int Add(object value, CheckState state, bool enabled) => Add(new CheckedListBoxItem(value, state) { Enabled = enabled });
        public void AddRange(CheckedListBoxItem[] items) { foreach (var i in items ?? new CheckedListBoxItem[0]) List.Add(i); Changed(); }
        public List<object> GetCheckedValues() => this.Cast<CheckedListBoxItem>().Where(i => i.CheckState == CheckState.Checked).Select(i => i.Value).ToList();
        public void AddEnum(Type enumType)
        {
            // Each value once, under its first declared name (a value may have several names).
            var seen = new HashSet<object>();
            var fields = enumType.GetFields(System.Reflection.BindingFlags.Public | System.Reflection.BindingFlags.Static);
            foreach (var v in Enum.GetValues(enumType))
            {
                if (!seen.Add(v)) continue;
                var first = fields.First(f => Equals(f.GetValue(null), v));
                if (first.GetCustomAttributes(typeof(BrowsableAttribute), false).Cast<BrowsableAttribute>().Any(b => !b.Browsable)) continue;
                Add(new CheckedListBoxItem(v, first.Name));
            }
        }
        public void AddEnum<T>() => AddEnum(typeof(T));
        public new IEnumerator<CheckedListBoxItem> GetEnumerator() { foreach (CheckedListBoxItem i in List) yield return i; }
    }
    public partial class ImageListBoxItem : ListBoxItem { public int ImageIndex { get; set; } = -1; }
}
