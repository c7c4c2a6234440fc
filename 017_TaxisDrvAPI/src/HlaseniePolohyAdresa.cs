/*
 * Address record with five text fields. Serializuj writes it as one Adresa element of attributes,
 * and Validuj checks its PSC value.
 */
using System;
using System.Xml;

#nullable disable
namespace TaxisDrvAPI
{
    public partial class HlaseniePolohyAdresa
    {
        private string mesto;
        private string psc;
        private string ulica;
        private string cisloOrientacne;
        private string cisloSupisne;

        public HlaseniePolohyAdresa()
        {
        }

        public string Mesto
        {
            get { return this.mesto; }
            set { this.mesto = value; }
        }
        public string PSC
        {
            get { return this.psc; }
            set { this.psc = value; }
        }
        public string Ulica
        {
            get { return this.ulica; }
            set { this.ulica = value; }
        }
        public string CisloOrientacne
        {
            get { return this.cisloOrientacne; }
            set { this.cisloOrientacne = value; }
        }
        public string CisloSupisne
        {
            get { return this.cisloSupisne; }
            set { this.cisloSupisne = value; }
        }

        /// <summary>
        /// Writes the attributes in a fixed order: CislOrCP, Mesto, PSC, CislSupCP, Ulica.
        /// CisloOrientacne and CisloSupisne are left out when null or empty, while the other three
        /// are always written. Nothing is validated here.
        /// </summary>
        internal void Serializuj(XmlTextWriter w)
        {
            w.WriteStartElement("Adresa");
            if (!string.IsNullOrEmpty(this.CisloOrientacne))
            {
                w.WriteAttributeString("CislOrCP", this.CisloOrientacne);
            }
            w.WriteAttributeString("Mesto", this.Mesto);
            w.WriteAttributeString("PSC", this.PSC);
            if (!string.IsNullOrEmpty(this.CisloSupisne))
            {
                w.WriteAttributeString("CislSupCP", this.CisloSupisne);
            }
            w.WriteAttributeString("Ulica", this.Ulica);
            w.WriteEndElement();
        }

        /// <summary>
        /// A null or empty PSC passes. Any other value must be exactly five digits, so "81101"
        /// passes and "811 01" throws PSC_OUT_OF_RANGE.
        /// </summary>
        internal void Validuj()
        {
            if (!string.IsNullOrEmpty(this.PSC))
            {
                if (!System.Text.RegularExpressions.Regex.IsMatch(this.PSC, @"^\d{5}$"))
                {
                    throw new Exception("PSC_OUT_OF_RANGE");
                }
            }
        }
    }
}
