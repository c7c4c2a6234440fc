/*
 * Request parameters for the REST action /Rest/InfoPlatobnejTransakcieQr, carrying one transaction
 * id. The reply is read as TaxisInfoQrKoduPlatbyStatus. The parameterless constructor leaves the
 * id null.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisInfoQrKoduPlatbyParams : IRestApiParams
    {
        public TaxisInfoQrKoduPlatbyParams()
        { }

        public TaxisInfoQrKoduPlatbyParams(string idTransakcie)
        {
            IdTransakcie = idTransakcie;
        }

        private string idTransakcie;
        public string IdTransakcie
        {
            get { return idTransakcie; }
            set { idTransakcie = value; }
        }

        public string GetRestAction()
        {
            return "/Rest/InfoPlatobnejTransakcieQr";
        }

        public Type GetResponseType()
        {
            return typeof(TaxisInfoQrKoduPlatbyStatus);
        }

    }
}
