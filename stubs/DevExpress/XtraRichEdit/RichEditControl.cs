// Stand-in for DevExpress.XtraRichEdit.RichEditControl and its options/services, not served by any registry.
// The control is a System.Windows.Forms.RichTextBox: text, RTF, load/save of .rtf/.txt/.html, modified state and
// mail merge (merge fields shown as «Name» are replaced by the current record's values of Options.MailMerge.DataSource).
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.XtraRichEdit.API.Native;
using DevExpress.XtraRichEdit.Services;

namespace DevExpress.XtraRichEdit
{
    public enum DocumentFormat { Undefined, PlainText, Rtf, Html, OpenXml, Mht, WordML, OpenDocument, Doc, ePub }
    public enum RichEditViewType { Simple, Draft, PrintLayout, ReadOnly }
    public enum RichEditRulerVisibility { Auto, Visible, Hidden }

    public partial class DocumentSaveOptions
    {
        public DocumentFormat DefaultFormat { get; set; } = DocumentFormat.Rtf;
        public string DefaultFileName { get; set; } = "Document";
        public string CurrentFileName { get; set; } = "";
        public DocumentFormat CurrentFormat { get; set; } = DocumentFormat.Undefined;
    }
    public partial class RichEditMailMergeOptions
    {
        readonly RichEditControl owner;
        object dataSource; bool viewMerged;
        public RichEditMailMergeOptions() { }
        internal RichEditMailMergeOptions(RichEditControl owner) { this.owner = owner; }
        public object DataSource { get => dataSource; set { dataSource = value; owner?.RefreshMergedView(); } }
        public string DataMember { get; set; }
        public int ActiveRecord { get; set; }
        public bool ViewMergedData { get => viewMerged; set { if (viewMerged == value) return; viewMerged = value; owner?.OnViewMergedDataChanged(); } }
    }
    public partial class FieldOptions { public bool UseCurrentCultureDateTimeFormat { get; set; } public bool UpdateFieldsInTextBoxes { get; set; } = true; }
    public partial class RichEditControlOptionsBase
    {
        public DocumentSaveOptions DocumentSaveOptions { get; } = new DocumentSaveOptions();
        public RichEditMailMergeOptions MailMerge { get; internal set; } = new RichEditMailMergeOptions();
        public FieldOptions Fields { get; } = new FieldOptions();
        /// <summary>
        /// The ruler options are only stored: the text box shows no rulers.
        /// </summary>
        public RulerOptions HorizontalRuler { get; } = new RulerOptions();
        public RulerOptions VerticalRuler { get; } = new RulerOptions();
    }
    public partial class RulerOptions { public RichEditRulerVisibility Visibility { get; set; } }
    public partial class RichEditControlOptions : RichEditControlOptionsBase { }

    public partial class MergeFieldName
    {
        public MergeFieldName(string name, string displayName) { Name = name; DisplayName = displayName; }
        public MergeFieldName(string name) : this(name, name) { }
        public string Name { get; }
        public string DisplayName { get; }
        public override string ToString() => DisplayName;
    }
    public partial class CustomizeMergeFieldsEventArgs : EventArgs
    {
        public CustomizeMergeFieldsEventArgs(MergeFieldName[] names) { MergeFieldsNames = names; }
        public MergeFieldName[] MergeFieldsNames { get; set; }
    }
    public delegate void CustomizeMergeFieldsEventHandler(object sender, CustomizeMergeFieldsEventArgs e);

    public partial interface IRichEditControl
    {
        Document Document { get; }
        RichEditControlOptions Options { get; }
        void SaveDocument();
        bool SaveDocumentAs();
        void LoadDocument(string fileName);
    }

    /// <summary>The visual rich text editor: a RichTextBox that keeps the document model the code calls.</summary>
    public partial class RichEditControl : RichTextBox, IRichEditControl
    {
        readonly Dictionary<Type, object> services = new Dictionary<Type, object>();
        Document document;
        string templateRtf;      // the unmerged document while merged data is shown
        bool merging;

        public RichEditControl()
        {
            Options = new RichEditControlOptions();
            Options.MailMerge = new RichEditMailMergeOptions(this);
            services[typeof(IRichEditCommandFactoryService)] = new Commands.RichEditCommandFactoryService(this);
            DetectUrls = false;
            HideSelection = false;
        }

