/*
 * Holds a vehicle position report for the REST call named by GetRestAction, given as GPS
 * coordinates, an address or a free-text description, and converts it to and from XML. ToXml
 * writes one of the three forms under an HlaseniePolohy root, chosen by a fixed priority. FromXml
 * scans every element and fills whichever forms it finds. Validate checks only the address, so a
 * report with none of the three forms passes Validate and then throws in ToXml.
 */
namespace TaxisDrvAPI
{
    using System;
    using System.Globalization;
    using System.IO;
    using System.Text;
    using System.Xml;

    public partial class HlaseniePolohyParams : IRestApiParams
    {

        public HlaseniePolohyParams()
        {
        }

        /// <summary>
        /// Arguments come latitude first, but the XML writes longitude as X and latitude as Y.
        /// </summary>
        public HlaseniePolohyParams(float lat, float lon)
        {
            Lon = lon;
            Lat = lat;
        }

        public HlaseniePolohyParams(String popisPolohy)
        {
            this.PopisPolohy = popisPolohy;
        }

        public HlaseniePolohyParams(HlaseniePolohyAdresa adresa)
        {
            this.Adresa = adresa;
        }

        private bool povolUNemobilnej = false;
        private float lat = 0;
        private float lon = 0;
        private HlaseniePolohyAdresa adresa = null;
        private String popisPolohy;

        public bool PovolUNemobilnej
        {
            get { return this.povolUNemobilnej; }
            set { this.povolUNemobilnej = value; }
        }

        public float Lat
        {
            get { return this.lat; }
            set { this.lat = value; }
        }

        public float Lon
        {
            get { return this.lon; }
            set { this.lon = value; }
        }

        public HlaseniePolohyAdresa Adresa
        {
            get { return this.adresa; }
            set { this.adresa = value; }

        }

        public String PopisPolohy
        {
            get { return this.popisPolohy; }
            set { this.popisPolohy = value; }

        }

        /// <summary>
        /// Parses with culture 1033, so the decimal separator is a dot whatever the machine culture
        /// is. Null or empty text yields 0, and non-numeric text throws a FormatException from
        /// Convert.ToSingle.
        /// </summary>
        private static Single ToFloat(String i)
        {
            if (string.IsNullOrEmpty(i))
            {
                return 0;
            }

            return Convert.ToSingle(i, CultureInfo.GetCultureInfo(1033));
        }

        /// <summary>
        /// Matches elements anywhere in the document by local name, without checking the root name.
        /// Unknown elements are skipped, and a repeated element overwrites the values taken from an
        /// earlier one.
        /// </summary>
        internal static HlaseniePolohyParams FromXml(string xml)
        {
            HlaseniePolohyParams ret = new HlaseniePolohyParams();
            // DTD processing is prohibited and no resolver is set, so entity declarations in the
            // input are not processed.
            using (StringReader sr = new StringReader(xml))
            using (XmlReader reader = new XmlTextReader(sr) { DtdProcessing = DtdProcessing.Prohibit, XmlResolver = null })
            {
                while (reader.Read())
                {
                    if (reader.NodeType == XmlNodeType.Element)
                    {
                        switch (reader.LocalName)
                        {
                            case "PolohaGps":
                                // A missing X or Y attribute becomes 0. A point with both values
                                // at 0 is then treated by ToXml as having no GPS position.
                                ret.Lon = ToFloat(reader.GetAttribute("X"));
                                ret.Lat = ToFloat(reader.GetAttribute("Y"));
                                break;
                            case "Adresa":
                                ret.Adresa = new HlaseniePolohyAdresa();
                                // Absent address attributes become empty strings rather than null.
                                ret.Adresa.CisloOrientacne = reader.GetAttribute("CisloOrientacne") ?? string.Empty;
                                ret.Adresa.Mesto = reader.GetAttribute("Mesto") ?? string.Empty;
                                ret.Adresa.PSC = reader.GetAttribute("PSC") ?? string.Empty;
                                ret.Adresa.CisloSupisne = reader.GetAttribute("CisloSupisne") ?? string.Empty;
                                ret.Adresa.Ulica = reader.GetAttribute("Ulica") ?? string.Empty;
                                break;
                            case "PopisPolohy":
                                // Moves one node forward and stores that node's Value, which for
                                // <PopisPolohy>text</PopisPolohy> is the text.
                                reader.Read();
                                ret.PopisPolohy = reader.Value;
                                break;
                        }
                    }
                }
            }

            return ret;
        }

        /// <summary>
        /// Writes GPS when either coordinate is non-zero, otherwise the address, otherwise a
        /// non-empty description, and throws when none is set. For example, Lat 48.1486 and Lon
        /// 17.1077 with an address also set give only a PolohaGps element, and the address is not
        /// written.
        /// </summary>
        internal String ToXml()
        {
            StringBuilder sb = new StringBuilder();

            using (StringWriter sw = new StringWriter(sb))
            using (XmlTextWriter writer = new XmlTextWriter(sw))
            {
                writer.WriteStartElement("HlaseniePolohy");

                if (this.Lat != 0 || this.Lon != 0)
                {
                    // Culture 1033 with the 0.###### pattern gives a dot separator and at most six
                    // decimals without trailing zeros, so Lon 17.5 becomes X="17.5".
                    CultureInfo custom = CultureInfo.GetCultureInfo(1033);
                    writer.WriteStartElement("PolohaGps");
                    writer.WriteAttributeString("X", Lon.ToString(@"0.######", custom));
                    writer.WriteAttributeString("Y", Lat.ToString(@"0.######", custom));
                    writer.WriteEndElement();
                }
                else if (this.Adresa != null)
                {
                    // The address writes its own element inside the still-open HlaseniePolohy
                    // element.
                    Adresa.ToXml(writer);
                }
                else if (!string.IsNullOrEmpty(this.PopisPolohy))
                {
                    writer.WriteElementString("PopisPolohy", this.PopisPolohy);
                }
                else
                {
                    throw new System.Exception("Netribuit parametre nie sú vyplnené...");
                }


                writer.WriteEndElement();
            }


            return sb.ToString();
        }

        public string GetRestAction()
        {
            return "HlaseniePolohyVozidla";
        }

        /// <summary>
        /// Gives the type into which the reply to this action is read.
        /// </summary>
        public System.Type GetResponseType()
        {
            return typeof(TaxisDrvAPISendStatus);
        }

        /// <summary>
        /// Only the address is checked; the coordinates and the description are not validated here.
        /// </summary>
        internal void Validate()
        {
            if (this.Adresa != null)
            {
                this.Adresa.Validate();
            }
        }
    }
}
