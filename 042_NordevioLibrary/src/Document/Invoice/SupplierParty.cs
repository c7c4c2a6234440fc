/*
 * A supplier party that adds a postal address and a contact to Party. It is empty only when the
 * base party is empty and both are null. Verify requires the address but checks the contact only
 * through NullOrVerify.
 */
namespace Nordevio.Library.Document.Invoice
{
    public class SupplierParty : Party
    {
        [System.Xml.Serialization.XmlElement("PostalAddress")]
        public PostalAddress PostalAddress { get; set; }

        [System.Xml.Serialization.XmlElement("Contact")]
        public Contact Contact { get; set; }

        public override bool IsEmpty()
        {
            return base.IsEmpty() && this.PostalAddress == null && this.Contact == null;
        }

        public override void Verify()
        {
            base.Verify();
            Nordevio.Library.Document.Verify.NotNullAndVerify("PostalAddress", this.PostalAddress);
            Nordevio.Library.Document.Verify.NullOrVerify(this.Contact);
        }
    }
}
