/*
 * Records a transfer of an amount between two payment kinds. CorrectStamp moves Hodnota from the
 * ZobratZ total to the VlozitDo total on a MessageStamp passed by reference, marks the stamp as a
 * payment correction and rolls its last receipt date forward. GetBytes serializes a CorrectPayment
 * built from this object. The constructor copies the source, target, amount and reason from
 * TaxisZamenaPlatidlaParams.
 */
using System;

namespace TaxisDrvAPI
{
    using TaxisDrv.CHDU;
    internal sealed partial class ZamenaPlatidlaTaxis : CorrectMessage
    {
        internal ZamenaPlatidlaTaxis(TaxisZamenaPlatidlaParams vzp)
        {
            ZobratZ = vzp.ZobratZ;
            VlozitDo = vzp.VlozitDo;
            Hodnota = vzp.Hodnota;
            Message = vzp.Dovod;
        }

        private TypPlatidla _zz;
        public TypPlatidla ZobratZ
        {
            get { return _zz; }
            set { _zz = value; }
        }
        private TypPlatidla _vz;
        public TypPlatidla VlozitDo
        {
            get { return _vz; }
            set { _vz = value; }
        }

        private decimal _hodnota;
        public decimal Hodnota
        {
            get { return _hodnota; }
            set { _hodnota = value; }
        }
        /// <summary>
        /// Corrects the PoC message stamp
        /// </summary>
        /// <param name="ms">PoC message stamp to be corrected</param>
        public override void CorrectStamp(ref MessageStamp ms)
        {
            // Subtracts the amount from the source total and records a negative per-kind amount,
            // for example Hodnota 10 from P1 lowers Total_P1 by 10 and sets Amount_P1 to -10. A
            // value outside P1 to P5 changes nothing.
            switch (ZobratZ)
            {
                case TypPlatidla.P1: ms.Total_P1 -= Hodnota; ms.Amount_P1 = Hodnota * -1; break;
                case TypPlatidla.P2: ms.Total_P2 -= Hodnota; ms.Amount_P2 = Hodnota * -1; break;
                case TypPlatidla.P3: ms.Total_P3 -= Hodnota; ms.Amount_P3 = Hodnota * -1; break;
                case TypPlatidla.P4: ms.Total_P4 -= Hodnota; ms.Amount_P4 = Hodnota * -1; break;
                case TypPlatidla.P5: ms.Total_P5 -= Hodnota; ms.Amount_P5 = Hodnota * -1; break;
            }

            // This runs after the source switch, so if ZobratZ equals VlozitDo the total is
            // unchanged but that kind's amount ends positive, overwriting the negative value.
            switch (VlozitDo)
            {
                case TypPlatidla.P1: ms.Total_P1 += Hodnota; ms.Amount_P1 = Hodnota; break;
                case TypPlatidla.P2: ms.Total_P2 += Hodnota; ms.Amount_P2 = Hodnota; break;
                case TypPlatidla.P3: ms.Total_P3 += Hodnota; ms.Amount_P3 = Hodnota; break;
                case TypPlatidla.P4: ms.Total_P4 += Hodnota; ms.Amount_P4 = Hodnota; break;
                case TypPlatidla.P5: ms.Total_P5 += Hodnota; ms.Amount_P5 = Hodnota; break;
            }

            // Amount holds Hodnota itself, not a net sum, because the per-kind amounts already
            // carry the sign.
            ms.Amount = Hodnota;
            ms.SetReceiptType(EReceiptType.CORRECTPAYMENT);
            DateTime lastDate = ms.LastReceiptDate;
            // When the stamp falls on a different day than the last receipt, the last receipt date
            // moves to the stamp date. The receipt number restarts at 0 only if the month or year
            // also differs, for example last 31.01 and stamp 01.02 resets it, while 01.02 and
            // 02.02 keeps it.
            if (lastDate.Date != ms.Date.Date)
            {
                DateTime lastMonth = ms.LastReceiptDate;
                if (lastMonth.Year != ms.Date.Year || lastMonth.Month != ms.Date.Month)
                {
                    ms.LastReceiptNumber = 0;
                }
                ms.LastReceiptDate = ms.Date;
            }
        }

        /// <summary>
        /// Gets the message type
        /// </summary>
        /// <returns>Message type</returns>
        public override EMessageType GetMessageType()
        {
            return EMessageType.CORRECTPAYMENT;
        }

        /// <summary>
        /// Gets the message bytes
        /// </summary>
        /// <returns>Message wrapped in byte array</returns>
        public override byte[] GetBytes()
        {
            // This instance is passed to CorrectPayment, which builds the payload that gets
            // serialized.
            return BConvert.GetObjectBytes(new CorrectPayment(this));
        }
    }
}
