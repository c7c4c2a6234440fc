/*
 * Talks to a remote HTTP service over TLS 1.2. Callers build a BosDataRequest, or pass a raw
 * object or byte array, and BosConnector serializes it and posts it to Url. Every request carries
 * the same headers: Api-RequestType, Authentication, a Basic Authorization built from UserName and
 * Password, and Bid. The reply becomes a BosSetDataResponse or a BosBinaryResponse. Url, Timeout,
 * credentials and BID are read by every call, so they must be set on the connector first. Except
 * in BinaryUpload, errors raised while sending or reading are caught and reported through
 * StateCode and Message, and each call also changes process-wide ServicePointManager settings
 * shared by all connectors.
 */
namespace Talterix
{
    using System;
    using System.Collections.Generic;
    using System.Net;
    using System.Text;
    using Newtonsoft.Json;
    using System.IO;
    using System.Diagnostics;

    [System.Runtime.InteropServices.ComVisible(false)]
    public partial class BosConnector
    {
        /// <summary>
        /// ToString() of the chosen member is sent verbatim as the Authentication header, so the
        /// header carries a single letter, e.g. "H" for value 1. The Authorization header is built
        /// as Basic whichever member is chosen.
        /// </summary>
        public enum BosAuthMethod
        {
            B = 0,  // Basic
            H = 1,  // Header
            K = 2,  // Kerberos
            P = 3,  // PublicKey
            S = 4,  // SessionId
        }

        /// <summary>
        /// Result of BinaryDownload and BinaryUpload. StateCode stays 0 on success. On failure
        /// Message holds the exception text and StateCode follows the connector's scheme: 1, 2 or a
        /// negated HTTP status.
        /// </summary>
        public class BosBinaryResponse
        {
            private string _fileName;
            private byte[] _data;
            private string _message;
            private int _stateCode;
        
            public BosBinaryResponse()
            {
            }

            /// <summary>
            /// Set only when the download returned at least one byte and the response carried a
            /// Blob-FileName header; otherwise it stays null.
            /// </summary>
            public string FileName
            {
                get { return _fileName; }
                set { _fileName = value; }
            }

            public byte[] Data
            {
                get { return _data; }
                set { _data = value; }
            }

            public string Message
            {
                get { return _message; }
                set { _message = value; }
            }

            public int StateCode
            {
                get { return _stateCode; }
                set { _stateCode = value; }
            }

        }

        public partial class BosDataRequest
        {
            private string _type;
            private string _query;
            private BosDataRequestValues _values;

            /// <summary>
            /// Leaves Values null, so Values must be assigned before any SetValue overload is
            /// called, or that call throws NullReferenceException.
            /// </summary>
            public BosDataRequest()
            {
            }

            public BosDataRequest(string query)
            {
                this.Query = query;
                this.Values = new BosConnector.BosDataRequestValues();
            }

            /// <summary>
            /// Internal, so Json.NET's default contract skips it and it never appears in the JSON
            /// body. SendRequest sends it as the Api-RequestType header instead, and the subclasses
            /// set it to "GetData" or "SetData".
            /// </summary>
            internal string HelperRequestType
            {
                get { return _type; }
                set { _type = value; }
            }

            public string Query
            {
                get { return _query; }
                set { _query = value; }
            }

            public BosDataRequestValues Values
            {
                get { return _values; }
                set { _values = value; }
            }

            /// <summary>
            /// Each overload adds one key and returns this so calls chain, e.g. new
            /// BosSetDataRequest(q).SetValue("a", 1).SetValue("b", 2.5). Dictionary.Add throws
            /// ArgumentException when the same key is set twice and ArgumentNullException on a null
            /// key.
            /// </summary>
            public BosDataRequest SetValue(string key, string val)
            {
                this.Values.Add(key, val);
                return this;
            }

            public BosDataRequest SetValue(string key, DateTime val)
            {
                // Date only, written as day.month.year with literal dots; the time of day is
                // dropped. GetValueDT on the response side parses this same pattern.
                this.Values.Add(key, val.ToString(@"dd\.MM\.yyyy"));
                return this;
            }

