// Stand-in for the Outlook object model (Microsoft.Office.Interop.Outlook): an Outlook session on this machine, with
// no Outlook window open, so the active explorer's selection is empty; mail and contact items save what they hold
// (a mail as RFC 822 text, a contact as a vCard) to the file named; the calendar folder keeps the appointments saved
// in it for the life of the process.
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

    public partial class Explorer { public Selection Selection { get; } = new Selection(); }

    public enum OlDefaultFolders { olFolderDeletedItems = 3, olFolderOutbox = 4, olFolderSentMail = 5, olFolderInbox = 6, olFolderCalendar = 9, olFolderContacts = 10, olFolderTasks = 13 }
    public enum OlItemType { olMailItem = 0, olAppointmentItem = 1, olContactItem = 2, olTaskItem = 3 }

    public class AppointmentItem
    {
        internal Items Owner;
        public string Subject { get; set; } = "";
        public string Body { get; set; } = "";
        public string Location { get; set; } = "";
        public System.DateTime Start { get; set; }
        public System.DateTime End { get; set; }
        public bool AllDayEvent { get; set; }
        public string EntryID { get; internal set; }
        /// <summary>Stores the item in its folder (once).</summary>
        public void Save() { if (Owner != null && !Owner.List.Contains(this)) { EntryID = System.Guid.NewGuid().ToString("N"); Owner.List.Add(this); } }
        public void Delete() => Owner?.List.Remove(this);
    }

    public class Items : IEnumerable
    {
        internal readonly List<object> List = new List<object>();
        public int Count => List.Count;
        public object this[int index] => List[index - 1];
        public IEnumerator GetEnumerator() => List.ToArray().GetEnumerator();
        /// <summary>A new item of the folder, stored by its Save.</summary>
        public object Add(object type = null) => new AppointmentItem { Owner = this };
    }

    public partial class MAPIFolder
    {
        public string Name { get; internal set; }
        public Items Items { get; } = new Items();
    }

    public partial class NameSpace
    {
        static readonly Dictionary<OlDefaultFolders, MAPIFolder> folders = new Dictionary<OlDefaultFolders, MAPIFolder>();
        public MAPIFolder GetDefaultFolder(OlDefaultFolders folder)
        {
            lock (folders)
            {
                if (!folders.TryGetValue(folder, out var f)) folders[folder] = f = new MAPIFolder { Name = folder.ToString().Substring(8) };
                return f;
            }
        }
    }

    public class Application
    {
        readonly Explorer explorer = new Explorer();
        public Explorer ActiveExplorer() => explorer;
        public NameSpace GetNamespace(string type) => new NameSpace();
    }

    public partial class MailItem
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
