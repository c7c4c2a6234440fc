/*
 * Parameters for an export: a DatumOd–DatumDo date range, a BlockIdOd–BlockIdDo range, a
 * SkupinaSprav group, a TypSpravy array, an export kind, a Subor name and a Bobinet flag. The
 * object is a plain holder with no logic beyond its constructor defaults.
 */
using System;

namespace TaxisDrvAPI
{
    public class ExportChduPars
    {
        private DateTime datumOd;
        private DateTime datumDo;
        private Int64 blockIdOd;
        private Int64 blockIdDo;
        private SkupinaSprav skupinaSprav;
        private TypSpravy[] typSpravy;
        private TypExportuChdu typExportuChdu;
        private string subor;
        private bool bobinet;

        /// <summary>
        /// The defaults widen both ranges to their full span: dates from DateTime.MinValue to
        /// DateTime.MaxValue and block ids over the whole Int64 range. SkupinaSprav starts as
        /// Vsetky, TypSpravy as an empty array and TypExportu as Spravy. Subor stays null and
        /// Bobinet stays false.
        /// </summary>
        public ExportChduPars()
        {
            this.DatumOd = DateTime.MinValue;
            this.DatumDo = DateTime.MaxValue;
            this.BlockIdOd = Int64.MinValue;
            this.BlockIdDo = Int64.MaxValue;
            this.SkupinaSprav = SkupinaSprav.Vsetky;
            this.TypSpravy = new TypSpravy[] { };
            this.TypExportu = TypExportuChdu.Spravy;
        }

        public DateTime DatumOd
        {
            get { return this.datumOd; }
            set { this.datumOd = value; }
        }
        public DateTime DatumDo
        {
            get { return this.datumDo; }
            set { this.datumDo = value; }
        }
        public Int64 BlockIdOd
        {
            get { return this.blockIdOd; }
            set { this.blockIdOd = value; }
        }
        public Int64 BlockIdDo
        {
            get { return this.blockIdDo; }
            set { this.blockIdDo = value; }
        }
        public SkupinaSprav SkupinaSprav
        {
            get { return this.skupinaSprav; }
            set { this.skupinaSprav = value; }
        }
        public TypSpravy[] TypSpravy
        {
            get { return this.typSpravy; }
            set { this.typSpravy = value; }
        }
        public TypExportuChdu TypExportu
        {
            get { return this.typExportuChdu; }
            set { this.typExportuChdu = value; }
        }
        public string Subor
        {
            get { return this.subor; }
            set { this.subor = value; }
        }
        public bool Bobinet
        {
            get { return this.bobinet; }
            set { this.bobinet = value; }
        }
    }

}
