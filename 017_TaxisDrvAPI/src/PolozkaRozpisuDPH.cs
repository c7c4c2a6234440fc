/*
 * Holds one VAT breakdown line (base, VAT, rate and level) and converts it into the DLL's
 * breakdown line, copying the values and adding a rate identifier looked up for the line's level
 * and rate.
 */
using System.Xml.Serialization;
using TaxisDrv;
using TaxisDrv.Common;

namespace TaxisDrvAPI
{
    [XmlRoot("PolozkaDPH")]
    public class PolozkaRozpisuDPH
    {
        private double zaklad;
        private double dph;
        private double sadzba;
        private UrovenDPH uroven;

        public PolozkaRozpisuDPH()
        {
            // A new line starts at level B unless the caller sets another.
            Uroven = UrovenDPH.B;
        }

        internal TaxisDrvPolozkaRozpisuDPH ToTaxisDrvPolozkaRozpisuDPH()
        {
            TaxisDrvPolozkaRozpisuDPH taxisDrvPolozkaRozpisuDPH = new TaxisDrvPolozkaRozpisuDPH();
            taxisDrvPolozkaRozpisuDPH.Zaklad = Zaklad;
            taxisDrvPolozkaRozpisuDPH.DPH = DPH;
            taxisDrvPolozkaRozpisuDPH.Sadzba = Sadzba;
            // The level is passed on as its enum name.
            taxisDrvPolozkaRozpisuDPH.Uroven = Uroven.ToString();
            // The identifier is looked up for the current time, not for the receipt's issue date.
            taxisDrvPolozkaRozpisuDPH.Identifikator = TaxisDrvPovoleneSadzbyDPH.GetIdentifikator(System.DateTime.Now, Uroven.ToString(), Sadzba);
            return taxisDrvPolozkaRozpisuDPH;
        }

        public double Zaklad
        {
            get { return zaklad; }
            set { zaklad = value; }
        }

        public double DPH
        {
            get { return dph; }
            set { dph = value; }
        }

        public double Sadzba
        {
            get { return sadzba; }
            set { sadzba = value; }
        }

        public UrovenDPH Uroven
        {
            get { return uroven; }
            set { uroven = value; }
        }
    }
}
