/*
 * Status reply for the QR payment query, adding a transaction object to TaxisStatus that is null
 * until set. The internal constructors pass an existing status or an exception straight to the
 * base class.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisInfoQrKoduPlatbyStatus : TaxisStatus
    {
        public TaxisInfoQrKoduPlatbyStatus()
        { }

        internal TaxisInfoQrKoduPlatbyStatus(TaxisStatus status)
            : base(status)
        { }
        internal TaxisInfoQrKoduPlatbyStatus(Exception ex)
            : base(ex)
        { }

        private InfoPlatobnejTransakcieQr transakcia;
        public InfoPlatobnejTransakcieQr Transakcia
        {
            get { return transakcia; }
            set { transakcia = value; }
        }
    }
}
