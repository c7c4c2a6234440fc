// Stands in for the PDF document API's printing (DevExpress.Pdf.PdfPrinterSettings, PdfDocumentProcessor.Print):
// there is no printer here; a print to file (PrinterSettings.PrintToFile with PrintFileName) writes the loaded
// document to that file, any other print does nothing (021 CalririoService and SDSService print shipping labels).
using System.Drawing.Printing;
using System.IO;

namespace DevExpress.Pdf
{
    public class PdfPrinterSettings
    {
        public PdfPrinterSettings() : this(new PrinterSettings()) { }
        public PdfPrinterSettings(PrinterSettings settings) { Settings = settings; }
        public PrinterSettings Settings { get; }
    }

    public partial class PdfDocumentProcessor
    {
        public void Print(PdfPrinterSettings printerSettings)
        {
            var s = printerSettings?.Settings;
            if (s != null && s.PrintToFile && !string.IsNullOrEmpty(s.PrintFileName)) File.WriteAllBytes(s.PrintFileName, Merged());
        }
    }
}
