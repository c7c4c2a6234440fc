/*
 * Holds one XML-serializable daily closing: its dates, block range, starting and ending balances
 * for five payment slots, and the counts and sums for Prihlasene and Neprihlasene documents.
 * FillPrintParams turns these values into named print parameters, adding per-currency balances
 * when payment definitions are given, and passes the counts and sums to IntervalovaUzavierka.
 * DennaUzavierkaPars is the date-range request whose REST action returns a DennaUzavierkaStatus.
 */
using System;
using System.Collections.Generic;
using TaxisDrv;
using TaxisDrv.Print;
using System.Globalization;
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <remarks/>
    [XmlRootAttribute("Uzavierka")]
    [SerializableAttribute()]
    public partial class DennaUzavierka
    {
        /// <remarks/>
        [XmlElement("DatumU")]
        public DateTime DatumUzavierky { get; set; }

        /// <remarks/>
        [XmlElement("DatumV")]
        public DateTime DatumVytvorenia { get; set; }

        /// <remarks/>
        [XmlElement("BlokZ")]
        public long PrvyBlok { get; set; }

        /// <remarks/>
        [XmlElement("BlokK")]
        public long PoslednyBlok { get; set; }

        /// <remarks/>
        [XmlElement("PU")]
        public long PredchadzajucaUzavierka { get; set; }

        /// <remarks/>
        [XmlElement("ZostP")]
        public double PociatocnyZostatok { get; set; }

        /// <remarks/>
        [XmlElement("ZostP2")]
        public double PociatocnyZostatok_P2 { get; set; }

        /// <remarks/>
        [XmlElement("ZostP3")]
        public double PociatocnyZostatok_P3 { get; set; }

        /// <remarks/>
        [XmlElement("ZostP4")]
        public double PociatocnyZostatok_P4 { get; set; }

        /// <remarks/>
        [XmlElement("ZostP5")]
        public double PociatocnyZostatok_P5 { get; set; }
 
        /// <remarks/>
        [XmlElement("ZostK")]
        public double KonecnyZostatok { get; set; }

        /// <remarks/>
        [XmlElement("ZostK2")]
        public double KonecnyZostatok_P2 { get; set; }

        /// <remarks/>
        [XmlElement("ZostK3")]
        public double KonecnyZostatok_P3 { get; set; }

        /// <remarks/>
        [XmlElement("ZostK4")]
        public double KonecnyZostatok_P4 { get; set; }

        /// <remarks/>
        [XmlElement("ZostK5")]
        public double KonecnyZostatok_P5 { get; set; }

        /// <remarks/>
        [XmlElement("DatumNeprD")]
        public DateTime DatumPrvehoNeprihlDokladu { get; set; }

        /// <remarks/>
        [XmlElement("PocetP")]
        public DennaUzavierkaPocet PocetPrihlasene { get; set; }

        /// <remarks/>
        [XmlElement("PocetN")]
        public DennaUzavierkaPocet PocetNeprihlasene { get; set; }

        /// <remarks/>
        [XmlElement("SumaP")]
        public DennaUzavierkaSuma SumaPrihlasene { get; set; }

        /// <remarks/>
        [XmlElement("SumaN")]
        public DennaUzavierkaSuma SumaNeprihlasene { get; set; }

        /// <summary>
        /// The four nested objects are created here so that a new closing, or one read from XML
        /// without those elements, hands non-null objects to IntervalovaUzavierka in
        /// FillPrintParams.
        /// </summary>
        public DennaUzavierka()
        {
            PocetPrihlasene = new DennaUzavierkaPocet();
            PocetNeprihlasene = new DennaUzavierkaPocet();
            SumaPrihlasene = new DennaUzavierkaSuma();
            SumaNeprihlasene = new DennaUzavierkaSuma();
        }

        /// <summary>
        /// Adds parameters in a fixed order: dates, per-slot and total balances, optional
        /// per-currency balances, then counts and sums. Amounts are formatted with ci.
        /// </summary>
        internal void FillPrintParams(PrintParams p, CultureInfo ci, PrintSettings.PaymentDefs paymentDefs)
        {
            // Each date is written twice: as "D" plus its default string, and as a short date.
            // Both use the current thread culture, not ci.
            p.AddPrintParam("DennaUzavierka.DatumUzavierky", String.Format("D{0}", DatumUzavierky));
            p.AddPrintParam("DennaUzavierka.DatumUzavierkyText", String.Format("{0:d}", DatumUzavierky));

            p.AddPrintParam("DennaUzavierka.DatumVytvorenia", String.Format("D{0}", DatumVytvorenia));
            p.AddPrintParam("DennaUzavierka.DatumVytvoreniaText", String.Format("{0:d}", DatumVytvorenia));

            // N2 gives two decimals with group separators, so 1234.5 prints as "1,234.50" under
            // en-US.
            p.AddPrintParam("DennaUzavierka.PociatocnyZostatokP1", PociatocnyZostatok.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.PociatocnyZostatokP2", PociatocnyZostatok_P2.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.PociatocnyZostatokP3", PociatocnyZostatok_P3.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.PociatocnyZostatokP4", PociatocnyZostatok_P4.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.PociatocnyZostatokP5", PociatocnyZostatok_P5.ToString("N2", ci));

            // This total adds all five slots whatever their currency, unlike the per-currency
            // totals below.
            p.AddPrintParam("DennaUzavierka.PociatocnyZostatok", (PociatocnyZostatok + PociatocnyZostatok_P2 + PociatocnyZostatok_P3 + PociatocnyZostatok_P4 + PociatocnyZostatok_P5).ToString("N2", ci));

            p.AddPrintParam("DennaUzavierka.KonecnyZostatokP1", KonecnyZostatok.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.KonecnyZostatokP2", KonecnyZostatok_P2.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.KonecnyZostatokP3", KonecnyZostatok_P3.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.KonecnyZostatokP4", KonecnyZostatok_P4.ToString("N2", ci));
            p.AddPrintParam("DennaUzavierka.KonecnyZostatokP5", KonecnyZostatok_P5.ToString("N2", ci));

            p.AddPrintParam("DennaUzavierka.KonecnyZostatok", (KonecnyZostatok + KonecnyZostatok_P2 + KonecnyZostatok_P3 + KonecnyZostatok_P4 + KonecnyZostatok_P5).ToString("N2", ci));

            #region Nového vypisu uzvierky pribudli dolezite relacie pre palidla
            // Without payment definitions no Currency parameters are written at all.
            if (paymentDefs != null)
            {
                var PociatocnyZostatok_Sum = new Dictionary<string, double>();
                var KonecnyZostatok_Sum = new Dictionary<string, double>();
                for (int i = 1; i <= 5; i++)
                {
                    var payment = paymentDefs.GetPayment(i);
                    if (payment != null)
                    {
                        // Both dictionaries receive each new currency together, so the lookup into
                        // KonecnyZostatok_Sum below always finds the key.
                        if (!PociatocnyZostatok_Sum.ContainsKey(payment.Currency))
                        {
                            PociatocnyZostatok_Sum.Add(payment.Currency, 0);
                            KonecnyZostatok_Sum.Add(payment.Currency, 0);
                        }

                        // Slot i adds its own balance fields to its currency. Slots with no
                        // definition are skipped.
                        switch (i)
                        {
                            case 1:
                                {
                                    PociatocnyZostatok_Sum[payment.Currency] += PociatocnyZostatok;
                                    KonecnyZostatok_Sum[payment.Currency] += KonecnyZostatok;
                                    break;
                                }
                            case 2:
                                {
                                    PociatocnyZostatok_Sum[payment.Currency] += PociatocnyZostatok_P2;
                                    KonecnyZostatok_Sum[payment.Currency] += KonecnyZostatok_P2;
                                    break;
                                }
                            case 3:
                                {
                                    PociatocnyZostatok_Sum[payment.Currency] += PociatocnyZostatok_P3;
                                    KonecnyZostatok_Sum[payment.Currency] += KonecnyZostatok_P3;
                                    break;
                                }
                            case 4:
                                {
                                    PociatocnyZostatok_Sum[payment.Currency] += PociatocnyZostatok_P4;
                                    KonecnyZostatok_Sum[payment.Currency] += KonecnyZostatok_P4;
                                    break;
                                }
                            case 5:
                                {
                                    PociatocnyZostatok_Sum[payment.Currency] += PociatocnyZostatok_P5;
                                    KonecnyZostatok_Sum[payment.Currency] += KonecnyZostatok_P5;
                                    break;
                                }
                            default: break;
                        }
                    }
                }

                // Currencies are numbered from 1 in the order the dictionary lists its keys. With
                // slots 1 and 2 in EUR, slot 3 in CZK and slots 4 and 5 undefined, P1 is EUR
                // holding slots 1 and 2, and P2 is CZK holding slot 3. At most five numbers are
                // written.
                int p_idx = 1;
                foreach (var key in PociatocnyZostatok_Sum.Keys)
                {
                    p.AddPrintParam(String.Format("DennaUzavierka.PociatocnyZostatokCurrency.P{0}", p_idx), PociatocnyZostatok_Sum[key].ToString("N2", ci));
                    p.AddPrintParam(String.Format("DennaUzavierka.KonecnyZostatokCurrency.P{0}", p_idx), KonecnyZostatok_Sum[key].ToString("N2", ci));
                    p.AddPrintParam(String.Format("DennaUzavierka.PaymentCurrency.P{0}", p_idx), key);

                    p_idx++;
                }
            }
            #endregion

            // The counts are passed first and the sums second, each as the Prihlasene object
            // followed by the Neprihlasene one.
            IntervalovaUzavierka.FillPrintParams(p, PocetPrihlasene, PocetNeprihlasene, ci);
            IntervalovaUzavierka.FillPrintParams(p, SumaPrihlasene, SumaNeprihlasene, ci);
        }
    }

    /// <summary>
    /// Request for daily closings between DatumOd and DatumDo. It serializes under the root
    /// DennaUzavierka, and its response is read as a DennaUzavierkaStatus.
    /// </summary>
    [XmlRootAttribute("DennaUzavierka")]
    public class DennaUzavierkaPars : IRestApiParams
    {
        DateTime _DatumOd;
        DateTime _DatumDo;

        public DennaUzavierkaPars() { }

        public DateTime DatumOd
        {
            get { return _DatumOd; }
            set { _DatumOd = value; }
        }

        public DateTime DatumDo
        {
            get { return _DatumDo; }
            set { _DatumDo = value; }
        }

        public string GetRestAction()
        {
            return "DennaUzavierka.json";
        }

        public Type GetResponseType()
        {
            return typeof(DennaUzavierkaStatus);
        }
    }
}
