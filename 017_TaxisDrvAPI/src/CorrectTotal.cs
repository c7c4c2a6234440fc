/*
 * XML-serializable correction of the totals for five payment slots, with a message; each amount
 * comes from the matching GetAmountN call.
 */
using System;
using System.Xml.Serialization;
using System.ComponentModel;
using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <remarks/>
    [SerializableAttribute()]
    public class CorrectTotal
    {
        public CorrectTotal() { }

        internal CorrectTotal(TotalCorrectionMessage r)
        {
            // Slot 1 is written as the element Amount, not Amount1, while slots 2 to 5 use Amount2
            // to Amount5.
            this.Amount_P1 = r.GetAmount1();
            this.Amount_P2 = r.GetAmount2();
            this.Amount_P3 = r.GetAmount3();
            this.Amount_P4 = r.GetAmount4();
            this.Amount_P5 = r.GetAmount5();
            this.Message = r.Message;
        }

        /// <remarks/>
        [XmlElement("MSG")]
        [DefaultValue("")]
        public string Message { get; set; }

        /// <remarks/>
        [XmlElement("Amount")]
        public decimal Amount_P1 { get; set; }

        /// <remarks/>
        [XmlElement("Amount2")]
        public decimal Amount_P2 { get; set; }

        /// <remarks/>
        [XmlElement("Amount3")]
        public decimal Amount_P3 { get; set; }

        /// <remarks/>
        [XmlElement("Amount4")]
        public decimal Amount_P4 { get; set; }

        /// <remarks/>
        [XmlElement("Amount5")]
        public decimal Amount_P5 { get; set; }
    }
}