            public BosDataRequest SetValue(string key, double val)
            {
                // ToString() follows the current culture, so a comma decimal separator is swapped
                // for a dot: 2.5, formatted as "2,5" in such a culture, is sent as "2.5".
                this.Values.Add(key, val.ToString().Replace(',', '.'));
                return this;
            }

            public BosDataRequest SetValue(string key, decimal val)
            {
                // Same dot normalisation as the double overload, so the server always sees a dot
                // as the decimal separator.
                this.Values.Add(key, val.ToString().Replace(',', '.'));
                return this;
            }

            public BosDataRequest SetValue(string key, int val)
            {
                this.Values.Add(key, val.ToString());
                return this;
            }

            public BosDataRequest SetValue(string key, long val)
            {
                this.Values.Add(key, val.ToString());
                return this;
            }
        }

        /// <summary>
        /// String-to-string map that Json.NET writes as the Values object of the request body.
        /// </summary>
        public class BosDataRequestValues : Dictionary<string, string>
        {
            public BosDataRequestValues()
                : base()
            {
            }

            /// <summary>
            /// Unlike SetValue(string, DateTime), this keeps the time and writes 14 digits with no
            /// separators. The call below passes a string, so overload resolution skips this method
            /// and binds to the inherited Dictionary.Add.
            /// </summary>
            public void Add(string key, DateTime value)
            {
                this.Add(key, value.ToString(@"yyyyMMddHHmmss"));
            }
        }

        /// <summary>
        /// Only has a parameterless constructor, which chains to the parameterless base one, so
        /// Values starts null and must be assigned before SetValue is used.
        /// </summary>
        public class BosGetDataRequest : BosDataRequest
        {
            private BosGetDataFormat _format;

            public BosGetDataRequest()
            {
                this.HelperRequestType = "GetData";
            }

            /// <summary>
            /// With Json.NET's default settings this enum goes into the body as its number, 0 or 1,
            /// not as its name.
            /// </summary>
            public BosGetDataFormat Format
            {
                get { return _format; }
                set { _format = value; }
            }
        }

        public enum BosGetDataFormat
        {
            j = 0,  //json
            i = 1   //image/jpeg
        }

        public class BosSetDataRequest : BosDataRequest
        {
            public BosSetDataRequest()
            {
                this.HelperRequestType = "SetData";
            }

            /// <summary>
            /// The base constructor runs first and sets Query and an empty Values; only then is the
            /// request type set.
            /// </summary>
            public BosSetDataRequest(string query)
                : base(query)
            {
                this.HelperRequestType = "SetData";
            }
        }

        /// <summary>
        /// Returned by SetData. After a readable reply it is the object deserialized from the body,
        /// so StateCode, Message, QID and Values come from the server's JSON. Duration and
        /// ResponseData are overwritten locally.
        /// </summary>
        public class BosSetDataResponse
        {
            /// <summary>
            /// Culture looked up by LCID 1033, so parsing in GetValueDT doesn't depend on the
            /// thread's culture. It is static and shared by all instances.
            /// </summary>
            private static System.Globalization.CultureInfo ci = System.Globalization.CultureInfo.GetCultureInfo(1033);

            /// <summary>
            /// Milliseconds spent inside GetResponse only; reading the body afterwards isn't timed.
            /// </summary>
            private long _duration;
            private int _qid;
            private int _stateCode;
            private string _message;
            private string _responseData;
            private Dictionary<string, string> _values;

            public BosSetDataResponse()
            {
            }

            public long Duration
            {
                get { return _duration; }
                set { _duration = value; }
            }

            public int QID
            {
                get { return _qid; }
                set { _qid = value; }
            }

            public int StateCode
            {
                get { return _stateCode; }
                set { _stateCode = value; }
            }

            public string Message
            {
                get { return _message; }
                set { _message = value; }
            }

            public string ResponseData
            {
                get { return _responseData; }
                set { _responseData = value; }
            }

            public Dictionary<string, string> Values
            {
                get { return _values; }
                set { _values = value; }
            }

            /// <summary>
            /// Returns null both when Values is null and when the key is absent. A null key throws
            /// ArgumentNullException from ContainsKey.
            /// </summary>
            public string GetValue(string key)
            {
                if (this.Values != null)
                    if (this.Values.ContainsKey(key))
                        return this.Values[key];

                return null;
            }