        public RichEditControlOptions Options { get; }
        public virtual Document Document => document ?? (document = CreateDocumentModel());
        protected virtual Document CreateDocumentModel() => new Document(this);
        /// <summary>
        /// ActiveViewType, MenuManager, LayoutUnit, Views and Unit are only stored. None of them
        /// changes how the text box shows the document, unlike the library's views and units.
        /// </summary>
        public RichEditViewType ActiveViewType { get; set; } = RichEditViewType.PrintLayout;
        public object MenuManager { get; set; }
        public object LayoutUnit { get; set; }
        public object Views { get; set; }
        public DevExpress.Office.DocumentUnit Unit { get; set; } = DevExpress.Office.DocumentUnit.Document;
        public bool IsUpdateLocked => updateLock > 0;
        int updateLock;

        public event CustomizeMergeFieldsEventHandler CustomizeMergeFields;
        public event EventHandler RtfTextChanged;
        public event EventHandler DocumentLoaded;
        public event EventHandler EmptyDocumentCreated;
        public event EventHandler ContentChanged;

        /// <summary>The document as RTF (the unmerged template while merged data is shown).</summary>
        [Bindable(true)]
        public string RtfText { get => templateRtf ?? CurrentRtf; set { SetContent(() => Rtf = string.IsNullOrEmpty(value) ? EmptyRtf : value); } }
        /// <summary>HTML of the document (via the RTF converter); set from HTML keeps its text.</summary>
        [Bindable(true)]
        public string HtmlText
        {
            get => string.IsNullOrEmpty(Text) ? string.Empty : RtfPipe.Rtf.ToHtml(RtfText);
            // Setting HTML keeps only its text, so formatting, tables and images are lost. The
            // library imports them.
            set => SetContent(() => Text = HtmlToText(value));
        }
        public string WordMLText { get => RtfText; set => RtfText = value; }
        /// <summary>The RTF of what is shown. Mono writes characters above U+00FF as \'hhh (three or four hex digits),
        /// which no reader takes back; they are rewritten as \uN? (chars 80-FF keep their two digits).</summary>
        public string CurrentRtf => FixTrailingPar(FixWideChars(Rtf), Text);
        /// <summary>Mono ends every document with \par, which reads back as one more empty line on each load.</summary>
        static string FixTrailingPar(string rtf, string text)
        {
            if (string.IsNullOrEmpty(rtf) || Type.GetType("Mono.Runtime") == null || (text ?? "").EndsWith("\n")) return rtf;
            return Regex.Replace(rtf, @"\\par\s*\}\s*$", "}\n");
        }
        static readonly HashSet<int> wide4 = new HashSet<int> { 0x20AC, 0x2013, 0x2014, 0x2018, 0x2019, 0x201A, 0x201C, 0x201D, 0x201E, 0x2022, 0x2026, 0x2030, 0x2122 };
        public static string FixWideChars(string rtf)
        {
            if (string.IsNullOrEmpty(rtf) || Type.GetType("Mono.Runtime") == null) return rtf;
            return Regex.Replace(rtf, @"\\'([1-7][0-9A-Fa-f]{2})([0-9A-Fa-f])?", m =>
            {
                if (m.Groups[2].Success)
                {
                    int four = Convert.ToInt32(m.Groups[1].Value + m.Groups[2].Value, 16);
                    if (wide4.Contains(four)) return @"\u" + (short)four + "?";
                }
                return @"\u" + Convert.ToInt32(m.Groups[1].Value, 16) + "?" + m.Groups[2].Value;
            });
        }
        const string EmptyRtf = @"{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\pard\par}";

        void SetContent(Action set)
        {
            templateRtf = null;
            set();
            Modified = false;
            if (Options.MailMerge.ViewMergedData) ShowMerged();
        }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            if (merging) return;
            if (templateRtf != null && Focused) templateRtf = null; // typing in the merged view edits the shown text
            RtfTextChanged?.Invoke(this, EventArgs.Empty);
            ContentChanged?.Invoke(this, EventArgs.Empty);
        }

        /// <summary>
        /// Only the command factory is registered at construction. This generic lookup therefore
        /// gives null for any other service type until one is added, while the library's control
        /// comes with many built-in services.
        /// </summary>
        public T GetService<T>() where T : class => services.TryGetValue(typeof(T), out var s) ? (T)s : null;
        public new object GetService(Type t) => services.TryGetValue(t, out var s) ? s : base.GetService(t);
        public void AddService(Type t, object service) => services[t] = service;
        public void RemoveService(Type t) => services.Remove(t);
        public Commands.RichEditCommand CreateCommand(Commands.RichEditCommandId id) => GetService<IRichEditCommandFactoryService>()?.CreateCommand(id);

        /// <summary>
        /// Only a counter: nothing stops the box from redrawing, and EndUpdate does not refresh it,
        /// unlike the library.
        /// </summary>
        public void BeginUpdate() { updateLock++; }
        public void EndUpdate() { if (updateLock > 0) updateLock--; }

