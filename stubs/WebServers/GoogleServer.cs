// Stand-in for Google's OAuth 2 token server (oauth2.googleapis.com) and the token-info and user-info endpoints
// (www.googleapis.com), which can't be reached here. Accounts are registered with the refresh token a sign-in would
// have given; access tokens are issued for them on refresh and looked up by the info endpoints.
using System;
using System.Collections.Generic;
using System.Web;
using Newtonsoft.Json.Linq;

namespace WebServers.StandIn
{
    public partial class GoogleServer : IHttpHost
    {
        private readonly object _lock = new object();
        private readonly Dictionary<string, (string Email, string Name)> _refresh = new Dictionary<string, (string, string)>();
        private readonly Dictionary<string, (string Email, string Name)> _access = new Dictionary<string, (string, string)>();

        public IEnumerable<string> Hosts => new[] { "oauth2.googleapis.com", "www.googleapis.com" };

        /// <summary>Registers an account signed in earlier; returns its refresh token.</summary>
        public string RegisterAccount(string email, string name)
        {
            lock (_lock) { var t = "1//" + Guid.NewGuid().ToString("N"); _refresh[t] = (email, name); return t; }
        }

        /// <summary>True when the access token was issued here for this mail address (the SMTP server asks).</summary>
        public bool IsValid(string email, string accessToken)
        {
            lock (_lock) return accessToken != null && _access.TryGetValue(accessToken, out var a) && string.Equals(a.Email, email, StringComparison.OrdinalIgnoreCase);
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock)
            {
                string path = r.Path.Split('?')[0];
                var query = HttpUtility.ParseQueryString(r.Path.Contains("?") ? r.Path.Substring(r.Path.IndexOf('?') + 1) : "");
                if (r.Host == "oauth2.googleapis.com" && path == "/token" && r.Method == "POST")
                {
                    var form = HttpUtility.ParseQueryString(r.BodyText);
                    // Only grant_type and refresh_token are checked; client_id and client_secret
                    // are ignored here, while Google's token endpoint rejects a refresh that lacks
                    // the client the token was issued to.
                    if (form["grant_type"] != "refresh_token" || form["refresh_token"] == null || !_refresh.TryGetValue(form["refresh_token"], out var acc))
                        return HttpResponse.Json(400, "{\"error\":\"invalid_grant\",\"error_description\":\"Bad Request\"}");
                    string token = "ya29." + Guid.NewGuid().ToString("N");
                    // Tokens stay valid for as long as the server runs, although the reply says
                    // they expire in 3599 seconds; Google's access tokens do expire about an hour
                    // after issue.
                    _access[token] = acc;
                    return HttpResponse.Json(200, new JObject { ["access_token"] = token, ["expires_in"] = 3599, ["scope"] = "https://mail.google.com/ openid email", ["token_type"] = "Bearer" }.ToString());
                }
                if (path == "/oauth2/v2/tokeninfo")
                {
                    var form = HttpUtility.ParseQueryString(r.BodyText);
                    string token = query["access_token"] ?? form["access_token"];
                    if (token == null || !_access.TryGetValue(token, out var acc))
                        return HttpResponse.Json(400, "{\"error\":{\"code\":400,\"message\":\"Invalid Credentials\",\"errors\":[{\"message\":\"Invalid Credentials\",\"domain\":\"global\",\"reason\":\"invalid\"}]}}");
                    return HttpResponse.Json(200, new JObject { ["issued_to"] = "standin", ["email"] = acc.Email, ["verified_email"] = true, ["expires_in"] = 3000 }.ToString());
                }
                if (path == "/oauth2/v1/userinfo")
                {
                    if (query["access_token"] == null || !_access.TryGetValue(query["access_token"], out var acc))
                        return HttpResponse.Json(401, "{\"error\":{\"code\":401,\"message\":\"Invalid Credentials\"}}");
                    return HttpResponse.Json(200, new JObject { ["email"] = acc.Email, ["name"] = acc.Name }.ToString());
                }
                if (r.Host == "www.googleapis.com" && path.StartsWith("/calendar/v3/")) return Calendar(r, path, query);
                return HttpResponse.Json(404, "{\"error\":{\"code\":404}}");
            }
        }
    }
}
