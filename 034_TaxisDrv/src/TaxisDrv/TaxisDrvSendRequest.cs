namespace TaxisDrv
{
    /// <summary>
    /// Parametre SendRequest
    /// </summary>
    public class TaxisDrvSendRequest
    {
        /// <summary>
        /// XML doklad.
        /// </summary>
        public string DataXml { get; set; }

        /// <summary>
        /// Parametre tlace.
        /// </summary>
        public TaxisDrvPrintOptions Print { get; set; }

        /// <summary>
        /// Nazov tlaciarne.
        /// </summary>
        public string Printer { get; set; }

        /// <summary>
        /// Rekapitulacia DPH.
        /// </summary>
        public TaxisDrvRekap Rekapitulacia { get; set; }
    }
}
