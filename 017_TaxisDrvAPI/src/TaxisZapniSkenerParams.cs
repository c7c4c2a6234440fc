/*
 * Request for "/zapni_skener" with no payload properties. It names TaxisDajVahuStatus as its reply
 * type.
 */
namespace TaxisDrvAPI
{
    public class TaxisZapniSkenerParams : IRestApiParams
    {
        public TaxisZapniSkenerParams()
        {
        }
        public System.Type GetResponseType()
        {
            return typeof(TaxisDajVahuStatus);
        }

        public string GetRestAction()
        {
            return "/zapni_skener";
        }
    }
}
