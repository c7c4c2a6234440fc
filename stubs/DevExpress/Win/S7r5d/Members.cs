// Stands in for members of the DevExpress WinForms suite that 014's task windows (EditUloha, EditUlohaN) set:
// plain kept values, as the stand-in's other appearance/option members.
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTimeSpanEdit
    {
        /// <summary>Whether the milliseconds part of the span can be edited.</summary>
        public bool AllowEditMilliseconds { get; set; } = true;
    }
}

namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItemImageOptions
    {
        /// <summary>Gap in pixels between a layout item's image and its caption text.</summary>
        public int ImageToTextDistance { get; set; }
    }
}