            /// <summary>
            /// An absent, null or empty value gives DateTime.MinValue. Any other value must match
            /// dd.MM.yyyy exactly, so a value with a time part or a single-digit day makes
            /// ParseExact throw FormatException.
            /// </summary>
            public DateTime GetValueDT(string key)
            {
                string val = this.GetValue(key);
                if (string.IsNullOrEmpty(val))
                    return DateTime.MinValue;
                return DateTime.ParseExact(val, @"dd\.MM\.yyyy", ci);
            }
        }

        private string _url;
        private int _timeout;
        private BosAuthMethod _authMethod;
        private string _userName, _password;
        private string _bid;

        #region sslteest
        /// <summary>
        /// Static, so each delegate is created once and shared by every connector in the process.
        /// Each SendRequest overload checks and fills its own field.
        /// </summary>
        private static System.Net.Security.RemoteCertificateValidationCallback cb1;
        private static System.Net.Security.RemoteCertificateValidationCallback lambdaCallback;
        private static System.Net.Security.RemoteCertificateValidationCallback ServerSertificateValidation;
        #endregion sslteest

        /// <summary>
        /// Defaults are a 60000 ms timeout and Basic (B) authentication; the other constructors
        /// chain here first.
        /// </summary>
        public BosConnector()
        {
            this.Timeout = 60000;
            this.AuthMethod = BosAuthMethod.B;
        }

        public BosConnector(string url)
            : this()
        {
            this.Url = ToServer(url);
        }

        public BosConnector(string url, int timeout)
            : this()
        {
            this.Url = ToServer(url);
            // A zero or negative timeout keeps the 60000 ms default set by the chained
            // constructor.
            if (timeout > 0)
                this.Timeout = timeout;
        }

        public string Url
        {
            get { return _url; }
            set { _url = value; }
        }

        public int Timeout
        {
            get { return _timeout; }
            set { _timeout = value; }
        }

        public BosAuthMethod AuthMethod
        {
            get { return _authMethod; }
            set { _authMethod = value; }
        }

        public string UserName
        {
            get { return _userName; }
            set { _userName = value; }
        }

        public string Password
        {
            get { return _password; }
            set { _password = value; }
        }

        public string BID
        {
            get { return _bid; }
            set { _bid = value; }
        }

        /// <summary>
        /// Joins the parts with commas, e.g. ("dev1", "app", "1.0") gives "dev1,app,1.0". A null
        /// part becomes an empty string. The result is sent as the Bid header.
        /// </summary>
        public void SetBID(string deviceId, string appId, string appVer)
        {
            this.BID = deviceId + "," + appId + "," + appVer;
        }

        public void SetBID(string appId, string appVer)
        {
            // Uses the local computer's NetBIOS name as the device id.
            this.SetBID(System.Environment.MachineName, appId, appVer);
        }

        /// <summary>
        /// Accepts any BosDataRequest. The Api-RequestType header comes from its HelperRequestType,
        /// which is null for a plain BosDataRequest.
        /// </summary>
        public BosSetDataResponse SetData(BosDataRequest req)
        {
            return SendRequest(req);
        }
        
        public BosBinaryResponse BinaryDownload(string action, string getParams, object req)
        {
            // req is typed object, so this binds to the object overload, which posts req as JSON
            // and reads the reply as bytes. With a null req no body is written and the request
            // keeps HttpWebRequest's default GET method.
            return SendRequest(action, getParams, req);
        }

        public BosBinaryResponse BinaryUpload(string action, string getParams, byte[] data)
        {
            // The byte[] argument binds to the more specific byte[] overload, which uploads
            // through WebClient.
            return SendRequest(action, getParams, data);
        }

