// Stands in for DevExpress.XtraGrid.Views.Base.ShowStatusBarMode, which 012's EditDennikSablona designer assigns to its
// grid panels' status bar (Default: the panel's own setting).
namespace DevExpress.XtraGrid.Views.Base
{
    public enum ShowStatusBarMode { Default, ShowAlways, Never }
}
