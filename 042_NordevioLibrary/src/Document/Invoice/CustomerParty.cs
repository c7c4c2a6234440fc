/*
 * Customer-side party that adds an identification element to the inherited party fields.
 */
using System.Xml.Serialization;

namespace Nordevio.Library.Document.Invoice
{
    public class CustomerParty : Party
    {
        [XmlElement("PartyIdentification")]
        public string PartyIdentification { get; set; }

        public override bool IsEmpty()
        {
            // The customer is empty only when every inherited field and this identifier are all
            // null.
            return base.IsEmpty() && PartyIdentification == null; 
        }
    }
}
