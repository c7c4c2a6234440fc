/*
 * Sends raw bytes to a display over TCP. SendData takes hex text from DisplayPortPrintParams and
 * turns it into bytes with ConvertHex. It takes the target from the request's URI, or from the
 * static default set by SetDefaultPortUrl when the URI is empty. ParseUri turns "host:port" text
 * into a DisplayPort. The default is one static instance shared by every call.
 */
using System;
using System.Net.Sockets;
using System.IO.Ports;
using System.IO.Compression;

namespace TaxisDrvAPI
{
    public class DisplayPort
    {
        public enum DisplayPortType
        {
            Unknown,
            TcpIp,
            USB,
            Disk
        }

        private DisplayPortType type;
        private int port;
        private string ipAddress = string.Empty;

        #region Static methods
        /// <summary>
        /// Set only through SetDefaultPortUrl. SendData uses it when a request gives no URI.
        /// </summary>
        private static DisplayPort defaultPort = null;

        private static readonly char[] disallowedUriChars = new char[] { '\\', '/' };

        /// <summary>
        /// Splits "host:port" into address and port and marks the result TcpIp. For example,
        /// "display:9100" gives ipAddress "display" and port 9100. Text without a colon becomes the
        /// address, with type Unknown and port 0. A non-numeric port makes Convert.ToInt32 throw,
        /// and SendData reports that as an unknown address.
        /// </summary>
        private static DisplayPort ParseUri(string uri)
        {
            DisplayPort result = new DisplayPort();
            if (!string.IsNullOrEmpty(uri) && uri.IndexOfAny(disallowedUriChars) <= 0)
            {
                if (uri.IndexOf(':') > 0)
                {
                    string[] uriParts = uri.Split(':');
                    result.ipAddress = uriParts[0].Trim();
                    result.port = Convert.ToInt32(uriParts[1]);
                    result.type = DisplayPortType.TcpIp;
                }
                else
                {
                    result.ipAddress = uri;
                }
            }
            return result;
        }

        public static void SetDefaultPortUrl(string uri)
        {
            defaultPort = ParseUri(uri);
        }

        /// <summary>
        /// Maps '0'–'9' (48–57) to 0–9 and 'A'–'F' (65–70) to 10–15. Lowercase letters would give
        /// other values, which is why SendData upper-cases the text first.
        /// </summary>
        private static int GetHexVal(char hex)
        {
            return hex - (hex < 58 ? 48 : 55);
        }

        /// <summary>
        /// Each pair of characters makes one byte, high digit first. For example, "1F" gives (1
        /// &lt;&lt; 4) + 15 = 31.
        /// </summary>
        private static byte[] ConvertHex(string hexString)
        {
            if ((hexString.Length % 2) == 1)
            {
                throw new Exception("The binary key cannot have an odd number of digits");
            }

            byte[] arr = new byte[hexString.Length >> 1];

            for (int i = 0; i < hexString.Length >> 1; ++i)
            {
                arr[i] = (byte)((GetHexVal(hexString[i << 1]) << 4) + (GetHexVal(hexString[(i << 1) + 1])));
            }

            return arr;
        }

        

        /// <summary>
        /// Checks the hex text, converts it, resolves the target, then connects and writes.
        /// Conversion and URI errors are rethrown as new exceptions with Slovak messages in place
        /// of the original exception.
        /// </summary>
        public static void SendData(DisplayPortPrintParams printParams)
        {
            if (string.IsNullOrEmpty(printParams.data_hex))
            {
                throw new Exception("Dáta nie sú uvedené v parametri data_hex!");
            }

            byte[] dataArray = null;
            try
            {
                dataArray = ConvertHex(printParams.data_hex.ToUpper()); 
            }
            catch (Exception)
            {
                throw new Exception("Zadaný obsah nie je hexadecimálny reťazec!");
            }

            DisplayPort port = defaultPort;
            try
            {
                if (!string.IsNullOrEmpty(printParams.URI))
                {
                    port = ParseUri(printParams.URI);
                }
            }
            catch (Exception)
            {
                throw new Exception("Neznáma adresa " + printParams.URI);
            }
            SendDataToTcpIp(port.ipAddress, port.port, dataArray);
        }

        /// <summary>
        /// Opens a connection, writes all bytes in one call and disposes the client. Nothing is
        /// read back.
        /// </summary>
        private static void SendDataToTcpIp(string ipAddress, int port, byte[] data)
        {
            using (TcpClient client = new TcpClient(ipAddress, port))
            {
                if (client.Connected)
                {
                    using (NetworkStream stream = client.GetStream())
                    {
                        stream.Write(data, 0, data.Length);
                        stream.Close();
                    }
                }
            }
        }
        #endregion
    }

    public class DisplayPortPrintParams
    {
        string uri;
        string data;

        public DisplayPortPrintParams()
        {
        }

        public string URI
        {
            set { this.uri = value; }
            get { return this.uri; }
        }

        public string data_hex
        {
            set { this.data = value; }
            get { return this.data; }
        }

    }


}
