// Stand-in members 035's EditVzorovyText and EditSablonaReviznejSpravy use (s11 group g035): the document's selection,
// the paragraphs a range touches, and the editor's view direction (kept, the stand-in draws left to right).
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;

namespace DevExpress.XtraRichEdit
{
    public enum DocumentViewDirection { Auto, LeftToRight, RightToLeft }
    public partial class RichEditControl { public DocumentViewDirection DocumentViewDirection { get; set; } }
}

namespace DevExpress.XtraRichEdit.API.Native
{
    public partial class ReadOnlyParagraphCollection : ReadOnlyCollection<Paragraph>
    {
        internal ReadOnlyParagraphCollection(IList<Paragraph> list) : base(list) { }
    }

    public partial class ParagraphCollection
    {
        /// <summary>The paragraphs the range starts in, ends in or covers.</summary>
        public ReadOnlyParagraphCollection Get(DocumentRange range) =>
            new ReadOnlyParagraphCollection(Split().Where(p => p.Start <= range.End.ToInt && p.Start + p.Length >= range.Start.ToInt).ToList());
    }

    public partial class Document
    {
        /// <summary>The control's selection; a document without a control has an empty one at its start.</summary>
        public DocumentRange Selection
        {
            get => owner != null ? new DocumentRange(owner.SelectionStart, owner.SelectionLength) : new DocumentRange(0, 0);
            set { if (owner != null && value != null) owner.Select(value.Start.ToInt, value.Length); }
        }
    }
}
