// Stand-in members 035's inspection-report editors use (EditReviznaSprava/N; s11 group g035): a range's RTF, select all,
// appending another document's range, the document as Office Open XML bytes, and the editor's PDF export. The stand-in
// has no DOCX writer: OpenXmlBytes carries the document's RTF, and reading bytes that are not RTF leaves the document
// as it is. The PDF is the shown text laid out by the document server's export.
using System.Text;

namespace DevExpress.XtraRichEdit.API.Native
{
    public partial class Document
    {
        /// <summary>The RTF of the range (a document without a control: its whole RTF).</summary>
        public string GetRtfText(DocumentRange range)
        {
            if (owner == null || range == null) return RtfText;
            int s = owner.SelectionStart, l = owner.SelectionLength;
            owner.Select(range.Start.ToInt, range.Length);
            var rtf = owner.SelectedRtf;
            owner.Select(s, l);
            return rtf;
        }
        public void SelectAll() => owner?.SelectAll();
        /// <summary>Appends the range's content (with its formatting when it comes from a document).</summary>
        public void AppendDocumentContent(DocumentRange range)
        {
            if (range?.Owner is Document d) AppendRtfText(d.GetRtfText(range));
            else if (range?.Owner != null) AppendText(range.Owner.GetText(range));
        }
        public byte[] OpenXmlBytes
        {
            get => Encoding.UTF8.GetBytes(RtfText ?? string.Empty);
            set
            {
                var text = value == null ? string.Empty : Encoding.UTF8.GetString(value);
                if (text.StartsWith(@"{\rtf")) RtfText = text;
            }
        }
    }
}

namespace DevExpress.XtraRichEdit
{
    public partial class RichEditControl
    {
        public void ExportToPdf(string path) => new RichEditDocumentServer { RtfText = RtfText }.ExportToPdf(path);
    }
}
