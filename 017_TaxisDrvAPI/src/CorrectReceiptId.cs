/*
 * XML-serializable result that carries a receipt id and a message.
 */
using System;
using System.Xml.Serialization;
using System.ComponentModel;
using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <remarks/>
    [SerializableAttribute()]
    public class CorrectReceiptId
    {
        public CorrectReceiptId() { }

        /// <summary>
        /// ReceiptId takes the value returned by r.dk(), and Message is copied unchanged.
        /// </summary>
        internal CorrectReceiptId(o r)
        {
            this.ReceiptId = r.dk();
            this.Message = r.Message;
        }
 
        /// <remarks/>
        [XmlElement("MSG")]
        [DefaultValue("")]
        public string Message { get; set; }

        /// <remarks/>
        [XmlElement("ID")]
        public int ReceiptId { get; set; }
    }
}
