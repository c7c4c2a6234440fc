using System;

namespace TaxisDrvAPI
{
    public class TaxisOverQrKodPlatbyParams : IRestApiParams
    {
        #region Fields and Properties

        /// <summary>
        /// id generovane pri spustani transakcie
        /// </summary>
        public string IdTransakcie { get; set; }

        /// <summary>
        /// zazamovany timeout pre straz v milisekundach.<br></br>
        /// defaultne 0, co znamena zdedit a pouzit konfiguracny timeout
        /// </summary>
        public int Timeout { get; set; }

        /// <summary>
        /// typ kontroly v pripade REST overovania (Mastercard, lokalne, alebo automaticky)
        /// </summary>
        public ETypOvereniaPlatby TypOverenia { get; set; }

        /// <summary>
        /// suma z aplikacie pre spracovanie valuty pri prevode chip&pin cislic
        /// </summary>
        public decimal Suma { get; set; }

        #endregion

        public TaxisOverQrKodPlatbyParams()
        {
            // A Timeout of 0 means the configured timeout is used instead.
            Timeout = 0;
            TypOverenia = ETypOvereniaPlatby.Default;
        }

        /// <summary>
        /// Both overloads chain to this() so that the Timeout and TypOverenia defaults always
        /// apply.
        /// </summary>
        public TaxisOverQrKodPlatbyParams(string idTransakcie) : this()
        {
            IdTransakcie = idTransakcie;
        }

        public TaxisOverQrKodPlatbyParams(string idTransakcie, decimal suma) : this()
        {
            IdTransakcie = idTransakcie;
            Suma = suma;
        }

        public string GetRestAction()
        {
            return ER.CommandAndErrHandling.TaxisOverQrKodPlatbyParams_GetRestAction;
        }

        public Type GetResponseType() 
        {
            return typeof(TaxisOverQrKodPlatbyStatus); 
        }
    }
}
