using System;
using System.ComponentModel;
using System.Xml.Serialization;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Service record written to the CHDU (lock, unlock, failed block, reset ...). Serialized
    /// like the other CHDU messages; its type also goes into the stamp.
    /// </summary>
    [Serializable]
    [XmlRoot("SRV")]
    public class ServiceMessage
    {
        public ServiceMessage()
        {
        }

        public ServiceMessage(EServiceMessage type, int code, string message)
        {
            Type = (int)type;
            Code = code;
            Message = message;
        }

        [XmlElement("TYP")]
        public int Type { get; set; }

        [XmlElement("COD"), DefaultValue(0)]
        public int Code { get; set; }

        [XmlElement("MSG"), DefaultValue("")]
        public string Message { get; set; }

        /// <summary>The code under the name the API sets it by.</summary>
        [XmlIgnore]
        public int UserCode { get { return Code; } set { Code = value; } }

        public EServiceMessage GetSMType()
        {
            return (EServiceMessage)Type;
        }

        public byte[] GetBytes()
        {
            return BConvert.GetObjectBytes(this);
        }
    }
}

namespace TaxisDrv.CHDU
{
    /// <summary>Service record of a receipt whose sending failed: the error code, the receipt's
    /// QR code and block identifier go with the message.</summary>
    [Serializable]
    [XmlRoot("SRS")]
    public sealed class SendReceiptServiceMessage : ServiceMessage
    {
        public SendReceiptServiceMessage()
        {
        }

        public SendReceiptServiceMessage(EServiceMessage type, int code, string qrCode, string uniqueBlockIdentifier, string message)
            : base(type, code, message)
        {
            QRCode = qrCode;
            UniqueBlockIdentifier = uniqueBlockIdentifier;
        }

        [XmlElement("QR"), DefaultValue("")]
        public string QRCode { get; set; }

        [XmlElement("UBI"), DefaultValue("")]
        public string UniqueBlockIdentifier { get; set; }
    }

    /// <summary>Whether the driver's start-up found anything worth reporting.</summary>
    public enum EMessageResultState
    {
        NeboloPrectene = 0,
        Prectene = 1
    }
}
