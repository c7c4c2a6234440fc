/*
 * Data class derived from OdosielanaSprava that holds four values: Typ, CisloDokladu and
 * CisloParagonu as text, and Suma as a double. Each property only reads and writes its own field.
 */
namespace TaxisDrvAPI
{
    public class Doklad: OdosielanaSprava
    {
        string typ;
        double suma;
        string cisloDokladu;
        string cisloParagonu;

        public Doklad()
            : base()
        {
        }

        public string Typ
        {
            get { return this.typ; }
            set { this.typ = value; }
        }
        public double Suma
        {
            get { return this.suma; }
            set { this.suma = value; }
        }
        public string CisloDokladu
        {
            get { return this.cisloDokladu; }
            set { this.cisloDokladu = value; }
        }
        public string CisloParagonu
        {
            get { return this.cisloParagonu; }
            set { this.cisloParagonu = value; }
        }
    }
}
