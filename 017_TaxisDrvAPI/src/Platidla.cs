/*
 * Holds the tenders used on a document and the change returned to the customer. CheckPlatidla
 * checks the tender list against the document total and its purpose. It rejects a tender type
 * given twice and sums the tender values. For ordinary sales it also sets Vydavok to the
 * overpayment, capped by the tenders whose payment definition allows change. GetVydavok reads
 * Vydavok, treating "not computed" as zero.
 */
using System;
using System.Xml.Serialization;
using TaxisDrv;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Platidlá použité na doklade
    /// </summary>
    public partial class Platidla
    {
        private Platidlo[] _platidla;
        private decimal? _vydavok;
        /// <summary>
        /// Konstruktor pro platidla
        /// </summary>
        public Platidla()
        {
        }

        internal Platidla(decimal i)
        {
           // Builds a single P1 tender for amount i, at rate 1, so the foreign and home amounts
           // are equal.
           _platidla = new Platidlo[1] { new Platidlo { Typ = TypPlatidla.P1, Hodnota = i, HodnotaM = i, Kurz = 1m } };
        }
        /// <summary>
        /// Array, predstavujúci platidlá pre ktoré sa má vytlačiť DK
        /// </summary>
        public Platidlo[] PouzitePlatidla
        {
            get { return _platidla; }
            set { _platidla = value; }
        }
        /// <summary>
        /// Pokud je v DK pro hotovost uvedena prijatá suma
        /// </summary>
        public decimal? Vydavok
        {
            get { return _vydavok; }
            set { _vydavok = value; }
        }
        /// <summary>
        /// Vracia hodnotu výdavku. Ak sa nenachádza, tak je to 0
        /// </summary>
        /// <returns></returns>
        public decimal GetVydavok()
        {
            if (Vydavok != null)
                return Vydavok.Value;
            return 0;
        }
        /// <summary>
        /// PouzitePlatidla must be set before the call, because it is enumerated directly. When
        /// toBeChanged is false, the checks below still run, but no total mismatch throws and
        /// Vydavok is left untouched.
        /// </summary>
        internal void CheckPlatidla(bool toBeChanged, decimal celkovaSuma, string ucel, TaxisDrv.Print.PrintSettings.PaymentDefs defs)
        {
            decimal gVacE = 0;
            decimal vracHot = 0;
            // Normalizes the sign so that refunds compare against a positive total and storno
            // against a negative one, whatever sign the caller passed.
            if (ucel == WebConst.DATA_PAYMENTPURPOSETYPE_REFUND)
                celkovaSuma = System.Math.Abs(celkovaSuma);
            else if (ucel == WebConst.DATA_PAYMENTPURPOSETYPE_STORNO)
                celkovaSuma = -1 * System.Math.Abs(celkovaSuma);

            bool[] platidla = new bool[5] { false, false, false, false, false };
            foreach(Platidlo platidlo in PouzitePlatidla)
            {
                // Tender types index this array as Typ-1, which limits the types to values 1 to 5.
                if (platidla[((int)platidlo.Typ)-1])
                    throw new TaxisDrvException(-1, string.Format("Opakované zadanie platidla {0}", platidlo.Typ));
                platidla[((int)platidlo.Typ) - 1] = true;
                TaxisDrv.Print.PrintSettings.PaymentDef payment = null;
                if (defs != null)
                    payment = defs.GetPayment((int)platidlo.Typ);
                platidlo.CheckPlatidlo(toBeChanged, ucel, payment);

                gVacE += platidlo.GetHodnota();

                // Only tenders whose definition allows change money add to vracHot, which is the
                // most change that can be given back.
                if ((payment != null) && (payment.ChangeMoney))
                    vracHot += platidlo.GetHodnota();
            }

            if ((ucel == WebConst.DATA_PAYMENTPURPOSETYPE_REFUND) || (ucel == WebConst.DATA_PAYMENTPURPOSETYPE_STORNO))
            {
                // Refund and storno need the tenders to match the total exactly; no change is
                // computed for them.
                if (gVacE != celkovaSuma)
                {
                    if (toBeChanged)
                    {
                        string sUcel = ucel == WebConst.DATA_PAYMENTPURPOSETYPE_REFUND ? WebConst.DATA_STORNUCEL_VRACANIE : ucel == WebConst.DATA_PAYMENTPURPOSETYPE_STORNO ? WebConst.DATA_STORNUCEL_STORNO : ucel;
                        throw new TaxisDrvException(-1, string.Format("Chyba v datech! Nemožno vypočítať celkovú sumu platidiel, celková suma križom: {0},oéeratívna: {1}. Podmienka storna a vrátenia: {2}", celkovaSuma, gVacE, sUcel));                        
                    }
                }
            }
            else
                if (celkovaSuma >= 0)
            {
                if (gVacE >= celkovaSuma)
                {
                    if (toBeChanged)
                    {
                        // Example: total 100, cash 80 (change allowed) and card 50. gVacE is 130,
                        // so Vydavok is 30, which is within vracHot of 80. With a card of 120
                        // alone, the excess of 20 is capped to a vracHot of 0.
                        Vydavok = gVacE - celkovaSuma;
                        if (Vydavok > vracHot && Vydavok != null)
                            Vydavok = vracHot;
                    }
                }
                else
                {
                    if (toBeChanged)
                        throw new TaxisDrvException(-1, string.Format("Chyba v datech! Celková ještě nedosáhla predaná suma: {0}. Suma ktorá má byť pokrytá: {1}", celkovaSuma, gVacE));
                }
            }
            else
            {
                // A negative total outside refund and storno must also be matched exactly.
                if (gVacE != celkovaSuma)
                {
                    if (toBeChanged)
                    {
                        throw new TaxisDrvException(-1, string.Format("Chyba v datech! Nemožno vypočítať celkovú sumu platidiel, celková suma křížem: {0}, operativni: {1}", celkovaSuma, gVacE));
                    }
                }
            }   
        }
    }
}
