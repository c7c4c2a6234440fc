// Stand-in for Rebex.Mail (a mail message with attachments); it builds a MimeKit message from what is set.
using System.Collections.Generic;
using System.IO;
using MimeKit;
using Rebex.Mime.Headers;

namespace Rebex.Mail
{
    /// <summary>
    /// Only MIME is defined here; Rebex's MailFormat also offers the Outlook .msg format
    /// (OutlookMsg).
    /// </summary>
    public enum MailFormat { Mime }

    public class Attachment
    {
        public Attachment(string fileName) { FileName = fileName; }
        public string FileName { get; }
    }

    public class MailMessage
    {
        public MailAddressCollection To { get; } = new MailAddressCollection();
        public MailAddressCollection CC { get; } = new MailAddressCollection();
        public MailAddressCollection Bcc { get; } = new MailAddressCollection();
        public MailAddressCollection From { get; set; } = new MailAddressCollection();
        public MailAddress Sender { get; set; }
        public string Subject { get; set; }
        public string BodyText { get; set; }
        public string BodyHtml { get; set; }
        public MailPriority Priority { get; set; } = MailPriority.Normal;
        public List<Attachment> Attachments { get; } = new List<Attachment>();

        /// <summary>Writes the message in MIME form (the only format the program asks for).</summary>
        public void Save(Stream output, MailFormat format) => ToMime().WriteTo(output);

        internal MimeMessage ToMime()
        {
            var m = new MimeMessage();
            // Here and below only each entry's Address is used, so display names are dropped,
            // unlike Rebex, which writes them.
            foreach (var a in From) m.From.Add(MailboxAddress.Parse(a.Address));
            if (Sender != null) m.Sender = MailboxAddress.Parse(Sender.Address);
            foreach (var a in To) m.To.Add(MailboxAddress.Parse(a.Address));
            foreach (var a in CC) m.Cc.Add(MailboxAddress.Parse(a.Address));
            foreach (var a in Bcc) m.Bcc.Add(MailboxAddress.Parse(a.Address));
            m.Subject = Subject ?? "";
            m.Priority = Priority == MailPriority.High ? MessagePriority.Urgent : Priority == MailPriority.Low ? MessagePriority.NonUrgent : MessagePriority.Normal;
            m.XPriority = Priority == MailPriority.High ? XMessagePriority.Highest : Priority == MailPriority.Low ? XMessagePriority.Lowest : XMessagePriority.Normal;
            m.Importance = Priority == MailPriority.High ? MessageImportance.High : Priority == MailPriority.Low ? MessageImportance.Low : MessageImportance.Normal;
            var body = new BodyBuilder { TextBody = BodyText, HtmlBody = BodyHtml };
            foreach (var a in Attachments) body.Attachments.Add(a.FileName);
            m.Body = body.ToMessageBody();
            return m;
        }
    }
}
