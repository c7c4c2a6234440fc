/*
 * XML-serializable record of a payment correction: an Amount moved from payment slot From to slot
 * To, with a message.
 */
using System;
using System.Xml.Serialization;
using TaxisDrv;
using System.ComponentModel;

namespace TaxisDrvAPI
{
    /// <remarks/>
    [SerializableAttribute()]
    public class CorrectPayment
    {
        public CorrectPayment() { }

        /// <summary>
        /// Copies the correction from the driver object, casting ZobratZ and VlozitDo to int for
        /// From and To.
        /// </summary>
        internal CorrectPayment(ZamenaPlatidlaTaxis r)
        {
            this.From = (int)r.ZobratZ;
            this.To = (int)r.VlozitDo;
            this.Amount = r.Hodnota;
            this.Message = r.Message;
        }

        /// <remarks/>
        [XmlElement("MSG")]
        [DefaultValue("")]
        public string Message { get; set; }

        /// <remarks/>
        [XmlElement("Amount")]
        public decimal Amount { get; set; }

        /// <remarks/>
        [XmlElement("From")]
        public int From { get; set; }

        /// <remarks/>
        [XmlElement("To")]
        public int To { get; set; }
    }
}
