// Stands in for the suite's PDF document API (DevExpress.Pdf.PdfDocumentProcessor): create a document, append
// other PDF files to it and write it when closed; load and save one. Joining the files is handed on to the
// PdfPig package's merger.
using System;
using System.Collections.Generic;
using System.IO;

namespace DevExpress.Pdf
{
    public partial class PdfDocument
    {
        internal PdfDocument(int pages) { Pages = new List<PdfPage>(); }
        public List<PdfPage> Pages { get; }
    }

    public partial class PdfDocumentProcessor : IDisposable
    {
        readonly List<string> parts = new List<string>();
        string target;
        /// <summary>Starts a new document that CloseDocument (or Dispose) writes to the file.</summary>
        public void CreateEmptyDocument(string path) { parts.Clear(); target = path; }
        public void AppendDocument(string path) { if (File.Exists(path)) parts.Add(path); else throw new FileNotFoundException("PDF not found.", path); }
        public void LoadDocument(string path) { parts.Clear(); parts.Add(path); target = null; }
        public PdfDocument Document
        {
            get
            {
                int n = 0;
                foreach (var p in parts) using (var d = UglyToad.PdfPig.PdfDocument.Open(p)) n += d.NumberOfPages;
                return new PdfDocument(n, this);
            }
        }
        public void SaveDocument(string path) { File.WriteAllBytes(path, Stamped(Filled(Merged()))); EmbedAttachments(path); }
        internal byte[] Merged()
        {
            if (parts.Count == 0) return EmptyPdf();
            if (parts.Count == 1) return File.ReadAllBytes(parts[0]);
            return UglyToad.PdfPig.Writer.PdfMerger.Merge(parts.ToArray());
        }
        static byte[] EmptyPdf()
        {
            using (var ms = new MemoryStream())
            {
                XtraPrinting.Export.PdfWriter.Write(ms, new List<XtraPrinting.Page>(), null);
                return ms.ToArray();
            }
        }
        public void CloseDocument()
        {
            if (target != null) File.WriteAllBytes(target, Merged());
            target = null; parts.Clear();
        }
        public void Dispose() => CloseDocument();
    }
}
