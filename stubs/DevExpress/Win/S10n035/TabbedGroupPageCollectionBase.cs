// Stands in for DevExpress.XtraLayout.TabbedGroupPageCollection as a BaseItemCollection (035's EditPoziarnyUzaver designer
// casts a tabbed group's TabPages to Utils.BaseItemCollection before AddRange, as it does a group's Items).
namespace DevExpress.XtraLayout
{
    public partial class TabbedGroupPageCollection : Utils.BaseItemCollection { }
}
