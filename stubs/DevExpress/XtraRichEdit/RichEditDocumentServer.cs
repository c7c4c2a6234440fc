// Stand-in for DevExpress.XtraRichEdit.RichEditDocumentServer (the non-visual rich text document), not served by any registry.
// The document is its RTF text; RTF is given back as HTML by the served RtfPipe converter (pictures inline as data URIs),
// and as plain text from that HTML. Mail merge fills the «Field» marks from the data source's current record.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using DevExpress.XtraRichEdit.API.Native;

namespace DevExpress.XtraRichEdit
{
    public partial class HtmlDocumentExporterOptions { public bool EmbedImages { get; set; } }
    public partial class RichEditDocumentExportOptions { public HtmlDocumentExporterOptions Html { get; } = new HtmlDocumentExporterOptions(); }
    public partial class RichEditControlOptions { public RichEditDocumentExportOptions Export { get; } = new RichEditDocumentExportOptions(); }

    public partial class RichEditDocumentServer : IDisposable
    {
        Document document;
        public RichEditControlOptions Options { get; } = new RichEditControlOptions();
        public string RtfText { get; set; }
        public string HtmlText { get => ToHtml(RtfText); set => RtfText = TextToRtf(HtmlToText(value)); }
        // s18i: plain text set here is given back as set (line breaks and a trailing one kept) while the RTF it made stands
        string plainText, plainRtf;
        string KeptText => plainText != null && ReferenceEquals(RtfText, plainRtf) ? plainText : null;
        public string Text { get => KeptText ?? HtmlToText(HtmlText); set { RtfText = TextToRtf(value); plainText = value ?? ""; plainRtf = RtfText; } }
        public Document Document => document ?? (document = new Document(this));
        public void Dispose() { }
        public void CreateNewDocument() { RtfText = null; }

        /// <summary>The content as shown: merged with the current record when merged data is on.</summary>
        internal string ShownRtf => Options.MailMerge.ViewMergedData ? MergeRtf(RtfText, MailMerge.CurrentRecord(Options.MailMerge.DataSource, Options.MailMerge.ActiveRecord)) : RtfText;
        internal string ShownHtml => ToHtml(ShownRtf);
        internal string ShownText => (Options.MailMerge.ViewMergedData ? null : KeptText) ?? HtmlToText(ShownHtml);
        internal string MergeRtf(string rtf, object record) => MailMerge.Replace(rtf, true, name =>
        {
            var v = MailMerge.Value(record, name, out var found);
            return found ? MailMerge.Format(v, Options.Fields.UseCurrentCultureDateTimeFormat) : null;
        });

        public void LoadDocument(string fileName) => LoadDocument(fileName, RichEditControl.FormatOf(fileName));
        public void LoadDocument(string fileName, DocumentFormat format)
        {
            var text = File.ReadAllText(fileName, Encoding.Default);
            switch (format)
            {
                case DocumentFormat.PlainText: Text = text; break;
                case DocumentFormat.Html: HtmlText = text; break;
                case DocumentFormat.Rtf: case DocumentFormat.Undefined: RtfText = text; break;
                default: throw new NotSupportedException("Document format " + format + " is not supported here.");
            }
        }
        public void SaveDocument(string fileName, DocumentFormat format)
        {
            switch (format)
            {
                case DocumentFormat.PlainText: File.WriteAllText(fileName, ShownText, Encoding.UTF8); break;
                case DocumentFormat.Html: File.WriteAllText(fileName, ShownHtml, Encoding.UTF8); break;
                case DocumentFormat.Rtf: case DocumentFormat.Undefined: File.WriteAllText(fileName, ShownRtf ?? "", Encoding.ASCII); break;
                default: throw new NotSupportedException("Document format " + format + " is not supported here.");
            }
        }

        static string ToHtml(string rtf) => string.IsNullOrEmpty(rtf) ? string.Empty : RtfPipe.Rtf.ToHtml(rtf);
        internal static string HtmlToText(string html)
        {
            if (string.IsNullOrEmpty(html)) return string.Empty;
            var s = Regex.Replace(html, @"<(script|style)[^>]*>.*?</\1>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"<br\s*/?>|</p>|</div>|</li>|</tr>|</h\d>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, "<[^>]+>", "");
            return System.Net.WebUtility.HtmlDecode(s).TrimEnd('\n', '\r');
        }
        internal static string TextToRtf(string text)
            => @"{\rtf1\ansi\deff0{\fonttbl{\f0 Times New Roman;}}\pard " + MailMerge.EscapeRtf(text ?? "") + "}";
        /// <summary>One RTF document of several: the header of the first, then each one's body, a page break between.</summary>
        internal static string JoinRtf(IList<string> docs)
        {
            if (docs.Count == 0) return TextToRtf("");
            if (docs.Count == 1) return docs[0];
            var b = new StringBuilder();
            for (int i = 0; i < docs.Count; i++)
            {
                var d = docs[i].TrimEnd();
                var body = d.Substring(0, d.LastIndexOf('}'));
                if (i > 0)
                {
                    var m = Regex.Match(body, @"\\pard\b");
                    body = @"\page " + (m.Success ? body.Substring(m.Index) : body);
                }
                b.Append(body);
            }
            return b.Append('}').ToString();
        }
    }
}
