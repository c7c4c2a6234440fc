/*
 * Result of a QR-code payment check: the TaxisStatus fields plus the transaction, with internal
 * constructors built from a status or an exception.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisOverQrKodPlatbyStatus : TaxisStatus
    {
        #region Fields and Properties

        public IPlatobnaTransakcia Transakcia { get; set; }

        #endregion

        public TaxisOverQrKodPlatbyStatus()
        {
        }

        internal TaxisOverQrKodPlatbyStatus(TaxisStatus i) : base (i)
        {
        }

        internal TaxisOverQrKodPlatbyStatus(Exception i) : base(i)
        {
        }
    }
}
