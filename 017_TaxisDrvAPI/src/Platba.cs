using System;
using System.Xml.Serialization;
using TaxisDrv.EETService;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Platba dokladu
    /// </summary>
    public class Platba
    {
        private string _transactionCode;
        private decimal _amount;
        private TypPlatby _type;
        /// <summary>
        /// Konštruktor pre definovanie platby, typ platby je predvolene Kverkom
        /// </summary>
        public Platba()
        {
            // The payment type defaults to Kverkom and is internal, so outside callers cannot
            // change it.
            Type = TypPlatby.Kverkom;
        }
        /// <summary>
        /// Identifikátor transakcie
        /// </summary>
        public string IdTransakcie
        {
            get { return _transactionCode; }
            set
            {
                _transactionCode = value;
            }
        }

        /// <summary>
        /// Suma zapláty
        /// </summary>
        public decimal Suma
        {
            get { return _amount; }
            set { _amount = value; }
        }
        /// <summary>
        /// Typ platby
        /// </summary>
        internal TypPlatby Type
        {
            get { return _type; }
            set { _type = value; }
        }
    }
}
