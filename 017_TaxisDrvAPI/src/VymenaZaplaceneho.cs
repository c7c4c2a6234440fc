/*
 * Builds a service correction message from VymenaChduParams. The constructor copies the last
 * receipt number, the last receipt date and five totals. CorrectStamp writes these values over a
 * MessageStamp passed by reference. GetBytes serializes a ServiceMessage of type 4 that carries
 * only the formatted text. Adjusting the stamp and producing the bytes do not depend on each
 * other, so callers invoke each one as needed.
 */
using System;

namespace TaxisDrvAPI
{
    using TaxisDrv.CHDU;
    internal sealed class VymenaZaplaceneho : CorrectMessage
    {
        internal VymenaZaplaceneho(VymenaChduParams vcp)
        {
            LastReceiptNumber = vcp.LastReceiptNumber;
            LastreceiptDate = vcp.LastreceiptDate;
            Total_P1 = vcp.Total_P1;
            Total_P2 = vcp.Total_P2;
            Total_P3 = vcp.Total_P3;
            Total_P4 = vcp.Total_P4;
            Total_P5 = vcp.Total_P5;
            // Message is inherited from CorrectMessage, and it is the only content GetBytes puts
            // into the serialized ServiceMessage; the totals are not sent.
            Message = String.Format("Oprava sumel poriadovej pokladne {0} na {1}", vcp.SerialNumber, vcp.SerialNumberN);
        }

        private decimal _tap1;
        public decimal Total_P1
        {
            get { return _tap1; }
            set { _tap1 = value; }
        }
        private decimal _tap2;
        public decimal Total_P2
        {
            get { return _tap2; }
            set { _tap2 = value; }
        }
        private decimal _tap3;
        public decimal Total_P3
        {
            get { return _tap3; }
            set { _tap3 = value; }
        }
        private decimal _tap4;
        public decimal Total_P4
        {
            get { return _tap4; }
            set { _tap4 = value; }
        }
        private decimal _tap5;
        public decimal Total_P5
        {
            get { return _tap5; }
            set { _tap5 = value; }
        }

        private int _lrnu;
        public int LastReceiptNumber
        {
            get { return _lrnu; }
            set { _lrnu = value; }
        }
        private DateTime _lrdt;
        public DateTime LastreceiptDate
        {
            get { return _lrdt; }
            set { _lrdt = value; }
        }
        /// <summary>
        /// Corrects the PoC message stamp
        /// </summary>
        /// <param name="ms">PoC message stamp to be corrected</param>
        public override void CorrectStamp(ref MessageStamp ms)
        {
            // The stamp values are replaced rather than adjusted, so afterwards the stamp holds
            // exactly the totals and receipt number given to the constructor.
            ms.LastReceiptNumber = LastReceiptNumber;
            // Both MinValue (a default, unset date) and MaxValue count as no date, and in that
            // case the current local time is used instead.
            if (LastreceiptDate != DateTime.MinValue && LastreceiptDate != DateTime.MaxValue)
            {
                ms.LastReceiptDate = LastreceiptDate;
            }
            else
            {
                ms.LastReceiptDate = DateTime.Now;
            }
            
            ms.Total_P1 = Total_P1;
            ms.Total_P2 = Total_P2;
            ms.Total_P3 = Total_P3;
            ms.Total_P4 = Total_P4;
            ms.Total_P5 = Total_P5;
        }

        /// <summary>
        /// Gets the message type
        /// </summary>
        /// <returns>Message type</returns>
        public override EMessageType GetMessageType()
        {
            return EMessageType.SERVICEMESSAGE;
        }

        /// <summary>
        /// Gets the message bytes
        /// </summary>
        /// <returns>Message wrapped in byte array</returns>
        public override byte[] GetBytes()
        {
            ServiceMessage m = new ServiceMessage();
            // The type code is the same for every instance, so Message is the only varying part of
            // the payload.
            m.Type = 4;
            m.Message = Message;

            return BConvert.GetObjectBytes(m);
        }
    }
}
