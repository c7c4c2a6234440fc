/*
 * Wraps a driver's send result for a receipt as an API status, inheriting the status fields from
 * TaxisStatus. The constructor that takes a TaxisDrvSendResult keeps it and sets the codes,
 * message and OK flag from it. It also handles a missing result with a fixed error. Each receipt
 * property then reads from that kept result when there is one, and otherwise from its own backing
 * field. The backing field is filled only through the setter. UserMessage and PlatobnaTransakcia
 * are plain stored values that never consult the result.
 */
using System;
using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Navratová informácia o doklade ElektronickýPokladničnýDoklad.
    /// </summary>
    public class TaxisDrvAPISendStatus : TaxisStatus
    {
        /// <summary>
        /// Navratová informácia o doklade ElektronickýPokladničnýDoklad.
        /// </summary>
        public TaxisDrvAPISendStatus() { }

        /// <summary>
        /// Set only by the TaxisDrvSendResult constructor and only when its argument is non-null.
        /// The other constructors leave it null, so their getters fall back to the backing fields.
        /// </summary>
        private TaxisDrvSendResult result;

        internal TaxisDrvAPISendStatus(TaxisStatus i) : base(i) { 
        
        }

       

        internal TaxisDrvAPISendStatus(Exception i) : base(i)
        { 
        
        }

        /// <summary>
        /// A null argument still gives a usable failed status rather than throwing. In that case
        /// ErrorCode is 9999 and result stays null.
        /// </summary>
        internal TaxisDrvAPISendStatus(TaxisDrvSendResult i)
        {
            if (i != null)
            {
                result = i;
                this.WarningCode = i.WarningCode;
                this.ErrorCode = i.ErrorCode;
                // An error message takes priority over a warning message. For example, with
                // ErrorMessage empty and WarningMessage "w", Message becomes "w". When both are
                // empty, Message gets the warning value as it stands.
                if (!string.IsNullOrEmpty(i.ErrorMessage))
                {
                    this.Message = i.ErrorMessage;
                }
                else
                {
                    this.Message = i.WarningMessage;
                }
                // Success is judged only by whether a receipt code came back, not by ErrorCode. A
                // result with ErrorCode 0 but an empty OKP still gives OK false.
                this.OK = !string.IsNullOrEmpty(i.OKP);
            }
            else
            {
                this.Message = TaxisDrvMessages.NieJeZadanyDoklad;
                this.OK = false;
                this.ErrorCode = 9999;
            }
        }

        /// <summary>
        /// The HTML.
        /// </summary>
        private String htmlPrivate = string.Empty;

        /// <summary>
        /// Html archivovaného dokladu.
        /// </summary>
        public String HTML
        {
            // Once a result is held, this getter and the matching getters below return the
            // result's value. Whatever was assigned through the setter is then not what they
            // return.
            get
            {
                if (result != null)
                {
                    return result.HTML;
                }
                else
                {
                    return htmlPrivate;
                }
            }
            // Writes only the backing field. That field is visible through the getter only while
            // result is null, as with a status built by the parameterless constructor.
            set
            {
                htmlPrivate = value;
            }
        }

        /// <summary>
        /// The QR code.
        /// </summary>
        private string QRCodePrivate = string.Empty;

        /// <summary>
        /// Big data string pre qrkód dokladu, ktorý sa môže zobraziť zákazníkovi na pokladničnom displeji.
        /// </summary>
        public string QRCode
        {
            get
            {
                if (result != null)
                {
                    return result.QRCode;
                }
                else
                {
                    return QRCodePrivate;
                }
            }
            set
            {
                QRCodePrivate = value;
            }
        }

        /// <summary>
        /// The okp.
        /// </summary>
        private string okpPrivate = string.Empty;

        /// <summary>
        /// Jednoznačný kód dokladu.
        /// </summary>
        public string OKP
        {
            get
            {
                if (result != null)
                {
                    return result.OKP;
                }
                else
                {
                    return okpPrivate;
                }
            }
            set
            {
                okpPrivate = value;
            }
        }

        /// <summary>
        /// The receipt id.
        /// </summary>
        private string receiptIdPrivate = string.Empty;

        /// <summary>
        /// ID archivovaného dokladu.
        /// </summary>
        public string ReceiptId
        {
            get
            {
                if (result != null)
                {
                    return result.ReceiptId;
                }
                else
                {
                    return receiptIdPrivate;
                }
            }
            set
            {
                receiptIdPrivate = value;
            }
        }

        /// <summary>
        /// The receipt number.
        /// </summary>
        private string receiptNumberPrivate = string.Empty;

        /// <summary>
        /// Číslo archivovaného dokladu.
        /// </summary> 
        public string ReceiptNumber
        {
            get
            {
                if (result != null)
                {
                    return result.ReceiptNumber;
                }
                else
                {
                    return receiptNumberPrivate;
                }
            }
            set
            {
                receiptNumberPrivate = value;
            }
        }

        /// <summary>
        /// The unique block identifier.
        /// </summary>
        private string uniqueBlockIdentifierPrivate = string.Empty;

        /// <summary>
        /// Ak je doklad archivovaný v CHDÚ identifikátor offline bloku.
        /// </summary>
        public string UniqueBlockIdentifier
        {
            get
            {
                if (result != null)
                {
                    return result.UniqueBlockIdentifier;
                }
                else
                {
                    return uniqueBlockIdentifierPrivate;
                }
            }
            set
            {
                uniqueBlockIdentifierPrivate = value;
            }
        }

        /// <summary>
        /// The vydavok.
        /// </summary>
        private decimal vydavokPrivate;

        /// <summary>
        /// Vydavok.
        /// </summary>
        public decimal Vydavok
        {
            // Without a result this returns the backing field, which starts at 0 unless it was
            // assigned.
            get
            {
                if (result != null)
                {
                    return result.Vydavok;
                }
                else
                {
                    return vydavokPrivate;
                }
            }
            set
            {
                vydavokPrivate = value;
            }
        }
        /// <summary>
        /// The user message.
        /// </summary>
        private string userMessagePrivate;

        /// <summary>
        /// User message.
        /// </summary>
        public string UserMessage
        {
            // Never filled from the send result; it holds only what a caller assigns and is null
            // until then.
            get
            {
                return userMessagePrivate;
            }
            set
            {
                userMessagePrivate = value;
            }
        }

        /// <summary>
        /// The platobna transakcia.
        /// </summary>
        private IPlatobnaTransakcia platobnaTransakciaPrivate;

        /// <summary>
        /// Platobna transakcia.
        /// </summary>
        public IPlatobnaTransakcia PlatobnaTransakcia
        {
            // Independent of result. It stays null unless a caller assigns a transaction.
            get
            {
                return platobnaTransakciaPrivate;
            }
            set
            {
                platobnaTransakciaPrivate = value;
            }
        }
    }
}
