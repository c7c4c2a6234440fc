// Stands in for the suite's grid Excel export (XtraPrinting Xls/Xlsx export options, ColumnView.ExportToXlsx/ExportToXls
// with options) and the grid's cell-editor drawing helper: the xlsx export writes a real Office Open XML workbook of the
// view's visible columns and rows as shown; the xls export (BIFF, which no served package here writes) keeps the grid's
// tab-separated text export.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Text;
using DevExpress.Utils;
using DevExpress.Utils.Drawing;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraPrinting
{
    public partial class XlsxExportOptionsEx : XlsxExportOptions
    {
        /// <summary>
        /// This stub's ExportToXlsx never reads these three flags, whereas the DevExpress export
        /// honours them.
        /// </summary>
        public DefaultBoolean AllowConditionalFormatting { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowGroupSummaries { get; set; } = DefaultBoolean.Default;
        public DefaultBoolean ShowTotalSummaries { get; set; } = DefaultBoolean.Default;
        public CultureInfo DocumentCulture { get; set; } = CultureInfo.CurrentCulture;
    }
    public partial class XlsExportOptions : PageByPageExportOptionsBase
    {
        public XlsExportOptions() { }
        public XlsExportOptions(TextExportMode textExportMode, bool showGridLines, bool exportHyperlinks) { TextExportMode = textExportMode; ShowGridLines = showGridLines; ExportHyperlinks = exportHyperlinks; }
        public TextExportMode TextExportMode { get; set; }
        public bool ShowGridLines { get; set; }
        public bool ExportHyperlinks { get; set; } = true;
        public string SheetName { get; set; } = "Sheet";
    }
    public partial class XlsExportOptionsEx : XlsExportOptions
    {
        public DefaultBoolean AllowConditionalFormatting { get; set; } = DefaultBoolean.Default;
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        /// <summary>Writes the visible columns (captions, then each row's display text; numbers as numbers) as an .xlsx workbook.</summary>
        public void ExportToXlsx(string path, XlsxExportOptions options)
        {
            var cols = VisibleColumns.ToList();
            var rows = new List<List<string>> { cols.Select(c => c.GetCaption()).ToList() };
            for (int h = 0; h < RowCount; h++)
                rows.Add(cols.Select(c => options != null && options.TextExportMode == TextExportMode.Value ? CellText(GetRowCellValue(h, c), GetRowCellDisplayText(h, c)) : GetRowCellDisplayText(h, c)).ToList());
            // Unlike the DevExpress export, this writes one plain sheet of header and cell text,
            // with no styles, column widths, group rows or summaries.
            using (var fs = File.Create(path)) GridXlsx.Write(fs, rows, options?.SheetName);
        }
        public void ExportToXls(string path, XlsExportOptions options) => GridControl?.ExportToXls(path, options);

        static string CellText(object value, string display)
        {
            switch (value)
            {
                case null: return display;
                // Dates keep their display text even in Value mode, so they arrive as strings,
                // where the DevExpress export writes real date cells.
                case DateTime d: return display;
                case IFormattable f when value is decimal || value is double || value is float || value is int || value is long || value is short:
                    return f.ToString(null, CultureInfo.InvariantCulture);
                default: return display;
            }
        }
    }

    internal static class GridXlsx
    {
        static string X(string s) => System.Security.SecurityElement.Escape(s ?? "");
        static string Col(int i) { var s = ""; i++; while (i > 0) { int m = (i - 1) % 26; s = (char)('A' + m) + s; i = (i - 1) / 26; } return s; }
        public static void Write(Stream output, List<List<string>> rows, string sheetName)
        {
            var sheet = new StringBuilder("<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?>\n<worksheet xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\"><sheetData>");
            for (int r = 0; r < rows.Count; r++)
            {
                sheet.Append($"<row r=\"{r + 1}\">");
                for (int c = 0; c < rows[r].Count; c++)
                {
                    var text = rows[r][c] ?? "";
                    if (r > 0 && double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, out var d))
                        sheet.Append($"<c r=\"{Col(c)}{r + 1}\"><v>{d.ToString(CultureInfo.InvariantCulture)}</v></c>");
                    else sheet.Append($"<c r=\"{Col(c)}{r + 1}\" t=\"inlineStr\"><is><t xml:space=\"preserve\">{X(text)}</t></is></c>");
                }
                sheet.Append("</row>");
            }
            sheet.Append("</sheetData></worksheet>");
            using (var zip = new ZipArchive(output, ZipArchiveMode.Create, true))
            {
                void E(string name, string body) { using (var w = new StreamWriter(zip.CreateEntry(name).Open(), new UTF8Encoding(false))) w.Write(body); }
                E("[Content_Types].xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Types xmlns=\"http://schemas.openxmlformats.org/package/2006/content-types\"><Default Extension=\"rels\" ContentType=\"application/vnd.openxmlformats-package.relationships+xml\"/><Default Extension=\"xml\" ContentType=\"application/xml\"/><Override PartName=\"/xl/workbook.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml\"/><Override PartName=\"/xl/worksheets/sheet1.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml\"/></Types>");
                E("_rels/.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument\" Target=\"xl/workbook.xml\"/></Relationships>");
                E("xl/workbook.xml", $"<?xml version=\"1.0\" encoding=\"UTF-8\"?><workbook xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\" xmlns:r=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships\"><sheets><sheet name=\"{X(string.IsNullOrEmpty(sheetName) ? "Sheet1" : sheetName)}\" sheetId=\"1\" r:id=\"rId1\"/></sheets></workbook>");
                E("xl/_rels/workbook.xml.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet\" Target=\"worksheets/sheet1.xml\"/></Relationships>");
                E("xl/worksheets/sheet1.xml", sheet.ToString());
            }
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.Drawing
{
    public partial class GridViewDrawArgs
    {
        public GridViewDrawArgs() { }
        public GridViewDrawArgs(GraphicsCache cache, ViewInfo.GridViewInfo viewInfo, Rectangle bounds) { Cache = cache; ViewInfo = viewInfo; Bounds = bounds; }
        public Rectangle Bounds { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public partial class GridCellInfo { public RepositoryItem Editor { get; set; } }
}

namespace DevExpress.XtraGrid
{
    /// <summary>Draws a cell's editor: its display text at the given point in the appearance's font and colour.</summary>
    public partial class GridEditorContainerHelper
    {
        /// <summary>
        /// This stub ignores the repository item and draws only the display text, whereas
        /// DevExpress paints the whole editor through the item's painter.
        /// </summary>
        public void DrawCellEdit(Views.Grid.Drawing.GridViewDrawArgs e, RepositoryItem item, object viewInfo, AppearanceObject appearance, Point location)
        {
            var text = (viewInfo as DevExpress.XtraEditors.ViewInfo.BaseEditViewInfo)?.DisplayText;
            var g = e?.Cache?.Graphics;
            if (g == null || string.IsNullOrEmpty(text)) return;
            using (var b = new SolidBrush(appearance?.ForeColor.IsEmpty == false ? appearance.ForeColor : SystemColors.ControlText))
                g.DrawString(text, appearance?.Font ?? AppearanceObject.DefaultFont, b, location);
        }
    }
    public partial class GridControl
    {
        GridEditorContainerHelper editorHelper;
        public GridEditorContainerHelper EditorHelper => editorHelper ?? (editorHelper = new GridEditorContainerHelper());
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCalcEdit { public string EditMask { get => Mask.EditMask; set => Mask.EditMask = value; } }
}

namespace DevExpress.XtraBars.Docking2010.Views
{
    public interface IBaseViewController { void CloseAll(); }
    public partial class BaseViewController : IBaseViewController { }
}
