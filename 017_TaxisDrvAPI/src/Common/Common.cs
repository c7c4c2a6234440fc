/*
 * Checks whether a web server answers and how long it takes, and reads the current time from an
 * NTP server over UDP. CheckConnect.Test sends a HEAD request and returns a CheckConnectResult
 * instead of throwing. NetworkTime sends a 48-byte client request, reads the server's transmit
 * timestamp and converts it to local time, or returns DateTime.MinValue on failure. Test changes
 * process-wide ServicePointManager settings, so they also apply to web requests made after it.
 */
using System;
using System.Net.Security;
using System.Security.Cryptography.X509Certificates;
using System.Net;
using System.IO;
using System.Diagnostics;
using System.Net.Sockets;

namespace TaxisDrvAPI.Common
{
    public static class CheckConnect
    {
        public static CheckConnectResult Test(string url)
        {         
            // These settings are global, so every later HttpWebRequest in the process is limited
            // to TLS 1.2, not only this one.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            ServicePointManager.Expect100Continue = true;
            // The certificate callback and the system proxy are installed only while no callback
            // exists yet; if other code registered one first, neither is set here.
            if (ServicePointManager.ServerCertificateValidationCallback == null)
            {
                ServicePointManager.ServerCertificateValidationCallback += RemoteCertificateValidate; 
                WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy();
            }

            Stopwatch watch = new Stopwatch();
            try
            {
                watch.Start();
                var req = (HttpWebRequest)WebRequest.Create(url);
                req.Method = "HEAD";
                // GetResponse throws a WebException for error status codes, so only a successful
                // reply reaches the read below; its body is read and discarded.
                var resp = (HttpWebResponse)req.GetResponse();

                using (StreamReader sr = new StreamReader(resp.GetResponseStream()))
                {
                    String results = sr.ReadToEnd();
                }
                watch.Stop();
            }
            catch (Exception ex)
            {
                watch.Stop();

                // StateCode stays 0, which is no named HttpStatusCode, when no reply arrived, as
                // after a DNS failure or timeout; only a ProtocolError with an HttpWebResponse,
                // such as a 404, gives a real code.
                var code = default(HttpStatusCode);
                if (ex is WebException)
                {
                    WebException webEx = (WebException)ex;
                    if (webEx.Status == WebExceptionStatus.ProtocolError)
                    {
                        var errorResponse = webEx.Response as HttpWebResponse;
                        if (errorResponse != null)
                        {
                            code = errorResponse.StatusCode;
                        }
                    }
                }
                return new CheckConnectResult
                {
                    ElapsedMilliseconds = watch.ElapsedMilliseconds,
                    Ok = false,
                    StateCode = code,
                    Message = ex.Message
                };
            }
            // StateCode is left at 0 on success, so callers should test Ok.
            return new CheckConnectResult
            {
                ElapsedMilliseconds = watch.ElapsedMilliseconds,
                Ok = true,
                Message = "Server je dostupný"
            };
        }

        /// <summary>
        /// Accepts a server certificate only when the TLS checks report no policy errors.
        /// </summary>
        private static bool RemoteCertificateValidate(
           object sender, X509Certificate cert, X509Chain chain, SslPolicyErrors error)
        {
            return error == SslPolicyErrors.None;
        }
    }

    public class CheckConnectResult
    {
        public CheckConnectResult() { }

        private bool _Ok;
        private long _ElapsedMilliseconds;
        private string _Message;
        private HttpStatusCode _StateCode;

        public bool Ok
        {
            get { return _Ok; }
            set { _Ok = value; }
        }

        public long ElapsedMilliseconds
        {
            get { return _ElapsedMilliseconds; }
            set { _ElapsedMilliseconds = value; }
        }

        public string Message
        {
            get { return _Message; }
            set { _Message = value; }
        }

        public HttpStatusCode StateCode
        {
            get { return _StateCode; }
            set { _StateCode = value; }
        }
    }

    public static class NetworkTime
    {
        public static DateTime GetNetworkTime() { return GetNetworkTime("0.sk.pool.ntp.org"); }
        
        /// <summary>
        /// Any DNS, socket or 3-second receive timeout failure is caught and returned as
        /// DateTime.MinValue, so callers must check for that value.
        /// </summary>
        public static DateTime GetNetworkTime(String ntpServer)
        {
            try
            {
                // NTP message size (RFC 2030)
                byte[] ntpData = new byte[48];

                //Setting the Leap Indicator, Version Number and Mode values
                ntpData[0] = 0x1B; //LI = 0 (no warning), VN = 3 (IPv4 only), Mode = 3 (Client Mode)

                IPAddress[] addresses = Dns.GetHostEntry(ntpServer).AddressList;

                //The UDP port number assigned to NTP is 123
                IPEndPoint ipEndPoint = new IPEndPoint(addresses[0], 123);

                using (Socket s = new Socket(AddressFamily.InterNetwork, SocketType.Dgram, ProtocolType.Udp))
                {
                    s.Connect(ipEndPoint);
                    //Stops code hang if NTP is blocked
                    s.ReceiveTimeout = 3000;
                    s.Send(ntpData);
                    s.Receive(ntpData);
                    s.Close();
                }

                // Offset 40 holds the transmit timestamp: whole seconds since 1 Jan 1900 UTC, then
                // at 44 a 32-bit binary fraction, both big-endian, hence the swaps.
                ulong intPart = BitConverter.ToUInt32(ntpData, 40);
                ulong fracPart = BitConverter.ToUInt32(ntpData, 44);

                intPart = SwapEndianness(intPart);
                fracPart = SwapEndianness(fracPart);

                // The fraction is scaled by 1000/2^32: a fracPart of 0x80000000 gives
                // 2147483648*1000/4294967296 = 500 ms, added to intPart*1000.
                ulong milliseconds = (intPart * 1000) + ((fracPart * 1000) / 0x100000000L);
                DateTime time = (new DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)).AddMilliseconds((long)milliseconds).ToLocalTime();
                return time;
            }
            catch (Exception)
            {
                return DateTime.MinValue;
            }
        }

        /// <summary>
        /// Reverses the four low bytes, so 0x11223344 becomes 0x44332211.
        /// </summary>
        static uint SwapEndianness(ulong x)
        {
            return (uint)(((x & 0x000000ff) << 24) +
                           ((x & 0x0000ff00) << 8) +
                           ((x & 0x00ff0000) >> 8) +
                           ((x & 0xff000000) >> 24));
        }
    }
}
