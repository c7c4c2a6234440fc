// Stand-in members 035's report templates use (PripravSablonu, PripravMasterDetailSablonu: AppendHeader/AppendFooter; s11
// group g035): a document's sections with their headers and footers, a sub-document's whole range, deleting a range and
// inserting another range's content. The stand-in's document has one section; its headers and footers are plain-text
// sub-documents kept per kind (the stand-in's control does not draw them). Inserted content is the range's plain text.
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace DevExpress.XtraRichEdit.API.Native
{
    public enum HeaderFooterType { First, Odd, Even, Primary = Odd }
    public enum InsertOptions { KeepSourceFormatting, MatchDestinationFormatting, KeepTextOnly, UseDestinationStyles }

    public partial class Section
    {
        readonly Dictionary<HeaderFooterType, SubDocument> headers = new Dictionary<HeaderFooterType, SubDocument>();
        readonly Dictionary<HeaderFooterType, SubDocument> footers = new Dictionary<HeaderFooterType, SubDocument>();
        static SubDocument Get(Dictionary<HeaderFooterType, SubDocument> d, HeaderFooterType t)
        {
            if (!d.TryGetValue(t, out var s)) d[t] = s = new TextSubDocument();
            return s;
        }
        public SubDocument BeginUpdateHeader(HeaderFooterType type) => Get(headers, type);
        public SubDocument BeginUpdateHeader() => BeginUpdateHeader(HeaderFooterType.Primary);
        public void EndUpdateHeader(SubDocument document) { }
        public SubDocument BeginUpdateFooter(HeaderFooterType type) => Get(footers, type);
        public SubDocument BeginUpdateFooter() => BeginUpdateFooter(HeaderFooterType.Primary);
        public void EndUpdateFooter(SubDocument document) { }
    }

    public partial class SectionCollection : ReadOnlyCollection<Section>
    {
        internal SectionCollection(IList<Section> list) : base(list) { }
    }

    public partial class DocumentRange
    {
        /// <summary>The sub-document the range was taken from (ranges made by Range), for InsertDocumentContent.</summary>
        internal SubDocument Owner { get; set; }
    }

    public abstract partial class SubDocument
    {
        /// <summary>The whole text of the sub-document.</summary>
        public DocumentRange Range => new DocumentRange(0, (PlainText ?? string.Empty).Length) { Owner = this };
        public void Delete(DocumentRange range) { if (range != null) ReplacePlain(range.Start.ToInt, range.Length, string.Empty); }
        /// <summary>Inserts the source range's text at the position and returns the inserted range.</summary>
        public DocumentRange InsertDocumentContent(DocumentPosition pos, DocumentRange source, InsertOptions options)
        {
            var text = source?.Owner != null ? source.Owner.GetText(source) : string.Empty;
            ReplacePlain(pos.ToInt, 0, text);
            return new DocumentRange(pos.ToInt, text.Length) { Owner = this };
        }
        public DocumentRange InsertDocumentContent(DocumentPosition pos, DocumentRange source) => InsertDocumentContent(pos, source, InsertOptions.KeepSourceFormatting);
    }

    public partial class Document
    {
        SectionCollection sections;
        /// <summary>The document's sections: the stand-in has one.</summary>
        public SectionCollection Sections => sections ?? (sections = new SectionCollection(new List<Section> { new Section() }));
    }
}
