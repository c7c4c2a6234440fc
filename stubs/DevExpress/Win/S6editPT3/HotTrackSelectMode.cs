// Stands in for DevExpress.XtraEditors.HotTrackSelectMode (how a list box selects an item under the mouse).
// It was declared in DevExpress.XtraEditors.Controls (stubs/DevExpress/Win/Controls.cs); the callers name it in
// DevExpress.XtraEditors, where BaseListBoxControl.HotTrackSelectMode (Win/Forms.cs) also finds it.
namespace DevExpress.XtraEditors
{
    public enum HotTrackSelectMode { SelectItemOnHotTrack, SelectItemOnHotTrackEx, SelectItemOnClick }
}
