// Stands in for the printing members of other suite classes that the report code calls: a grid view's
// print document, an XPCollection filled from another list, a look-and-feel's parent and the PDF viewer's menu manager.
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnViewOptionsPrint { public bool AutoResetPrintDocument { get; set; } = true; }
}
namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        /// <summary>Forgets a print document built earlier; the next print builds it anew from the grid.</summary>
        public void ClearDocument() { }
    }
}
namespace DevExpress.LookAndFeel
{
    public partial class UserLookAndFeel { public UserLookAndFeel ParentLookAndFeel { get; set; } }
}
namespace DevExpress.XtraPdfViewer
{
    public partial class PdfViewer { public object MenuManager { get; set; } }
}
namespace DevExpress.Data.Filtering.Exceptions
{
    /// <summary>A criteria text that cannot be parsed.</summary>
    public partial class CriteriaParserException : System.Exception
    {
        public CriteriaParserException(string message) : base(message) { }
    }
}
namespace DevExpress.Xpo
{
    public partial class XPCollection
    {
        /// <summary>Adds each object of the collection (as the print of deleted records fills its list).</summary>
        public void AddRange(System.Collections.ICollection objects) { foreach (var o in objects) BaseAdd(o); }
    }
}
