/*
 * Request for "/vypni_skener" with no payload properties. It names TaxisDajVahuStatus as its reply
 * type.
 */
namespace TaxisDrvAPI
{
    public class TaxisVypniSkenerParams : IRestApiParams
    {
        public TaxisVypniSkenerParams()
        {
        }
        public System.Type GetResponseType()
        {
            return typeof(TaxisDajVahuStatus);
        }

        public string GetRestAction()
        {
            return "/vypni_skener";
        }
    }
}
