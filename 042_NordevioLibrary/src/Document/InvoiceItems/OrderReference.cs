using System.Xml.Serialization;

namespace Nordevio.Library.Document.InvoiceItems
{
    /// <remarks/>
    public class OrderReference : IVerifiable
    {
        [XmlElement("OrderID")]
        public string OrderID { get; set; }
        [XmlElement("OrderLineID")]
        public string OrderLineID { get; set; }

        /// <summary>
        /// Indicating if all fields in this class is blank
        /// </summary>
        public bool IsEmpty()
        {
            // True only when both identifiers are null; empty strings count as present.
            return OrderLineID == null && OrderID == null;
        }

        /// <summary>
        /// No rules are enforced, so any reference passes verification.
        /// </summary>
        public void Verify()
        {
        }
    }
}
