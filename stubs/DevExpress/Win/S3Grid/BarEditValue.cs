// Stands in for DevExpress.XtraEditors.BaseEdit as a bar's in-place editor: a value the program sets on the
// bar item (BarEditItem.EditValue) is shown by the editor without raising the editor's or its repository
// item's EditValueChanged (those follow the user's edits; the item raises its own EditValueChanged).
namespace DevExpress.XtraEditors
{
    public partial class BaseEdit
    {
        internal void ShowValueOfItem(object value) { SetEditValueSilently(value); SyncInner(); }
    }
}