        /// <summary>
        /// i is the Api-RequestType header value, j an optional query string appended after '?',
        /// and x the object posted as JSON.
        /// </summary>
        private BosBinaryResponse SendRequest(string i, string j, object x)
        {
            // The callback is installed only when none is set process-wide, so an existing
            // callback is never replaced. Here originalValidationCallback is null, so the combined
            // delegate is just cb1, which accepts a certificate only when there are no SSL policy
            // errors.
            if (ServicePointManager.ServerCertificateValidationCallback == null)
            {
                var originalValidationCallback = ServicePointManager.ServerCertificateValidationCallback;
                if (cb1 == null)
                {
                    cb1 = new System.Net.Security.RemoteCertificateValidationCallback(OsravujCert);
                }
                ServicePointManager.ServerCertificateValidationCallback = originalValidationCallback + cb1;
            }
            // These settings are global: forcing Tls12 affects every later connection in the
            // process, not just this connector.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            ServicePointManager.Expect100Continue = true;

            BosBinaryResponse ret = new BosBinaryResponse();
            int len;
            string fileName;

            string jsonReq = string.Empty;
            if (x != null)
                jsonReq = JsonConvert.SerializeObject(x);

            Stopwatch sw = new Stopwatch();
            HttpWebRequest request;
            HttpWebResponse response = null;

            // Priprava DATA-Post
            string uri = this.Url;
            // For example, Url U and j "id=5" give "U?id=5". j is appended as is, so it must
            // already be URL-encoded.
            if (!string.IsNullOrEmpty(j))
                uri += "?" + j;
            request = (HttpWebRequest)WebRequest.Create(uri);
            request.Timeout = this.Timeout;
            // Hlavicky
            request.Accept = "utf-8";
            request.Headers.Add("Api-RequestType", i);
            request.Headers.Add("Authentication", this.AuthMethod.ToString());
            // Always Basic whatever AuthMethod says. UserName and Password are joined by ':',
            // encoded as ASCII and then as Base64, e.g. "u" and "p" give "Basic dTpw". Non-ASCII
            // characters become '?' under ASCII encoding.
            request.Headers.Add(
                "Authorization",
                "Basic " + Convert.ToBase64String(
                       ASCIIEncoding.ASCII.GetBytes(this.UserName + ":" + this.Password)
                    )
                );
            request.Headers.Add("Bid", this.BID);
            // Only a non-empty JSON body turns this into a POST. Otherwise the method stays GET
            // and nothing is written to the request stream.
            if (!string.IsNullOrEmpty(jsonReq))
            {
                request.ContentType = "application/json";
                request.Method = "POST";
            }

            try
            {
                // Odosli Post
                if (!string.IsNullOrEmpty(jsonReq))
                {
                    byte[] bytes = System.Text.Encoding.UTF8.GetBytes(jsonReq);
                    using (Stream stream = request.GetRequestStream())
                    {
                        stream.Write(bytes, 0, bytes.Length);
                    }
                }
                // Prijmi odpoved
                sw.Start();
                // GetResponse throws WebException for non-success HTTP status codes, so those land
                // in the catch below with Status ProtocolError.
                response = (HttpWebResponse)request.GetResponse();
                sw.Stop();

                // The body is copied in 512-byte chunks into a MemoryStream until Read returns 0,
                // so any length works. Data is non-null after this, though possibly empty.
                byte[] arr = new byte[512];

                using (Stream sIn = response.GetResponseStream())
                using (MemoryStream ms = new MemoryStream())
                {
                    for (; ; )
                    {
                        len = sIn.Read(arr, 0, arr.Length);
                        if (len == 0)
                            break;
                        ms.Write(arr, 0, len);
                    }
                    ret.Data = ms.ToArray();
                }

                if (ret.Data != null)
                    if (ret.Data.Length > 0)
                    {
                        // Checked only when at least one byte arrived. If the header contains
                        // "filename=", the text 9 characters past its start is kept and
                        // surrounding quotes are trimmed, e.g. 'attachment; filename="a.pdf"'
                        // gives a.pdf. Otherwise the whole header value becomes FileName.
                        fileName = response.Headers[@"Blob-FileName"];
                        if (fileName != null)
                        {
                            len = fileName.IndexOf(@"filename=");
                            if (len > -1)
                            {
                                fileName = fileName.Substring(len + 9).Trim(new char[] { '"' });
                            }
                            ret.FileName = fileName;
                        }
                    }
                response.Close();

                long lRetVal = sw.ElapsedMilliseconds;
            }
            catch (Exception ex)
            {
                sw.Stop();
                ret.Message = ex.Message;
                // StateCode scheme: 1 for any non-web exception and 2 for a WebException. When the
                // server answered with an error status, StateCode is that status negated, e.g. 404
                // gives -404.
                if (ex is WebException)
                {
                    WebException webEx = (WebException)ex;
                    ret.StateCode = 2;
                    if (webEx.Status == WebExceptionStatus.ProtocolError)
                    {
                        HttpWebResponse httpResponse = webEx.Response as HttpWebResponse;
                        if (httpResponse != null)
                        {
                            ret.StateCode = -(int)httpResponse.StatusCode;
                        }
                    }
                }
                else
                    ret.StateCode = 1;
            }

            return ret;
        }

