// Stand-in for DevExpress.XtraRichEdit's DOCVARIABLE fields and PDF export of RichEditDocumentServer, as 041's
// MailExtensions uses them: CalculateDocumentVariable is raised for each {DOCVARIABLE name} field of the document
// when the merged text is read through CalculateDocumentVariables; ExportToPdf writes the shown text as PDF pages
// by the stand-in's PDF writer. Added for 041 (group rest1).
using System;
using System.Collections.Generic;
using System.IO;
using System.Text.RegularExpressions;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraRichEdit
{
    public partial class CalculateDocumentVariableEventArgs : EventArgs
    {
        public CalculateDocumentVariableEventArgs(string variableName, string arguments) { VariableName = variableName; Arguments = new API.Native.ArgumentCollection(arguments); }
        public string VariableName { get; }
        public API.Native.ArgumentCollection Arguments { get; }
        public object Value { get; set; }
        public bool Handled { get; set; }
        public bool KeepLastParagraph { get; set; }
    }
    public delegate void CalculateDocumentVariableEventHandler(object sender, CalculateDocumentVariableEventArgs e);

    public partial class RichEditDocumentServer
    {
        public event CalculateDocumentVariableEventHandler CalculateDocumentVariable;

        static readonly Regex DocVariable = new Regex(@"\{\\field\s*\{\\\*\\fldinst\s*\{?[^{}]*?DOCVARIABLE\s+""?(?<name>[^""\s{}\\]+)""?(?<args>[^{}]*)\}?\s*\}\s*\{\\fldrslt\s*(?<res>(\{[^{}]*\}|[^{}])*)\}\s*\}", RegexOptions.Singleline);

        /// <summary>The RTF with each DOCVARIABLE field replaced by the value the handlers give (fields left unhandled keep their last result).</summary>
        public string CalculateDocumentVariables(string rtf)
        {
            if (string.IsNullOrEmpty(rtf) || CalculateDocumentVariable == null) return rtf;
            return DocVariable.Replace(rtf, m =>
            {
                var e = new CalculateDocumentVariableEventArgs(m.Groups["name"].Value, m.Groups["args"].Value.Trim());
                CalculateDocumentVariable(this, e);
                if (!e.Handled || e.Value == null) return m.Groups["res"].Value;
                if (e.Value is RichEditDocumentServer server) return BodyOf(server.ShownRtf);
                if (e.Value is API.Native.Document document) return BodyOf(document.RtfText);
                return MailMerge.EscapeRtf(Convert.ToString(e.Value));
            });
        }
        static string BodyOf(string rtf)
        {
            if (string.IsNullOrEmpty(rtf)) return string.Empty;
            var i = rtf.IndexOf(@"\pard", StringComparison.Ordinal);
            var body = i >= 0 ? rtf.Substring(i) : rtf;
            return body.EndsWith("}") ? body.Substring(0, body.Length - 1) : body;
        }

        public void ExportToPdf(string path) { using (var fs = File.Create(path)) ExportToPdf(fs); }
        /// <summary>The shown text (variables calculated), one text line a row, on as many A4 pages as it takes.</summary>
        public void ExportToPdf(Stream stream)
        {
            var text = HtmlToText(RtfPipe.Rtf.ToHtml(CalculateDocumentVariables(ShownRtf) ?? TextToRtf("")));
            var pages = new List<Page>();
            var page = new Page(); pages.Add(page);
            float y = 50, lineHeight = 18, bottom = page.PageSize.Height - 50;
            foreach (var line in (text ?? "").Replace("\r\n", "\n").Split('\n'))
            {
                if (y + lineHeight > bottom) { page = new Page(); pages.Add(page); y = 50; }
                page.Bricks.Add(new TextBrick { Text = line, Rect = new System.Drawing.RectangleF(50, y, page.PageSize.Width - 100, lineHeight), WordWrap = false });
                y += lineHeight;
            }
            DevExpress.XtraPrinting.Export.PdfWriter.Write(stream, pages, new PdfExportOptions());
        }
    }
}
