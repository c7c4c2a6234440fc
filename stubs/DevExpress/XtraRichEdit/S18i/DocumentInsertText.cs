// Stand-in for DevExpress.XtraRichEdit.API.Native.Document.InsertText at a document position (002's FormGenerovanieDL
// joins delivery notes' texts in a document without a control): the text goes in at that place of the plain text.
namespace DevExpress.XtraRichEdit.API.Native
{
    public partial class Document
    {
        public DocumentRange InsertText(DocumentPosition position, string text)
        {
            var t = text ?? string.Empty;
            var at = position?.ToInt ?? 0;
            ReplacePlain(at, 0, t);
            return new DocumentRange(at, t.Length);
        }
    }
}
