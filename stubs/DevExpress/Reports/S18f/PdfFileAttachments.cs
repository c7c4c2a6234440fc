// Stands in for the suite's list of the files attached to a loaded PDF (DevExpress.Pdf.PdfDocument.FileAttachments,
// which 002's ImportIneXml_IsdocFD reads to take the ISDOC invoice out of a PDF): the embedded files of the loaded
// document, read by the PdfPig package.
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.Pdf
{
    public partial class PdfDocument
    {
        internal PdfDocumentProcessor owner;
        public IEnumerable<PdfFileAttachment> FileAttachments => owner == null ? new List<PdfFileAttachment>() : owner.EmbeddedFiles();
    }

    public partial class PdfDocumentProcessor
    {
        internal List<PdfFileAttachment> EmbeddedFiles()
        {
            var result = new List<PdfFileAttachment>();
            foreach (var p in parts)
                using (var d = UglyToad.PdfPig.PdfDocument.Open(p))
                    if (d.Advanced.TryGetEmbeddedFiles(out var files))
                        foreach (var f in files)
                            result.Add(new PdfFileAttachment { FileName = f.Name, Data = f.Bytes.ToArray() });
            return result;
        }
    }
}
