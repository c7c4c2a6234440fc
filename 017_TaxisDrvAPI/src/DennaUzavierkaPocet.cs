/*
 * Holds daily-closing counts as integers: a total for each of six categories (PokladnicnyDoklad,
 * UhradaFaktury, Vklad, Vyber, Oprava, Zamena), a Poloha value, and a DennaUzavierkaPocetPlatidiel
 * breakdown per category across payment types P1–P5. The breakdowns fill one stamp at a time
 * through NachystajNaUlozenie. That method adds 1 to each payment type whose amount on the stamp
 * is nonzero. The two GetPocetPohybov overloads total either the category counts or one payment
 * type across every breakdown. Short XmlElement names set how XmlSerializer writes each value.
 */
using System;
using System.ComponentModel;
using System.Xml.Serialization;
using TaxisDrv.CHDU;

#nullable disable
namespace TaxisDrvAPI
{
    [Serializable]
    public class DennaUzavierkaPocet
    {
        /// <summary>
        /// All six breakdowns are created here, so GetPocetPohybov(TypPlatidla) can read their
        /// counts on a freshly built object without meeting a null.
        /// </summary>
        public DennaUzavierkaPocet()
        {
            this.PlatidlaOprava = new DennaUzavierkaPocetPlatidiel();
            this.PlatidlaPokladnicnyDoklad = new DennaUzavierkaPocetPlatidiel();
            this.PlatidlaUhradaFaktury = new DennaUzavierkaPocetPlatidiel();
            this.PlatidlaVklad = new DennaUzavierkaPocetPlatidiel();
            this.PlatidlaVyber = new DennaUzavierkaPocetPlatidiel();
            this.PlatidlaZamena = new DennaUzavierkaPocetPlatidiel();
        }

        /// <summary>
        /// The short XmlElement name is what XmlSerializer writes and reads. With DefaultValue(0),
        /// a zero count is left out of the output and reads back as 0.
        /// </summary>
        [XmlElement("PD")]
        [DefaultValue(0)]
        public int PokladnicnyDoklad { get; set; }
        [XmlElement("PPD")]
        public DennaUzavierkaPocetPlatidiel PlatidlaPokladnicnyDoklad { get; set; }

        [XmlElement("UF")]
        [DefaultValue(0)]
        public int UhradaFaktury { get; set; }
        [XmlElement("PUF")]
        public DennaUzavierkaPocetPlatidiel PlatidlaUhradaFaktury { get; set; }

        [XmlElement("VK")]
        [DefaultValue(0)]
        public int Vklad { get; set; }
        [XmlElement("PVK")]
        public DennaUzavierkaPocetPlatidiel PlatidlaVklad { get; set; }

        [XmlElement("VY")]
        [DefaultValue(0)]
        public int Vyber { get; set; }
        [XmlElement("PVY")]
        public DennaUzavierkaPocetPlatidiel PlatidlaVyber { get; set; }

        [XmlElement("O")]
        [DefaultValue(0)]
        public int Oprava { get; set; }
        [XmlElement("PO")]
        public DennaUzavierkaPocetPlatidiel PlatidlaOprava { get; set; }

        [XmlElement("Z")]
        [DefaultValue(0)]
        public int Zamena { get; set; }
        [XmlElement("PZ")]
        public DennaUzavierkaPocetPlatidiel PlatidlaZamena { get; set; }

        /// <summary>
        /// Poloha is stored next to the category counts but is not added into either
        /// GetPocetPohybov total.
        /// </summary>
        [XmlElement("P")]
        [DefaultValue(0)]
        public int Poloha { get; set; }

        /// <summary>
        /// Totals the six category counts without Poloha. For example, 3 + 1 + 0 + 2 + 0 + 1 gives
        /// 6.
        /// </summary>
        public int GetPocetPohybov()
        {
            return this.PokladnicnyDoklad +
                this.UhradaFaktury +
                this.Vklad +
                this.Vyber +
                this.Oprava +
                this.Zamena;
        }

