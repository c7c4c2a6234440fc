// Stands in for DevExpress.XtraRichEdit.API.Native's sub-documents (the text-holding parts of a rich text document:
// the document itself, a note's text, a text box's text), their text ranges, the document iterator over text runs,
// and the document's footnotes, endnotes and shapes, as 041's tKatalog walks them. The stand-in's document is one
// run of text per line and keeps no notes or shapes, so those collections are empty.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace DevExpress.XtraRichEdit.API.Native
{
    /// <summary>A part of a document that holds text; ranges are positions in its plain text.</summary>
    public abstract partial class SubDocument
    {
        internal abstract string PlainText { get; }
        /// <summary>Puts text in place of [start, start+length) of the plain text.</summary>
        internal abstract void ReplacePlain(int start, int length, string text);
        public DocumentRange CreateRange(int start, int length) => new DocumentRange(start, length);
        public DocumentRange CreateRange(DocumentPosition start, int length) => new DocumentRange(start.ToInt, length);
        public string GetText(DocumentRange range)
        {
            var t = PlainText ?? string.Empty;
            int s = Math.Max(0, Math.Min(range.Start.ToInt, t.Length));
            return t.Substring(s, Math.Max(0, Math.Min(range.Length, t.Length - s)));
        }
        /// <summary>Replaces the range's text; the same text again changes nothing (no formatting is lost).</summary>
        public void Replace(DocumentRange range, string text)
        {
            if (string.Equals(GetText(range), text ?? string.Empty, StringComparison.Ordinal)) return;
            ReplacePlain(range.Start.ToInt, range.Length, text ?? string.Empty);
        }
        public ShapeCollection Shapes { get; } = new ShapeCollection();
    }

    public partial class Document : SubDocument
    {
        internal override string PlainText => Text;
        internal override void ReplacePlain(int start, int length, string text)
        {
            if (owner != null) { owner.Select(start, length); owner.SelectedText = text; return; }
            // A document without a control is its RTF text: the changed plain text becomes its content.
            var t = Text ?? string.Empty;
            Text = t.Substring(0, start) + text + t.Substring(Math.Min(t.Length, start + length));
        }
        public NoteCollection Footnotes { get; } = new NoteCollection();
        public NoteCollection Endnotes { get; } = new NoteCollection();
    }

    /// <summary>The text of a note or a text box.</summary>
    internal sealed class TextSubDocument : SubDocument
    {
        string text = string.Empty;
        internal override string PlainText => text;
        internal override void ReplacePlain(int start, int length, string value) => text = text.Substring(0, start) + value + text.Substring(Math.Min(text.Length, start + length));
    }

    /// <summary>A footnote or endnote: its text is edited between BeginUpdate and EndUpdate.</summary>
    public partial class Note
    {
        readonly SubDocument document = new TextSubDocument();
        public SubDocument BeginUpdate() => document;
        public void EndUpdate(SubDocument document) { }
    }
    public partial class NoteCollection : ReadOnlyCollection<Note> { public NoteCollection() : base(new List<Note>()) { } }

    public partial class TextBox { public SubDocument Document { get; } = new TextSubDocument(); }
    public partial class Shape { public TextBox TextBox { get; set; } }
    public partial class ShapeCollection : ReadOnlyCollection<Shape> { public ShapeCollection() : base(new List<Shape>()) { } }

    public abstract partial class DocumentElementBase { }
    /// <summary>A run of text: where it starts in the sub-document, its length and text.</summary>
    public partial class DocumentText : DocumentElementBase
    {
        internal DocumentText(int position, string text) { Position = position; Text = text; }
        public int Position { get; }
        public int Length => Text.Length;
        public string Text { get; }
    }

    /// <summary>Walks a sub-document's text runs (each line of the stand-in's text is a run).</summary>
    public sealed partial class DocumentIterator : IDisposable
    {
        readonly List<DocumentElementBase> items = new List<DocumentElementBase>();
        int index = -1;
        public DocumentIterator(SubDocument document, bool visibleTextOnly)
        {
            var t = document?.PlainText ?? string.Empty;
            int start = 0;
            for (int i = 0; i <= t.Length; i++)
            {
                if (i < t.Length && t[i] != '\r' && t[i] != '\n') continue;
                if (i > start) items.Add(new DocumentText(start, t.Substring(start, i - start)));
                start = i + 1;
            }
        }
        public DocumentElementBase Current => index >= 0 && index < items.Count ? items[index] : null;
        public bool MoveNext() => ++index < items.Count;
        public void Dispose() { }
    }
}
