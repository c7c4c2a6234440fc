// Stand-in for Rebex.Mime.Headers (addresses and priority of a Rebex mail message); values are kept and handed on to MimeKit.
using System.Collections.Generic;

namespace Rebex.Mime.Headers
{
    public enum MailPriority { Low, Normal, High }

    public class MailAddress
    {
        public MailAddress(string address) { Address = address; }
        public string Address { get; }
        public static implicit operator MailAddress(string address) => address == null ? null : new MailAddress(address);
        public override string ToString() => Address;
    }

    public class MailAddressCollection : List<MailAddress>
    {
        public MailAddressCollection() { }
        /// <summary>One address, or several separated by commas or semicolons.</summary>
        public MailAddressCollection(string addresses) { Add(addresses); }
        public void Add(string addresses)
        {
            foreach (var a in (addresses ?? "").Split(',', ';'))
                if (a.Trim().Length > 0) base.Add(new MailAddress(a.Trim()));
        }
    }
}
