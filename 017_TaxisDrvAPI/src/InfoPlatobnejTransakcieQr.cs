/*
 * Extends PlatobnaTransakciaQr with further dates and text fields, all stored as plain get/set
 * properties with no logic. String fields start as null and DateTime fields as DateTime.MinValue.
 * A caller can compare against those starting values to see whether a field was filled, but
 * nothing in the class enforces or checks them.
 */
using System;

namespace TaxisDrvAPI
{
    public class InfoPlatobnejTransakcieQr : PlatobnaTransakciaQr
    {
        /// <summary>
        /// MinValue is the unset marker shared by all four DateTime fields. Comparing with
        /// default(DateTime) gives the same result, because both equal MinValue.
        /// </summary>
        private System.DateTime datumVytvorenia = System.DateTime.MinValue;
        /// <summary>
        /// The string fields start as null rather than empty, so callers need a null check before
        /// calling string methods on them.
        /// </summary>
        private String dkp = null;
        private String vat = null;
        private string komentar = null;
        private string topic = null;
        private DateTime datumZaznamenaniaNOP = DateTime.MinValue;
        private DateTime datumParovania = DateTime.MinValue;
        private string kodBanky = null;
        private string nazovBanky = null;
        private string kodPoziadavky = null;
        private DateTime datumSpristupnenia = DateTime.MinValue;

        public DateTime DatumVytvorenia
        {
            get { return this.datumVytvorenia; }
            set { this.datumVytvorenia = value; }
        }

        public string DKP
        {
            get { return this.dkp; }
            set { this.dkp = value; }
        }

        public string VAT
        {
            get { return this.vat; }
            set { this.vat = value; }
        }

        public string Komentar
        {
            get { return this.komentar; }
            set { this.komentar = value; }
        }

        public string Topic
        {
            get { return this.topic; }
            set { this.topic = value; }
        }

        public DateTime DatumZaznamenaniaNOP
        {
            get { return this.datumZaznamenaniaNOP; }
            set { this.datumZaznamenaniaNOP = value; }
        }

        public DateTime DatumParovania
        {
            get { return this.datumParovania; }
            set { this.datumParovania = value; }
        }

        public string KodBanky
        {
            get { return this.kodBanky; }
            set { this.kodBanky = value; }
        }

        public string NazovBanky
        {
            get { return this.nazovBanky; }
            set { this.nazovBanky = value; }
        }

        public string KodPoziadavky
        {
            get { return this.kodPoziadavky; }
            set { this.kodPoziadavky = value; }
        }

        public DateTime DatumSpristupnenia
        {
            get { return this.datumSpristupnenia; }
            set { this.datumSpristupnenia = value; }
        }

    }
}
