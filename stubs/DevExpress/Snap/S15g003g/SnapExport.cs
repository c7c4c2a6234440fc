// Stands in for SnapDocument.ExportDocument (003's print forms TlacakPracZmluvy and TlacakELDP write the filled
// document to a file): the document as the Snap control holds it, saved in the format asked for.
namespace DevExpress.Snap.Core.API
{
    public partial class SnapDocument
    {
        public void ExportDocument(string fileName, XtraRichEdit.DocumentFormat format) => SaveDocument(fileName, format);
    }
}
