using System;
using TaxisDrv.CHDU;
using TaxisDrv.Common;
using TaxisDrv.WebClient;

namespace TaxisDrv
{
    /// <summary>
    /// Stavac informacii o Objekte.
    /// </summary>
    public class TaxisDrvStatusResult
    {
        #region Members

        private bool mOK;
        private string mMessage;
        private int mWarningCode;
        private int mErrorCode;

        #endregion

        #region Constructors

        /// <summary>
        /// Konstruktor stavu.
        /// </summary>
        public TaxisDrvStatusResult()
        {
            // Unlike the other result types, this one starts with OK set to true, so it reports
            // success until something clears the flag.
            OK = true;
        }
        /// <summary>
        /// Ak je vrateny priznak true, volanie metody Objektu prebehlo bez chyby.
        /// </summary>
        public bool OK { get { return mOK; } set { mOK = value; } }

        /// <summary>
        /// Opis chyby/informacie, v pripade, ze je vrateny stav false.
        /// </summary>
        public string Message { get { return mMessage; } set { mMessage = value; } }

        /// <summary>
        /// Kod varovania.
        /// </summary>
        public int WarningCode { get { return mWarningCode; } set { mWarningCode = value; } }

        /// <summary>
        /// Kod chyby/problemu.
        /// </summary>
        public int ErrorCode { get { return mErrorCode; } set { mErrorCode = value; } }

        #endregion

        #region Properties

        /// <summary>
        /// Ak je vrateny priznak true, CHDU je prepojeny s PC.
        /// </summary>
        public bool IsConnectedChdu { get; set; }

        /// <summary>
        /// Ak je vrateny priznak true, CHDU je zablokovane.
        /// </summary>
        public bool IsLockedChdu { get; set; }

        /// <summary>
        /// These device flags default to false and are set only by code that fills in this object.
        /// </summary>
        public bool ExistsAU { get; set; }

        public bool ExistsIU { get; set; }

        public bool WriteSU { get; set; }

        public bool WriteAU { get; set; }

        public bool WriteIU { get; set; }

        public bool ExistsTaxisMessage { get; set; }

        /// <summary>
        /// Datum a cas platnosti CDS.
        /// </summary>
        public DateTime ExpirationDate { get; set; }

        /// <summary>
        /// DKP objektu.
        /// </summary>
        public string DKP { get; set; }

        /// <summary>
        /// DIC objektu.
        /// </summary>
        public string DIC { get; set; }

        /// <summary>
        /// Registracny kluc objektu.
        /// </summary>
        public string RegisterKey { get; set; }

        /// <summary>
        /// Identifikator Objektu.
        /// </summary>
        public string ChduId { get; set; }

        /// <summary>
        /// Extenzne seriove cislo Objektu.
        /// </summary>
        public string ChduExtSN { get; set; }

        /// <summary>
        /// Verzia Objektu.
        /// </summary>
        public string ChduVersion { get; set; }

        /// <summary>
        /// Pocet blokov v pamati Objektu.
        /// </summary>
        public long ChduBlocks { get; set; }

        /// <summary>
        /// Seriove portu, na ktore je Objekt pripojeny.
        /// </summary>
        public string ChduPortName { get; set; }

        /// <summary>
        /// Verzia.
        /// </summary>
        public string Version { get; set; }

        /// <summary>
        /// Celkove trzby.
        /// </summary>
        public decimal Total { get; set; }

        /// <summary>
        /// Trzby za PkP2.
        /// </summary>
        public decimal Total_P2 { get; set; }

        /// <summary>
        /// Trzby za PkP3.
        /// </summary>
        public decimal Total_P3 { get; set; }

        /// <summary>
        /// Trzby za PkP4.
        /// </summary>
        public decimal Total_P4 { get; set; }

        /// <summary>
        /// Trzby za PkP5.
        /// </summary>
        public decimal Total_P5 { get; set; }

        /// <summary>
        /// Hlasenie 48.
        /// </summary>
        public bool IsException48 { get; set; }

        /// <summary>
        /// Pocet nedoposlanych dokladov.
        /// </summary>
        public int OfflineCount { get; set; }

        /// <summary>
        /// Posledne cislo uctovneho dokladu.
        /// </summary>
        public int LastReceiptNumber { get; set; }

        /// <summary>
        /// Datum/cas posledneho doposlaneho dokladu.
        /// </summary>
        public DateTime LastReceiptDate { get; set; }

        /// <summary>
        /// Datum/cas posledneho doposlaneho varovania.
        /// </summary>
        public DateTime LastOfflineMessageDate { get; set; }

        /// <summary>
        /// Datum/cas poslednej doposlanej finacnej sprravy.
        /// </summary>
        public DateTime LastFinancialStatementDate { get; set; }

        /// <summary>
        /// Cesta k sablonam tlace
        /// </summary>
        public string PrintTemplatesPath { get; set; }

        /// <summary>
        /// Rezim fiskalizacnej sluzby.
        /// </summary>
        public TaxisDrvWebClientSendMode FSServiceMode { get; set; }

        /// <summary>
        /// URL fiskalizacnej sluzby
        /// </summary>
        public string FSServiceUrl { get; set; }

        /// <summary>
        /// Datum expiracie licencie.
        /// </summary>
        public DateTime ExpirationLicense { get; set; }

        /// <summary>
        /// Stav licencie.
        /// </summary>
        public ELicenseState LicenseState { get; set; }
        #endregion

        #region Methods

        /// <summary>
        /// Adds a warning to the object.
        /// </summary>
        /// <param name="code">The warning to add.</param>
        /// <param name="message">The warning desription (recommended to be short).</param>
        public void AddWarning(TaxisDrvWarningCode code, string message)
        {
            // Flags are combined with OR, so a repeated code does not change WarningCode, but its
            // message is still appended again.
            WarningCode |= (int) code;

            if (string.IsNullOrEmpty(Message))
            {
                Message = message;
            }
            else
            {
                Message += Environment.NewLine + message;
            }
        }

        /// <summary>
        /// Prida varovania, ak je kod nenulovy.
        /// </summary>
        public void AddWarnings(int code, string messages)
        {
            // A zero code adds nothing at all, not even its text, so a message that comes with
            // code 0 is dropped.
            if (code != 0)
            {
                // The code may hold several flags at once, and all of them are merged into
                // WarningCode in one step.
                WarningCode |= (int)code;

                if (string.IsNullOrEmpty(Message))
                {
                    Message = messages;
                }
                else
                {
                    Message += Environment.NewLine + messages;
                }
            }
        }
        #endregion
    }
}
