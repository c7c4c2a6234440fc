// Stands in for ribbon pieces the dashboard designer's ribbon uses that are not dashboard-specific
// (DevExpress.XtraBars.RibbonGalleryBarItem, backstage tab/button items) and for the rich-text editor's
// repository items shown in that ribbon (DevExpress.XtraRichEdit.Design / .Forms.Design): plain items that keep what is set.
using System.ComponentModel;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraBars
{
    /// <summary>A gallery shown inside a ribbon item.</summary>
    public partial class InRibbonGallery : StandaloneGallery
    {
        public int RowCount { get; set; }
        public Utils.Drawing.ImageLayoutMode ItemImageLayout { get; set; }
        public Utils.Locations ItemImageLocation { get; set; }
        public bool FixedHoverImageSize { get; set; }
    }
    /// <summary>A ribbon item holding a gallery; clicking it raises ItemClick like any item.</summary>
    public partial class RibbonGalleryBarItem : BarItem
    {
        public RibbonGalleryBarItem() { }
        public InRibbonGallery Gallery { get; } = new InRibbonGallery();
    }
}
namespace DevExpress.XtraBars.Ribbon
{
    /// <summary>An entry of a backstage view (File menu page).</summary>
    public partial class BackstageViewItem : Component { public string Caption { get; set; } public string Name { get; set; } public bool Visible { get; set; } = true; }
    public partial class BackstageViewTabItem : BackstageViewItem { public BackstageViewClientControl ContentControl { get; set; } public bool Selected { get; set; } }
    public partial class BackstageViewButtonItem : BackstageViewItem { }
}
namespace DevExpress.XtraRichEdit.UI
{
    public partial class GalleryChangeTableStyleItem
    {
        public object CurrentItem { get; set; }
        public object DeleteItemLink { get; set; }
        public object ModifyItemLink { get; set; }
        public object NewItemLink { get; set; }
        public object PopupGallery { get; set; }
    }
}
namespace DevExpress.XtraRichEdit.Design
{
    public partial class RepositoryItemRichEditFontSizeEdit : XtraEditors.Repository.RepositoryItemComboBox { public object Control { get; set; } }
}
namespace DevExpress.XtraRichEdit.Forms.Design
{
    public partial class RepositoryItemBorderLineStyle : XtraEditors.Repository.RepositoryItemComboBox { public object Control { get; set; } }
    public partial class RepositoryItemBorderLineWeight : XtraEditors.Repository.RepositoryItemComboBox { public object Control { get; set; } }
    public partial class RepositoryItemFloatingObjectOutlineWeight : XtraEditors.Repository.RepositoryItemComboBox { public object Control { get; set; } }
}
