/*
 * A correction message with five amounts, taken from Cena and Cena_P2 to Cena_P5 of
 * OpravaSumyPars, with Dovod as its text. CorrectStamp applies it to a MessageStamp passed by ref.
 * It adds each amount to its running total, records the amount as the latest one, marks the
 * receipt type StampEOD and moves the last receipt date. GetBytes serializes it as a CorrectTotal
 * built from this message.
 */
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    internal sealed class TotalCorrectionMessage : CorrectMessage
    {
        private decimal amount1;

        private decimal amount2;

        private decimal amount3;

        private decimal amount4;

        private decimal amount5;

        internal TotalCorrectionMessage(OpravaSumyPars pars)
        {
            SetAmount1(pars.Cena);
            SetAmount2(pars.Cena_P2);
            SetAmount3(pars.Cena_P3);
            SetAmount4(pars.Cena_P4);
            SetAmount5(pars.Cena_P5);
            base.Message = pars.Dovod;
        }

        public decimal GetAmount1()
        {
            return amount1;
        }

        public void SetAmount1(decimal value)
        {
            amount1 = value;
        }

        public decimal GetAmount2()
        {
            return amount2;
        }

        public void SetAmount2(decimal value)
        {
            amount2 = value;
        }

        public decimal GetAmount3()
        {
            return amount3;
        }

        public void SetAmount3(decimal value)
        {
            amount3 = value;
        }

        public decimal GetAmount4()
        {
            return amount4;
        }

        public void SetAmount4(decimal value)
        {
            amount4 = value;
        }

        public decimal GetAmount5()
        {
            return amount5;
        }

        public void SetAmount5(decimal value)
        {
            amount5 = value;
        }

        public override void CorrectStamp(ref MessageStamp Messages)
        {
            // Totals accumulate while amounts are overwritten: with Total_P1 at 100 and amount1 at
            // -5, Total_P1 becomes 95 and Amount_P1 becomes -5.
            Messages.Total_P1 = Messages.Total_P1 + GetAmount1();
            Messages.Amount_P1 = GetAmount1();
            Messages.Total_P2 = Messages.Total_P2 + GetAmount2();
            Messages.Amount_P2 = GetAmount2();
            Messages.Total_P3 = Messages.Total_P3 + GetAmount3();
            Messages.Amount_P3 = GetAmount3();
            Messages.Total_P4 = Messages.Total_P4 + GetAmount4();
            Messages.Amount_P4 = GetAmount4();
            Messages.Total_P5 = Messages.Total_P5 + GetAmount5();
            Messages.Amount_P5 = GetAmount5();
            Messages.SetReceiptType(EReceiptType.StampEOD);
            // On the same day nothing changes. A stamp dated later in the same month keeps
            // LastReceiptNumber and only updates the date. A new month or year resets the number
            // to 0 before the date is updated.
            if (Messages.LastReceiptDate.Date != Messages.Date.Date)
            {
                if (Messages.LastReceiptDate.Year != Messages.Date.Year || Messages.LastReceiptDate.Month != Messages.Date.Month)
                {
                    Messages.LastReceiptNumber = 0;
                }
                Messages.LastReceiptDate = Messages.Date;
            }
        }

        public override EMessageType GetMessageType()
        {
            return EMessageType.CorrectTotal;
        }

        public override byte[] GetBytes()
        {
            // The bytes come from a CorrectTotal that is built from this message, not from this
            // object directly.
            return BConvert.GetObjectBytes(new CorrectTotal(this));
        }
    }
}
