namespace TaxisDrv
{
    /// <summary>
    /// These are parameters for resending receipts that were not sent.
    /// </summary>
    public class TaxisDrvSendUnsentRequest
    {
        /// <summary>
        /// Parametre tlace.
        /// </summary>
        public TaxisDrvPrintOptions Print { get; set; }

        /// <summary>
        /// Tlaciaren.
        /// </summary>
        public string Printer { get; set; }

        /// <summary>
        /// Email.
        /// </summary>
        public string Email { get; set; }

        /// <summary>
        /// Timeout fs.
        /// </summary>
        public int FsServiceTimeout { get; set; }

        /// <summary>
        /// Pocet odoslani.
        /// </summary>
        public int PocetOdosl { get; set; }
    }
}
