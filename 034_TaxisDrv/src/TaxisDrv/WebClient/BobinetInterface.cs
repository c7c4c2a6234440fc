/*
 * Posts a string to a fixed HTTP endpoint and reports whether the reply body starts with an
 * expected prefix. The URL, content type, accept value, one extra header, the method and the name
 * of the header that carries action are all looked up by number. The data is sent as UTF-8, and
 * any exception yields false.
 */
using System.IO;
using System.Net;
using System.Text;

namespace TaxisDrv.WebClient
{
    public class BobinetInterface
    {
        public BobinetInterface()
        {
        }

        public static bool SendData(string action, string data)
        {
            HttpWebRequest r = (HttpWebRequest)WebRequest.Create(ResourceDecoder.Lookup(1840701211));
            r.ContentType = ResourceDecoder.Lookup(1840701235);
            r.Accept = ResourceDecoder.Lookup(1840701269);
            r.Headers.Add(ResourceDecoder.Lookup(1840701286), ResourceDecoder.Lookup(1840701298));
            r.Method = ResourceDecoder.Lookup(1840701315);
            r.Headers.Add(ResourceDecoder.Lookup(1840701336), action);
            HttpWebResponse wres = null;
            try
            {
                byte[] b = Encoding.UTF8.GetBytes(data);
                using (Stream stream = r.GetRequestStream())
                {
                    stream.Write(b, 0, b.Length);
                }
                // GetResponse throws a WebException for error status codes, and the catch turns
                // that into false.
                wres = (HttpWebResponse)r.GetResponse();

                string result = string.Empty;
                using (var reader = new StreamReader(wres.GetResponseStream()))
                {
                    result = reader.ReadToEnd();
                }
                wres.Close();
                // An empty body, or one without the prefix, falls through to false.
                if (!string.IsNullOrEmpty(result) && result.StartsWith(ResourceDecoder.Lookup(1840701351)))
                {
                    return true;
                }
            }
            catch (System.Exception)
            {
                return false;
            }
            return false;
        }
    }
}
