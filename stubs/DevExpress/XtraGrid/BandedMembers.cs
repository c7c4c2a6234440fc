// Stand-in for DevExpress XtraGrid banded views: what the banded grid lacked here (the band header custom-draw
// event, raised for each band when the view lays out its display, and a band's image index).
using System;
using System.Linq;
using DevExpress.Utils;

namespace DevExpress.XtraGrid.Views.BandedGrid
{
    public partial class BandHeaderCustomDrawEventArgs : Base.CustomDrawObjectEventArgs
    {
        public BandHeaderCustomDrawEventArgs(GridBand band) { Band = band; Appearance = band?.AppearanceHeader ?? new AppearanceObject(); }
        public GridBand Band { get; }
        /// <summary>The band's header appearance: what the handler sets stays on the band.</summary>
        public new AppearanceObject Appearance { get; }
    }
    public delegate void BandHeaderCustomDrawEventHandler(object sender, BandHeaderCustomDrawEventArgs e);

    public partial class GridBand
    {
        public int ImageIndex { get; set; } = -1;
        public GridBandImageOptions ImageOptions { get; } = new GridBandImageOptions();
    }
    public partial class GridBandImageOptions { public int ImageIndex { get; set; } = -1; public System.Drawing.Image Image { get; set; } }

    public partial class BandedGridView
    {
        public event BandHeaderCustomDrawEventHandler CustomDrawBandHeader;
        protected override void UpdateDisplay()
        {
            base.UpdateDisplay();
            if (CustomDrawBandHeader == null) return;
            foreach (var b in Bands.Where(b => b.Visible).ToList()) CustomDrawBandHeader(this, new BandHeaderCustomDrawEventArgs(b));
        }
    }
}
