/*
 * Invoice variant that serializes under the shared Invoice root element and differs only by
 * returning the debit-note header.
 */
using System.Xml.Serialization;

namespace Nordevio.Library.Document.Invoice
{
    [XmlRoot("Invoice", Namespace = "http://www.nordevio.com/nordevio")]
    public class DebitNote : InvoiceBase
    {
        public override Header Header { get { return Nordevio.Library.Header.DEBIT_NOTE; } }
    }
}
