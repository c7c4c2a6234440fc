// Stand-in for DevExpress.XtraRichEdit.API.Native's mail merge with options (Document.CreateMailMergeOptions,
// Document.MailMerge(options, target)), as 041's MailExtensions (MailyMerge master-detail) calls it: every record of
// the options' data source is merged into the template and the results are joined into the target document.
// Added for 041 (group rest1).
using System;
using System.Linq;

namespace DevExpress.XtraRichEdit.API.Native
{
    public enum MergeMode { NewParagraph, NewSection, JoinTables, Joined }

    public partial class MailMergeOptions
    {
        public object DataSource { get; set; }
        public string DataMember { get; set; }
        public MergeMode MergeMode { get; set; } = MergeMode.NewParagraph;
    }

    public partial class Document
    {
        public MailMergeOptions CreateMailMergeOptions() => new MailMergeOptions();

        public void MailMerge(MailMergeOptions options, Document target)
        {
            var tmpl = server != null ? server.RtfText : owner.RtfText;
            Func<string, object, string> merge = server != null ? (Func<string, object, string>)server.MergeRtf : owner.MergeRtf;
            var parts = XtraRichEdit.MailMerge.Records(options?.DataSource).Select(r => merge(tmpl, r)).ToList();
            target.RtfText = RichEditDocumentServer.JoinRtf(parts);
        }
    }
}
