/*
 * Holds an IBAN and a BIC as XML elements. Verify requires both to be non-empty and to match the
 * shared IBAN and BIC patterns.
 */
namespace Nordevio.Library.Document.Pay
{
    public class BankAccount : Nordevio.Library.Document.IVerifiable
    {
        [System.Xml.Serialization.XmlElement("IBAN")]
        public string IBAN { get; set; }

        [System.Xml.Serialization.XmlElement("BIC")]
        public string BIC { get; set; }

        public void Verify()
        {
            Nordevio.Library.Document.Verify.NotNullOrEmptyStringAndMatch("IBAN", this.IBAN, Nordevio.Library.Document.Verify.REGEX_IBAN);
            Nordevio.Library.Document.Verify.NotNullOrEmptyStringAndMatch("BIC", this.BIC, Nordevio.Library.Document.Verify.REGEX_BIC);
        }
    }
}
