/*
 * Holds the data of one interval closing, which XmlSerializer reads and writes under the root
 * element IntervalovaUzavierka, and turns that data into named text values for a print template
 * through PrintParams.AddPrintParam. The constructor creates the two count holders and the two sum
 * holders, and Print and both helpers read them without null checks. Print writes the header
 * dates, the opening and closing balances for the five payment slots, and per-currency balances
 * grouped through paymentDefs. It then passes the count pair and the sum pair to the two static
 * helpers, and finally calls RozpisPD.Print when a breakdown is present.
 */
using System;
using System.Collections.Generic;
using System.Xml;
using System.Xml.Serialization;
using System.Security.Principal;
using System.Globalization;

using TaxisDrv.Print;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Objekt pre intervalovu uzavierku v prevadzkovatelovi online pokladnice
    /// </summary>
    [Serializable]
    [XmlRoot("IntervalovaUzavierka")]
    public partial class IntervalovaUzavierka
    {
        /// <summary>
        /// Objekt pre intervalovu uzavierku v prevadzkovatelovi online pokladnice
        /// </summary>
        public IntervalovaUzavierka()
        {
            // XmlSerializer calls this parameterless constructor before it fills any property. So
            // when the XML has no PocetP, PocetN, SumaP or SumaN element, the property keeps the
            // empty holder created here instead of being null. This matters because Print passes
            // these holders straight to the helpers, which dereference them and their nested
            // objects without checking. RozpisPD is not created here, which is why Print checks it
            // for null.
            PocetPrihlasene = new DennaUzavierkaPocet();
            PocetNeprihlasene = new DennaUzavierkaPocet();
            SumaPrihlasene = new DennaUzavierkaSuma();
            SumaNeprihlasene = new DennaUzavierkaSuma();
        }


        /// <summary>
        /// Datum uzavierky od
        /// </summary>
        [XmlElement("DatumOd")]
        public DateTime DatumUzavierkyOd
        {
            // Start of the interval, serialized as element DatumOd. Print writes it twice: with
            // time under DateTo3 and as a date only under DateTo. If the element is missing, it
            // stays at default(DateTime), which is DateTime.MinValue.
            get;
            set;
        }


        /// <summary>
        /// Datum uzavierky do
        /// </summary>
        [XmlElement("DatumDo")]
        public DateTime DatumUzavierkyDo
        {
            // End of the interval, serialized as element DatumDo. Print writes it with time under
            // DateTo4 and as a date only under DateTo2.
            get;
            set;
        }


        /// <summary>
        /// Datum vytvorenia uzavierky
        /// </summary>
        [XmlElement("DatumV")]
        public DateTime DatumVytvorenia
        {
            // Moment the closing was produced, serialized as element DatumV. Being a non-nullable
            // DateTime, a missing element leaves it at DateTime.MinValue rather than null.
            get;
            set;
        }


        /// <summary>
        /// Prvy blok za obdobie
        /// </summary>
        [XmlElement("BlokZ")]
        public long PrvyBlok
        {
            // Serialized as element BlokZ. It is a long, so numbers above Int32.MaxValue fit, and
            // a missing element leaves it at 0.
            get;
            set;
        }


        /// <summary>
        /// Posledny blok za obdobie
        /// </summary>
        [XmlElement("BlokK")]
        public long PoslednyBlok
        {
            // Serialized as element BlokK. It is a long like PrvyBlok, and a missing element
            // leaves it at 0.
            get;
            set;
        }


        /// <summary>
        /// Pociatocny zostatok
        /// </summary>
        [XmlElement("ZostP")]
        public decimal PociatocnyZostatok
        {
            // Opening balance of payment slot 1, the slot without a numeric suffix, serialized as
            // ZostP. Print writes it as IUzSumaP1B and adds it into the IUzSumaB grand total. When
            // paymentDefs is given, it is also added to the currency of GetPayment(1).
            get;
            set;
        }


        /// <summary>
        /// Pociatocny zostatok P2
        /// </summary>
        [XmlElement("ZostP2")]
        public decimal PociatocnyZostatok_P2
        {
            // Opening balance of slot 2, serialized as ZostP2. Print writes it as IUzSumaP2B,
            // includes it in IUzSumaB, and groups it under the currency of GetPayment(2).
            get;
            set;
        }


        /// <summary>
        /// Pociatocny zostatok P3
        /// </summary>
        [XmlElement("ZostP3")]
        public decimal PociatocnyZostatok_P3
        {
            // Opening balance of slot 3, serialized as ZostP3. It goes to IUzSumaP3B, into
            // IUzSumaB, and under the currency of GetPayment(3).
            get;
            set;
        }


        /// <summary>
        /// Pociatocny zostatok P4
        /// </summary>
        [XmlElement("ZostP4")]
        public decimal PociatocnyZostatok_P4
        {
            // Opening balance of slot 4, serialized as ZostP4. It goes to IUzSumaP4B, into
            // IUzSumaB, and under the currency of GetPayment(4).
            get;
            set;
        }


        /// <summary>
        /// Pociatocny zostatok P5
        /// </summary>
        [XmlElement("ZostP5")]
        public decimal PociatocnyZostatok_P5
        {
            // Opening balance of slot 5, serialized as ZostP5. It goes to IUzSumaP5B, into
            // IUzSumaB, and under the currency of GetPayment(5).
            get;
            set;
        }

        /// <summary>
        /// Konecny zostatok
        /// </summary>
        [XmlElement("ZostK")]
        public decimal KonecnyZostatok
        {
            // Closing balance of slot 1, serialized as ZostK. Print writes it as IUzSumaP1K and
            // adds it into IUzSumaK. It is also added to the end total of the same currency that
            // receives PociatocnyZostatok.
            get;
            set;
        }


        /// <summary>
        /// Konecny zostatok P2
        /// </summary>
        [XmlElement("ZostK2")]
        public decimal KonecnyZostatok_P2
        {
            // Closing balance of slot 2, serialized as ZostK2. It goes to IUzSumaP2K, into
            // IUzSumaK, and into the end total for GetPayment(2)'s currency.
            get;
            set;
        }


        /// <summary>
        /// Konecny zostatok P3
        /// </summary>
        [XmlElement("ZostK3")]
        public decimal KonecnyZostatok_P3
        {
            // Closing balance of slot 3, serialized as ZostK3. It goes to IUzSumaP3K, into
            // IUzSumaK, and into the end total for GetPayment(3)'s currency.
            get;
            set;
        }


        /// <summary>
        /// Konecny zostatok P4
        /// </summary>
        [XmlElement("ZostK4")]
        public decimal KonecnyZostatok_P4
        {
            // Closing balance of slot 4, serialized as ZostK4. It goes to IUzSumaP4K, into
            // IUzSumaK, and into the end total for GetPayment(4)'s currency.
            get;
            set;
        }


        /// <summary>
        /// Konecny zostatok P5
        /// </summary>
        [XmlElement("ZostK5")]
        public decimal KonecnyZostatok_P5
        {
            // Closing balance of slot 5, serialized as ZostK5. It goes to IUzSumaP5K, into
            // IUzSumaK, and into the end total for GetPayment(5)'s currency.
            get;
            set;
        }

        /// <summary>
        /// Pocty dokladov
        /// </summary>
        [XmlElement("PocetP")]
        public DennaUzavierkaPocet PocetPrihlasene
        {
            // Serialized as element PocetP. Print passes it as the first holder to
            // PrintDenneUzavierkyPocet, so its values fill the keys ending in M and are added into
            // every Celk total.
            get;
            set;
        }

        /// <summary>
        /// Neprihlasene doklady
        /// </summary>
        [XmlElement("PocetN")]
        public DennaUzavierkaPocet PocetNeprihlasene
        {
            // Serialized as element PocetN. Print passes it as the second holder to
            // PrintDenneUzavierkyPocet, so its values fill the keys with an N and are added into
            // the Celk totals. Its Oprava and Zamena counts are not written.
            get;
            set;
        }

        /// <summary>
        /// Sumy dokladov
        /// </summary>
        [XmlElement("SumaP")]
        public DennaUzavierkaSuma SumaPrihlasene
        {
            // Serialized as element SumaP. Print passes it as the first holder to
            // PrintDenneUzavierkySuma, which formats its amounts with 0.00 and localCulture.
            get;
            set;
        }


        /// <summary>
        /// Neprihlasene doklady
        /// </summary>
        [XmlElement("SumaN")]
        public DennaUzavierkaSuma SumaNeprihlasene
        {
            // Serialized as element SumaN. Print passes it as the second holder to
            // PrintDenneUzavierkySuma. Its amounts fill the keys with an N and are added into the
            // combined totals.
            get;
            set;
        }


        /// <summary>
        /// Rozpis vkladov a vyberov podla jednotlivych PD
        /// </summary>
        [XmlElement("RozpisPD")]
        public DennaUzavierkaRozpis RozpisPD
        {
            // The constructor does not create this, so it is null unless the XML holds a RozpisPD
            // element or a caller sets it. Print tests it for null and, when it is null, does not
            // call its Print at all.
            get;
            set;
        }


        /// <summary>
        /// Vykonaj uzavierku na tlaciarni
        /// </summary>
        /// <param name="printParams">Parametre tlace</param>
        /// <param name="localCulture">Lokalni kulutra</param>
        /// <param name="paymentDefs">Definicie platidiel</param>
        internal void Print(PrintParams printParams, CultureInfo localCulture, PrintSettings.PaymentDefs paymentDefs)
        {
            //hlavicka uzaverky
            printParams.AddPrintParam("DateTo3", String.Format("{0:dd.MM.yyyy HH:mm:ss}", DatumUzavierkyOd));
            // The header passes no format provider to String.Format, so these strings use the
            // current thread culture, for example its time separator and calendar, rather than
            // localCulture. The start bound fills DateTo3 and DateTo, and the end bound fills
            // DateTo4 and DateTo2.
            printParams.AddPrintParam("DateTo4", String.Format("{0:dd.MM.yyyy HH:mm:ss}", DatumUzavierkyDo));
            printParams.AddPrintParam("DateTo", String.Format("{0:dd.MM.yyyy}", DatumUzavierkyOd));
            printParams.AddPrintParam("DateTo2", String.Format("{0:dd.MM.yyyy}", DatumUzavierkyDo));

            //zostatky
            printParams.AddPrintParam("IUzSumaP1B", PociatocnyZostatok.ToString("0.00", localCulture));
            // Each balance uses the custom format 0.00 with localCulture: always exactly two
            // decimals and no group separator, with the decimal separator taken from that culture.
            // For example, 1234.5 prints as 1234.50, or as 1234,50 under a culture whose decimal
            // separator is a comma.
            printParams.AddPrintParam("IUzSumaP2B", PociatocnyZostatok_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP3B", PociatocnyZostatok_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP4B", PociatocnyZostatok_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP5B", PociatocnyZostatok_P5.ToString("0.00", localCulture));
            // The grand opening total is the plain sum of all five slots, whatever their
            // currencies. For example, slots holding 100, 20, 0, 0 and 5 give IUzSumaB 125.00 even
            // if slot 2 is defined in another currency. The per-currency split computed below is
            // the only place where currencies are kept apart.
            printParams.AddPrintParam("IUzSumaB", (PociatocnyZostatok + PociatocnyZostatok_P2 + PociatocnyZostatok_P3 + PociatocnyZostatok_P4 + PociatocnyZostatok_P5).ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP1K", KonecnyZostatok.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP2K", KonecnyZostatok_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP3K", KonecnyZostatok_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP4K", KonecnyZostatok_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam("IUzSumaP5K", KonecnyZostatok_P5.ToString("0.00", localCulture));
            // The closing grand total is built the same way from the five closing balances. For
            // example, closing balances of 80, 20, 0, 0 and 5 give IUzSumaK 105.00.
            printParams.AddPrintParam("IUzSumaK", (KonecnyZostatok + KonecnyZostatok_P2 + KonecnyZostatok_P3 + KonecnyZostatok_P4 + KonecnyZostatok_P5).ToString("0.00", localCulture));

            //zostatky v jednotlivych menach
            if (paymentDefs != null)
            {
                // Builds the per-currency balances. Each slot from 1 to 5 is assigned to the
                // currency of its payment definition, and slots that share a currency string are
                // summed. The two dictionaries always receive a key together, so endCurrencies
                // holds every key of beginCurrencies and the later lookup endCurrencies[key]
                // cannot miss.
                Dictionary<string, decimal> beginCurrencies = new Dictionary<string, decimal>();
                Dictionary<string, decimal> endCurrencies = new Dictionary<string, decimal>();

                // Slots are counted from 1 so that i matches both GetPayment's argument and the
                // switch cases below. The bound is 5 because this class carries exactly five
                // opening and closing balance pairs.
                for (int i = 1; i <= 5; i++)
                {
                    PrintSettings.PaymentDef paymentDef = paymentDefs.GetPayment(i);
                    // A slot without a definition is skipped. Its balances then appear only in the
                    // per-slot values and the grand totals above, not under any currency.
                    if (paymentDef == null)
                    {
                        continue;
                    }

                    // The first slot seen for a currency seeds both of its totals with 0; later
                    // slots with the same currency only add to them. Keys use the default string
                    // comparer, which is ordinal and case-sensitive, so currency strings differing
                    // only in case make separate entries. A null Currency makes ContainsKey throw
                    // ArgumentNullException.
                    if (!beginCurrencies.ContainsKey(paymentDef.Currency))
                    {
                        beginCurrencies.Add(paymentDef.Currency, 0);
                        endCurrencies.Add(paymentDef.Currency, 0);
                    }

                    // Chooses the balance pair that belongs to slot i. For example, suppose slots
                    // 1 and 3 are defined with currency A, slot 2 with currency B, and slots 4 and
                    // 5 have no definition. With opening balances 100, 20 and 30 in slots 1 to 3,
                    // A totals 130 and B totals 20.
                    switch (i)
                    {
                        case 1:
                            // The opening and closing balances are added in the same case. This
                            // guarantees that a currency's begin total and end total always cover
                            // the same set of slots.
                            beginCurrencies[paymentDef.Currency] = beginCurrencies[paymentDef.Currency] + PociatocnyZostatok;
                            endCurrencies[paymentDef.Currency] = endCurrencies[paymentDef.Currency] + KonecnyZostatok;
                            break;
                        case 2:
                            beginCurrencies[paymentDef.Currency] = beginCurrencies[paymentDef.Currency] + PociatocnyZostatok_P2;
                            endCurrencies[paymentDef.Currency] = endCurrencies[paymentDef.Currency] + KonecnyZostatok_P2;
                            break;
                        case 3:
                            beginCurrencies[paymentDef.Currency] = beginCurrencies[paymentDef.Currency] + PociatocnyZostatok_P3;
                            endCurrencies[paymentDef.Currency] = endCurrencies[paymentDef.Currency] + KonecnyZostatok_P3;
                            break;
                        case 4:
                            beginCurrencies[paymentDef.Currency] = beginCurrencies[paymentDef.Currency] + PociatocnyZostatok_P4;
                            endCurrencies[paymentDef.Currency] = endCurrencies[paymentDef.Currency] + KonecnyZostatok_P4;
                            break;
                        case 5:
                            beginCurrencies[paymentDef.Currency] = beginCurrencies[paymentDef.Currency] + PociatocnyZostatok_P5;
                            endCurrencies[paymentDef.Currency] = endCurrencies[paymentDef.Currency] + KonecnyZostatok_P5;
                            break;
                    }
                }

                // Currencies are numbered from 1 in the dictionary's enumeration order. Each one
                // produces three parameters: IUzBeginCurrN, IUzEndCurrN and IUzCurrN. With two
                // distinct currencies only indexes 1 and 2 are written, and when no slot has a
                // definition, none of these keys is added.
                int currencyIndex = 1;
                foreach (string key in beginCurrencies.Keys)
                {
                    printParams.AddPrintParam(string.Format("IUzBeginCurr{0}", currencyIndex), beginCurrencies[key].ToString("0.00", localCulture));
                    printParams.AddPrintParam(string.Format("IUzEndCurr{0}", currencyIndex), endCurrencies[key].ToString("0.00", localCulture));
                    // The currency string itself is added as the label for index N, without any
                    // formatting.
                    printParams.AddPrintParam(string.Format("IUzCurr{0}", currencyIndex), key);
                    currencyIndex++;
                }
            }


            //pocty dokladov
            PrintDenneUzavierkyPocet(printParams, PocetPrihlasene, PocetNeprihlasene, localCulture);
            //sumy dokladov
            PrintDenneUzavierkySuma(printParams, SumaPrihlasene, SumaNeprihlasene, localCulture);


            //rozpis Vkladov a Vyberov podla PD
            if (RozpisPD != null)
            {
                // The breakdown is written last, after the header, balances, counts and sums. It
                // receives printParams and localCulture, but not paymentDefs.
                RozpisPD.Print(printParams, localCulture);
            }
        }


        /// <summary>
        /// Writes document counts for a pair of holders. For each document kind it adds an M group
        /// from the first holder, an N group from the second, and a Celk group that this method
        /// computes as their sum. Each group holds a total plus five per-slot values taken from the
        /// matching Platidla object. Both holders and every nested Platidla object are dereferenced
        /// without null checks. All counts are converted with parameterless ToString.
        /// </summary>
        internal static void PrintDenneUzavierkyPocet(PrintParams printParams, DennaUzavierkaPocet pocetPrihlasene, DennaUzavierkaPocet pocetNeprihlasene, CultureInfo localCulture)
        {
            //pocty pokladnicnych dokladov
            printParams.AddPrintParam(@"ZOPrM", pocetPrihlasene.PokladnicnyDoklad.ToString());
            // The registered cash-document total is keyed ZOPrM. Its slot counts follow as PDPo1
            // to PDPo5, read from PlatidlaPokladnicnyDoklad.
            printParams.AddPrintParam(@"PDPo1", pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDPo2", pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDPo3", pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDPo4", pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDPo5", pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P5.ToString());

            // The same figures from the second holder go to ZODoklN and PDPoN1 to PDPoN5.
            printParams.AddPrintParam(@"ZODoklN", pocetNeprihlasene.PokladnicnyDoklad.ToString());
            printParams.AddPrintParam(@"PDPoN1", pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDPoN2", pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDPoN3", pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDPoN4", pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDPoN5", pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P5.ToString());

            // The Celk values are computed here by adding the two holders, not read from either
            // one. For example, 7 registered and 2 unregistered cash documents give ZODoklCelk 9,
            // and the five slots are summed the same way.
            printParams.AddPrintParam(@"ZODoklCelk", (pocetPrihlasene.PokladnicnyDoklad + pocetNeprihlasene.PokladnicnyDoklad).ToString());
            printParams.AddPrintParam(@"PDPoCelk1", (pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P1 + pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P1).ToString());
            printParams.AddPrintParam(@"PDPoCelk2", (pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P2 + pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P2).ToString());
            printParams.AddPrintParam(@"PDPoCelk3", (pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P3 + pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P3).ToString());
            printParams.AddPrintParam(@"PDPoCelk4", (pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P4 + pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P4).ToString());
            printParams.AddPrintParam(@"PDPoCelk5", (pocetPrihlasene.PlatidlaPokladnicnyDoklad.Pocet_P5 + pocetNeprihlasene.PlatidlaPokladnicnyDoklad.Pocet_P5).ToString());

            //pocty uhrady faktury
            printParams.AddPrintParam(@"ZOUhrFaktM", pocetPrihlasene.UhradaFaktury.ToString());
            // Invoice-payment counts of the first holder: the total goes under ZOUhrFaktM, and the
            // slots go under PDUhrFaktM1 to PDUhrFaktM5 from PlatidlaUhradaFaktury.
            printParams.AddPrintParam(@"PDUhrFaktM1", pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDUhrFaktM2", pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDUhrFaktM3", pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDUhrFaktM4", pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDUhrFaktM5", pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P5.ToString());

            // Invoice-payment counts of the second holder, keyed with N in place of M.
            printParams.AddPrintParam(@"ZOUhrFaktN", pocetNeprihlasene.UhradaFaktury.ToString());
            printParams.AddPrintParam(@"PDUhrFaktN1", pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDUhrFaktN2", pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDUhrFaktN3", pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDUhrFaktN4", pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDUhrFaktN5", pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P5.ToString());

            // The combined invoice-payment counts are the per-holder sums, keyed ZOUhrFaktCelk and
            // PDUhrFaktCelk1 to PDUhrFaktCelk5.
            printParams.AddPrintParam(@"ZOUhrFaktCelk", (pocetPrihlasene.UhradaFaktury + pocetNeprihlasene.UhradaFaktury).ToString());
            printParams.AddPrintParam(@"PDUhrFaktCelk1", (pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P1 + pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P1).ToString());
            printParams.AddPrintParam(@"PDUhrFaktCelk2", (pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P2 + pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P2).ToString());
            printParams.AddPrintParam(@"PDUhrFaktCelk3", (pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P3 + pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P3).ToString());
            printParams.AddPrintParam(@"PDUhrFaktCelk4", (pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P4 + pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P4).ToString());
            printParams.AddPrintParam(@"PDUhrFaktCelk5", (pocetPrihlasene.PlatidlaUhradaFaktury.Pocet_P5 + pocetNeprihlasene.PlatidlaUhradaFaktury.Pocet_P5).ToString());

            //pocty vkladov
            printParams.AddPrintParam(@"ZOVkladM", pocetPrihlasene.Vklad.ToString());
            // Deposit counts of the first holder: the total goes under ZOVkladM, and the slots
            // under PDVkladM1 to PDVkladM5 from PlatidlaVklad.
            printParams.AddPrintParam(@"PDVkladM1", pocetPrihlasene.PlatidlaVklad.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDVkladM2", pocetPrihlasene.PlatidlaVklad.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDVkladM3", pocetPrihlasene.PlatidlaVklad.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDVkladM4", pocetPrihlasene.PlatidlaVklad.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDVkladM5", pocetPrihlasene.PlatidlaVklad.Pocet_P5.ToString());

            // Deposit counts of the second holder, keyed with N.
            printParams.AddPrintParam(@"ZOVkladN", pocetNeprihlasene.Vklad.ToString());
            printParams.AddPrintParam(@"PDVkladN1", pocetNeprihlasene.PlatidlaVklad.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDVkladN2", pocetNeprihlasene.PlatidlaVklad.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDVkladN3", pocetNeprihlasene.PlatidlaVklad.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDVkladN4", pocetNeprihlasene.PlatidlaVklad.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDVkladN5", pocetNeprihlasene.PlatidlaVklad.Pocet_P5.ToString());

            // The combined deposit counts are added across the two holders, both the total and
            // each slot.
            printParams.AddPrintParam(@"ZOVkladCelk", (pocetPrihlasene.Vklad + pocetNeprihlasene.Vklad).ToString());
            printParams.AddPrintParam(@"PDVkladCelk1", (pocetPrihlasene.PlatidlaVklad.Pocet_P1 + pocetNeprihlasene.PlatidlaVklad.Pocet_P1).ToString());
            printParams.AddPrintParam(@"PDVkladCelk2", (pocetPrihlasene.PlatidlaVklad.Pocet_P2 + pocetNeprihlasene.PlatidlaVklad.Pocet_P2).ToString());
            printParams.AddPrintParam(@"PDVkladCelk3", (pocetPrihlasene.PlatidlaVklad.Pocet_P3 + pocetNeprihlasene.PlatidlaVklad.Pocet_P3).ToString());
            printParams.AddPrintParam(@"PDVkladCelk4", (pocetPrihlasene.PlatidlaVklad.Pocet_P4 + pocetNeprihlasene.PlatidlaVklad.Pocet_P4).ToString());
            printParams.AddPrintParam(@"PDVkladCelk5", (pocetPrihlasene.PlatidlaVklad.Pocet_P5 + pocetNeprihlasene.PlatidlaVklad.Pocet_P5).ToString());

            //pocty vyberov
            printParams.AddPrintParam(@"ZOVyberM", pocetPrihlasene.Vyber.ToString());
            // Withdrawal counts of the first holder: the total goes under ZOVyberM, and the slots
            // under PDVyberM1 to PDVyberM5 from PlatidlaVyber.
            printParams.AddPrintParam(@"PDVyberM1", pocetPrihlasene.PlatidlaVyber.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDVyberM2", pocetPrihlasene.PlatidlaVyber.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDVyberM3", pocetPrihlasene.PlatidlaVyber.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDVyberM4", pocetPrihlasene.PlatidlaVyber.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDVyberM5", pocetPrihlasene.PlatidlaVyber.Pocet_P5.ToString());

            // Withdrawal counts of the second holder, keyed with N.
            printParams.AddPrintParam(@"ZOVyberN", pocetNeprihlasene.Vyber.ToString());
            printParams.AddPrintParam(@"PDVyberN1", pocetNeprihlasene.PlatidlaVyber.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDVyberN2", pocetNeprihlasene.PlatidlaVyber.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDVyberN3", pocetNeprihlasene.PlatidlaVyber.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDVyberN4", pocetNeprihlasene.PlatidlaVyber.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDVyberN5", pocetNeprihlasene.PlatidlaVyber.Pocet_P5.ToString());

            // The combined withdrawal counts are added across the two holders.
            printParams.AddPrintParam(@"ZOVyberCelk", (pocetPrihlasene.Vyber + pocetNeprihlasene.Vyber).ToString());
            printParams.AddPrintParam(@"PDVyberCelk1", (pocetPrihlasene.PlatidlaVyber.Pocet_P1 + pocetNeprihlasene.PlatidlaVyber.Pocet_P1).ToString());
            printParams.AddPrintParam(@"PDVyberCelk2", (pocetPrihlasene.PlatidlaVyber.Pocet_P2 + pocetNeprihlasene.PlatidlaVyber.Pocet_P2).ToString());
            printParams.AddPrintParam(@"PDVyberCelk3", (pocetPrihlasene.PlatidlaVyber.Pocet_P3 + pocetNeprihlasene.PlatidlaVyber.Pocet_P3).ToString());
            printParams.AddPrintParam(@"PDVyberCelk4", (pocetPrihlasene.PlatidlaVyber.Pocet_P4 + pocetNeprihlasene.PlatidlaVyber.Pocet_P4).ToString());
            printParams.AddPrintParam(@"PDVyberCelk5", (pocetPrihlasene.PlatidlaVyber.Pocet_P5 + pocetNeprihlasene.PlatidlaVyber.Pocet_P5).ToString());

            //pocty poloha
            printParams.AddPrintParam(@"ZOPolohaM", pocetPrihlasene.Poloha.ToString());
            // Poloha is written only as a total for each holder plus their sum, with no per-slot
            // values. For example, 3 and 1 give ZOPolohaCelk 4.
            printParams.AddPrintParam(@"ZOPolohaN", pocetNeprihlasene.Poloha.ToString());
            printParams.AddPrintParam(@"ZOPolohaCelk", (pocetPrihlasene.Poloha + pocetNeprihlasene.Poloha).ToString());


            //pocty opravy
            printParams.AddPrintParam(@"ZOOpravaM", pocetPrihlasene.Oprava.ToString());
            // Correction counts are written only for the first holder, as ZOOpravaM plus five slot
            // values. No N or Celk keys exist for them.
            printParams.AddPrintParam(@"PDOpravaM1", pocetPrihlasene.PlatidlaOprava.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDOpravaM2", pocetPrihlasene.PlatidlaOprava.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDOpravaM3", pocetPrihlasene.PlatidlaOprava.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDOpravaM4", pocetPrihlasene.PlatidlaOprava.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDOpravaM5", pocetPrihlasene.PlatidlaOprava.Pocet_P5.ToString());

            //pocty zameny
            printParams.AddPrintParam(@"ZOZamenaM", pocetPrihlasene.Zamena.ToString());
            // Exchange counts likewise come only from the first holder: ZOZamenaM and PDZamenaM1
            // to PDZamenaM5.
            printParams.AddPrintParam(@"PDZamenaM1", pocetPrihlasene.PlatidlaZamena.Pocet_P1.ToString());
            printParams.AddPrintParam(@"PDZamenaM2", pocetPrihlasene.PlatidlaZamena.Pocet_P2.ToString());
            printParams.AddPrintParam(@"PDZamenaM3", pocetPrihlasene.PlatidlaZamena.Pocet_P3.ToString());
            printParams.AddPrintParam(@"PDZamenaM4", pocetPrihlasene.PlatidlaZamena.Pocet_P4.ToString());
            printParams.AddPrintParam(@"PDZamenaM5", pocetPrihlasene.PlatidlaZamena.Pocet_P5.ToString());


            //spolu pocty
            printParams.AddPrintParam(@"IUzPoMCelk", pocetPrihlasene.GetPocetPohybov().ToString());
            // The overall movement counts come from GetPocetPohybov, called with no argument for
            // all slots and with a TypPlatidla for a single slot. Keys ending in 1 and 2 receive
            // P1 and P2, but keys ending in 4, 5 and 3 receive P3, P4 and P5 respectively. A
            // template reading IUzPoMCelk3 therefore shows slot P5.
            printParams.AddPrintParam(@"IUzPoMCelk1", pocetPrihlasene.GetPocetPohybov(TypPlatidla.P1).ToString());
            printParams.AddPrintParam(@"IUzPoMCelk2", pocetPrihlasene.GetPocetPohybov(TypPlatidla.P2).ToString());
            printParams.AddPrintParam(@"IUzPoMCelk4", pocetPrihlasene.GetPocetPohybov(TypPlatidla.P3).ToString());
            printParams.AddPrintParam(@"IUzPoMCelk5", pocetPrihlasene.GetPocetPohybov(TypPlatidla.P4).ToString());
            printParams.AddPrintParam(@"IUzPoMCelk3", pocetPrihlasene.GetPocetPohybov(TypPlatidla.P5).ToString());

            // The second holder follows the same key-to-slot mapping: suffix 4 holds P3, suffix 5
            // holds P4, and suffix 3 holds P5.
            printParams.AddPrintParam(@"IUzPoNCelk", pocetNeprihlasene.GetPocetPohybov().ToString());
            printParams.AddPrintParam(@"IUzPoNCelk1", pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P1).ToString());
            printParams.AddPrintParam(@"IUzPoNCelk2", pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P2).ToString());
            printParams.AddPrintParam(@"IUzPoNCelk4", pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P3).ToString());
            printParams.AddPrintParam(@"IUzPoNCelk5", pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P4).ToString());
            printParams.AddPrintParam(@"IUzPoNCelk3", pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P5).ToString());

            // The combined movement counts call GetPocetPohybov on both holders and add the
            // results, using the same suffix mapping as above.
            printParams.AddPrintParam(@"IUzPoCelk", (pocetPrihlasene.GetPocetPohybov() + pocetNeprihlasene.GetPocetPohybov()).ToString());
            printParams.AddPrintParam(@"IUzPoCelk1", (pocetPrihlasene.GetPocetPohybov(TypPlatidla.P1) + pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P1)).ToString());
            printParams.AddPrintParam(@"IUzPoCelk2", (pocetPrihlasene.GetPocetPohybov(TypPlatidla.P2) + pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P2)).ToString());
            printParams.AddPrintParam(@"IUzPoCelk4", (pocetPrihlasene.GetPocetPohybov(TypPlatidla.P3) + pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P3)).ToString());
            printParams.AddPrintParam(@"IUzPoCelk5", (pocetPrihlasene.GetPocetPohybov(TypPlatidla.P4) + pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P4)).ToString());
            printParams.AddPrintParam(@"IUzPoCelk3", (pocetPrihlasene.GetPocetPohybov(TypPlatidla.P5) + pocetNeprihlasene.GetPocetPohybov(TypPlatidla.P5)).ToString());
        }




        /// <summary>
        /// Writes document amounts for a pair of holders, using the same M, N and combined layout
        /// as the count helper. Each amount is formatted with 0.00 and localCulture, except the
        /// movement sums at the end. Each document kind writes, in order: the combined total, the
        /// first holder's total and slots, the second holder's total and slots, then the combined
        /// per-slot values. Holders and their nested Platidla objects are dereferenced without null
        /// checks.
        /// </summary>
        internal static void PrintDenneUzavierkySuma(PrintParams printParams, DennaUzavierkaSuma sumaPrihlasene, DennaUzavierkaSuma sumaNeprihlasene, CultureInfo localCulture)
        {
            //sumy pokladnicnych dokladov
            printParams.AddPrintParam(@"ZOSumaCelkD", (sumaPrihlasene.PokladnicnyDoklad + sumaNeprihlasene.PokladnicnyDoklad).ToString("0.00", localCulture));
            // ZOSumaD is the first holder's cash-document total. For example, registered 150.5 and
            // unregistered 20 give ZOSumaCelkD 170.50, ZOSumaD 150.50 and ZOSumaDN 20.00.
            printParams.AddPrintParam(@"ZOSumaD", sumaPrihlasene.PokladnicnyDoklad.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaM1", sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaM2", sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaM3", sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaM4", sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaM5", sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P5.ToString("0.00", localCulture));
            // The second holder's cash-document total and slots are keyed ZOSumaDN and PDSumaN1 to
            // PDSumaN5.
            printParams.AddPrintParam(@"ZOSumaDN", sumaNeprihlasene.PokladnicnyDoklad.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaN1", sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaN2", sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaN3", sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaN4", sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaN5", sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P5.ToString("0.00", localCulture));

            // The per-slot combined cash-document sums are computed here as PDSumaCelk1 to
            // PDSumaCelk5.
            printParams.AddPrintParam(@"PDSumaCelk1", (sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P1 + sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P1).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaCelk2", (sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P2 + sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P2).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaCelk3", (sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P3 + sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P3).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaCelk4", (sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P4 + sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P4).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaCelk5", (sumaNeprihlasene.PlatidlaPokladnicnyDoklad.Celkom_P5 + sumaPrihlasene.PlatidlaPokladnicnyDoklad.Celkom_P5).ToString("0.00", localCulture));

            //sumy uhrady faktury
            printParams.AddPrintParam(@"ZOSumaCelkUC", (sumaPrihlasene.UhradaFaktury + sumaNeprihlasene.UhradaFaktury).ToString("0.00", localCulture));
            // Invoice payments use the stems ZOSumaUC, PDSumaUCM and PDSumaUCN, while their
            // per-slot combined sums use PDSumaUFC1 to PDSumaUFC5.
            printParams.AddPrintParam(@"ZOSumaUC", sumaPrihlasene.UhradaFaktury.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCM1", sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCM2", sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCM3", sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCM4", sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCM5", sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P5.ToString("0.00", localCulture));
            // The second holder's invoice-payment total and slots come from PlatidlaUhradaFaktury.
            printParams.AddPrintParam(@"ZOSumaUCN", sumaNeprihlasene.UhradaFaktury.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCN1", sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCN2", sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCN3", sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCN4", sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUCN5", sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P5.ToString("0.00", localCulture));
            // The per-slot combined invoice-payment sums are added across the two holders.
            printParams.AddPrintParam(@"PDSumaUFC1", (sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P1 + sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P1).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUFC2", (sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P2 + sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P2).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUFC3", (sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P3 + sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P3).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUFC4", (sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P4 + sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P4).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaUFC5", (sumaNeprihlasene.PlatidlaUhradaFaktury.Celkom_P5 + sumaPrihlasene.PlatidlaUhradaFaktury.Celkom_P5).ToString("0.00", localCulture));

            //sumy vklad
            printParams.AddPrintParam(@"ZOSumaCelkV", (sumaPrihlasene.Vklad + sumaNeprihlasene.Vklad).ToString("0.00", localCulture));
            // Deposits use the stems ZOSumaV, PDSumaVM and PDSumaVN, with per-slot combined sums
            // under PDSumaVC1 to PDSumaVC5.
            printParams.AddPrintParam(@"ZOSumaV", sumaPrihlasene.Vklad.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVM1", sumaPrihlasene.PlatidlaVklad.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVM2", sumaPrihlasene.PlatidlaVklad.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVM3", sumaPrihlasene.PlatidlaVklad.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVM4", sumaPrihlasene.PlatidlaVklad.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVM5", sumaPrihlasene.PlatidlaVklad.Celkom_P5.ToString("0.00", localCulture));
            // The second holder's deposit total and slots come from PlatidlaVklad.
            printParams.AddPrintParam(@"ZOSumaVN", sumaNeprihlasene.Vklad.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVN1", sumaNeprihlasene.PlatidlaVklad.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVN2", sumaNeprihlasene.PlatidlaVklad.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVN3", sumaNeprihlasene.PlatidlaVklad.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVN4", sumaNeprihlasene.PlatidlaVklad.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVN5", sumaNeprihlasene.PlatidlaVklad.Celkom_P5.ToString("0.00", localCulture));
            // The per-slot combined deposit sums are added across the two holders.
            printParams.AddPrintParam(@"PDSumaVC1", (sumaNeprihlasene.PlatidlaVklad.Celkom_P1 + sumaPrihlasene.PlatidlaVklad.Celkom_P1).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVC2", (sumaNeprihlasene.PlatidlaVklad.Celkom_P2 + sumaPrihlasene.PlatidlaVklad.Celkom_P2).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVC3", (sumaNeprihlasene.PlatidlaVklad.Celkom_P3 + sumaPrihlasene.PlatidlaVklad.Celkom_P3).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVC4", (sumaNeprihlasene.PlatidlaVklad.Celkom_P4 + sumaPrihlasene.PlatidlaVklad.Celkom_P4).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVC5", (sumaNeprihlasene.PlatidlaVklad.Celkom_P5 + sumaPrihlasene.PlatidlaVklad.Celkom_P5).ToString("0.00", localCulture));

            //sumy vyber
            printParams.AddPrintParam(@"ZOSumaCelkVP", (sumaPrihlasene.Vyber + sumaNeprihlasene.Vyber).ToString("0.00", localCulture));
            // Withdrawals use the stems ZOSumaVP, PDSumaVPM and PDSumaVPN, with per-slot combined
            // sums under PDSumaVPC1 to PDSumaVPC5.
            printParams.AddPrintParam(@"ZOSumaVP", sumaPrihlasene.Vyber.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPM1", sumaPrihlasene.PlatidlaVyber.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPM2", sumaPrihlasene.PlatidlaVyber.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPM3", sumaPrihlasene.PlatidlaVyber.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPM4", sumaPrihlasene.PlatidlaVyber.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPM5", sumaPrihlasene.PlatidlaVyber.Celkom_P5.ToString("0.00", localCulture));
            // The second holder's withdrawal total and slots come from PlatidlaVyber.
            printParams.AddPrintParam(@"ZOSumaVPN", sumaNeprihlasene.Vyber.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPN1", sumaNeprihlasene.PlatidlaVyber.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPN2", sumaNeprihlasene.PlatidlaVyber.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPN3", sumaNeprihlasene.PlatidlaVyber.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPN4", sumaNeprihlasene.PlatidlaVyber.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPN5", sumaNeprihlasene.PlatidlaVyber.Celkom_P5.ToString("0.00", localCulture));
            // The per-slot combined withdrawal sums are added across the two holders.
            printParams.AddPrintParam(@"PDSumaVPC1", (sumaNeprihlasene.PlatidlaVyber.Celkom_P1 + sumaPrihlasene.PlatidlaVyber.Celkom_P1).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPC2", (sumaNeprihlasene.PlatidlaVyber.Celkom_P2 + sumaPrihlasene.PlatidlaVyber.Celkom_P2).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPC3", (sumaNeprihlasene.PlatidlaVyber.Celkom_P3 + sumaPrihlasene.PlatidlaVyber.Celkom_P3).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPC4", (sumaNeprihlasene.PlatidlaVyber.Celkom_P4 + sumaPrihlasene.PlatidlaVyber.Celkom_P4).ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaVPC5", (sumaNeprihlasene.PlatidlaVyber.Celkom_P5 + sumaPrihlasene.PlatidlaVyber.Celkom_P5).ToString("0.00", localCulture));


            //opravy
            printParams.AddPrintParam(@"ZOSumaOpM", sumaPrihlasene.Oprava.ToString("0.00", localCulture));
            // Corrections, like their counts, are written only for the first holder: the total
            // goes under ZOSumaOpM and the slots under PDSumaOpM1 to PDSumaOpM5.
            printParams.AddPrintParam(@"PDSumaOpM1", sumaPrihlasene.PlatidlaOprava.Celkom_P1.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaOpM2", sumaPrihlasene.PlatidlaOprava.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaOpM3", sumaPrihlasene.PlatidlaOprava.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaOpM4", sumaPrihlasene.PlatidlaOprava.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaOpM5", sumaPrihlasene.PlatidlaOprava.Celkom_P5.ToString("0.00", localCulture));

            //zamena
            printParams.AddPrintParam(@"PDSumaZaM1", sumaPrihlasene.PlatidlaZamena.Celkom_P1.ToString("0.00", localCulture));
            // Exchange amounts are written per slot for the first holder only, and no total key is
            // added for them.
            printParams.AddPrintParam(@"PDSumaZaM2", sumaPrihlasene.PlatidlaZamena.Celkom_P2.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaZaM3", sumaPrihlasene.PlatidlaZamena.Celkom_P3.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaZaM4", sumaPrihlasene.PlatidlaZamena.Celkom_P4.ToString("0.00", localCulture));
            printParams.AddPrintParam(@"PDSumaZaM5", sumaPrihlasene.PlatidlaZamena.Celkom_P5.ToString("0.00", localCulture));


            //sumy pohybov na danych platidlach
            printParams.AddPrintParam(@"IUzPoMCelkS", sumaPrihlasene.GetSumaPohybov().ToString());
            // The movement sums come from GetSumaPohybov, called with or without a TypPlatidla.
            // Here ToString is called with no format or culture, so these values do not get the
            // 0.00 pattern or localCulture used for every other amount. The suffix mapping matches
            // the count helper: suffix 4 holds P3, suffix 5 holds P4, and suffix 3 holds P5.
            printParams.AddPrintParam(@"IUzPoMCelkS1", sumaPrihlasene.GetSumaPohybov(TypPlatidla.P1).ToString());
            printParams.AddPrintParam(@"IUzPoMCelkS2", sumaPrihlasene.GetSumaPohybov(TypPlatidla.P2).ToString());
            printParams.AddPrintParam(@"IUzPoMCelkS4", sumaPrihlasene.GetSumaPohybov(TypPlatidla.P3).ToString());
            printParams.AddPrintParam(@"IUzPoMCelkS5", sumaPrihlasene.GetSumaPohybov(TypPlatidla.P4).ToString());
            printParams.AddPrintParam(@"IUzPoMCelkS3", sumaPrihlasene.GetSumaPohybov(TypPlatidla.P5).ToString());

            // The second holder's movement sums use the same unformatted ToString and the same
            // suffix-to-slot mapping.
            printParams.AddPrintParam(@"IUzPoNCelkS", sumaNeprihlasene.GetSumaPohybov().ToString());
            printParams.AddPrintParam(@"IUzPoNCelkS1", sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P1).ToString());
            printParams.AddPrintParam(@"IUzPoNCelkS2", sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P2).ToString());
            printParams.AddPrintParam(@"IUzPoNCelkS4", sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P3).ToString());
            printParams.AddPrintParam(@"IUzPoNCelkS5", sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P4).ToString());
            printParams.AddPrintParam(@"IUzPoNCelkS3", sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P5).ToString());

            // The combined movement sums add the two holders' GetSumaPohybov results for all slots
            // and for each slot, keyed by the same shifted suffixes.
            printParams.AddPrintParam(@"IUzPoCelkS", (sumaPrihlasene.GetSumaPohybov() + sumaNeprihlasene.GetSumaPohybov()).ToString());
            printParams.AddPrintParam(@"IUzPoCelkS1", (sumaPrihlasene.GetSumaPohybov(TypPlatidla.P1) + sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P1)).ToString());
            printParams.AddPrintParam(@"IUzPoCelkS2", (sumaPrihlasene.GetSumaPohybov(TypPlatidla.P2) + sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P2)).ToString());
            printParams.AddPrintParam(@"IUzPoCelkS4", (sumaPrihlasene.GetSumaPohybov(TypPlatidla.P3) + sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P3)).ToString());
            printParams.AddPrintParam(@"IUzPoCelkS5", (sumaPrihlasene.GetSumaPohybov(TypPlatidla.P4) + sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P4)).ToString());
            printParams.AddPrintParam(@"IUzPoCelkS3", (sumaPrihlasene.GetSumaPohybov(TypPlatidla.P5) + sumaNeprihlasene.GetSumaPohybov(TypPlatidla.P5)).ToString());
        }
    }
}
