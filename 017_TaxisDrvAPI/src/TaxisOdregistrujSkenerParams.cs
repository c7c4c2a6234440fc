/*
 * Request parameters carrying one Url. The action name comes from ER.CommandAndErrHandling, and
 * TaxisDajVahuStatus is named as the response type.
 */
using System;

namespace TaxisDrvAPI
{
    public class TaxisOdregistrujSkenerParams : IRestApiParams
    {
        #region Fields and Properties

        public string Url { get; set; }

        #endregion

        public Type GetResponseType()
        {
            return typeof(TaxisDajVahuStatus);
        }

        public string GetRestAction()
        {
            return ER.CommandAndErrHandling.TaxisOdregistrujSkenerParams_GetRestAction;
        }
    }
}
