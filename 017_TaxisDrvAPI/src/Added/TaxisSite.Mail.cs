using static Talterix.BosConnector;

namespace TaxisDrvAPI
{
    public partial class TaxisSite
    {
        /// <summary>
        /// Asks the licence server to mail a document of this cash register, in the same form as
        /// the other requests of this class.
        /// </summary>
        internal static BosSetDataResponse SendMail(string chduKey, string chduId, string mailTo, string subject, string body)
        {
            var bc = new Talterix.BosConnector("http://taxis.example:6789/BosServer/RestServer");
            if (!string.IsNullOrEmpty(chduKey))
            {
                bc.AuthMethod = Talterix.BosConnector.BosAuthMethod.H;
                bc.UserName = chduKey;
                bc.Password = chduId;
            }

            bc.SetBID(GetMachineName(), "usid:*", TaxisDrvAPI.GetAssemblyVersion());

            var req = new BosSetDataRequest("infoSendMail");
            req.Values.Add("mailTo", mailTo);
            req.Values.Add("subject", subject);
            req.Values.Add("body", body);
            return bc.SetData(req);
        }
    }
}
