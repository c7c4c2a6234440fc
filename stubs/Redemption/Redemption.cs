// Stand-in for the Outlook Redemption library (RDO objects over Extended MAPI, a COM server that is not to be had
// here). The RDO objects are the library's interfaces with the members 014's callers use (ticket mail import,
// PST import, the developer window's mail test); RedemptionLoader, which loads the library, reports that it is
// not available, as the real loader does on a computer without it.
using System;
using System.Collections;
using System.Runtime.InteropServices;

namespace Redemption
{
    public interface _MAPIProp { }

    public interface RDOSession
    {
        void Logon(object ProfileName = null, object Password = null, object ShowDialog = null, object NewSession = null, object ParentWindowHandle = null, object NoMail = null);
        void Logoff();
        RDOFolder GetDefaultFolder(int FolderType); // an rdoDefaultFolders value (014 Redemption_dll.vb declares the enum)
        RDOFolder GetFolderFromPath(string FolderPath);
        RDOPstStore LogonPstStore(string Path, object Format = null, object DisplayName = null, object Password = null, object Encryption = null);
    }

    public interface IRDOFolder : _MAPIProp
    {
        string Name { get; set; }
        RDOFolders Folders { get; }
        RDOItems Items { get; }
    }
    public interface RDOFolder : IRDOFolder { }

    public interface RDOFolders : IEnumerable
    {
        int Count { get; }
        RDOFolder this[object Index] { get; }
        RDOFolder Add(string Name, object Type = null);
    }

    public interface RDOItems : IEnumerable
    {
        int Count { get; }
        object this[object Index] { get; }
        RDOMail Add(object Type = null);
    }

    public interface RDOMail : _MAPIProp
    {
        void Save();
        string Subject { get; set; }
        string BCC { get; set; }
        string Body { get; set; }
        string HTMLBody { get; set; }
        DateTime ReceivedTime { get; set; }
        string SenderEmailAddress { get; set; }
        string SenderName { get; set; }
        string To { get; set; }
        void Send();
        void Import(string Path, object Type = null);
        void SaveAs(string Path, object Type = null);
        RDOAttachments Attachments { get; }
        RDOMail Move(RDOFolder DestFolder);
        RDORecipients Recipients { get; set; }
        void Display(object Modal = null, object ParentWnd = null);
    }

    public interface RDOTaskItem : RDOMail
    {
        string Categories { get; set; }
        DateTime CreationTime { get; }
        bool Complete { get; set; }
        DateTime DueDate { get; set; }
        string Owner { get; set; }
        DateTime StartDate { get; set; }
    }

    public interface RDORecipients : IEnumerable
    {
        int Count { get; }
        RDORecipient Add(object Source);
        RDORecipient this[object Index] { get; }
        bool ResolveAll(object ShowDialog = null, object ParentWndHandle = null);
    }

    public interface RDORecipient
    {
        string Name { get; }
        string Address { get; set; }
        int Type { get; set; }
        bool Resolve(object ShowDialog = null, object ParentWndHandle = null);
    }

    public interface RDOAttachments : IEnumerable
    {
        int Count { get; }
        object Add(object Source, object Type = null, object Position = null, object DisplayName = null);
        object this[object Index] { get; }
    }

    public interface RDOPstStore : _MAPIProp
    {
        string Name { get; }
        RDOFolder IPMRootFolder { get; }
        void Remove();
    }

    /// <summary>Loads the Redemption library and makes its objects; the library is not on this computer.</summary>
    public static class RedemptionLoader
    {
        public static string DllLocation64Bit { get; set; }
        public static string DllLocation32Bit { get; set; }
        public static RDOSession new_RDOSession() => throw new COMException("The Outlook Redemption library (Redemption.dll, Extended MAPI) is not available on this computer.");
    }
}
