/*
 * Request for "/vahy/vynuluj" that names the scale type. The constructor sets Plosina, so a caller
 * who leaves TypVahy alone sends that value. The reply type is TaxisDajVahuStatus.
 */
namespace TaxisDrvAPI
{
    public class TaxisVynulujVahuParams : IRestApiParams
    {
        public TaxisVynulujVahuParams()
        {
            TypVahy = TypVahy.Plosina;
        }

        private TypVahy _typVahy;
        public TypVahy TypVahy { get { return _typVahy; } set { _typVahy = value; } }

        public System.Type GetResponseType()
        {
            return typeof(TaxisDajVahuStatus);
        }

        public string GetRestAction()
        {
            return "/vahy/vynuluj";
        }
    }
}
