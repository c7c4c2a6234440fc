// Stand-in for the Outlook object model (Microsoft.Office.Interop.Outlook): an Outlook session on this machine, with
// no Outlook window open, so the active explorer's selection is empty; mail and contact items save what they hold
// (a mail as RFC 822 text, a contact as a vCard) to the file named.
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace Microsoft.Office.Interop.Outlook
{
    public enum OlSaveAsType { olTXT = 0, olRTF = 1, olTemplate = 2, olMSG = 3, olDoc = 4, olHTML = 5, olVCard = 6, olVCal = 7, olICal = 8, olMSGUnicode = 9, olMHTML = 10 }

    public class Selection : IEnumerable
    {
        internal readonly List<object> Items = new List<object>();
        public int Count => Items.Count;
        public object this[int index] => Items[index - 1];
        public IEnumerator GetEnumerator() => Items.GetEnumerator();
    }

    public class Explorer { public Selection Selection { get; } = new Selection(); }

    public class Application
    {
        readonly Explorer explorer = new Explorer();
        public Explorer ActiveExplorer() => explorer;
    }

    public class MailItem
    {
        public string Subject { get; set; } = "";
        public string SenderEmailAddress { get; set; } = "";
        public string Body { get; set; } = "";
        public void SaveAs(string path, object type = null) =>
            File.WriteAllText(path, "From: " + SenderEmailAddress + "\r\nSubject: " + Subject + "\r\n\r\n" + Body, Encoding.UTF8);
    }

    public class ContactItem
    {
        public string FullName { get; set; } = "";
        public string Email1Address { get; set; } = "";
        public void SaveAs(string path, object type = null) =>
            File.WriteAllText(path, "BEGIN:VCARD\r\nVERSION:3.0\r\nFN:" + FullName + "\r\nEMAIL:" + Email1Address + "\r\nEND:VCARD\r\n", Encoding.UTF8);
    }
}
