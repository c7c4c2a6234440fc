using System;
using TaxisDrv.Print;

namespace TaxisDrvAPI
{
    public partial class RegisterReceiptRequest
    {
        /// <summary>
        /// Checks a request before it is registered: corrections of VAT amounts are allowed only
        /// in service mode, missing payments default to the amount due.
        /// </summary>
        internal virtual void ProccessRegRequest(bool exchangeRateUsed, bool serviceModeOn, PrintSettings.PaymentDefs allowedPayment)
        {
            Validate(serviceModeOn, true, allowedPayment);
        }

        /// <summary>The request's own check: empty when it passes, else the reason.</summary>
        internal virtual string SelfCheck()
        {
            try
            {
                Validate(false, false, null);
                return string.Empty;
            }
            catch (Exception ex)
            {
                return ex.Message;
            }
        }
    }
}
