namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca nastavenie tlace.
    /// </summary>
    public class TaxisDrvPrintSettings
    {
        #region private members
        /// <summary>
        /// These values hold digit counts and are never checked, so a negative value is stored as
        /// given.
        /// </summary>
        private int mQuantityPrecision;
        private int mPricePrecision;
        #endregion
        #region Properties
        /// <summary>
        /// Vracia/vklada pocet desatinnych miest mnozstva v polozkach.
        /// </summary>
        public int QuantityPrecision { get { return mQuantityPrecision; } set { mQuantityPrecision = value; } }

        /// <summary>
        /// Vracia/vklada pocet desatinnych miest cien v polozkach.
        /// </summary>
        public int PricePrecision { get { return mPricePrecision; } set { mPricePrecision = value; } }

        #endregion
    }

    #endregion
}
