/*
 * Pairs the "/qr_kod_platby" request with TaxisVerziaQrKoduPlatbyStatus. Besides the TaxisStatus
 * fields, that status holds a URL string, a System.Drawing Bitmap and HTML text. Nothing in this
 * request class fills the status; GetResponseType only names its type.
 */
using System;
using System.Drawing;

namespace TaxisDrvAPI
{
    public class TaxisVerziaQrKoduPlatbyParams : IRestApiParams
    {
        /// <summary>
        /// Defaults are no print output (TlacVystup.Nie), version V2_0 and context "POS". Qr gets a
        /// fresh TaxisQrKodParams, so it is not null right after construction. Suma stays 0 and
        /// both dates stay at default(DateTime) until set.
        /// </summary>
        public TaxisVerziaQrKoduPlatbyParams()
        {
            TlacVystup = TlacVystup.Nie;
            Qr = new TaxisQrKodParams();
            VerziaPlatby = EPayme.V2_0;
            KontextPlatby = "POS";
        }
        
        public TlacVystup TlacVystup { get; set; }
        public TaxisQrKodParams Qr { get; set; }
        public EPayme VerziaPlatby { get; set; }
        public string KontextPlatby { get; set; }
        public decimal Suma { get; set; }
        public string IBAN { get; set; }
        public string NazovUctu { get; set; }
        public string Info { get; set; }
        public DateTime DatumSplatnosti { get; set; }
        public string IdTransakcie { get; set; }
        public DateTime DatumTransakcie { get; set; }
        public string Printer { get; set; }
        public string GetRestAction()
        {
            return "/qr_kod_platby";
        }

        public Type GetResponseType()
        {
            return typeof(TaxisVerziaQrKoduPlatbyStatus);
        }
    }

    public class TaxisVerziaQrKoduPlatbyStatus : TaxisStatus
    {
        public TaxisVerziaQrKoduPlatbyStatus()
        {            
        }

        /// <summary>
        /// Lets code in this assembly convert a plain TaxisStatus into this type through the base
        /// copy constructor. Url, Obrazok and HTML start null.
        /// </summary>
        internal TaxisVerziaQrKoduPlatbyStatus(TaxisStatus copy) : base(copy)
        {
        }

        /// <summary>
        /// This internal path hands the exception to TaxisStatus and leaves the three fields of
        /// this class null.
        /// </summary>
        internal TaxisVerziaQrKoduPlatbyStatus(Exception ex) : base(ex)
        {
        }

        private string _url;
        public string Url { get { return _url; } set { _url = value; } }
        private Bitmap _obrazok;
        public Bitmap Obrazok { get { return _obrazok; } set { _obrazok = value; } }
        private string _HTML;
        public string HTML { get { return _HTML; } set { _HTML = value; } }
    }
}
