using System;
using System.Xml.Serialization;
using TaxisDrv;
using TaxisDrv.Common;
using static TaxisDrv.Print.PrintSettings;
using TaxisDrv.WebClient;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Predstavuje platidlo.
    /// </summary>
    public partial class Platidlo
    {
        private TypPlatidla typ;
        private decimal? hodnota;
        private decimal? hodnotaM;
        private decimal? kurz;

        #region Public metody

        /// <summary>
        /// Konštruktor.
        /// </summary>
        public Platidlo() { }
       
        /// <summary>
        /// Udáva typ platidla.
        /// </summary>
        public TypPlatidla Typ
        {
            get { return this.typ; }
            set { this.typ = value; }
        }
       
        /// <summary>
        /// Udáva hodnotu platidla v domácej mene.
        /// </summary>        
        public decimal? Hodnota 
        {
            get { return this.hodnota; }
            set { this.hodnota = value; }
        }

        /// <summary>
        /// Udáva hodnotu platidla v cudzej mene.
        /// </summary>
        public decimal? HodnotaM 
        {
            get { return this.hodnotaM; }
            set { this.hodnotaM = value; }
        }

        /// <summary>
        /// Udáva kurz cudzej meny.
        /// </summary>
        public decimal? Kurz 
        {
            get { return this.kurz; }
            set { this.kurz = value; }
        }

        /// <summary>
        /// Vracia hodnotu platidla v domácej mene.
        /// </summary>       
        public decimal GetHodnota()
        {
            // Throws InvalidOperationException when Hodnota is null; call it only after
            // ProccessPlatidlo has filled Hodnota in.
            return (decimal)this.Hodnota;
        }

        /// <summary>
        /// Vracia hodnotu platidla v cudzej mene.
        /// </summary>
        public decimal GetHodnotaM()
        {
            // Throws when HodnotaM is null; ProccessPlatidlo rejects a tender without it, so after
            // a successful call this cannot fail.
            return (decimal)this.HodnotaM;
        }
        
        /// <summary>
        /// Vracia kurz cudzej meny.
        /// </summary>
        public decimal GetKurz()
        {
            // With no rate set the tender is treated as home currency, so the rate defaults to 1.
            if (this.Kurz == null)
                return 1;

            return (decimal)this.Kurz;
        }
        #endregion

        #region internal metody

        /// <summary>
        /// Kontrola a dopočítanie hodnôt platidla.        
        /// </summary>
        /// <param name="exchangeRateUsed">použitie kurzu meny</param>
        /// <param name="mena">mena</param>
        /// <param name="payment">definícia platby</param>
        internal void ProccessPlatidlo(bool exchangeRateUsed, string mena, PaymentDef payment)
        {
            // The foreign-currency value is the one input every branch below relies on, so a
            // missing value is rejected before anything is derived from it.
            if (this.HodnotaM == null)
                throw new TaxisDrvException(-1, String.Format(TaxisDrvMessageTable.GetMessage((int)TaxisDrvMessage.IntervalValueIsMissing), (int)this.Typ));

            //Uprava znamienka hodnoty platidla             
            if (mena == "EUR")
            {
                // Both amounts are forced to the same sign, so a value entered with the wrong sign
                // still ends up consistent. For EUR both become positive, e.g. -10 becomes 10.
                HodnotaM = Math.Abs((decimal)HodnotaM);
                if (Hodnota != null)
                    Hodnota = Math.Abs((decimal)Hodnota);
            }
            else if (mena == "CZK")
            {
                // For CZK both amounts are forced negative, e.g. 10 becomes -10 and -10 stays -10.
                // Any other currency keeps the signs as given.
                HodnotaM = new decimal(-1) * Math.Abs((decimal)HodnotaM);
                if (Hodnota != null)
                    Hodnota = new decimal(-1) * Math.Abs((decimal)Hodnota);
            }
            
            if (payment != null)
            {
                // The precision check runs after the sign change, which leaves the number of
                // decimals unchanged. For example, 1.234 has 3 places and is rejected when the
                // payment allows 2.
                if (MessageUtils.getDecimalPlaces((decimal)HodnotaM) > payment.DecimalPlaces)
                    throw new TaxisDrvException(-1, String.Format(TaxisDrvMessageTable.GetMessage((int)TaxisDrvMessage.DecimalNumberPrecision), MessageUtils.getDecimalPlaces((decimal)HodnotaM), payment.DecimalPlaces, (int)Typ));
            }

            // With neither a rate nor a home value, the tender is taken as home currency: the rate
            // is 1 and the home value equals the foreign one.
            if (Kurz == null && Hodnota == null)
            {
                Kurz = 1;
                Hodnota = (decimal)HodnotaM;
                return;
            }

            if (Kurz == null && Hodnota != null) //vypocitaj kurz pre cudzu cenu pre sumu je nastavena domaca cena                     
            {
                // A zero home value cannot be a divisor. It is accepted only when the foreign
                // value is also zero, which gives a rate of 1.
                if ((decimal)Hodnota == 0) //ak je domaca cena nula                         
                {
                    if ((decimal)HodnotaM == 0) //ak je cudza cena nula                         
                    {
                        Kurz = 1;
                        return;
                    }
                    else
                        throw new TaxisDrvException(-1, String.Format(TaxisDrvMessageTable.GetMessage((int)TaxisDrvMessage.BothRatesZero), (int)Typ));
                }
                else
                    Kurz = Math.Round((decimal)HodnotaM / (decimal)Hodnota, 3); //vypocitaj kurz
                // When a home value is given it is never recomputed from the derived rate.
                return;
            }

            if (Kurz != null && Hodnota == null)//vypocitaj domacu cenu pre sumu je nastaveny kurz                     
            {
                // A zero rate is accepted only with a zero foreign value. The home value then
                // becomes 0, and the rate stays at 0.
                if ((decimal)Kurz == 0) //ak je kurz nula                         
                {
                    if ((decimal)HodnotaM == 0) //ak je cudza cena nula                         
                    {
                        Hodnota = (decimal)HodnotaM;
                        return;
                    }
                    else
                        throw new TaxisDrvException(-1, String.Format(TaxisDrvMessageTable.GetMessage((int)TaxisDrvMessage.OtherRateZeroOtherNotZero), (int)Typ));
                }
                else
                    Hodnota = Math.Round((decimal)HodnotaM / (decimal)Kurz, 2); //vypocitaj domacu cenu
            }
        }

        #endregion
    }
}
