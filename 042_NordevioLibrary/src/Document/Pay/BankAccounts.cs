/*
 * An XML list of bank accounts, each written as a BankAccount element from the base class's list.
 */
using System.Collections.Generic;

namespace Nordevio.Library.Document.Pay
{
    public class BankAccounts : XmlList<BankAccount>
    {
        [System.Xml.Serialization.XmlElement("BankAccount")]
        public List<BankAccount> BankAccount { get { return list; } }

        public BankAccounts() : base("BankAccounts") { }
    }
}
