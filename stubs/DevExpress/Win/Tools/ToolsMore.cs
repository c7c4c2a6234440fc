// Stands in for DevExpress members the tools screens use: navigator buttons, layout image alignment, a column's search caption, popup menu updates, zip extraction with overwrite, the async list wrapper type.
using System.Drawing;
using System.IO;

namespace DevExpress.XtraEditors
{
    /// <summary>A panel of a SplitContainerControl (the stand-in's panels are Windows Forms SplitterPanels).</summary>
    public partial class SplitGroupPanel : System.Windows.Forms.Panel { }
}
namespace DevExpress.XtraGrid
{
    /// <summary>One button of a data navigator; the stand-in's navigator keeps what is set.</summary>
    public partial class NavigatorButton { public bool Visible { get; set; } = true; public bool Enabled { get; set; } = true; public string Hint { get; set; } }
    public partial class NavigatorButtons
    {
        public NavigatorButton Append { get; } = new NavigatorButton();
        public NavigatorButton CancelEdit { get; } = new NavigatorButton();
        public NavigatorButton Edit { get; } = new NavigatorButton();
        public NavigatorButton Remove { get; } = new NavigatorButton();
    }
}
namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItemImageOptions { public ContentAlignment Alignment { get; set; } = ContentAlignment.MiddleLeft; }
}
namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn
    {
        string customizationSearchCaption;
        /// <summary>The caption the column chooser searches by; the column's caption when none is set.</summary>
        public string CustomizationSearchCaption { get => string.IsNullOrEmpty(customizationSearchCaption) ? Caption : customizationSearchCaption; set => customizationSearchCaption = value; }
        public Views.Base.ShowButtonModeEnum ShowButtonMode { get; set; }
    }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>What a copy to the clipboard includes; the stand-in keeps what is set.</summary>
    public partial class GridOptionsClipboard { public Utils.DefaultBoolean CopyColumnHeaders { get; set; } }
}
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        public Grid.GridOptionsClipboard OptionsClipboard { get; } = new Grid.GridOptionsClipboard();
        /// <summary>The value of the focused cell (focused row, focused column).</summary>
        public object GetFocusedValue() => GetRowCellValue(FocusedRowHandle, FocusedColumn);
    }
}
namespace DevExpress.XtraTreeList
{
    public partial class TreeList
    {
        /// <summary>The visible column at the index, Nothing outside them.</summary>
        public Columns.TreeListColumn GetColumnByVisibleIndex(int index) { var v = VisibleColumns; return index >= 0 && index < v.Count ? v[index] : null; }
        /// <summary>The layout (columns' order and widths) saved and restored whatever the options say.</summary>
        public void SaveLayoutToXml(string path, Utils.OptionsLayoutBase options) => SaveLayoutToXml(path);
        public void RestoreLayoutFromXml(string path, Utils.OptionsLayoutBase options) => RestoreLayoutFromXml(path);
    }
}
namespace DevExpress.XtraTreeList.Columns
{
    /// <summary>What the auto-filter row holds for a column.</summary>
    public partial class TreeListColumnFilterInfo { public object AutoFilterRowValue { get; set; } }
    public partial class TreeListColumn { public TreeListColumnFilterInfo FilterInfo { get; } = new TreeListColumnFilterInfo(); }
}
namespace DevExpress.DataAccess.UI.ExpressionEditor
{
    /// <summary>The expression editor window: the expression the user wrote.</summary>
    public partial class ExpressionEditorView : System.Windows.Forms.Form { public string ExpressionString { get; set; } }
}
namespace DevExpress.XtraBars
{
    public partial class PopupMenu
    {
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
}
namespace DevExpress.Compression
{
    public enum AllowFileOverwriteMode { Custom, Allow, Forbidden }
    public partial class ZipArchive
    {
        /// <summary>Extracts the archive read from a file; existing files are replaced only with Allow.</summary>
        public void Extract(string targetDirectory, AllowFileOverwriteMode mode)
        {
            if (readFrom == null) return;
            using (var z = System.IO.Compression.ZipFile.OpenRead(readFrom))
                foreach (var e in z.Entries)
                {
                    var ciel = Path.Combine(targetDirectory, e.FullName);
                    if (string.IsNullOrEmpty(e.Name)) { Directory.CreateDirectory(ciel); continue; }
                    if (File.Exists(ciel) && mode != AllowFileOverwriteMode.Allow) continue;
                    Directory.CreateDirectory(Path.GetDirectoryName(ciel));
                    System.IO.Compression.ZipFileExtensions.ExtractToFile(e, ciel, true);
                }
        }
    }
}
namespace DevExpress.Data.Helpers
{
    /// <summary>The list a grid shows while its source loads asynchronously; the stand-in loads synchronously, so none is made.</summary>
    public partial class AsyncListWrapper { }
}
