/*
 * Holds sales and refund counts and sums under a name. The internal constructor copies the four
 * counters from a TalterixPosLib Totals object and sets the name to an empty string, while the
 * public constructor leaves the counts at zero, the sums at zero and the name null.
 */
using System;
using TalterixPosLib;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Trieda pre ulozenie mena, poctu a ceny(tovaru, nakupu, storna)
    /// </summary>
    public class PosTotals
    {
        /// <summary>
        /// Konstruktor pre nastavenie mena, poctu a celkovej ceny(tovaru, nakupu, storna)
        /// </summary>
        /// <param name="totals"></param>
        internal PosTotals(Totals totals)
        {
            // Totals supplies no name, so it starts empty here instead of null.
            this.Name = String.Empty;
            // Counts are copied as Int32 values and sums as decimals, with no conversion or
            // rounding.
            this.RefundCount = totals.RefundCount;
            this.RefundSum = totals.RefundSum;
            this.SalesCount = totals.SalesCount;
            this.SalesSum = totals.SalesSum;
        }

        /// <summary>
        /// Defaultny konstruktor
        /// </summary>
        public PosTotals() : base()
        { }

        private String _Name;

        private Int32 _RefundCount;

        /// <summary>
        /// Sums are decimal, so amounts keep exact decimal digits.
        /// </summary>
        private decimal _RefundSum;

        private Int32 _SalesCount;

        private decimal _SalesSum;

        public String Name
        {
            get
            {
                return this._Name;
            }
            set
            {
                this._Name = value;
            }
        }

        public Int32 RefundCount
        {
            get
            {
                return this._RefundCount;
            }
            set
            {
                this._RefundCount = value;
            }
        }

        public decimal RefundSum
        {
            get
            {
                return this._RefundSum;
            }
            set
            {
                this._RefundSum = value;
            }
        }

        public Int32 SalesCount
        {
            get
            {
                return this._SalesCount;
            }
            set
            {
                this._SalesCount = value;
            }
        }

        public decimal SalesSum
        {
            get
            {
                return this._SalesSum;
            }
            set
            {
                this._SalesSum = value;
            }
        }
    }
}
