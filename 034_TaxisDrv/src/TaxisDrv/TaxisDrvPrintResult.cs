namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca stavac tlace.
    /// </summary>
    public class TaxisDrvPrintResult
    {
        #region Members
        
        /// <summary>
        /// Defaults to 0 when it is not set.
        /// </summary>
        private int mErrorCode;

        #endregion
        #region Properties

        /// <summary>
        /// Kod chyby.
        /// </summary>
        public int ErrorCode { get { return mErrorCode; } set { mErrorCode = value; } }

        /// <summary>
        /// Popis chyby.
        /// </summary>
        public string Message { get; set; }

        /// <summary>
        /// HTML tlace.
        /// </summary>
        public string HTML { get; set; }

        #endregion
    }

    #endregion
}