        public void CreateNewDocument() => CreateNewDocument(false);
        public bool CreateNewDocument(bool raiseEvent)
        {
            SetContent(() => Clear());
            Options.DocumentSaveOptions.CurrentFileName = "";
            if (raiseEvent) EmptyDocumentCreated?.Invoke(this, EventArgs.Empty);
            return true;
        }

        public static DocumentFormat FormatOf(string fileName)
        {
            switch (Path.GetExtension(fileName ?? "").ToLowerInvariant())
            {
                case ".txt": return DocumentFormat.PlainText;
                case ".htm": case ".html": return DocumentFormat.Html;
                case ".docx": return DocumentFormat.OpenXml;
                case ".doc": return DocumentFormat.Doc;
                case ".odt": return DocumentFormat.OpenDocument;
                default: return DocumentFormat.Rtf;
            }
        }

        static string ExtensionOf(DocumentFormat f) => f == DocumentFormat.PlainText ? ".txt" : f == DocumentFormat.Html ? ".html" : ".rtf";
        public void LoadDocument(string fileName) => LoadDocument(fileName, FormatOf(fileName));
        public void LoadDocument(string fileName, DocumentFormat format)
        {
            using (var s = File.OpenRead(fileName)) LoadDocument(s, format);
            Options.DocumentSaveOptions.CurrentFileName = fileName;
            Options.DocumentSaveOptions.CurrentFormat = format;
        }
        public void LoadDocument(Stream stream, DocumentFormat format)
        {
            var text = new StreamReader(stream, Encoding.Default, true).ReadToEnd();
            switch (format)
            {
                case DocumentFormat.PlainText: SetContent(() => Text = text); break;
                case DocumentFormat.Html: SetContent(() => Text = HtmlToText(text)); break;
                case DocumentFormat.Rtf: case DocumentFormat.Undefined: SetContent(() => Rtf = text); break;
                // Only plain text, HTML (kept as its text) and RTF load here. FormatOf maps .docx,
                // .doc and .odt to formats that throw NotSupportedException, although the library
                // reads them.
                default: throw new NotSupportedException("Document format " + format + " is not supported here.");
            }
            DocumentLoaded?.Invoke(this, EventArgs.Empty);
        }
        public bool LoadDocument() => LoadDocument((IWin32Window)FindForm());
        public bool LoadDocument(IWin32Window parent)
        {
            using (var d = new OpenFileDialog { Filter = "Rich Text (*.rtf)|*.rtf|Text (*.txt)|*.txt|HTML (*.htm;*.html)|*.htm;*.html|All (*.*)|*.*" })
            {
                if (d.ShowDialog(parent) != DialogResult.OK) return false;
                LoadDocument(d.FileName);
                return true;
            }
        }

        /// <summary>Saves to the current file, or the default file name and format for a new document.</summary>
        public void SaveDocument()
        {
            var o = Options.DocumentSaveOptions;
            if (!string.IsNullOrEmpty(o.CurrentFileName)) SaveDocument(o.CurrentFileName, o.CurrentFormat == DocumentFormat.Undefined ? FormatOf(o.CurrentFileName) : o.CurrentFormat);
            else if (!string.IsNullOrEmpty(o.DefaultFileName) && Path.IsPathRooted(o.DefaultFileName))
                SaveDocument(Path.HasExtension(o.DefaultFileName) ? o.DefaultFileName : o.DefaultFileName + ExtensionOf(o.DefaultFormat), o.DefaultFormat);
            else SaveDocumentAs();
        }
        public void SaveDocument(string fileName) => SaveDocument(fileName, FormatOf(fileName));
        public void SaveDocument(string fileName, DocumentFormat format)
        {
            using (var s = File.Create(fileName)) SaveDocument(s, format);
            Options.DocumentSaveOptions.CurrentFileName = fileName;
            Options.DocumentSaveOptions.CurrentFormat = format;
            Modified = false;
        }
        public void SaveDocument(Stream stream, DocumentFormat format)
        {
            string content;
            switch (format)
            {
                case DocumentFormat.PlainText: content = templateRtf != null ? Document.Text : Text; break;
                case DocumentFormat.Html: content = HtmlText; break;
                case DocumentFormat.Rtf: case DocumentFormat.Undefined: content = RtfText; break;
                // Saving likewise supports only plain text, HTML and RTF, while the library also
                // writes other formats.
                default: throw new NotSupportedException("Document format " + format + " is not supported here.");
            }
            var w = new StreamWriter(stream, format == DocumentFormat.Rtf || format == DocumentFormat.Undefined ? Encoding.ASCII : Encoding.UTF8);
            w.Write(content); w.Flush();
        }
        public bool SaveDocumentAs() => SaveDocumentAs(FindForm());
        public bool SaveDocumentAs(IWin32Window parent)
        {
            var o = Options.DocumentSaveOptions;
            using (var d = new SaveFileDialog { Filter = "Rich Text (*.rtf)|*.rtf|Text (*.txt)|*.txt|HTML (*.html)|*.html", FileName = string.IsNullOrEmpty(o.CurrentFileName) ? o.DefaultFileName : o.CurrentFileName })
            {
                if (d.ShowDialog(parent) != DialogResult.OK) return false;
                SaveDocument(d.FileName);
                return true;
            }
        }

