namespace TaxisDrv
{
    /// <summary>
    /// Stavac SendRequest
    /// </summary>
    public class TaxisDrvSendResult
    {
        /// <summary>
        /// Kod chyby.
        /// </summary>
        public int ErrorCode { get; set; }

        /// <summary>
        /// Popis chyby.
        /// </summary>
        public string ErrorMessage { get; set; }

        /// <summary>
        /// Kod varovania.
        /// </summary>
        public int WarningCode { get; set; }

        /// <summary>
        /// Popis varovania.
        /// </summary>
        public string WarningMessage { get; set; }

        /// <summary>
        /// Identifikator uctovneho dokladu.
        /// </summary>
        public string ReceiptId { get; set; }

        /// <summary>
        /// QR.
        /// </summary>
        public string QRCode { get; set; }

        /// <summary>
        /// OKP.
        /// </summary>
        public string OKP { get; set; }

        /// <summary>
        /// BlockId.
        /// </summary>
        public long BlockId { get; set; }

        /// <summary>
        /// UniqueBlockIdentifier.
        /// </summary>
        public string UniqueBlockIdentifier { get; set; }

        /// <summary>
        /// HTML banner.
        /// </summary>
        public string HTML { get; set; }

        /// <summary>
        /// Cislo odosleneho dokladu.
        /// </summary>
        public string ReceiptNumber { get; set; }

        /// <summary>
        /// Pocet nedoposlanych (offline)
        /// </summary>
        public int OfflineCount { get; set; }

        /// <summary>
        /// Vydavok.
        /// </summary>
        public decimal Vydavok { get; set;}
    }
}
