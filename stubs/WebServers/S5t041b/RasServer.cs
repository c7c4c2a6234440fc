// Stand-in for the maker's customer service (RAS API on www.service-host.example) that AplikaciaData.DajApiUrl names and
// 041 AplikaciaDataEcosun.OverZakaznika asks ("GET .../overzakaznika?ico=..."). Reached through LoopbackProxy.
// It keeps the requests it is sent and refuses every customer: it answers {"Success":false,...}, never a grant.
using System.Collections.Generic;

namespace WebServers.StandIn
{
    public class RasServer : IHttpHost
    {
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "www.service-host.example" };

        public HttpResponse Handle(HttpRequest r)
        {
            lock (Requests) Requests.Add(r);
            return HttpResponse.Json(200, "{\"Success\":false,\"Oid\":null,\"Message\":\"Zákazník nie je overený.\"}");
        }
    }
}