        /// <summary>
        /// Uploads x as the raw body through WebClient.UploadData, which uses POST by default.
        /// There's no try/catch, so errors, including non-success statuses raised as WebException,
        /// reach the caller. The returned object carries no data, message or state code.
        /// </summary>
        private BosBinaryResponse SendRequest(string i, string j, byte[] x)
        {
            // Same install-once logic as the object overload, with lambdaCallback as the shared
            // delegate.
            if (ServicePointManager.ServerCertificateValidationCallback == null)
            {
                var originalValidationCallback = ServicePointManager.ServerCertificateValidationCallback;
                if (lambdaCallback == null)
                {
                    lambdaCallback = new System.Net.Security.RemoteCertificateValidationCallback(LambdasValidate);
                }
                ServicePointManager.ServerCertificateValidationCallback = originalValidationCallback + lambdaCallback;
            }
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            ServicePointManager.Expect100Continue = true;

            BosBinaryResponse ret = new BosBinaryResponse();


            string uri = this.Url;
            if (!string.IsNullOrEmpty(j))
                uri += "?" + j;


            using (WebClient client = new WebClient())
            {
                client.Headers.Add("Accept", "utf-8");
                client.Headers.Add("Api-RequestType", i);
                client.Headers.Add("Authentication", this.AuthMethod.ToString());
                client.Headers.Add(
                  "Authorization",
                  "Basic " + Convert.ToBase64String(
                         ASCIIEncoding.ASCII.GetBytes(this.UserName + ":" + this.Password)
                      )
                  );
                client.Headers.Add("Bid", this.BID);

                client.UploadData(uri, x);
            }

            return ret;
        }

        /// <summary>
        /// All three validators accept a certificate only when the SSL policy check reported no
        /// errors; each backs one of the static delegate fields.
        /// </summary>
        private static bool LambdasValidate(Object sender, System.Security.Cryptography.X509Certificates.X509Certificate cert, System.Security.Cryptography.X509Certificates.X509Chain chain, System.Net.Security.SslPolicyErrors sslPolicyErrors)
        {
            return sslPolicyErrors == System.Net.Security.SslPolicyErrors.None;
        }

        private static bool OsravujCert(object sender, System.Security.Cryptography.X509Certificates.X509Certificate cert, System.Security.Cryptography.X509Certificates.X509Chain chain, System.Net.Security.SslPolicyErrors sslPolicyErrors)
        {
            return sslPolicyErrors == System.Net.Security.SslPolicyErrors.None;
        }

        private static bool ValidateServerCertificate(Object sender, System.Security.Cryptography.X509Certificates.X509Certificate cert, System.Security.Cryptography.X509Certificates.X509Chain chain, System.Net.Security.SslPolicyErrors sslPolicyErrors)
        {
            return sslPolicyErrors == System.Net.Security.SslPolicyErrors.None;
        }

