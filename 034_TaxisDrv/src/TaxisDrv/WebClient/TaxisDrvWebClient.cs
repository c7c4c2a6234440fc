/*
 * Sends a signed XML message to the remote service over HTTPS and turns the outcome into a
 * TaxisDrvWebClientResponse. SendMessage builds the XML with MessageCreator using the stored key
 * store and can record the request through the CHDU driver. It then posts the message via
 * SendSoapRequest and parses any reply body into a ResponseMessage. SendSoapRequest maps network
 * and HTTP failures to numeric error types and negative state codes instead of throwing; other
 * exception kinds escape, and SendMessage catches and reports them. Each call also sets
 * process-wide ServicePointManager options, so they affect other HTTP traffic in the process.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Net.Security;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using TaxisDrv.CHDU;

namespace TaxisDrv.WebClient
{
    /// <summary>
    /// Main Taxis DRV WebClient class.
    /// Handles low level communication with FS.
    /// </summary>
    public class TaxisDrvWebClient
    {
        /// <summary>
        /// Transport result: ErrorType stays 0 unless a failure was mapped; StateCode is 0 on
        /// success or minus the HTTP status on a protocol error; ResponseData holds any reply text
        /// that was read.
        /// </summary>
        public class EKasaSoapResponse
        {
            private int errorType;

            private int stateCode;

            private string message;

            private string responseData;

            public EKasaSoapResponse()
            {
            }

            public int ErrorType
            {
                get
                {
                    return this.errorType;
                }

                set
                {
                    this.errorType = value;
                }
            }

            public int StateCode
            {
                get
                {
                    return this.stateCode;
                }

                set
                {
                    this.stateCode = value;
                }
            }

            public string Message
            {
                get
                {
                    return this.message;
                }

                set
                {
                    this.message = value;
                }
            }

            public string ResponseData
            {
                get
                {
                    return this.responseData;
                }

                set
                {
                    this.responseData = value;
                }
            }
        }

        private TaxisDrvKeyStore keyStore;

        /// <summary>
        /// Created once and reused, so the same delegate instance is registered.
        /// </summary>
        private static RemoteCertificateValidationCallback certificateValidationCallback;

        public TaxisDrvWebClient(TaxisDrvKeyStore keyStore)
        {
            this.keyStore = keyStore;
        }

        /// <summary>
        /// Accepts its argument and does nothing with it.
        /// </summary>
        public static void SetProfile(object o)
        {
        }

        private static TaxisDrvWebClient.EKasaSoapResponse SendSoapRequest(string url, string xmlMessage, int timeout, bool isRetry)
        {
            var eKasaSoapResponse = new TaxisDrvWebClient.EKasaSoapResponse();
            TaxisDrv.TraceInfo("Sending request to eKasa");
            // Forces TLS 1.2 for every later connection in the process, not only this request.
            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12;
            ServicePointManager.Expect100Continue = true;
            // The callback and the system proxy are installed only while no validation callback is
            // registered. Here currentCallback is null, so the combined delegate is just
            // ValidateServerCertificate.
            if (ServicePointManager.ServerCertificateValidationCallback == null)
            {
                RemoteCertificateValidationCallback currentCallback = ServicePointManager.ServerCertificateValidationCallback;
                if (TaxisDrvWebClient.certificateValidationCallback == null)
                {
                    TaxisDrvWebClient.certificateValidationCallback = new RemoteCertificateValidationCallback(TaxisDrvWebClient.ValidateServerCertificate);
                }

                ServicePointManager.ServerCertificateValidationCallback = (RemoteCertificateValidationCallback) Delegate.Combine(currentCallback, TaxisDrvWebClient.certificateValidationCallback);
                WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy();
            }

            TaxisDrv.TraceInfo("Webclient: calling url=" + url);
            WebRequest webRequest = WebRequest.Create(url);
            var httpWebRequest = (HttpWebRequest) webRequest;
            // A positive timeout argument wins; otherwise a positive FsServiceTimeout is used, and
            // failing both the framework default of 100 seconds stays.
            if (timeout > 0)
            {
                httpWebRequest.Timeout = timeout;
            }
            else if (TaxisDrv.currentSettings.FsServiceTimeout > 0)
            {
                httpWebRequest.Timeout = TaxisDrv.currentSettings.FsServiceTimeout;
            }

            Stopwatch stopwatch = new Stopwatch();
            httpWebRequest.ContentType = "text/xml; charset=utf-8";
            httpWebRequest.Accept = "text/xml";
            httpWebRequest.Headers.Add("SOAPAction", "\"\"");
            httpWebRequest.Method = "POST";
            HttpWebResponse httpWebResponse = null;
            try
            {
                TaxisDrv.TraceInfo("Webclient: webRequest.Timeout=" + httpWebRequest.Timeout + " ms");
                // The body is written as UTF-8, matching the charset declared in ContentType.
                var bytes = Encoding.UTF8.GetBytes(xmlMessage);
                using (Stream requestStream = httpWebRequest.GetRequestStream())
                {
                    requestStream.Write(bytes, 0, bytes.Length);
                }

                // Timing covers only the wait for the response, after the body has been written.
                stopwatch.Start();
                TaxisDrv.TraceInfo("Webclient: sending request...");
                httpWebResponse = (HttpWebResponse)httpWebRequest.GetResponse();
                stopwatch.Stop();
                eKasaSoapResponse.ResponseData = new StreamReader(httpWebResponse.GetResponseStream()).ReadToEnd();
                // A StateCode of 0 with ErrorType left at 0 marks success.
                eKasaSoapResponse.StateCode = 0;
                eKasaSoapResponse.Message = "Response from FS";
                TaxisDrv.TraceInfo("Webclient: response received OK.");
                httpWebResponse.Close();
            }
            catch (global::System.Exception ex)
            {
                TaxisDrv.TraceError("Webclient: error: ", ex);
                if (ex is WebException)
                {
                    // When the exception message contains this text, one retry is made; the
                    // isRetry flag keeps it to a single extra attempt.
                    if (!isRetry && ex.Message.Contains("Value cannot be null.\r\nParameter name: workerRequest"))
                    {
                        TaxisDrv.TraceError("Webclient: Firewall problem occurred. Waiting for retry.", null);
                        return TaxisDrvWebClient.SendSoapRequest(url, xmlMessage, timeout, true);
                    }

                    // Any web exception starts as error type 1002 with the exception message; a
                    // protocol error may refine the type below.
                    eKasaSoapResponse.ErrorType = 1002;
                    eKasaSoapResponse.Message = ex.Message;
                    var webException = (WebException)ex;
                    if (webException.Status == WebExceptionStatus.ProtocolError)
                    {
                        HttpWebResponse errorResponse = webException.Response as HttpWebResponse;
                        if (errorResponse != null)
                        {
                            TaxisDrv.TraceError("Webclient: Protocol error: " + errorResponse.StatusCode, null);
                            // 202 keeps 1002 with StateCode 0. 400 maps to 1006. 503, other 5xx,
                            // 401, 403, 407 and 408 map to 1002. Anything else maps to 1008.
                            // StateCode becomes minus the status, so 404 gives type 1008 and state
                            // -404.
                            if (errorResponse.StatusCode != HttpStatusCode.Accepted)
                            {
                                if (errorResponse.StatusCode == HttpStatusCode.BadRequest)
                                {
                                    eKasaSoapResponse.ErrorType = 1006;
                                }
                                else if (errorResponse.StatusCode == HttpStatusCode.ServiceUnavailable)
                                {
                                    eKasaSoapResponse.ErrorType = 1002;
                                }
                                else if ((int)errorResponse.StatusCode >= 500)
                                {
                                    eKasaSoapResponse.ErrorType = 1002;
                                }
                                else if (errorResponse.StatusCode == HttpStatusCode.Unauthorized || errorResponse.StatusCode == HttpStatusCode.Forbidden || errorResponse.StatusCode == HttpStatusCode.RequestTimeout || errorResponse.StatusCode == HttpStatusCode.ProxyAuthenticationRequired)
                                {
                                    eKasaSoapResponse.ErrorType = 1002;
                                }
                                else
                                {
                                    eKasaSoapResponse.ErrorType = 1008;
                                }

                                eKasaSoapResponse.StateCode = -(int)errorResponse.StatusCode;
                            }
                        }

                        // The error response body is read so that parsing can still extract codes
                        // from it; a failure while reading is ignored.
                        if (string.IsNullOrEmpty(eKasaSoapResponse.ResponseData))
                        {
                            try
                            {
                                eKasaSoapResponse.ResponseData = new StreamReader(errorResponse.GetResponseStream()).ReadToEnd();
                            }
                            catch (global::System.Exception)
                            {
                            }
                        }
                    }
                }
                else if (ex is OperationCanceledException || ex is global::System.Threading.ThreadAbortException)
                {
                    // Cancellation and thread abort map to type 1002 with state -555.
                    eKasaSoapResponse.ErrorType = 1002;
                    eKasaSoapResponse.Message = ex.Message;
                    eKasaSoapResponse.StateCode = -555;
                }
                else
                {
                    // Any other exception escapes as a TaxisDrvWebClientException with
                    // OtherBySendingSoap, and SendMessage copies its error type.
                    throw new TaxisDrvWebClientException(TaxisDrvErrorCode.WebClient.OtherBySendingSoap, ex.Message, ex);
                }
            }

            return eKasaSoapResponse;
        }

        /// <summary>
        /// Metoda pre odosielanie dat na FS do eKasa
        /// </summary>
        /// <param name="dataMessage">Parameter pre data na odoslanie</param>
        /// <param name="timeout">Timeout poziadavky v ms</param>
        /// <param name="chduDriver">Ovladac CHDU, moze byt null</param>
        /// <returns>Navratova message</returns>
        internal TaxisDrvWebClientResponse SendMessage(DataMessage dataMessage, int timeout, ChduDriver chduDriver)
        {
            TaxisDrvWebClientResponse taxisDrvWebClientResponse = new TaxisDrvWebClientResponse();
            TaxisDrvWebClient.EKasaSoapResponse eKasaSoapResponse;
            try
            {
                MessageCreator messageCreator = new MessageCreator();

                TaxisDrv.TraceInfo("Webclient: setting keystore");
                messageCreator.setKeyStore(this.keyStore);

                // body is read after createXml, and that text, not xmlMessage, is what
                // RequestMessage and the CHDU driver receive.
                var xmlMessage = messageCreator.createXml(dataMessage);
                taxisDrvWebClientResponse.RequestMessage = messageCreator.body;

                TaxisDrv.TraceInfo("Webclient: getting fsService");

                // When a driver is given, the request is written to it before the message is sent.
                if (chduDriver != null)
                    chduDriver.WriteMessageParts(EMessageType.BeforeLoginMessage, taxisDrvWebClientResponse.RequestMessage, string.Empty, string.Empty, null, false);

                var fsService = TaxisDrv.GetServiceUrl();

                TaxisDrv.TraceInfo("Webclient: calling soap request timeout=" + timeout);
                eKasaSoapResponse = TaxisDrvWebClient.SendSoapRequest(fsService, xmlMessage, timeout, false);

                TaxisDrv.TraceInfo("Webclient: eKasaSoapResponse received");
                // With no reply text, ResponseMessage stays null, so callers must check it before
                // use.
                if (!string.IsNullOrEmpty(eKasaSoapResponse.ResponseData))
                {
                    // A state of -499 comes from an HTTP 499 status, and its body is treated as an
                    // HTML rejection page rather than XML.
                    if (eKasaSoapResponse.StateCode == -499)
                    {
                        taxisDrvWebClientResponse.ResponseMessage = ResponseMessage.FromFirewallHTML(eKasaSoapResponse.ResponseData);
                    }
                    else
                    {
                        taxisDrvWebClientResponse.ResponseMessage = new ResponseMessage(eKasaSoapResponse.ResponseData);
                        // When the reply did not parse as XML, the state code replaces the error
                        // code; a 500 with an HTML body, for example, gives "-500".
                        if (!taxisDrvWebClientResponse.ResponseMessage.ValidResponse)
                        {
                            taxisDrvWebClientResponse.ResponseMessage.setekasaErrorCode(eKasaSoapResponse.StateCode.ToString());
                        }
                    }
                }

                taxisDrvWebClientResponse.Message = eKasaSoapResponse.Message;
                taxisDrvWebClientResponse.ErrorType = eKasaSoapResponse.ErrorType;
            }
            catch (global::System.Exception ex)
            {
                // Web client exceptions keep their own error type; any other failure gets 1005
                // with the message and stack trace.
                if (ex is TaxisDrvWebClientException)
                {
                    var webClientException = (TaxisDrvWebClientException)ex;
                    taxisDrvWebClientResponse.ErrorType = webClientException.ErrorType;
                    taxisDrvWebClientResponse.Message = webClientException.Message;
                }
                else
                {
                    taxisDrvWebClientResponse.ErrorType = 1005;
                    taxisDrvWebClientResponse.Message = ex.Message + " \r\n" + ex.StackTrace + ".";
                }

                return taxisDrvWebClientResponse;
            }

            return taxisDrvWebClientResponse;
        }

        private static bool ValidateServerCertificate(object sender, X509Certificate certificate, X509Chain chain, SslPolicyErrors sslPolicyErrors)
        {
            // Accepts the server certificate only when the platform reported no SSL policy errors.
            return sslPolicyErrors == SslPolicyErrors.None;
        }
    }
}
