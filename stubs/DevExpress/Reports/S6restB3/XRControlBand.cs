// Stands in for two XtraReports XRControl members a 014 report layout uses: BottomF (the bottom edge, TopF + HeightF)
// and Band (the band that holds the control, found through its parents).
namespace DevExpress.XtraReports.UI
{
    public partial class XRControl
    {
        public float BottomF => TopF + HeightF;
        public Band Band
        {
            get
            {
                for (XRControl c = Parent; c != null; c = c.Parent)
                    if (c is Band b) return b;
                return null;
            }
        }
    }
}
