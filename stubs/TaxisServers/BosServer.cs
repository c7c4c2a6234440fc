// Stand-in for the licence and service server of the TaxIS API ("BosServer", reached by
// Talterix.BosConnector with JSON requests). It ALWAYS refuses: every request is answered with
// state code 403 and a message naming the request and the unit it came for. The requests it got
// are kept, so a caller can see what was asked.
using System.Collections.Generic;
using System.Net;
using Newtonsoft.Json.Linq;

namespace TaxisServers
{
    public sealed class BosServer : LoopbackServer
    {
        private readonly object sync = new object();
        private readonly List<JObject> requests = new List<JObject>();

        /// <summary>The requests received, as their JSON bodies.</summary>
        public IList<JObject> Requests
        {
            get { lock (sync) { return requests.ToArray(); } }
        }

        protected override void Handle(HttpListenerContext context, string body)
        {
            JObject request = string.IsNullOrEmpty(body) ? new JObject() : JObject.Parse(body);
            lock (sync)
            {
                requests.Add(request);
            }
            string query = (string)request["Query"] ?? string.Empty;
            string unit = context.Request.Headers["Bid"] ?? string.Empty;
            var answer = new JObject
            {
                ["StateCode"] = 403,
                ["Message"] = "Refused: " + query + " for " + unit,
                ["Values"] = new JObject()
            };
            Reply(context, 200, "application/json", answer.ToString());
        }
    }
}
