// Stand-in for DevExpress.XtraRichEdit: RichEditDocumentServer.MailMerge(Document target) and the arguments of a
// DOCVARIABLE field (CalculateDocumentVariableEventArgs.Arguments(i).Value), as 014's frmVyvojar calls them.
// MailMerge hands on to the stand-in's Document.MailMerge (every record of Options.MailMerge.DataSource merged into the
// target). Written as an extension method: a member named MailMerge inside RichEditDocumentServer would hide the
// stand-in's static MailMerge helper class there. Added for 014 (group r6vyv).
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Text.RegularExpressions;

namespace DevExpress.XtraRichEdit
{
    public static class RichEditDocumentServerMailMergeExtensions
    {
        /// <summary>Merges every record of the server's mail-merge data source into the target document.</summary>
        public static void MailMerge(this RichEditDocumentServer server, API.Native.Document target) => server.Document.MailMerge(target);
    }
}

namespace DevExpress.XtraRichEdit.API.Native
{
    /// <summary>One argument of a field: its text without the quotes.</summary>
    public partial class Argument
    {
        public Argument(string value) { Value = value; }
        public string Value { get; }
        public override string ToString() => Value;
    }

    /// <summary>The arguments that follow a field's name: quoted texts or words separated by spaces.</summary>
    public partial class ArgumentCollection : ReadOnlyCollection<Argument>
    {
        static readonly Regex Token = new Regex("\"(?<q>[^\"]*)\"|(?<w>\\S+)");
        public ArgumentCollection(string text) : base(Parse(text)) { Text = text ?? string.Empty; }
        /// <summary>The arguments as they stand in the field code.</summary>
        public string Text { get; }
        static IList<Argument> Parse(string text)
        {
            var list = new List<Argument>();
            foreach (Match m in Token.Matches(text ?? string.Empty))
                list.Add(new Argument(m.Groups["q"].Success ? m.Groups["q"].Value : m.Groups["w"].Value));
            return list;
        }
        public override string ToString() => Text;
    }
}
