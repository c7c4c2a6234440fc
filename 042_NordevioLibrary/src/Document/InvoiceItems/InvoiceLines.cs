/*
 * Holds invoice lines that serialize as repeated InvoiceLine elements, with "InvoiceLines" naming
 * them in validation errors.
 */
using System.Xml.Serialization;
using System.Collections.Generic;

namespace Nordevio.Library.Document.InvoiceItems
{
    /// <remarks/>
    public class InvoiceLines : XmlList<InvoiceLine>
    {
        public InvoiceLines() : base("InvoiceLines") { }

        [XmlElement("InvoiceLine")]
        public List<InvoiceLine> InvoiceLine { get { return list; } }
    }
}
