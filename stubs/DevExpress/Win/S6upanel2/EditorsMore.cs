// Stands in for a few settings of DevExpress editors and bars used by 014's panels (kept as set): the lookup's sort
// column and its BestFit of the popup columns, the check editor's AutoWidth and the bar manager's transparent editors.
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemLookUpEdit
    {
        /// <summary>Index of the popup column the list is sorted by (-1 none).</summary>
        public int SortColumnIndex { get; set; } = -1;
        /// <summary>Fits the popup columns to their content; the stand-in's list sizes itself.</summary>
        public void BestFit() { }
    }

    public partial class RepositoryItemCheckEdit
    {
        public bool AutoWidth { get; set; }
    }
}

namespace DevExpress.XtraBars
{
    public partial class BarManager
    {
        public DevExpress.Utils.DefaultBoolean TransparentEditorsMode { get; set; } = DevExpress.Utils.DefaultBoolean.Default;
    }
}
