// Stands in for the suite's export options and printing commands (DevExpress.XtraPrinting): what the
// callers set before an export; the writers read the page range, sheet name and picture format.
using System;
using System.Drawing.Imaging;

namespace DevExpress.XtraPrinting
{
    public enum ChangingPermissions { None, InsertingDeletingRotating, FillingSigning, CommentingFillingSigning, AnyExceptExtractingPages }
    public enum PrintingPermissions { None, LowResolution, HighResolution }
    public enum PdfACompatibility { None, PdfA1b, PdfA2b, PdfA3b }
    public enum XlsxExportMode { SingleFile, SingleFilePageByPage, DifferentFiles }
    public enum TextExportMode { Value, Text }
    public enum HtmlExportMode { SingleFile, SingleFilePageByPage, DifferentFiles }
    public enum ImageExportMode { SingleFile, SingleFilePageByPage, DifferentFiles }

    public partial class PageByPageExportOptionsBase { public string PageRange { get; set; } = ""; }
    public partial class PdfPermissionsOptions
    {
        public ChangingPermissions ChangingPermissions { get; set; }
        public PrintingPermissions PrintingPermissions { get; set; } = PrintingPermissions.HighResolution;
        public bool EnableCopying { get; set; } = true;
    }
    public partial class PdfPasswordSecurityOptions
    {
        public PdfPermissionsOptions PermissionsOptions { get; } = new PdfPermissionsOptions();
        public string OpenPassword { get; set; } = "";
        public string PermissionsPassword { get; set; } = "";
    }
    public partial class PdfDocumentOptions { public string Author { get; set; } = ""; public string Title { get; set; } = ""; public string Subject { get; set; } = ""; public string Keywords { get; set; } = ""; public string Producer { get; set; } = ""; public string Application { get; set; } = ""; }
    public partial class PdfExportOptions : PageByPageExportOptionsBase
    {
        public bool ShowPrintDialogOnOpen { get; set; }
        public PdfPasswordSecurityOptions PasswordSecurityOptions { get; } = new PdfPasswordSecurityOptions();
        public PdfACompatibility PdfACompatibility { get; set; }
        public PdfDocumentOptions DocumentOptions { get; } = new PdfDocumentOptions();
        public bool ConvertImagesToJpeg { get; set; } = true;
    }
    public partial class RtfExportOptions : PageByPageExportOptionsBase { public bool ExportWatermarks { get; set; } = true; }
    public partial class XlsxExportOptions : PageByPageExportOptionsBase
    {
        public XlsxExportOptions() { }
        public XlsxExportOptions(TextExportMode mode) { TextExportMode = mode; }
        public XlsxExportMode ExportMode { get; set; }
        public TextExportMode TextExportMode { get; set; }
        public bool ExportHyperlinks { get; set; } = true;
        public bool ShowGridLines { get; set; }
        public string SheetName { get; set; } = "Sheet";
        public bool RawDataMode { get; set; }
    }
    public partial class HtmlExportOptions : PageByPageExportOptionsBase
    {
        public bool EmbedImagesInHTML { get; set; }
        public HtmlExportMode ExportMode { get; set; }
        public bool ExportWatermarks { get; set; } = true;
        public string Title { get; set; } = "";
    }
    public partial class ImageExportOptions : PageByPageExportOptionsBase
    {
        public ImageExportOptions() { }
        public ImageExportOptions(ImageFormat format) { Format = format; }
        public ImageExportMode ExportMode { get; set; }
        public ImageFormat Format { get; set; } = ImageFormat.Png;
        public int PageBorderWidth { get; set; } = 1;
        public int Resolution { get; set; } = 96;
    }

    /// <summary>
    /// This stub lists only some of the library's printing system commands.
    /// </summary>
    public enum PrintingSystemCommand
    {
        None, File, Find, Open, Save, Print, PrintDirect, PageSetup, EditPageHF, Scale, HandTool, Magnifier, ZoomOut, Zoom, ZoomIn,
        ShowFirstPage, ShowPrevPage, ShowNextPage, ShowLastPage, MultiplePages, FillBackground, Watermark, ExportFile, SendFile,
        ClosePreview, Customize, DocumentMap, Parameters, Thumbnails, ExportPdf, ExportHtm, ExportMht, ExportRtf, ExportDocx,
        ExportXls, ExportXlsx, ExportCsv, ExportTxt, ExportGraphic, ExportXps, SendPdf, SendMht, SendRtf, SendDocx, SendXls,
        SendXlsx, SendCsv, SendTxt, SendGraphic, SendXps, View, Background, PageLayout, PageLayoutFacing, PageLayoutContinuous,
        StopPageBuilding, PageMargins, PaperSize, PageOrientation, Copy, Pointer, SubmitParameters, HighlightEditingFields
    }
}
