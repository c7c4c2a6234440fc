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
        /// Converts the driver record's From and To indexes to 1-based payment indexes.
        /// </summary>
        internal CorrectPayment(PaymentTransRecord r)
        {
            this.From = (int)r.FromIndexBase1();
            this.To = (int)r.ToIndexBase1();
            this.Amount = r.GetAmount();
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
