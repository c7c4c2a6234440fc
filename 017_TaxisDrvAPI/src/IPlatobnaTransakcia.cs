/*
 * Holds the data of one payment transaction in plain properties and turns it into named print
 * parameters. GetPrintParams formats the amount and the date as text and adds seven entries.
 * Because the method is virtual, a derived class can extend or replace them.
 */
namespace TaxisDrvAPI
{
    using System;

    public class IPlatobnaTransakcia
    {
        private string status;
        private string idTransakcie;
        private decimal suma;
        private string mena;
        private string cisloUctu;
        private string nazovUctu;
        private DateTime datum;

        public IPlatobnaTransakcia()
        {
        }

        public string Status
        {
            get { return this.status; }
            set { this.status = value; }
        }

        public string IdTransakcie
        {
            get { return this.idTransakcie; }
            set { this.idTransakcie = value; }
        }

        public Decimal Suma
        {
            get { return this.suma; }
            set { this.suma = value; }
        }

        public string Mena
        {
            get { return this.mena; }
            set { this.mena = value; }
        }

        public string CisloUctu
        {
            get { return this.cisloUctu; }
            set { this.cisloUctu = value; }
        }

        public string NazovUctu
        {
            get { return this.nazovUctu; }
            set { this.nazovUctu = value; }
        }

        public DateTime Datum
        {
            get { return this.datum; }
            set { this.datum = value; }
        }

        /// <summary>
        /// Entries are added in a fixed order, with the amount and date already formatted as
        /// strings and the other values passed through as stored, including null.
        /// </summary>
        public virtual PrintParams GetPrintParams()
        {
            PrintParams printParams = new PrintParams();

            printParams.Add("TransactionID", this.IdTransakcie);
            printParams.Add("Status", this.Status);
            // The three-section pattern covers positive, negative and zero values, each with
            // thousands grouping and two decimals in DefaultAppCulture. In a culture with comma
            // grouping and a dot decimal, 1234.5 gives 1,234.50 and -3 gives -3.00.
            printParams.Add("Suma", this.Suma.ToString("#,##0.00;-#,##0.00;#,##0.00", TaxisDrvAPI.DefaultAppCulture));
            printParams.Add("Mena", this.Mena);
            printParams.Add("NázovÚčtuPrijímateľa", this.NazovUctu);
            printParams.Add("ČísloÚčtuPrijímateľa", this.CisloUctu);
            // The dots in dd.MM.yyyy are literal characters in a custom date format. The result is
            // always a two-digit day, a two-digit month and a four-digit year separated by dots.
            printParams.Add("Dátum", this.Datum.ToString("dd.MM.yyyy"));

            return printParams;
        }
    }
}
