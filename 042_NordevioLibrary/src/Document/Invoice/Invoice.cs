/*
 * Plain invoice that serializes under the shared Invoice root and returns the standard invoice
 * header.
 */
using System.Xml.Serialization;

namespace Nordevio.Library.Document.Invoice
{
    [XmlRoot("Invoice", Namespace = "http://www.nordevio.com/nordevio")]
    public class Invoice : InvoiceBase
    {
        public override Header Header { get { return Nordevio.Library.Header.INVOICE; } }
    }
}