        // ---- mail merge ----
        /// <summary>The merge fields offered for the data source: its properties, as the CustomizeMergeFields handlers change them.</summary>
        public MergeFieldName[] GetMergeFieldNames()
        {
            // Field names come from the properties of the first record only. DataMember is never
            // read, so a nested list is not picked from the source as the library does.
            var item = MailMerge.CurrentRecord(MergeDataSource, 0);
            var names = item == null ? new MergeFieldName[0] : TypeDescriptor.GetProperties(item).Cast<PropertyDescriptor>().Select(p => new MergeFieldName(p.Name, p.DisplayName)).ToArray();
            var e = new CustomizeMergeFieldsEventArgs(names);
            CustomizeMergeFields?.Invoke(this, e);
            return e.MergeFieldsNames ?? new MergeFieldName[0];
        }
        /// <summary>Puts a merge field at the caret.</summary>
        public void InsertMergeField(string name) { SelectedText = MailMerge.FieldMark(name); }

        internal void OnViewMergedDataChanged() { if (Options.MailMerge.ViewMergedData) ShowMerged(); else ShowTemplate(); }
        internal void RefreshMergedView() { if (Options.MailMerge.ViewMergedData) { ShowTemplate(); ShowMerged(); } }
        void ShowMerged()
        {
            var record = MailMerge.CurrentRecord(MergeDataSource, Options.MailMerge.ActiveRecord);
            if (record == null && !HasOtherMergeValues) return;
            var modified = Modified;
            var template = templateRtf ?? CurrentRtf;
            merging = true;
            try { Rtf = MergeRtf(template, record); } finally { merging = false; }
            templateRtf = template;
            Modified = modified;
        }
        void ShowTemplate()
        {
            if (templateRtf == null) return;
            var modified = Modified;
            merging = true;
            try { Rtf = templateRtf; } finally { merging = false; }
            templateRtf = null;
            Modified = modified;
        }
        /// <summary>The records merge fields are filled from.</summary>
        protected internal virtual object MergeDataSource => Options.MailMerge.DataSource;
        /// <summary>Values for fields the record doesn't have (Snap parameters).</summary>
        protected virtual bool HasOtherMergeValues => false;
        protected virtual object OtherMergeValue(string field, out bool found) { found = false; return null; }
        internal string MergeRtf(string rtf, object record) => MailMerge.Replace(rtf, true, name =>
        {
            var v = MailMerge.Value(record, name, out var found);
            if (!found) v = OtherMergeValue(name, out found);
            return found ? MailMerge.Format(v, Options.Fields.UseCurrentCultureDateTimeFormat) : null;
        });

