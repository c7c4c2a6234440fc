// Stands in for DevExpress XtraGrid: the layout options a restore was called with (RestoreLayoutFromXml(file, options)).
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView
    {
        /// <summary>The options of the restore under way, Nothing when it uses the view's own OptionsLayout.</summary>
        internal Utils.OptionsLayoutGrid RestoreOptions;
    }
}
