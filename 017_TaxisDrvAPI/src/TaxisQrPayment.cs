/*
 * Holds the data of one QR payment request and turns it into a payment link string through
 * GeneratePaymentLink. Values come from the constructors, the plain Set methods or the chaining
 * With methods, which all write the same fields. The link is built from those fields only when
 * GeneratePaymentLink is called. It starts with a version-dependent base URL, then the IBAN,
 * amount and constant symbol joined by a separator, followed by the optional due date, VAT id,
 * message and note parts.
 */
using System;
using System.Globalization;
using System.Text;
using System.Web;

namespace TaxisDrvAPI
{
    internal sealed partial class TaxisQrPayment
    {

        private string iban;
        private decimal suma;
        /// <summary>
        /// An empty kss is replaced by KVERKOM_KSS_DEFAULT in the link.
        /// </summary>
        private string kss;
        /// <summary>
        /// DateTime.MinValue, the field's default, means no due date and leaves that part out of
        /// the link.
        /// </summary>
        private DateTime dueDateTime;
        private string recipientMessage;
        private string recipientInfo;
        private string icdph;

        public TaxisQrPayment()
        {
        }

        /// <summary>
        /// Leaves kss, due date and recipient info unset; kod becomes the recipient message.
        /// </summary>
        public TaxisQrPayment(string iban, decimal suma, string icdph, string kod)
        {
            SetIban(iban);
            SetSuma(suma);
            SetIcDph(icdph);
            SetRecipientMessage(kod);
        }

        public TaxisQrPayment(string iban, decimal suma, string icdph, string kod, string info)
        {
            SetIban(iban);
            SetSuma(suma);
            SetIcDph(icdph);
            SetRecipientMessage(kod);
            SetRecipientInfo(info);
        }

        public string GetIban()
        {
            return iban;
        }

        public void SetIban(string iban)
        {
            this.iban = iban;
        }

        public decimal GetSuma()
        {
            return suma;
        }

        public void SetSuma(decimal suma)
        {
            this.suma = suma;
        }

        public string GetKss()
        {
            return kss;
        }

        public void SetKss(string kss)
        {
            this.kss = kss;
        }

        public DateTime GetDueDateTime()
        {
            return dueDateTime;
        }

        public void SetDueDateTime(DateTime dueDateTime)
        {
            this.dueDateTime = dueDateTime;
        }

        public string GetRecipientMessage()
        {
            return recipientMessage;
        }

        public void SetRecipientMessage(string recipientMessage)
        {
            this.recipientMessage = recipientMessage;
        }

        public string GetRecipientInfo()
        {
            return recipientInfo;
        }

        public void SetRecipientInfo(string recipientInfo)
        {
            this.recipientInfo = recipientInfo;
        }

        public string GetIcDph()
        {
            return icdph;
        }

        public void SetIcDph(string icdph)
        {
            this.icdph = icdph;
        }

        /// <summary>
        /// Defaults to version V2_0, with Utils.CASH_REGISTER_CODE as the cash register code.
        /// </summary>
        public string GeneratePaymentLink()
        {
            return GeneratePaymentLink(EPayme.V2_0, TaxisDrvAPI.Utils.CASH_REGISTER_CODE);
        }

