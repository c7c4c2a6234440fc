using System;
using System.Configuration;

namespace Talterix
{
    public partial class BosConnector
    {
        /// <summary>
        /// Where the licence server requests go instead of the address the code names: set here
        /// or by the application setting "BosServerUrl" (scheme, host and port, e.g.
        /// http://127.0.0.1:8080). Empty keeps the named address.
        /// </summary>
        public static string ServerUrl { get; set; }

        internal static string ToServer(string url)
        {
            string server = !string.IsNullOrEmpty(ServerUrl) ? ServerUrl : ConfigurationManager.AppSettings["BosServerUrl"];
            if (string.IsNullOrEmpty(server) || string.IsNullOrEmpty(url))
            {
                return url;
            }
            Uri named = new Uri(url);
            return server.TrimEnd('/') + named.PathAndQuery;
        }
    }
}
