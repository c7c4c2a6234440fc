using System;

namespace TaxisDrv
{
    #region Classes

    /// <summary>
    /// Trieda reprezentujuca (servisnu) vynimku Objektu, ktora vznikla v dosledku chyby/problemu pri praci s Objektom.
    /// </summary>
    public class TaxisDrvException : Exception
    {
        #region Members

        /// <summary>
        /// Backing field for ErrorCode; the constructors always set it, so a thrown instance always
        /// carries the code it was built with.
        /// </summary>
        private int mErrorCode;

        #endregion

        #region Constructors

        /// <summary>
        /// Konstruktor vynimky Objektu.
        /// </summary>
        /// <param name="errorCode">Kod chyby/problemu vznika vynimky.</param>
        /// <param name="message">Popis chyby vznika vynimky.</param>
        public TaxisDrvException(int errorCode, string message)
            : base(message)
        {
            ErrorCode = errorCode;
        }

        /// <summary>
        /// Builds the exception from a device state record, taking the code and the message from it
        /// in that order.
        /// </summary>
        internal TaxisDrvException(ChduStateRecord error)
            : this(error.any(), error.anz())
        { }

        #endregion

        #region Properties

        /// <summary>
        /// Vracia kod chyby/problemu vynimky.
        /// </summary>
        public int ErrorCode { get { return mErrorCode; } set { mErrorCode = value; } }

        #endregion
    }

    #endregion
}
