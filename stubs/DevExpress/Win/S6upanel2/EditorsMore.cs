// Stands in for a few settings of DevExpress editors and bars used by 014's panels: the lookup's BestFit of the popup
// columns and the bar manager's transparent editors (kept as set).
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemLookUpEdit
    {
        /// <summary>Fits the popup columns to their content; the stand-in's list sizes itself.</summary>
        public void BestFit() { }
    }
}

namespace DevExpress.XtraBars
{
    public partial class BarManager
    {
        public DevExpress.Utils.DefaultBoolean TransparentEditorsMode { get; set; } = DevExpress.Utils.DefaultBoolean.Default;
    }
}
