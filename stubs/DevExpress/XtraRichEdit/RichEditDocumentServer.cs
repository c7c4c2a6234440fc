// Stand-in for DevExpress.XtraRichEdit.RichEditDocumentServer (the non-visual rich text document), not served by any registry.
// RTF set in RtfText is given back as HTML by the served RtfPipe converter; pictures go inline as data URIs.
using System;

namespace DevExpress.XtraRichEdit
{
    public partial class HtmlDocumentExporterOptions { public bool EmbedImages { get; set; } }
    public partial class RichEditDocumentExportOptions { public HtmlDocumentExporterOptions Html { get; } = new HtmlDocumentExporterOptions(); }
    public partial class RichEditControlOptions { public RichEditDocumentExportOptions Export { get; } = new RichEditDocumentExportOptions(); }

    public partial class RichEditDocumentServer : IDisposable
    {
        public RichEditControlOptions Options { get; } = new RichEditControlOptions();
        public string RtfText { get; set; }
        public string HtmlText => string.IsNullOrEmpty(RtfText) ? string.Empty : RtfPipe.Rtf.ToHtml(RtfText);
        public void Dispose() { }
    }
}
