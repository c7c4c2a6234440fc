/*
 * Builds the DPH breakdown for one date as a list of PolozkaRozpisuDPH items, each with Sadzba,
 * Uroven, Zaklad and DPH. Pripoj merges items that share Sadzba and Uroven. The Celkom properties
 * and GetCelkomRozpisDPH total the list in decimal. Serializuj turns the list into named print
 * parameters: one group per item, one per distinct rate, and a header with grand totals. The
 * constructor creates RozpisDPH empty; the totals treat a null list as empty, while Pripoj and
 * Serializuj iterate it directly.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using TaxisDrv.Common;

#nullable disable
namespace TaxisDrvAPI
{
    [Serializable]
    public partial class DennaUzavierkaRozpis
    {
        /// <summary>
        /// Serializuj passes this date to TaxisDrvPovoleneSadzbyDPH.GetIdentifikator when it picks
        /// each item's rounding identifier.
        /// </summary>
        public DennaUzavierkaRozpis(DateTime datum)
        {
            this.DatumRozpisu = datum;
            this.RozpisDPH = new List<PolozkaRozpisuDPH>();
        }

        /// <summary>
        /// When no date is given, the current local time is used.
        /// </summary>
        public DennaUzavierkaRozpis() : this(DateTime.Now)
        {
        }

        public DateTime DatumRozpisu { get; set; }
        public List<PolozkaRozpisuDPH> RozpisDPH { get; set; }

        /// <summary>
        /// Adds each item's Zaklad after converting it to decimal. A null or empty list gives 0.
        /// </summary>
        public decimal CelkomZaklad
        {
            get
            {
                decimal result = 0;
                if (this.RozpisDPH != null)
                {
                    foreach (PolozkaRozpisuDPH item in this.RozpisDPH)
                    {
                        result += (decimal)item.Zaklad;
                    }
                }
                return result;
            }
        }

        public decimal CelkomDph
        {
            get
            {
                decimal result = 0;
                if (this.RozpisDPH != null)
                {
                    foreach (PolozkaRozpisuDPH item in this.RozpisDPH)
                    {
                        result += (decimal)item.DPH;
                    }
                }
                return result;
            }
        }

        /// <summary>
        /// Walks the list twice, once through each total. GetCelkomRozpisDPH gets the same figures
        /// in one pass.
        /// </summary>
        public decimal Celkom
        {
            get
            {
                return CelkomDph + CelkomZaklad;
            }
        }

        /// <summary>
        /// Returns Zaklad, DPH and their sum from one loop, converting each double to decimal
        /// before adding. With a null list all three are 0.
        /// </summary>
        public void GetCelkomRozpisDPH(out decimal zaklad, out decimal dph, out decimal celkom)
        {
            zaklad = 0;
            dph = 0;
            if (this.RozpisDPH != null)
            {
                foreach (PolozkaRozpisuDPH item in this.RozpisDPH)
                {
                    zaklad += (decimal)item.Zaklad;
                    dph += (decimal)item.DPH;
                }
            }

            celkom = zaklad + dph;
        }

        /// <summary>
        /// Adds p's Zaklad and DPH into the first item with the same Sadzba and Uroven. Otherwise
        /// it appends p itself, so later merges change that same object. Example: an item (20,
        /// level A, 10.00, 2.00) merged with p (20, level A, 5.00, 1.00) becomes (20, A, 15.00,
        /// 3.00).
        /// </summary>
        internal void Pripoj(PolozkaRozpisuDPH p)
        {
            foreach (PolozkaRozpisuDPH aktualnyZaznam in this.RozpisDPH)
            {
                if (aktualnyZaznam.Sadzba == p.Sadzba && aktualnyZaznam.Uroven == p.Uroven)
                {
                    aktualnyZaznam.Zaklad += p.Zaklad;
                    aktualnyZaznam.DPH += p.DPH;
                    return;
                }
            }
            this.RozpisDPH.Add(p);
        }

        internal void Serializuj(PrintParams result, CultureInfo ci)
        {
            // These totals are keyed by rate alone, so items with the same rate but a different
            // Uroven fall into one entry. For example, rate 20 with Zaklad 10 at one level and 5
            // at another gives 15. They stay in double, unlike the decimal header totals below.
            Dictionary<double, double> sadzbyZaklad = new Dictionary<double, double>();
            Dictionary<double, double> sadzbyDph = new Dictionary<double, double>();
            foreach (PolozkaRozpisuDPH rozpisDPH in this.RozpisDPH)
            {
                if (sadzbyZaklad.ContainsKey(rozpisDPH.Sadzba))
                {
                    sadzbyZaklad[rozpisDPH.Sadzba] += rozpisDPH.Zaklad;
                }
                else
                {
                    sadzbyZaklad.Add(rozpisDPH.Sadzba, rozpisDPH.Zaklad);
                }
                if (sadzbyDph.ContainsKey(rozpisDPH.Sadzba))
                {
                    sadzbyDph[rozpisDPH.Sadzba] += rozpisDPH.DPH;
                }
                else
                {
                    sadzbyDph.Add(rozpisDPH.Sadzba, rozpisDPH.DPH);
                }

                // The identifier depends on the date, the level and the rate, and it becomes part
                // of every per-item parameter name.
                string roundIdent = TaxisDrvPovoleneSadzbyDPH.GetIdentifikator(this.DatumRozpisu, rozpisDPH.Uroven.ToString(),
                    rozpisDPH.Sadzba);

                // AddPrintParam returns an object that takes the next call, so all five item
                // parameters go on in one chain. The rate is padded to two characters, so 5 prints
                // as " 5". Amounts use two decimals in culture ci.
                result.AddPrintParam("Partner.Rozpis.TransactionList" + roundIdent + ".RoundingIdentifier",
                    roundIdent).AddPrintParam("Partner.Rozpis.TransactionList" + roundIdent + ".VATRate",
                    rozpisDPH.Sadzba.ToString().PadLeft(2, ' ')).AddPrintParam("Partner.Rozpis.TransactionList.VALStamp" + roundIdent,
                    rozpisDPH.Zaklad.ToString("0.00", ci)).AddPrintParam("Partner.Rozpis.TransactionList" + roundIdent,
                    rozpisDPH.DPH.ToString("0.00", ci)).AddPrintParam(
                        "Partner.Rozpis.VATStamp" + roundIdent,
                        (rozpisDPH.DPH + rozpisDPH.Zaklad).ToString("0.00", ci));
            }

            // Writes one parameter set per distinct rate. The name suffix is the rate as a whole
            // number, so 20 yields names ending in ".20".
            foreach (double sadzba in sadzbyZaklad.Keys)
            {
                result.AddPrintParam(
                        "Partner.Rozpis.RatesList.VATRate." + sadzba.ToString("F0"),
                        sadzba.ToString("0.00", ci)).AddPrintParam(
                        "Partner.Rozpis.RatesList.VALStamp." + sadzba.ToString("F0"),
                        sadzbyZaklad[sadzba].ToString("0.00", ci)).AddPrintParam(
                        "Partner.Rozpis.RatesList.VATStamp." + sadzba.ToString("F0"),
                        sadzbyDph[sadzba].ToString("0.00", ci)).AddPrintParam(
                        "Partner.Rozpis.RatesList.TotalStamp." + sadzba.ToString("F0"),
                        (sadzbyZaklad[sadzba] + sadzbyDph[sadzba]).ToString("0.00", ci));
            }

            decimal zaklad;
            decimal dph;
            decimal celkom;
            // The header totals are summed again in decimal from the list, not from the per-rate
            // dictionaries.
            this.GetCelkomRozpisDPH(out zaklad, out dph, out celkom);

            result.AddPrintParam("Partner.Rozpis.RoundingStampHeader.VALStamp", zaklad.ToString("0.00", ci)).AddPrintParam(
                "Partner.Rozpis.RoundingStampHeader.VATStamp", dph.ToString("0.00", ci)).AddPrintParam(
                "Partner.Rozpis.RoundingStampHeader.TotalStamp", celkom.ToString("0.00", ci));
        }
    }
}
