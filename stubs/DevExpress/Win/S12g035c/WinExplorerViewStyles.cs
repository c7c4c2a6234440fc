// s12g035c: the image sizes of the WinExplorer view's styles and its thumbnail cache (035 PanelObrazkyDrahaVTZV3).
namespace DevExpress.XtraGrid.Views.WinExplorer
{
    public partial class WinExplorerView
    {
        public WinExplorerViewStyleOptionsCollection OptionsViewStyles { get; } = new WinExplorerViewStyleOptionsCollection();
        public WinExplorerViewOptionsImageLoad OptionsImageLoad { get; } = new WinExplorerViewOptionsImageLoad();
    }
    public partial class WinExplorerViewStyleOptions { public System.Drawing.Size ImageSize { get; set; } }
    public partial class WinExplorerViewStyleOptionsCollection
    {
        public WinExplorerViewStyleOptions Small { get; } = new WinExplorerViewStyleOptions();
        public WinExplorerViewStyleOptions Medium { get; } = new WinExplorerViewStyleOptions();
        public WinExplorerViewStyleOptions Large { get; } = new WinExplorerViewStyleOptions();
        public WinExplorerViewStyleOptions ExtraLarge { get; } = new WinExplorerViewStyleOptions();
    }
    public partial class WinExplorerViewOptionsImageLoad { public bool CacheThumbnails { get; set; } = true; public bool AsyncLoad { get; set; } }
}
