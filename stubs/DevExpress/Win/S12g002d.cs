// g002d: members 002's document windows use that the stand-in lacked (one small file, to keep merges apart).
using System;
namespace DevExpress.XtraEditors
{
    public partial class LookUpEditBase
    {
        /// <summary>Raised when Properties.DataSource is set.</summary>
        public event EventHandler DataSourceChanged;
        internal void OnDataSourceChanged() => DataSourceChanged?.Invoke(this, EventArgs.Empty);
    }
}
namespace DevExpress.XtraLayout
{
    public partial class LayoutGroup
    {
        /// <summary>Whether the caption shows its image (kept as set; the stand-in draws no caption images).</summary>
        public bool CaptionImageVisible { get; set; } = true;
    }
}
namespace DevExpress.Skins
{
    public partial class Skin
    {
        /// <summary>The skin's colour for a system colour; the stand-in's skins use the system colours, so it is the colour itself.</summary>
        public System.Drawing.Color TranslateColor(System.Drawing.Color color) => color;
    }
}
namespace DevExpress.XtraTab
{
    /// <summary>As in DevExpress, a tab page's image options are image-collection options (designers cast them so).</summary>
    public partial class XtraTabPageImageOptions : DevExpress.Utils.ImageCollectionImageOptions { }
}
namespace DevExpress.Utils
{
    public partial class ToolTipControllerShowEventArgs
    {
        /// <summary>Whether the tooltip hides by itself after its delay (kept as set).</summary>
        public bool AutoHide { get; set; } = true;
    }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        /// <summary>The text typed so far in an incremental search; the stand-in keeps none, so it is empty.</summary>
        public string GetIncrementalText() => "";
    }
}
namespace DevExpress.XtraGrid.Editors
{
    /// <summary>The search lookup's popup control with its find box; the stand-in's popup forms hold none, so searches for it find nothing.</summary>
    public partial class SearchEditLookUpPopup : System.Windows.Forms.Control
    {
        public DevExpress.XtraEditors.TextEdit FindTextBox { get; } = new DevExpress.XtraEditors.TextEdit();
    }
}
namespace DevExpress.XtraEditors
{
    public partial class TextBoxMaskBox
    {
        /// <summary>The editor that owns this text box (its parent editor, or Nothing).</summary>
        public BaseEdit OwnerEdit => Parent as BaseEdit;
    }
}