        public string GeneratePaymentLink(EPayme ver, string csDefault)
        {

            // Throws unless the IBAN is non-empty and the amount is positive. For example, a sum
            // of 0 or -5 fails before any text is built.
            if (String.IsNullOrEmpty(GetIban()) || GetSuma() <= 0)
                throw new Exception("TaxisKverkomAPI.GeneratePaymentLink IBAN=" + GetIban() + " SUMA=" + GetSuma());

            StringBuilder link = new StringBuilder();

            // Only V2_0 builds the URL around a cash register code, and there an empty csDefault
            // is replaced by Utils.CASH_REGISTER_CODE. Other versions use KVERKOM_URL_PAYMENT_ROOT
            // and ignore csDefault.
            if (ver == EPayme.V2_0)
            {
                if (String.IsNullOrEmpty(csDefault))
                    csDefault = TaxisDrvAPI.Utils.CASH_REGISTER_CODE;

                link.Append(Utils.KVERKOM_URL_DIP + csDefault + Utils.KVERKOM_PATH_PAYMENT);
            }
            else
                link.Append(Utils.KVERKOM_URL_PAYMENT_ROOT);

            link.Append("?payme=");
            link.Append(GetIban());
            link.Append(Utils.KVERKOM_PAYLINK_SEPARATOR);
            // Invariant culture keeps the decimal separator a dot whatever the machine's locale.
            link.Append(GetSuma().ToString(Utils.AMOUNT_FORMAT, CultureInfo.InvariantCulture));
            link.Append(Utils.KVERKOM_PAYLINK_SEPARATOR);
            if (String.IsNullOrEmpty(GetKss()))
                link.Append(Utils.KVERKOM_KSS_DEFAULT);
            else
                link.Append(GetKss());

            if (GetDueDateTime() != DateTime.MinValue)
            {
                link.Append(Utils.KVERKOM_PAYLINK_SEPARATOR);
                link.Append(GetDueDateTime().ToString(Utils.DATETIME_ISO_UTC_FORMAT));
            }

            // Each optional text is cut before URL encoding, so the limits of 35, 140 and 70 count
            // raw characters. The encoded value can be longer, since characters such as '&' expand
            // to percent escapes.
            if (!String.IsNullOrEmpty(GetIcDph()))
            {
                link.Append(Utils.KVERKOM_PAYLINK_CAR);
                if (GetIcDph().Length > 35)
                    link.Append(HttpUtility.UrlEncode(GetIcDph().Substring(0, 35)));
                else
                    link.Append(HttpUtility.UrlEncode(GetIcDph()));
            }

            if (!String.IsNullOrEmpty(GetRecipientMessage()))
            {
                link.Append(Utils.KVERKOM_PAYLINK_CUS);
                if (GetRecipientMessage().Length > 140)
                    link.Append(HttpUtility.UrlEncode(GetRecipientMessage().Substring(0, 140)));
                else
                    link.Append(HttpUtility.UrlEncode(GetRecipientMessage()));
            }

            // Trailing spaces are trimmed before the empty test. A note made only of spaces
            // therefore adds no note part, and "abc   " is sent as "abc".
            string info = String.IsNullOrEmpty(GetRecipientInfo()) ? String.Empty : GetRecipientInfo().TrimEnd(' ');
            if (!String.IsNullOrEmpty(info))
            {
                link.Append(Utils.KVERKOM_PAYLINK_NOTE);
                if (info.Length > 70)
                    link.Append(HttpUtility.UrlEncode(info.Substring(0, 70)));
                else
                    link.Append(HttpUtility.UrlEncode(info));
            }

            return link.ToString();

        }

        /// <summary>
        /// The With methods and SetInformaciaOPlatbe set one field and return the same instance, so
        /// calls can be chained after Create().
        /// </summary>
        public TaxisQrPayment WithIban(string iban)
        {
            SetIban(iban);
            return this;
        }

        public TaxisQrPayment WithSuma(decimal suma)
        {
            SetSuma(suma);
            return this;
        }

        public TaxisQrPayment WithIcDph(string icdph)
        {
            SetIcDph(icdph);
            return this;
        }

        public TaxisQrPayment SetInformaciaOPlatbe(string kod)
        {
            SetRecipientMessage(kod);
            return this;
        }

        public TaxisQrPayment WithRecipientInfo(string info)
        {
            SetRecipientInfo(info);
            return this;
        }

        public TaxisQrPayment WithDueDateTime(DateTime dueDateTime)
        {
            SetDueDateTime(dueDateTime);
            return this;
        }

        /// <summary>
        /// Returns an empty payment, the start of a chain such as
        /// Create().WithIban(...).WithSuma(...).
        /// </summary>
        public static TaxisQrPayment Create()
        {
            return new TaxisQrPayment();
        }
    }
}
