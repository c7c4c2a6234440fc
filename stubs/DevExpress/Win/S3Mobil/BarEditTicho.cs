// Stands in for DevExpress XtraEditors/XtraBars: a value set on a bar's edit item from code reaches the editor shown in
// the bar without raising the editor's (and its repository item's) change events; those come from the user's edits.
namespace DevExpress.XtraEditors
{
    public partial class BaseEdit
    {
        internal void SetEditValueFromItem(object value) { SetEditValueSilently(value); SyncInner(); }
    }
}
