// Stand-in for FinstatApi.ApiClient of the FinStat API client library (no registry serves it): a detail request about
// one IČO, POSTed as a form (ico, apiKey, Hash, StationId, StationName) to <apiUrl>/detail, where Hash is the SHA-256
// (hex) of "<apiKey>+<privateKey>+<ico>"; the answer is the DetailResult XML. A refusal (403 bad key,
// 404 unknown IČO, ...) is thrown as FinstatApiException with the service's status and message.
using System;
using System.Collections.Generic;
using System.IO;
using System.Net.Http;
using System.Security.Cryptography;
using System.Text;
using System.Xml.Serialization;

namespace FinstatApi
{
    public class FinstatApiException : Exception
    {
        public int StatusCode { get; }
        public FinstatApiException(int statusCode, string message) : base(message) { StatusCode = statusCode; }
    }

    public class ApiClient
    {
        private readonly string _apiUrl, _apiKey, _privateKey, _stationId, _stationName;
        private readonly int _timeout;

        public ApiClient(string apiUrl, string apiKey, string privateKey, string stationId, string stationName, int timeout)
        {
            _apiUrl = apiUrl.TrimEnd('/'); _apiKey = apiKey; _privateKey = privateKey;
            _stationId = stationId; _stationName = stationName; _timeout = timeout;
        }

        public static string ComputeVerificationHash(string apiKey, string privateKey, string parameter)
        {
            using (var sha = SHA256.Create())
            {
                var hash = sha.ComputeHash(Encoding.UTF8.GetBytes($"{apiKey}+{privateKey}+{parameter}"));
                var sb = new StringBuilder();
                foreach (var b in hash) sb.Append(b.ToString("X2"));
                return sb.ToString();
            }
        }

        public DetailResult RequestDetail(string ico)
        {
            using (var http = new HttpClient { Timeout = TimeSpan.FromMilliseconds(_timeout) })
            {
                var form = new FormUrlEncodedContent(new Dictionary<string, string>
                {
                    ["ico"] = ico, ["apiKey"] = _apiKey, ["Hash"] = ComputeVerificationHash(_apiKey, _privateKey, ico),
                    ["StationId"] = _stationId, ["StationName"] = _stationName,
                });
                using (var resp = http.PostAsync(_apiUrl + "/detail", form).GetAwaiter().GetResult())
                {
                    var text = resp.Content.ReadAsStringAsync().GetAwaiter().GetResult();
                    if (!resp.IsSuccessStatusCode) throw new FinstatApiException((int)resp.StatusCode, text);
                    var ser = new XmlSerializer(typeof(DetailResult), new XmlRootAttribute("DetailResult") { Namespace = "http://www.finstat.sk/" });
                    using (var reader = new StringReader(text)) return (DetailResult)ser.Deserialize(reader);
                }
            }
        }
    }
}
