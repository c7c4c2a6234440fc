// g002l: members 002's label print (rptEtikety) and parameter window (EditParameter's designer) set that the stand-in lacked.
namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItem
    {
        /// <summary>As DevExpress: the item's accessible role (set by designers; kept, the stand-in has no accessibility layer).</summary>
        public System.Windows.Forms.AccessibleRole AccessibleRole { get; set; } = System.Windows.Forms.AccessibleRole.Default;
    }
}
namespace DevExpress.XtraReports.UI
{
    public partial class ReportPrintOptions
    {
        /// <summary>As DevExpress: blank detail rows before the first data row (rptEtikety: the labels already used on the
        /// sheet); kept, the stand-in's layouter does not skip them.</summary>
        public int BlankDetailCount { get; set; }
    }
}