        /// <summary>
        /// Serializes req by its runtime type, so a BosGetDataRequest also sends Format while
        /// HelperRequestType stays out of the body. Unlike the object overload, this one always
        /// uses POST.
        /// </summary>
        private BosSetDataResponse SendRequest(BosDataRequest req)
        {
            if (ServicePointManager.ServerCertificateValidationCallback == null)
            {
                var originalValidationCallback = ServicePointManager.ServerCertificateValidationCallback;
                if (ServerSertificateValidation == null)
                {
                    ServerSertificateValidation = new System.Net.Security.RemoteCertificateValidationCallback(ValidateServerCertificate);
                }
                ServicePointManager.ServerCertificateValidationCallback = originalValidationCallback + ServerSertificateValidation;
            }
            
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            ServicePointManager.Expect100Continue = true;

            BosSetDataResponse ret = new BosSetDataResponse();


            HttpWebRequest request;

            // Prepare Data-Post
            string p = JsonConvert.SerializeObject(req);
            // Unlike the binary overloads, no query string is appended; everything travels in the
            // JSON body.
            request = (HttpWebRequest)WebRequest.Create(this.Url);
            // Set values for the request back
            request.Timeout = this.Timeout;
            Stopwatch sw = new Stopwatch();
            HttpWebResponse response = null;

            request.Accept = "utf-8";
            request.Headers.Add("Api-RequestType", req.HelperRequestType);
            request.Headers.Add("Authentication", this.AuthMethod.ToString());
            request.Headers.Add(
                "Authorization",
                "Basic " + Convert.ToBase64String(
                       ASCIIEncoding.ASCII.GetBytes(this.UserName + ":" + this.Password)
                    )
                );
            request.Headers.Add("Bid", this.BID);

            request.ContentType = "application/json";
            request.Method = "POST";
            try
            {
                // Write post-data to request stream
                byte[] bytes = System.Text.Encoding.UTF8.GetBytes(p);
                using (Stream stream = request.GetRequestStream())
                {
                    stream.Write(bytes, 0, bytes.Length);
                }
                // >>> Send
                sw.Start();
                response = (HttpWebResponse)request.GetResponse();
                sw.Stop();
                // Reading response-stream into BosSetDataResponse object
                #region Reading response
                StreamReader reader = new StreamReader(response.GetResponseStream());

                // The whole body is read as text, and StreamReader assumes UTF-8 unless a byte
                // order mark says otherwise.
                ret.ResponseData = reader.ReadToEnd();
                response.Close();

                ret.Duration = sw.ElapsedMilliseconds;

                // An empty body leaves ret as created: StateCode 0 and Values null, with only
                // ResponseData and Duration set.
                if (!string.IsNullOrEmpty(ret.ResponseData))
                {
                    try
                    {
                        // On success the deserialized object replaces ret. Duration and
                        // ResponseData are copied onto it because they describe this call, not the
                        // JSON. Values becomes an empty dictionary when the JSON had none, so
                        // callers can index into it.
                        BosSetDataResponse responseObject = (BosSetDataResponse)JsonConvert.DeserializeObject(ret.ResponseData, typeof(BosSetDataResponse));
                        responseObject.Duration = ret.Duration;
                        responseObject.ResponseData = ret.ResponseData;
                        if (responseObject.Values == null)
                            responseObject.Values = new Dictionary<string, string>();
                        ret = responseObject;
                    }
                    catch (Exception ex)
                    {
                        // -1 marks a body that couldn't be deserialized into this type;
                        // ResponseData still holds the raw text for inspection.
                        ret.StateCode = -1;
                        ret.Message = ex.Message;
                    }
                }
                #endregion Reading response
            }
            catch (Exception ex)
            {
                sw.Stop();
                ret.Message = ex.Message;
                if (ex is WebException)
                {
                    var webEx = (WebException)ex;
                    ret.StateCode = 2;
                    if (webEx.Status == WebExceptionStatus.ProtocolError)
                    {
                        var httpResponse = webEx.Response as HttpWebResponse;
                        if (httpResponse != null)
                        {
                            ret.StateCode = -(int)httpResponse.StatusCode;
                        }
                        // On an HTTP error the server's error body is read into ResponseData when
                        // possible. Any exception while reading it is swallowed, leaving
                        // ResponseData empty.
                        if (string.IsNullOrEmpty(ret.ResponseData))
                        {
                            try
                            {
                                ret.ResponseData = new StreamReader(httpResponse.GetResponseStream()).ReadToEnd();
                            }
                            catch (Exception) { }
                        }
                    }
                }
                else
                    ret.StateCode = 1;
            }

            return ret;
        }
    }

    /// <summary>
    /// Read-only wrapper over a BosSetDataResponse; subclasses can reach the wrapped object through
    /// the protected field. The response passed in must be non-null, or both properties throw when
    /// read.
    /// </summary>
    [System.Runtime.InteropServices.ComVisible(false)]
    public class BosSiteResponse
    {
        protected BosConnector.BosSetDataResponse bosResponse;

        public BosSiteResponse(BosConnector.BosSetDataResponse response)
        {
            this.bosResponse = response;
        }

        public string Message { get { return bosResponse.Message; } }
        public int StateCode { get { return bosResponse.StateCode; } }
    }
}
