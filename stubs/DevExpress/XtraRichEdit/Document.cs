// Stand-in for DevExpress.XtraRichEdit.API.Native (the document model of the rich text editor), not served by any registry.
// The document is the RichTextBox of its RichEditControl: paragraphs are its lines, formatting is applied to their text.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraRichEdit.API.Native
{
    public enum NumberingType { Simple, Bullet, MultiLevel }
    public enum NumberingFormat { Decimal, Bullet, LowerLetter, UpperLetter, LowerRoman, UpperRoman, None }
    public enum ParagraphFirstLineIndent { None, Indented, Hanging }
    public enum ParagraphAlignment { Left, Right, Center, Justify }

    public partial class Document
    {
        readonly RichEditControl owner;
        readonly RichEditDocumentServer server;   // a document without a control: its content is RTF text
        /// <summary>
        /// A document made for a document server gets no Paragraphs, no DefaultCharacterProperties
        /// and no Normal style here (the first two stay null), while the library's server document
        /// has all of them.
        /// </summary>
        internal Document(RichEditDocumentServer server)
        {
            this.server = server;
            ParagraphStyles = new ParagraphStyleCollection();
            Fields = new FieldCollection(this);
        }
        public Document(RichEditControl owner)
        {
            this.owner = owner;
            DefaultCharacterProperties = new CharacterPropertiesBase(this);
            ParagraphStyles = new ParagraphStyleCollection();
            ParagraphStyles.Add(new ParagraphStyle { Name = "Normal" });
            Paragraphs = new ParagraphCollection(this);
            Fields = new FieldCollection(this);
        }
        internal RichTextBox Box => owner;
        internal RichEditControl Control => owner;

        public string Text { get => server != null ? server.ShownText : owner.Text; set { if (server != null) server.Text = value; else owner.Text = value; } }
        public string RtfText { get => server != null ? server.ShownRtf : owner.RtfText; set { if (server != null) server.RtfText = value; else owner.RtfText = value; } }
        public string HtmlText { get => server != null ? server.ShownHtml : owner.HtmlText; set { if (server != null) server.HtmlText = value; else owner.HtmlText = value; } }
        public CharacterPropertiesBase DefaultCharacterProperties { get; }
        public ParagraphStyleCollection ParagraphStyles { get; }
        public AbstractNumberingListCollection AbstractNumberingLists { get; } = new AbstractNumberingListCollection();
        public NumberingListCollection NumberingLists { get; } = new NumberingListCollection();
        public ParagraphCollection Paragraphs { get; }
        public FieldCollection Fields { get; }
        /// <summary>
        /// These calls only count locks on the control in this stub: nothing stops the box from
        /// redrawing, and EndUpdate does not refresh it, unlike the library.
        /// </summary>
        public void BeginUpdate() => owner.BeginUpdate();
        public void EndUpdate() => owner.EndUpdate();
        public void AppendText(string text) { if (owner != null) owner.AppendText(text ?? ""); else ReplacePlain((PlainText ?? "").Length, 0, text ?? ""); }
        public void InsertText(int position, string text) { owner.Select(position, 0); owner.SelectedText = text ?? ""; }
        public void Delete(int start, int length) { owner.Select(start, length); owner.SelectedText = ""; }
        public void LoadDocument(string fileName, DocumentFormat format) { if (server != null) server.LoadDocument(fileName, format); else owner.LoadDocument(fileName, format); }
        public void SaveDocument(string fileName, DocumentFormat format) { if (server != null) server.SaveDocument(fileName, format); else owner.SaveDocument(fileName, format); }
        public void AppendRtfText(string rtf) { owner.Select(owner.TextLength, 0); owner.SelectedRtf = rtf; }

        /// <summary>Merges every record of the control's mail-merge data source into the target document, one after another.</summary>
        public void MailMerge(Document target)
        {
            if (server != null || target.server != null)
            {
                var tmpl = server != null ? server.RtfText : owner.RtfText;
                var src = server != null ? server.Options.MailMerge.DataSource : owner.MergeDataSource;
                Func<string, object, string> merge = server != null ? (Func<string, object, string>)server.MergeRtf : owner.MergeRtf;
                var parts = XtraRichEdit.MailMerge.Records(src).Select(r => merge(tmpl, r)).ToList();
                target.RtfText = RichEditDocumentServer.JoinRtf(parts);
                return;
            }
            var template = RtfText;
            var first = true;
            target.owner.Clear();
            foreach (var rec in XtraRichEdit.MailMerge.Records(owner.MergeDataSource))
            {
                if (!first) target.AppendText("\n");
                target.AppendRtfText(owner.MergeRtf(template, rec));
                first = false;
            }
        }

        internal void Format(int start, int length, Action apply)
        {
            int s = owner.SelectionStart, l = owner.SelectionLength;
            owner.Select(start, Math.Max(length, 0));
            try { apply(); } finally { owner.Select(s, l); }
        }
        internal static int ToPixels(float documentUnits) => (int)Math.Round(documentUnits * 96f / 300f);
    }

    public partial class CharacterPropertiesBase
    {
        readonly Document doc;
        string fontName; float? fontSize;
        internal CharacterPropertiesBase(Document d) { doc = d; }
        public string FontName { get => fontName ?? doc.Box.Font.Name; set { fontName = value; Apply(); } }
        public float? FontSize { get => fontSize ?? doc.Box.Font.Size; set { fontSize = value; Apply(); } }
        void Apply() { try { doc.Box.Font = new Font(fontName ?? doc.Box.Font.Name, fontSize ?? doc.Box.Font.Size); } catch (ArgumentException) { } }
    }

    public partial class ParagraphPropertiesBase
    {
        public float? LeftIndent { get; set; }
        public float? RightIndent { get; set; }
        public float? FirstLineIndent { get; set; }
        public ParagraphFirstLineIndent? FirstLineIndentType { get; set; }
        public ParagraphAlignment? Alignment { get; set; }
    }

    public partial class ParagraphStyle : ParagraphPropertiesBase
    {
        public string Name { get; set; }
        public Color ForeColor { get; set; } = Color.Empty;
        public string FontName { get; set; }
        public float? FontSize { get; set; }
        public bool? Bold { get; set; }
        public bool? Italic { get; set; }
        public int NumberingListIndex { get; set; } = -1;
        public int OutlineLevel { get; set; } = -1;
        public ParagraphStyle Parent { get; set; }
        /// <summary>
        /// Only font, bold, italic, color, left indent and a hanging first-line indent reach the
        /// text. Alignment, right indent, indented first lines, numbering, outline level and Parent
        /// are ignored here, though the library applies them.
        /// </summary>
        internal void ApplyTo(RichTextBox b)
        {
            var f = b.SelectionFont ?? b.Font;
            var style = f.Style;
            if (Bold.HasValue) style = Bold.Value ? style | FontStyle.Bold : style & ~FontStyle.Bold;
            if (Italic.HasValue) style = Italic.Value ? style | FontStyle.Italic : style & ~FontStyle.Italic;
            try { b.SelectionFont = new Font(FontName ?? f.Name, FontSize ?? f.Size, style); } catch (ArgumentException) { }
            if (!ForeColor.IsEmpty) b.SelectionColor = ForeColor;
            if (LeftIndent.HasValue) b.SelectionIndent = Document.ToPixels(LeftIndent.Value);
            if (FirstLineIndent.HasValue && FirstLineIndentType == ParagraphFirstLineIndent.Hanging) b.SelectionHangingIndent = Document.ToPixels(FirstLineIndent.Value);
        }
    }
    public partial class ParagraphStyleCollection : IEnumerable<ParagraphStyle>
    {
        readonly List<ParagraphStyle> list = new List<ParagraphStyle>();
        public int Count => list.Count;
        public ParagraphStyle this[int index] => list[index];
        public ParagraphStyle this[string name] => list.FirstOrDefault(s => s.Name == name);
        public ParagraphStyle CreateNew() => new ParagraphStyle();
        public void Add(ParagraphStyle style) { if (!list.Contains(style)) list.Add(style); }
        public IEnumerator<ParagraphStyle> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    public partial class ListLevel
    {
        public ParagraphPropertiesBase ParagraphProperties { get; } = new ParagraphPropertiesBase();
        public ParagraphStyle ParagraphStyle { get; set; }
        public int Start { get; set; } = 1;
        public NumberingFormat NumberingFormat { get; set; }
        public string DisplayFormatString { get; set; } = "{0}.";
        public char Separator { get; set; } = '\t';
    }
    public partial class AbstractNumberingList
    {
        public int Index { get; internal set; }
        public NumberingType NumberingType { get; set; }
        public List<ListLevel> Levels { get; } = Enumerable.Range(0, 9).Select(i => new ListLevel()).ToList();
    }
    public partial class AbstractNumberingListCollection : IEnumerable<AbstractNumberingList>
    {
        readonly List<AbstractNumberingList> list = new List<AbstractNumberingList>();
        public int Count => list.Count;
        public AbstractNumberingList this[int i] => list[i];
        public AbstractNumberingList Add() { var a = new AbstractNumberingList { Index = list.Count }; list.Add(a); return a; }
        public IEnumerator<AbstractNumberingList> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }
    public partial class NumberingList
    {
        public int Index { get; internal set; }
        public int AbstractNumberingListIndex { get; internal set; }
    }
    public partial class NumberingListCollection : IEnumerable<NumberingList>
    {
        readonly List<NumberingList> list = new List<NumberingList>();
        public int Count => list.Count;
        public NumberingList this[int i] => list[i];
        public NumberingList Add(int abstractNumberingListIndex) { var n = new NumberingList { Index = list.Count, AbstractNumberingListIndex = abstractNumberingListIndex }; list.Add(n); return n; }
        public IEnumerator<NumberingList> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>A paragraph: one line of the text box, from its first character to its line break.</summary>
    public partial class Paragraph
    {
        readonly Document doc;
        internal Paragraph(Document d, int index, int start, int length) { doc = d; Index = index; Start = start; Length = length; }
        public int Index { get; }
        internal int Start { get; }
        internal int Length { get; }
        public DocumentRange Range => new DocumentRange(Start, Length);
        float leftIndent;
        ParagraphStyle style;
        /// <summary>
        /// The value is converted at 300 document units per inch on a 96 dpi screen, so 300 units
        /// give 96 pixels. The getter returns only what was last set on this object, so a paragraph
        /// taken fresh from Paragraphs reads 0, unlike the library, which reads the document.
        /// </summary>
        public float LeftIndent { get => leftIndent; set { leftIndent = value; doc.Format(Start, Length, () => doc.Box.SelectionIndent = Document.ToPixels(value)); } }
        public ParagraphStyle Style { get => style; set { style = value; if (value != null) doc.Format(Start, Length, () => value.ApplyTo(doc.Box)); } }
        public ParagraphAlignment Alignment
        {
            // The getter reads the alignment of the box's current selection, not of this
            // paragraph. Justify is written as Left, because a RichTextBox has no justified
            // alignment. The library keeps both per paragraph.
            get => (ParagraphAlignment)(int)doc.Box.SelectionAlignment;
            set => doc.Format(Start, Length, () => doc.Box.SelectionAlignment = value == ParagraphAlignment.Right ? HorizontalAlignment.Right : value == ParagraphAlignment.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left);
        }
        /// <summary>
        /// List index and level are only remembered by paragraph number, and no numbering is shown.
        /// They stay with that number when lines are added or removed, while the library applies
        /// and keeps them with the paragraph.
        /// </summary>
        public int ListIndex { get => doc.Paragraphs.ListOf(Index).Item1; set => doc.Paragraphs.SetList(Index, value, null); }
        public int ListLevel { get => doc.Paragraphs.ListOf(Index).Item2; set => doc.Paragraphs.SetList(Index, null, value); }
    }
    public partial class DocumentRange
    {
        public DocumentRange(int start, int length) { Start = new DocumentPosition(start); End = new DocumentPosition(start + length); Length = length; }
        public DocumentPosition Start { get; }
        public DocumentPosition End { get; }
        public int Length { get; }
    }
    public partial class DocumentPosition { public DocumentPosition(int p) { ToInt = p; } public int ToInt { get; } public override string ToString() => ToInt.ToString(); }

    public partial class ParagraphCollection : ICollection, IEnumerable<Paragraph>
    {
        readonly Document doc;
        readonly Dictionary<int, Tuple<int, int>> lists = new Dictionary<int, Tuple<int, int>>();
        internal ParagraphCollection(Document d) { doc = d; }
        List<Paragraph> Split()
        {
            var text = doc.Box.Text ?? "";
            var r = new List<Paragraph>();
            int start = 0;
            for (int i = 0; i <= text.Length; i++)
                if (i == text.Length || text[i] == '\n') { r.Add(new Paragraph(doc, r.Count, start, i - start)); start = i + 1; }
            return r;
        }
        public int Count => Split().Count;
        public Paragraph this[int index] => Split()[index];
        /// <summary>Ends the last paragraph: a new empty one follows it.</summary>
        public Paragraph Append() { doc.Box.AppendText("\n"); var all = Split(); return all[all.Count - 1]; }
        internal Tuple<int, int> ListOf(int i) => lists.TryGetValue(i, out var t) ? t : Tuple.Create(-1, -1);
        internal void SetList(int i, int? list, int? level)
        {
            var t = ListOf(i);
            lists[i] = Tuple.Create(list ?? t.Item1, level ?? t.Item2);
        }
        public IEnumerator<Paragraph> GetEnumerator() => Split().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
        public void CopyTo(Array array, int index) => ((ICollection)Split()).CopyTo(array, index);
        public object SyncRoot => this;
        public bool IsSynchronized => false;
    }

    /// <summary>The document's fields: Update fills merge fields from the data when merged data is shown.</summary>
    public partial class FieldCollection
    {
        readonly Document doc;
        internal FieldCollection(Document d) { doc = d; }
        /// <summary>
        /// This counts guillemet-enclosed names in the text, not the document's field codes as the
        /// library does.
        /// </summary>
        public int Count => System.Text.RegularExpressions.Regex.Matches(doc.Text ?? "", "\u00ab[^\u00bb]+\u00bb").Count;
        /// <summary>
        /// This only refreshes the merged view and recalculates no other fields, unlike the
        /// library's Update.
        /// </summary>
        public void Update() => doc.Control?.RefreshMergedView();
    }
}
