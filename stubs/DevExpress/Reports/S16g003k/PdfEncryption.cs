// Stands in for the suite's saving of a PDF with passwords (DevExpress.Pdf.PdfSaveOptions, PdfEncryptionOptions,
// PdfDocumentProcessor.SaveDocument(path, options)): the document is written as SaveDocument(path) writes it, then
// encrypted with the user (open) and owner passwords by the PDFsharp package.
namespace DevExpress.Pdf
{
    public class PdfEncryptionOptions
    {
        public string UserPasswordString { get; set; }
        public string OwnerPasswordString { get; set; }
    }

    public class PdfSaveOptions
    {
        public PdfEncryptionOptions EncryptionOptions { get; set; }
    }

    public partial class PdfDocumentProcessor
    {
        public void SaveDocument(string path, PdfSaveOptions options)
        {
            SaveDocument(path);
            var enc = options?.EncryptionOptions;
            if (enc == null || (string.IsNullOrEmpty(enc.UserPasswordString) && string.IsNullOrEmpty(enc.OwnerPasswordString))) return;
            using (var doc = PdfSharp.Pdf.IO.PdfReader.Open(path, PdfSharp.Pdf.IO.PdfDocumentOpenMode.Modify))
            {
                if (!string.IsNullOrEmpty(enc.UserPasswordString)) doc.SecuritySettings.UserPassword = enc.UserPasswordString;
                doc.SecuritySettings.OwnerPassword = string.IsNullOrEmpty(enc.OwnerPasswordString) ? enc.UserPasswordString : enc.OwnerPasswordString;
                doc.Save(path);
            }
        }
    }
}
