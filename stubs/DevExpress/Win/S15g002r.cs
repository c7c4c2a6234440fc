// g002r: member 002's e-invoice dialog (eFakturaDialog) sets on the folder dialog stand-in.
namespace DevExpress.XtraEditors
{
    public partial class XtraFolderBrowserDialog
    {
        /// <summary>As DevExpress: lets files be dragged from the dialog (kept; the stand-in wraps the plain folder dialog).</summary>
        public bool AllowDragDrop { get; set; }
    }
}
