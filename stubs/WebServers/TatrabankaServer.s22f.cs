// Stand-in for the Tatra banka PREMIUM API (account information, Berlin Group form) that 041 ApiTatrabanka calls: the
// bank statement of 014 RunService.RunAPITBVypis (switch -APITBvypis) and the linking of the accounts. The program takes
// the API's address from its setting ApiTatrabanka.Url (the real one ends in /premium) and adds the API version
// ("production"/"sandbox"), so the tests point that setting at this server on 127.0.0.1 (through LoopbackProxy).
// It keeps the accounts, the booked transactions and the access tokens the test gives it (a token reaches the accounts
// its consent names) and answers from them:
//   GET /premium/{version}/v3/accounts                                  the token's accounts (resourceId, iban, currency);
//   GET /premium/{version}/v3/accounts/{id}/transactions?dateFrom=&dateTo=&bookingStatus=booked
//                                                                       the account's booked transactions in the interval;
// a request without X-Request-ID is 400, an unknown or missing Bearer token 401, an account outside the token's
// consent 403, an unknown account 404.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Newtonsoft.Json;

namespace WebServers.StandIn
{
    public class TatrabankaServer : IHttpHost
    {
        private class Account { public string Id, Iban, Currency, Name; public List<Dictionary<string, object>> Booked = new List<Dictionary<string, object>>(); }

        private readonly object _lock = new object();
        private readonly Dictionary<string, Account> _accounts = new Dictionary<string, Account>();
        private readonly Dictionary<string, HashSet<string>> _tokens = new Dictionary<string, HashSet<string>>();
        private int _next;
        public readonly List<HttpRequest> Requests = new List<HttpRequest>();

        public IEnumerable<string> Hosts => new[] { "127.0.0.1", "api.tatrabanka.sk" };

        /// <summary>Opens an account; returns its resourceId.</summary>
        public string AddAccount(string iban, string currency, string name)
        {
            lock (_lock)
            {
                var a = new Account { Id = "acc-" + (++_next).ToString(CultureInfo.InvariantCulture), Iban = iban, Currency = currency, Name = name };
                _accounts[a.Id] = a;
                return a.Id;
            }
        }

        /// <summary>An access token whose consent reaches the given accounts.</summary>
        public void GrantToken(string accessToken, params string[] accountIds)
        {
            lock (_lock) _tokens[accessToken] = new HashSet<string>(accountIds);
        }

        /// <summary>
        /// Books a movement on the account (amount signed: a debit is negative; the partner is the creditor of a debit and
        /// the debtor of a credit); returns its transactionId.
        /// </summary>
        public string Book(string accountId, decimal amount, DateTime bookingDate, string partnerName, string partnerIban,
            string remittance, string endToEndId)
        {
            lock (_lock)
            {
                var a = _accounts[accountId];
                string id = "trn-" + (++_next).ToString(CultureInfo.InvariantCulture);
                var partner = amount < 0 ? "creditor" : "debtor";
                a.Booked.Add(new Dictionary<string, object>
                {
                    ["transactionId"] = id,
                    ["endToEndId"] = endToEndId,
                    ["bookingDate"] = bookingDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
                    ["valueDate"] = bookingDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture),
                    ["transactionAmount"] = new Dictionary<string, string> { ["currency"] = a.Currency, ["amount"] = amount.ToString("0.00", CultureInfo.InvariantCulture) },
                    [partner + "Name"] = partnerName,
                    [partner + "Account"] = new Dictionary<string, string> { ["iban"] = partnerIban },
                    ["remittanceInformationUnstructured"] = remittance
                });
                return id;
            }
        }

        public HttpResponse Handle(HttpRequest r)
        {
            lock (_lock)
            {
                Requests.Add(r);
                string[] pq = r.Path.Split(new[] { '?' }, 2);
                string[] path = pq[0].Trim('/').Split('/');
                var query = System.Web.HttpUtility.ParseQueryString(pq.Length > 1 ? pq[1] : "");
                if (path.Length < 4 || path[0] != "premium" || (path[1] != "production" && path[1] != "sandbox") || path[2] != "v3" || path[3] != "accounts")
                    return Error(404, "RESOURCE_UNKNOWN", "Unknown endpoint.");
                if (r.Method != "GET") return Error(405, "SERVICE_INVALID", "GET expected.");
                if (!r.Headers.TryGetValue("X-Request-ID", out var requestId) || !Guid.TryParse(requestId, out _))
                    return Error(400, "FORMAT_ERROR", "X-Request-ID missing or not a UUID.");
                r.Headers.TryGetValue("Authorization", out var auth);
                HashSet<string> consent = null;
                if (auth == null || !auth.StartsWith("Bearer ", StringComparison.Ordinal) || !_tokens.TryGetValue(auth.Substring(7), out consent))
                    return Error(401, "TOKEN_INVALID", "The access token is not valid.");

                if (path.Length == 4)
                    return HttpResponse.Json(200, JsonConvert.SerializeObject(new
                    {
                        accounts = _accounts.Values.Where(a => consent.Contains(a.Id))
                            .Select(a => new { resourceId = a.Id, iban = a.Iban, currency = a.Currency, name = a.Name })
                    }));

                if (path.Length != 6 || path[5] != "transactions") return Error(404, "RESOURCE_UNKNOWN", "Unknown endpoint.");
                string accountId = Uri.UnescapeDataString(path[4]);
                if (!_accounts.TryGetValue(accountId, out var acc)) return Error(404, "RESOURCE_UNKNOWN", "Unknown account.");
                if (!consent.Contains(accountId)) return Error(403, "CONSENT_INVALID", "The consent does not cover the account.");
                if (query["bookingStatus"] != "booked") return Error(400, "PARAMETER_NOT_SUPPORTED", "bookingStatus must be booked.");
                if (!DateTime.TryParseExact(query["dateFrom"], "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out var from))
                    return Error(400, "FORMAT_ERROR", "dateFrom missing or not a date.");
                DateTime to = DateTime.MaxValue;
                if (query["dateTo"] != null && !DateTime.TryParseExact(query["dateTo"], "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out to))
                    return Error(400, "FORMAT_ERROR", "dateTo not a date.");
                var booked = acc.Booked.Where(t =>
                {
                    var d = DateTime.ParseExact((string)t["bookingDate"], "yyyy-MM-dd", CultureInfo.InvariantCulture);
                    return d >= from && d <= to;
                }).ToList();
                return HttpResponse.Json(200, JsonConvert.SerializeObject(new
                {
                    account = new { iban = acc.Iban, currency = acc.Currency },
                    transactions = new { booked, pending = new object[0] }
                }));
            }
        }

        private static HttpResponse Error(int status, string code, string text) =>
            HttpResponse.Json(status, JsonConvert.SerializeObject(new { tppMessages = new[] { new { category = "ERROR", code, text } } }));
    }
}
