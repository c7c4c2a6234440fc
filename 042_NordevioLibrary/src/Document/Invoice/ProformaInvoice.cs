/*
 * An invoice variant that serializes under the root element Invoice and reports the proforma
 * header.
 */
namespace Nordevio.Library.Document.Invoice
{
    [System.Xml.Serialization.XmlRoot("Invoice", Namespace = "http://www.nordevio.com/nordevio")]
    public class ProformaInvoice : InvoiceBase
    {
        public override Header Header
        {
            get { return Library.Header.PROFORMA_INVOICE; }
        }
    }
}
