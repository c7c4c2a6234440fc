// Stands in for members of the DevExpress WinForms controls that restB3's 014 files set in designers:
// BaseControl.ToolTipAnchor and SimpleButton's ImageToTextAlignment (kept in its ImageOptions).
namespace DevExpress.XtraEditors
{
    public partial class BaseControl
    {
        public DevExpress.Utils.ToolTipAnchor ToolTipAnchor { get; set; }
    }
    public partial class BaseButton
    {
        public ImageAlignToText ImageToTextAlignment { get => ImageOptions.ImageToTextAlignment; set => ImageOptions.ImageToTextAlignment = value; }
    }
}
