// Stands in for members of DevExpress.XtraLayout (item Enabled, tab-page PageEnabled, settable Owner, restore into a
// group, hidden items of a layout upgrade, print text appearance) and of DevExpress.XtraVerticalGrid's property grid
// (editor validation, row-change and editor events) that the settings pages (014 par*) use.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraVerticalGrid.Events;

namespace DevExpress.XtraEditors.Controls
{
    public partial class BaseContainerValidateEditorEventArgs : EventArgs { public BaseContainerValidateEditorEventArgs(object value) { Value = value; } public object Value { get; set; } public bool Valid { get; set; } = true; public string ErrorText { get; set; } }
    public delegate void BaseContainerValidateEditorEventHandler(object sender, BaseContainerValidateEditorEventArgs e);
}

namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItem
    {
        bool enabled = true;
        /// <summary>Enables or disables the item; a control item passes it to its control, a group to its items.</summary>
        public bool Enabled { get => enabled; set { enabled = value; OnEnabledChanged(); } }
        protected virtual void OnEnabledChanged() { }
        /// <summary>Puts the item back into the group (when it has no parent) and shows it.</summary>
        public void RestoreFromCustomization(LayoutGroup group) { if (Parent == null) group?.AddItem(this); RestoreFromCustomization(); }
    }
    public partial class LayoutControlItem
    {
        protected override void OnEnabledChanged() { if (Control != null) Control.Enabled = Enabled; }
        public new LayoutControl Owner { get => base.Owner; set => base.Owner = value; }
        public DefaultBoolean AllowGlyphSkinning { get; set; }
        public bool AllowHide { get; set; } = true;
    }
    public partial class LayoutGroup
    {
        protected override void OnEnabledChanged() { foreach (var i in Items) i.Enabled = Enabled; }
    }
    public partial class LayoutControlGroup
    {
        /// <summary>For a tab page: whether the page and its items can be used.</summary>
        public bool PageEnabled { get => Enabled; set => Enabled = value; }
    }
    public partial class OptionsPrintItem { public AppearanceObject AppearanceItemText { get; } = new AppearanceObject(); }
}

namespace DevExpress.Utils
{
    public partial class AppearanceOptions { public bool UseImageAlign { get; set; } }
    public partial class LayoutUpgradeEventArgs
    {
        /// <summary>Items the upgrade hid (an array, as the suite gives it); the stand-in's layouts hide none on their own.</summary>
        public XtraLayout.BaseLayoutItem[] NewHiddenItems { get; set; } = new XtraLayout.BaseLayoutItem[0];
    }
}

namespace DevExpress.XtraVerticalGrid.Events
{
    public enum RowChangeTypeEnum { Value, Expanded, Visible, Caption, FieldName, Height, Index, Add, Delete, Options, PropertiesAdded, PropertiesDeleted, Tag }
    public partial class RowChangedEventArgs : RowEventArgs
    {
        public RowChangedEventArgs(Rows.BaseRow row, Rows.RowProperties properties, RowChangeTypeEnum changeType) : base(row) { Properties = properties; ChangeType = changeType; }
        public Rows.RowProperties Properties { get; }
        public RowChangeTypeEnum ChangeType { get; }
    }
    public delegate void RowChangedEventHandler(object sender, RowChangedEventArgs e);
    public partial class GetCustomRowCellEditEventArgs : RowEventArgs
    {
        public GetCustomRowCellEditEventArgs(Rows.BaseRow row, int recordIndex, XtraEditors.Repository.RepositoryItem item) : base(row) { RecordIndex = recordIndex; RepositoryItem = item; }
        public int RecordIndex { get; }
        public XtraEditors.Repository.RepositoryItem RepositoryItem { get; set; }
    }
    public delegate void GetCustomRowCellEditEventHandler(object sender, GetCustomRowCellEditEventArgs e);
}

namespace DevExpress.XtraVerticalGrid
{
    public abstract partial class VGridControlBase
    {
        /// <summary>The DevExpress editor open in a cell; the stand-in edits through a Windows Forms grid, so none is open.</summary>
        public XtraEditors.BaseEdit ActiveEditor => null;
        /// <summary>Moves the focus into the grid, where the focused row can be edited.</summary>
        public void ShowEditor() { Focus(); ShownEditor?.Invoke(this, EventArgs.Empty); }
        public void HideEditor() => HiddenEditor?.Invoke(this, EventArgs.Empty);
        /// <summary>Commits the value being edited (validation of the active control); False when it is refused.</summary>
        public bool PostEditor() => Validate();
        public event EventHandler ShownEditor;
        public event EventHandler HiddenEditor;
        public event BaseContainerValidateEditorEventHandler ValidatingEditor;
        public event XtraEditors.InvalidValueExceptionEventHandler InvalidValueException;
        public event RowChangedEventHandler RowChanged;
        public event GetCustomRowCellEditEventHandler CustomRecordCellEditForEditing;
        protected bool RaiseValidatingEditor(BaseContainerValidateEditorEventArgs e) { ValidatingEditor?.Invoke(this, e); return e.Valid; }
        protected void RaiseInvalidValueException(XtraEditors.InvalidValueExceptionEventArgs e) => InvalidValueException?.Invoke(this, e);
        protected void RaiseRowChanged(RowChangedEventArgs e) => RowChanged?.Invoke(this, e);
        protected void RaiseCustomRecordCellEditForEditing(GetCustomRowCellEditEventArgs e) => CustomRecordCellEditForEditing?.Invoke(this, e);
    }

    public partial class PropertyGridControl
    {
        bool validationHooked;
        /// <summary>A value changed in the grid goes through ValidatingEditor; a refused value is put back and reported through
        /// InvalidValueException (shown unless its ExceptionMode says otherwise); an accepted one raises RowChanged.</summary>
        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            if (validationHooked) return;
            validationHooked = true;
            Grid.PropertyValueChanged += (s, e) =>
            {
                var pd = e.ChangedItem?.PropertyDescriptor;
                if (pd == null) return;
                var row = Rows.GetRowByFieldName(pd.Name) ?? new Rows.EditorRow(pd.Name);
                var v = new BaseContainerValidateEditorEventArgs(e.ChangedItem.Value);
                if (!RaiseValidatingEditor(v))
                {
                    var owner = Grid.SelectedObject;
                    if (owner != null && !pd.IsReadOnly) pd.SetValue(owner, e.OldValue);
                    var inv = new XtraEditors.InvalidValueExceptionEventArgs(v.ErrorText, v.Value);
                    RaiseInvalidValueException(inv);
                    if (inv.ExceptionMode == XtraEditors.ExceptionMode.Default || inv.ExceptionMode == XtraEditors.ExceptionMode.DisplayError)
                        MessageBox.Show(this, inv.ErrorText ?? "", Text);
                    Grid.Refresh();
                    return;
                }
                row.Properties.Value = e.ChangedItem.Value;
                RaiseRowChanged(new RowChangedEventArgs(row, row.Properties, RowChangeTypeEnum.Value));
            };
        }
    }
}
