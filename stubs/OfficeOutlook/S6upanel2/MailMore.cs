// Stands in for more of the Outlook object model (Microsoft.Office.Interop.Outlook) that 014's task panel reads from
// a dropped mail: the mail's Application, its recipients, the explorer's current folder and session, and a folder's
// EntryID. As in Outlook.cs no Outlook window is open: the explorer shows the inbox, and a mail has the recipients
// it was given.
using System.Collections;
using System.Collections.Generic;

namespace Microsoft.Office.Interop.Outlook
{
    public partial class Recipient
    {
        public string Name { get; set; } = "";
        public string Address { get; set; } = "";
    }

    public partial class Recipients : IEnumerable
    {
        internal readonly List<Recipient> List = new List<Recipient>();
        public int Count => List.Count;
        public Recipient this[int index] => List[index - 1];
        public Recipient Add(string address) { var r = new Recipient { Name = address, Address = address }; List.Add(r); return r; }
        public IEnumerator GetEnumerator() => List.ToArray().GetEnumerator();
    }

    public partial class MailItem
    {
        public Application Application { get; } = new Application();
        public Recipients Recipients { get; } = new Recipients();
    }

    public partial class Explorer
    {
        /// <summary>The session the explorer belongs to.</summary>
        public NameSpace Session { get; } = new NameSpace();
        /// <summary>The folder shown: the inbox.</summary>
        public MAPIFolder CurrentFolder => Session.GetDefaultFolder(OlDefaultFolders.olFolderInbox);
    }

    public partial class MAPIFolder
    {
        readonly string entryId = System.Guid.NewGuid().ToString("N");
        /// <summary>The folder's identity in the store (the same folder object keeps it).</summary>
        public string EntryID => entryId;
    }
}