        static string HtmlToText(string html) => RichEditDocumentServer.HtmlToText(html);
    }

    /// <summary>How merge fields are written and filled: a field shows as «Name» in the text (in RTF as \'abName\'bb).</summary>
    public static partial class MailMerge
    {
        public static string FieldMark(string name) => "\u00ab" + name + "\u00bb";
        static readonly Regex rtfField = new Regex(@"(?:\\'ab|\u00ab|\\u171 ?\??)\s*((?:[^\\{}\u00bb]|\\'[0-9a-f]{2}|\\u-?\d+ ?\??)+?)\s*(?:\\'bb|\u00bb|\\u187 ?\??)", RegexOptions.IgnoreCase);
        /// <summary>A field name as RTF escapes it (\'hh, \uN?) back to its characters.</summary>
        static string Unescape(string name) => Regex.Replace(name, @"\\'([0-9a-fA-F]{2})|\\u(-?\d+) ?\??", m => m.Groups[1].Success
            ? Encoding.GetEncoding(1252).GetString(new[] { Convert.ToByte(m.Groups[1].Value, 16) })
            : ((char)(ushort)short.Parse(m.Groups[2].Value)).ToString());
        static readonly Regex fldInst = new Regex(@"\{\\field\s*\{\\\*\\fldinst\s*\{?[^{}]*?MERGEFIELD\s+""?([^""\\{}\s]+)""?[^{}]*\}?\}\s*\{\\fldrslt\s*(\{[^{}]*\}|[^{}])*\}\s*\}");

        /// <summary>Replaces each merge field by the value the function gives (a field with no value stays).</summary>
        public static string Replace(string doc, bool isRtf, Func<string, string> value)
        {
            if (string.IsNullOrEmpty(doc)) return doc;
            if (isRtf)
            {
                doc = fldInst.Replace(doc, m => { var v = value(m.Groups[1].Value); return v == null ? m.Value : EscapeRtf(v); });
                return rtfField.Replace(doc, m => { var v = value(Unescape(m.Groups[1].Value).Trim()); return v == null ? m.Value : EscapeRtf(v); });
            }
            return Regex.Replace(doc, "\u00ab([^\u00bb]+)\u00bb", m => value(m.Groups[1].Value.Trim()) ?? m.Value);
        }
        public static string EscapeRtf(string s)
        {
            var b = new StringBuilder();
            foreach (var c in s)
            {
                if (c == '\\' || c == '{' || c == '}') b.Append('\\').Append(c);
                else if (c == '\n') b.Append(@"\par ");
                else if (c == '\r') { }
                else if (c > 127) b.Append(@"\u").Append((int)(short)c).Append('?');
                else b.Append(c);
            }
            return b.ToString();
        }
        /// <summary>The record at the index in a list, enumerable or single object data source.</summary>
        public static object CurrentRecord(object dataSource, int index)
        {
            if (dataSource == null) return null;
            if (dataSource is IListSource ls) dataSource = ls.GetList();
            if (dataSource is IList l) return index >= 0 && index < l.Count ? l[index] : null;
            if (dataSource is IEnumerable e && !(dataSource is string)) { int i = 0; foreach (var o in e) if (i++ == index) return o; return null; }
            return index == 0 ? dataSource : null;
        }
        public static IEnumerable<object> Records(object dataSource)
        {
            if (dataSource == null) yield break;
            if (dataSource is IListSource ls) dataSource = ls.GetList();
            if (dataSource is IEnumerable e && !(dataSource is string)) { foreach (var o in e) yield return o; }
            else yield return dataSource;
        }
        /// <summary>The value of a (dotted) field of the record.</summary>
        public static object Value(object record, string field, out bool found)
        {
            found = false;
            object cur = record;
            if (cur == null || string.IsNullOrEmpty(field)) return null;
            foreach (var part in field.Split('.'))
            {
                if (cur == null) { found = true; return null; }
                var p = TypeDescriptor.GetProperties(cur).Find(part, true);
                if (p != null) { cur = p.GetValue(cur); continue; }
                var pi = cur.GetType().GetProperty(part);
                if (pi != null) { cur = pi.GetValue(cur, null); continue; }
                var fi = cur.GetType().GetField(part);
                if (fi != null) { cur = fi.GetValue(cur); continue; }
                return null;
            }
            found = true;
            return cur == DBNull.Value ? null : cur;
        }
        public static string Format(object v, bool currentCulture)
        {
            if (v == null) return string.Empty;
            // A date gets the short date pattern, or the general pattern when it has a time of
            // day. Any format switch in a MERGEFIELD instruction is ignored, though the library
            // honors it.
            if (v is DateTime d) return currentCulture ? d.ToString(d.TimeOfDay == TimeSpan.Zero ? "d" : "g") : d.ToString(System.Globalization.CultureInfo.InvariantCulture);
            return Convert.ToString(v);
        }
    }
}

namespace DevExpress.XtraRichEdit.Services
{
    public partial interface IRichEditCommandFactoryService { Commands.RichEditCommand CreateCommand(Commands.RichEditCommandId id); }
}

namespace DevExpress.Office
{
    public enum DocumentUnit { Document, Inch, Millimeter, Centimeter, Point }
}

namespace DevExpress.Utils
{
    public static partial class Guard
    {
        public static void ArgumentNotNull(object value, string name) { if (value == null) throw new ArgumentNullException(name); }
        public static void ArgumentIsNotNullOrEmpty(string value, string name) { if (string.IsNullOrEmpty(value)) throw new ArgumentException(name); }
    }
}

namespace DevExpress.Utils.Commands
{
    public partial interface ICommandUIState { bool Enabled { get; set; } bool Visible { get; set; } bool Checked { get; set; } object EditValue { get; set; } }
    public partial class DefaultCommandUIState : ICommandUIState { public bool Enabled { get; set; } = true; public bool Visible { get; set; } = true; public bool Checked { get; set; } public object EditValue { get; set; } }
}
