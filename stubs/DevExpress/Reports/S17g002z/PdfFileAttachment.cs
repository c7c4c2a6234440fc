// Stands in for the suite's file attachments of a PDF (DevExpress.Pdf.PdfFileAttachment, PdfDocumentProcessor.AttachFile):
// the attached files are embedded into the document by the PDFsharp package when SaveDocument writes it.
using System;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.Pdf
{
    public class PdfFileAttachment
    {
        public DateTimeOffset? CreationDate { get; set; }
        public DateTimeOffset? ModificationDate { get; set; }
        public byte[] Data { get; set; }
        public string FileName { get; set; }
        public string MimeType { get; set; }
        public string Description { get; set; }
    }

    public partial class PdfDocumentProcessor
    {
        readonly List<PdfFileAttachment> attachments = new List<PdfFileAttachment>();
        public void AttachFile(PdfFileAttachment attachment) => attachments.Add(attachment);

        void EmbedAttachments(string path)
        {
            if (attachments.Count == 0) return;
            using (var doc = PdfSharp.Pdf.IO.PdfReader.Open(path, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Modify))
            {
                foreach (var a in attachments) doc.AddEmbeddedFile(a.FileName, new MemoryStream(a.Data ?? new byte[0]));
                doc.Save(path);
            }
        }
    }
}
