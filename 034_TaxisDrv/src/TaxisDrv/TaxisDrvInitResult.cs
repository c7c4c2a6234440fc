using System;
using TaxisDrv.Common;

namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca stavac Init(InitParams).
    /// </summary>
    public class TaxisDrvInitResult
    {
        #region Members

        /// <summary>
        /// Defaults to false, so a result that nobody fills in reads as a failed Init.
        /// </summary>
        private bool mOK;
        private string mMessage;
        private int mWarningCode;
        private int mErrorCode;

        #endregion

        #region Constructors

        /// <summary>
        /// Konstruktor stavu Init(InitParams).
        /// </summary>
        public TaxisDrvInitResult() { }

        #endregion

        #region Properties

        /// <summary>
        /// Ak je vrateny priznak true, Init(InitParams) prebehol bez chyby.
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
            // Warning codes are OR-ed as bit flags, so adding the same code twice leaves
            // WarningCode unchanged, while the message text is still appended again.
            WarningCode |= (int)code;

            // The first message is stored as is, and later ones go on new lines. A null or empty
            // Message gets no leading newline.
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
        /// Merges the warning flags and text from an internal init result, using the same
        /// accumulation rule as AddWarning.
        /// </summary>
        internal void AddWarningInfo(ChduInitResult initResult)
        {
            WarningCode |= (int)initResult.di();
            if (string.IsNullOrEmpty(Message))
            {
                Message = initResult.anl();
            }
            else
            {
                Message += Environment.NewLine + initResult.anl();
            }
        }
        #endregion
    }

    #endregion
}
