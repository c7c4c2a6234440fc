/*
 * Holds daily-closing amounts in decimal. It keeps a total for five categories (PokladnicnyDoklad,
 * UhradaFaktury, Vklad, Vyber, Oprava), plus a DennaUzavierkaSumaPlatidiel breakdown by payment
 * types P1–P5 for six categories, Zamena included. Stamps reach a breakdown through
 * NachystajNaUlozenie, which adds each payment type's amount and takes Vydavok off P1.
 * GetSumaPohybov totals either the five category amounts or one payment type across all six
 * breakdowns, so the two overloads cover different sets of categories.
 */
using System;
using System.ComponentModel;
using System.Xml.Serialization;
using TaxisDrv.CHDU;

#nullable disable
namespace TaxisDrvAPI
{
    [Serializable]
    public class DennaUzavierkaSuma
    {
        /// <summary>
        /// Creating all six breakdowns here lets GetSumaPohybov(TypPlatidla) run on a new object
        /// without reading through a null.
        /// </summary>
        public DennaUzavierkaSuma()
        {
            this.PlatidlaPokladnicnyDoklad = new DennaUzavierkaSumaPlatidiel();
            this.PlatidlaUhradaFaktury = new DennaUzavierkaSumaPlatidiel();
            this.PlatidlaVklad = new DennaUzavierkaSumaPlatidiel();
            this.PlatidlaVyber = new DennaUzavierkaSumaPlatidiel();
            this.PlatidlaOprava = new DennaUzavierkaSumaPlatidiel();
            this.PlatidlaZamena = new DennaUzavierkaSumaPlatidiel();
        }

        [XmlElement("PD")]
        [DefaultValue(0)]
        public decimal PokladnicnyDoklad { get; set; }
        [XmlElement("PPD")]
        public DennaUzavierkaSumaPlatidiel PlatidlaPokladnicnyDoklad { get; set; }

        [XmlElement("UF")]
        [DefaultValue(0)]
        public decimal UhradaFaktury { get; set; }
        [XmlElement("PUF")]
        public DennaUzavierkaSumaPlatidiel PlatidlaUhradaFaktury { get; set; }

        [XmlElement("VK")]
        [DefaultValue(0)]
        public decimal Vklad { get; set; }
        [XmlElement("PVK")]
        public DennaUzavierkaSumaPlatidiel PlatidlaVklad { get; set; }

        [XmlElement("VY")]
        [DefaultValue(0)]
        public decimal Vyber { get; set; }
        [XmlElement("PVY")]
        public DennaUzavierkaSumaPlatidiel PlatidlaVyber { get; set; }

        [XmlElement("O")]
        [DefaultValue(0)]
        public decimal Oprava { get; set; }
        [XmlElement("PO")]
        public DennaUzavierkaSumaPlatidiel PlatidlaOprava { get; set; }

        /// <summary>
        /// Zamena has only this breakdown and no category total. It therefore shows up in the
        /// per-payment-type sum but not in GetSumaPohybov().
        /// </summary>
        [XmlElement("PZ")]
        public DennaUzavierkaSumaPlatidiel PlatidlaZamena { get; set; }

        /// <summary>
        /// Adds the five category totals. For example, 100 + 20 + 50 + 0 + 0 gives 170.
        /// </summary>
        public decimal GetSumaPohybov()
        {
            return this.PokladnicnyDoklad +
                this.UhradaFaktury +
                this.Vklad +
                this.Vyber +
                this.Oprava;
        }

        /// <summary>
        /// Sums one payment type over all six breakdowns. For example, Celkom_P1 values of 80, 0,
        /// 50, 0, 0 and 10 give 140. Values other than P1–P5 return 0.
        /// </summary>
        public decimal GetSumaPohybov(TypPlatidla platidlo)
        {
            switch (platidlo)
            {
                case TypPlatidla.P1:
                    return this.PlatidlaPokladnicnyDoklad.Celkom_P1 +
                        this.PlatidlaUhradaFaktury.Celkom_P1 +
                        this.PlatidlaVklad.Celkom_P1 +
                        this.PlatidlaVyber.Celkom_P1 +
                        this.PlatidlaOprava.Celkom_P1 +
                        this.PlatidlaZamena.Celkom_P1;
                case TypPlatidla.P2:
                    return this.PlatidlaPokladnicnyDoklad.Celkom_P2 +
                        this.PlatidlaUhradaFaktury.Celkom_P2 +
                        this.PlatidlaVklad.Celkom_P2 +
                        this.PlatidlaVyber.Celkom_P2 +
                        this.PlatidlaOprava.Celkom_P2 +
                        this.PlatidlaZamena.Celkom_P2;
                case TypPlatidla.P3:
                    return this.PlatidlaPokladnicnyDoklad.Celkom_P3 +
                        this.PlatidlaUhradaFaktury.Celkom_P3 +
                        this.PlatidlaVklad.Celkom_P3 +
                        this.PlatidlaVyber.Celkom_P3 +
                        this.PlatidlaOprava.Celkom_P3 +
                        this.PlatidlaZamena.Celkom_P3;
                case TypPlatidla.P4:
                    return this.PlatidlaPokladnicnyDoklad.Celkom_P4 +
                        this.PlatidlaUhradaFaktury.Celkom_P4 +
                        this.PlatidlaVklad.Celkom_P4 +
                        this.PlatidlaVyber.Celkom_P4 +
                        this.PlatidlaOprava.Celkom_P4 +
                        this.PlatidlaZamena.Celkom_P4;
                case TypPlatidla.P5:
                    return this.PlatidlaPokladnicnyDoklad.Celkom_P5 +
                        this.PlatidlaUhradaFaktury.Celkom_P5 +
                        this.PlatidlaVklad.Celkom_P5 +
                        this.PlatidlaVyber.Celkom_P5 +
                        this.PlatidlaOprava.Celkom_P5 +
                        this.PlatidlaZamena.Celkom_P5;
                default:
                    return 0;
            }
        }
    }


    [Serializable]
    public partial class DennaUzavierkaSumaPlatidiel
    {
        public DennaUzavierkaSumaPlatidiel()
        {
        }

        [XmlElement("P1")]
        [DefaultValue(0)]
        public decimal Celkom_P1 { get; set; }
        [XmlElement("P2")]
        [DefaultValue(0)]
        public decimal Celkom_P2 { get; set; }
        [XmlElement("P3")]
        [DefaultValue(0)]
        public decimal Celkom_P3 { get; set; }
        [XmlElement("P4")]
        [DefaultValue(0)]
        public decimal Celkom_P4 { get; set; }
        [XmlElement("P5")]
        [DefaultValue(0)]
        public decimal Celkom_P5 { get; set; }

        /// <summary>
        /// Adds one stamp's amounts to the breakdown; a null stamp changes nothing. Only P1 is
        /// reduced, by the stamp's Vydavok. For example, Amount_P1 = 20 with Vydavok = 5 adds 15 to
        /// Celkom_P1, while Amount_P2 = 8 adds 8 to Celkom_P2 unchanged.
        /// </summary>
        internal void NachystajNaUlozenie(MessageStamp s)
        {
            if (s != null)
            {
                this.Celkom_P1 += s.Amount_P1 - s.Vydavok;
                this.Celkom_P2 += s.Amount_P2;
                this.Celkom_P3 += s.Amount_P3;
                this.Celkom_P4 += s.Amount_P4;
                this.Celkom_P5 += s.Amount_P5;
            }
        }
    }
}
