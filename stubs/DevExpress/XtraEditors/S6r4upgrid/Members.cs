// Stands in for two DevExpress editor look settings that 014 designers set (r4upgrid):
// BaseEdit.UseOptimizedRendering (frmXapiUdalosti, GridHovory memo editors) and
// ProgressBarControl.ShowProgressInTaskBar (ExportDatabazyForm). Windows Forms draws the same either way;
// the values are kept as set.
namespace DevExpress.XtraEditors
{
    public partial class BaseEdit { public bool UseOptimizedRendering { get; set; } }
    public partial class ProgressBarControl { public bool ShowProgressInTaskBar { get; set; } }
}
