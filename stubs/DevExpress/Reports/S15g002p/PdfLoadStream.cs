// Stands in for the PDF document API's load from a stream (DevExpress.Pdf.PdfDocumentProcessor.LoadDocument(Stream)),
// as 002's GenerovanieDPD loads a downloaded shipping label: the stream is kept in a temporary file and loaded from there.
using System.IO;

namespace DevExpress.Pdf
{
    public partial class PdfDocumentProcessor
    {
        public void LoadDocument(Stream stream)
        {
            var path = System.IO.Path.GetTempFileName();
            using (var f = File.Create(path)) stream.CopyTo(f);
            LoadDocument(path);
        }
    }
}
