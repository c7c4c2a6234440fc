/*
 * Abstract base for correction messages. Subclasses change a MessageStamp in place and report
 * their EMessageType, while the shared Message text is serialized as MSG and left out when empty.
 */
using System.Xml.Serialization;
using System.ComponentModel;

namespace TaxisDrv.CHDU
{
    public abstract class CorrectMessage
    {
        public CorrectMessage()
        {
        }

        private string m_message;
        [XmlElement("MSG"), DefaultValue("")]
        public string Message
        {
            get { return m_message; }
            set { m_message = value; }
        }
        public abstract void CorrectStamp(ref MessageStamp stamp);
        public abstract EMessageType GetMessageType();

        public virtual byte[] GetBytes()
        {
            return BConvert.GetObjectBytes(this);
        }
    }

}