        /// <summary>
        /// Sums one payment type's count over all six breakdowns. For example, P2 counts of 2, 0,
        /// 1, 0, 0, 0 give 3. Any TypPlatidla value other than P1–P5 returns 0.
        /// </summary>
        public int GetPocetPohybov(TypPlatidla platidlo)
        {
            switch (platidlo)
            {
                case TypPlatidla.P1:
                    return this.PlatidlaPokladnicnyDoklad.Pocet_P1 +
                        this.PlatidlaUhradaFaktury.Pocet_P1 +
                        this.PlatidlaVklad.Pocet_P1 +
                        this.PlatidlaVyber.Pocet_P1 +
                        this.PlatidlaOprava.Pocet_P1 +
                        this.PlatidlaZamena.Pocet_P1;
                case TypPlatidla.P2:
                    return this.PlatidlaPokladnicnyDoklad.Pocet_P2 +
                        this.PlatidlaUhradaFaktury.Pocet_P2 +
                        this.PlatidlaVklad.Pocet_P2 +
                        this.PlatidlaVyber.Pocet_P2 +
                        this.PlatidlaOprava.Pocet_P2 +
                        this.PlatidlaZamena.Pocet_P2;
                case TypPlatidla.P3:
                    return this.PlatidlaPokladnicnyDoklad.Pocet_P3 +
                        this.PlatidlaUhradaFaktury.Pocet_P3 +
                        this.PlatidlaVklad.Pocet_P3 +
                        this.PlatidlaVyber.Pocet_P3 +
                        this.PlatidlaOprava.Pocet_P3 +
                        this.PlatidlaZamena.Pocet_P3;
                case TypPlatidla.P4:
                    return this.PlatidlaPokladnicnyDoklad.Pocet_P4 +
                        this.PlatidlaUhradaFaktury.Pocet_P4 +
                        this.PlatidlaVklad.Pocet_P4 +
                        this.PlatidlaVyber.Pocet_P4 +
                        this.PlatidlaOprava.Pocet_P4 +
                        this.PlatidlaZamena.Pocet_P4;
                case TypPlatidla.P5:
                    return this.PlatidlaPokladnicnyDoklad.Pocet_P5 +
                        this.PlatidlaUhradaFaktury.Pocet_P5 +
                        this.PlatidlaVklad.Pocet_P5 +
                        this.PlatidlaVyber.Pocet_P5 +
                        this.PlatidlaOprava.Pocet_P5 +
                        this.PlatidlaZamena.Pocet_P5;
                default:
                    return 0;
            }
        }
    }

    [Serializable]
    public partial class DennaUzavierkaPocetPlatidiel
    {
        public DennaUzavierkaPocetPlatidiel()
        {
        }

        [XmlElement("P1")]
        [DefaultValue(0)]
        public int Pocet_P1 { get; set; }
        [XmlElement("P2")]
        [DefaultValue(0)]
        public int Pocet_P2 { get; set; }
        [XmlElement("P3")]
        [DefaultValue(0)]
        public int Pocet_P3 { get; set; }
        [XmlElement("P4")]
        [DefaultValue(0)]
        public int Pocet_P4 { get; set; }
        [XmlElement("P5")]
        [DefaultValue(0)]
        public int Pocet_P5 { get; set; }

        /// <summary>
        /// Adds one stamp to the breakdown. Each payment type gets +1 when its amount on the stamp
        /// is nonzero, so the counts show how many stamps used a type, not how much was paid.
        /// Negative amounts count too, and a null stamp changes nothing. Example: Amount_P1 =
        /// 12.50, Amount_P3 = 4 and the rest 0 raise Pocet_P1 and Pocet_P3 by one each.
        /// </summary>
        internal void NachystajNaUlozenie(MessageStamp s)
        {
            if (s != null)
            {
                this.Pocet_P1 += s.Amount_P1 == 0 ? 0 : 1;
                this.Pocet_P2 += s.Amount_P2 == 0 ? 0 : 1;
                this.Pocet_P3 += s.Amount_P3 == 0 ? 0 : 1;
                this.Pocet_P4 += s.Amount_P4 == 0 ? 0 : 1;
                this.Pocet_P5 += s.Amount_P5 == 0 ? 0 : 1;
            }
        }
    }
}
