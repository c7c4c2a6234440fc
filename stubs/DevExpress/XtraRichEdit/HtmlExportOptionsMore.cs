// Stands in for the DevExpress.XtraRichEdit HTML export options 041's tKatalog sets (which root tag the export
// writes, how CSS properties are written). The stand-in's HTML comes from RtfPipe as a fragment with inline
// styles, which is what Body with Inline asks for; the options keep what is set.
namespace DevExpress.XtraRichEdit.Export.Html
{
    public enum ExportRootTag { Html, Body }
    public enum CssPropertiesExportType { Link, Style, Inline }
}
namespace DevExpress.XtraRichEdit
{
    public partial class HtmlDocumentExporterOptions
    {
        public Export.Html.ExportRootTag ExportRootTag { get; set; }
        public Export.Html.CssPropertiesExportType CssPropertiesExportType { get; set; }
    }
}
