/*
 * Abstract base for invoice parties that holds the name and the company identifiers and defines
 * emptiness and required fields.
 */
using System.Xml.Serialization;

namespace Nordevio.Library.Document.Invoice
{
    public abstract class Party : IVerifiable
    {
        [XmlElement("PartyName")]
        public string PartyName { get; set; }

        [XmlElement("CompanyTaxID")]
        public string CompanyTaxID { get; set; }

        [XmlElement("CompanyVATID")]
        public string CompanyVATID { get; set; }

        [XmlElement("CompanyRegisterID")]
        public string CompanyRegisterID { get; set; }

        public virtual bool IsEmpty()
        {
            // Only null counts as missing, so an empty string in any field makes the party
            // non-empty.
            return PartyName == null &&
                CompanyRegisterID == null &&
                CompanyTaxID == null &&
                CompanyVATID == null;
        }

        public virtual void Verify()
        {
            // PartyName is the only required field; the tax, VAT and register IDs may all be
            // absent.
            Nordevio.Library.Document.Verify.NotNullOrEmptyString("PartyName", PartyName);
        }
    }
}
