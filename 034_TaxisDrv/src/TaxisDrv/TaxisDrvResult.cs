using System;
using TaxisDrv.Common;

namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca stavac volania metody Objektu.
    /// </summary>
    public class TaxisDrvResult
    {
        #region Members

        /// <summary>
        /// Defaults to false, so a method must set OK to report success.
        /// </summary>
        private bool mOK;
        private string mMessage;
        private int mWarningCode;
        private int mErrorCode;

        #endregion

        #region Constructors

        /// <summary>
        /// Konstruktor stavu.
        /// </summary>
        public TaxisDrvResult() { }

        #endregion

        #region Properties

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

        #region Methods

        /// <summary>
        /// Adds a warning to the object.
        /// </summary>
        /// <param name="code">The warning to add.</param>
        /// <param name="message">The warning desription (recommended to be short).</param>
        public void AddWarning(TaxisDrvWarningCode code, string message)
        {
            // Codes are combined as bit flags. Messages are joined with newlines, and the first
            // one is stored without a leading newline.
            WarningCode |= (int)code;

            if (string.IsNullOrEmpty(Message))
            {
                Message = message;
            }
            else
            {
                Message += Environment.NewLine + message;
            }
        }
        #endregion
    }

    #endregion
}
