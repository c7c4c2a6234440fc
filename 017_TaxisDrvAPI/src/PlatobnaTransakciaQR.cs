/*
 * Adds a QR hash string to a payment transaction and hands it to printing by adding it, under the
 * key Hash, to the print parameters that the base class builds.
 */
using System.Xml.Serialization;

namespace TaxisDrvAPI
{
    /// <summary>
    /// Platobná transakcia cez QR kód.
    /// </summary>
    public class PlatobnaTransakciaQr : IPlatobnaTransakcia
    {
        private string _Hash;

        public PlatobnaTransakciaQr() : base()
        {

        }

        public string Hash
        {
            get
            {
                return this._Hash;
            }
            set
            {
                this._Hash = value;
            }
        }

        public override PrintParams GetPrintParams()
        {
            var printParams = base.GetPrintParams();
            printParams.Add("Hash", this.Hash);
            return printParams;
        }
    }
}
