/*
 * An XML list named TaxCategorySummaries that exposes the base class's list, so each item
 * serializes as a TaxCategorySummary element.
 */
using System.Collections.Generic;

namespace Nordevio.Library.Document.Invoice
{
    public class TaxCategorySummaries : XmlList<TaxCategorySummary>
    {
        [System.Xml.Serialization.XmlElement("TaxCategorySummary")]
        public List<TaxCategorySummary> TaxCategorySummary { get { return list; } set { } }

        public TaxCategorySummaries() : base("TaxCategorySummaries") { }
    }
}
