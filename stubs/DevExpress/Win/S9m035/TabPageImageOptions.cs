// Stands in for DevExpress.XtraTab.XtraTabPageImageOptions.Padding (035's device windows set the space around a tab
// page's image): kept as set.
using System.Windows.Forms;

namespace DevExpress.XtraTab
{
    public partial class XtraTabPageImageOptions
    {
        public Padding Padding { get; set; }
    }
}
