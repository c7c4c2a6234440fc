/*
 * Parses the XML reply to a sent message into header attributes, a return code and texts, warnings
 * and an embedded certificate value, and can check the reply's XML signature against that
 * certificate. The XML constructor runs parseXml. parseXml stores the raw text, cuts out a
 * Potvrdenie slice as body, then reads elements with a forward-only reader. ValidResponse reports
 * whether that pass finished without an exception. Validate needs parseXml to have run first,
 * because it reloads rawXml and builds the certificate from samovyCrpKod. FromFirewallHTML builds
 * an instance from an HTML rejection page instead, and the setters let the caller attach transport
 * status and error details afterwards.
 */
using System;
using System.Xml;


using System.Collections.Generic;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.Xml;
using System.Security.Cryptography.X509Certificates;

namespace TaxisDrv.WebClient
{
    /// <summary>
    /// Class that represents response XML message from FS.
    /// </summary>
    public class ResponseMessage
    {
        /// <summary>
        /// Static map from an element's local name to a case in parseXml, built on the first parse
        /// and shared by every instance.
        /// </summary>
        private static Dictionary<string, int> elementIndexes;

        private string UUID;

        /// <summary>
        /// Filled from the PrijemDatum attribute of the odpoved element.
        /// </summary>
        private string datumPrijatiaFS;

        /// <summary>
        /// Filled from the Ver attribute of the odpoved element.
        /// </summary>
        private string requestId;

        /// <summary>
        /// Filled from the PrijemDatum attribute of the Potvrdenie element; getReceiptId returns
        /// it.
        /// </summary>
        private string receiptId;

        /// <summary>
        /// Filled from the PrijemDatum attribute of the Potvrdenie2 element.
        /// </summary>
        private string dakPouzity;

        /// <summary>
        /// Comes from the ReturnCode element's Kod or id attribute, or is set by FromFirewallHTML
        /// or setekasaErrorCode.
        /// </summary>
        private string errorCode;

        /// <summary>
        /// Holds the text of ReturnCodeText, or the parser's exception message when parsing fails.
        /// </summary>
        private string errorText;

        private string errorDesc;

        private string body;

        /// <summary>
        /// Set only through setResponseCode; parsing never touches it.
        /// </summary>
        private int statusCode;

        private string responseData;

        private string responseErrorMessage;

        /// <summary>
        /// False by default; true only after parseXml has read the whole document without an
        /// exception.
        /// </summary>
        private bool ValidResponseS;

        /// <summary>
        /// Holds one entry per Warning element, in document order.
        /// </summary>
        private List<string> validationErrors = new List<string>();

        /// <summary>
        /// Base64 text read from the Nastavenie element, which Validate decodes into the
        /// certificate used to check the signature; empty until parsed.
        /// </summary>
        private string samovyCrpKod = string.Empty;

        /// <summary>
        /// Full text last passed to parseXml or FromFirewallHTML; Validate parses it again as a
        /// document.
        /// </summary>
        private string rawXml = string.Empty;

        public ResponseMessage()
        {
        }

        public ResponseMessage(string xml)
        {
            this.parseXml(xml);
        }

        /// <summary>
        /// Builds a response from an HTML rejection page: the whole page becomes the raw text and
        /// the body, and the error code is fixed to "403".
        /// </summary>
        public static ResponseMessage FromFirewallHTML(string html)
        {
            ResponseMessage responseMessage = new ResponseMessage();
            responseMessage.rawXml = html;
            responseMessage.body = html;
            responseMessage.errorCode = "403";

            try
            {
                // When the rejection sentence appears past the first character, the message starts
                // there and is then cut before the first ';' after it. If the sentence is absent,
                // responseErrorMessage stays null, the next IndexOf throws, and the catch puts the
                // whole page into errorDesc.
                int num = html.IndexOf("The requested URL was rejected. Please consult with your administrator.");
                if (num > 0)
                {
                    responseMessage.responseErrorMessage = html.Substring(num);
                }

                num = responseMessage.responseErrorMessage.IndexOf(";");
                if (num > 0)
                {
                    responseMessage.responseErrorMessage = responseMessage.responseErrorMessage.Substring(0, num);
                }
            }
            catch (global::System.Exception)
            {
                if (string.IsNullOrEmpty(responseMessage.errorDesc))
                {
                    responseMessage.errorDesc = html;
                }
            }

            return responseMessage;
        }

        /// <summary>
        /// Reports only whether parsing completed, so a well-formed reply that carries an error
        /// code still reports true.
        /// </summary>
        public bool ValidResponse
        {
            get
            {
                return this.ValidResponseS;
            }
        }

        /// <summary>
        /// XML Parse method.
        /// </summary>
        /// <param name="xml">XML to parse.</param>
        public void parseXml(string xml)
        {
            try
            {
                // rawXml and body are set before reading, so they hold the input even when parsing
                // then fails.
                rawXml = xml;
                ExtractBody(xml);
                StringReader stringReader = new StringReader(xml);
                try
                {
                    XmlTextReader xmlTextReader = new XmlTextReader(stringReader);
                    try
                    {
                        // DTDs are refused and no resolver is set, so the reader fetches no
                        // external entities.
                        xmlTextReader.WhitespaceHandling = WhitespaceHandling.None;
                        xmlTextReader.DtdProcessing = DtdProcessing.Prohibit;
                        xmlTextReader.XmlResolver = null;
                        while (xmlTextReader.Read())
                        {
                            if (xmlTextReader.NodeType == XmlNodeType.Element)
                            {
                                string text;
                                if ((text = xmlTextReader.LocalName) != null)
                                {
                                    Dictionary <string, int> dictionary;
                                    if (ResponseMessage.elementIndexes == null)
                                    {
                                        dictionary = new Dictionary<string, int>(8);
                                        dictionary.Add("odpoved", 0);
                                        dictionary.Add("Potvrdenie", 1);
                                        dictionary.Add("Potvrdenie2", 2);
                                        dictionary.Add("ReturnCode", 3);
                                        dictionary.Add("ReturnCodeText", 4);
                                        dictionary.Add("Detail", 5);
                                        dictionary.Add("Warning", 6);
                                        dictionary.Add("Nastavenie", 7);
                                        ResponseMessage.elementIndexes = dictionary;
                                    }

                                    int num;
                                    // Matching is by local name, so namespace prefixes do not
                                    // affect dispatch, and unknown elements are skipped.
                                    if (ResponseMessage.elementIndexes.TryGetValue(text, out num))
                                    {
                                        switch (num)
                                        {
                                            case 0:
                                                this.UUID = xmlTextReader.GetAttribute("UUID");
                                                this.datumPrijatiaFS = xmlTextReader.GetAttribute("PrijemDatum");
                                                this.requestId = xmlTextReader.GetAttribute("Ver");
                                                continue;
                                            case 1:
                                                this.receiptId = xmlTextReader.GetAttribute("PrijemDatum");
                                                continue;
                                            case 2:
                                                this.dakPouzity = xmlTextReader.GetAttribute("PrijemDatum");
                                                continue;
                                            case 3:
                                                // Kod is preferred, and id is used only when Kod is
                                                // absent.
                                                this.errorCode = xmlTextReader.GetAttribute("Kod") ?? xmlTextReader.GetAttribute("id");
                                                continue;
                                            case 4:
                                                // Advances one node to take the element's text,
                                                // which assumes the text directly follows the start
                                                // tag.
                                                xmlTextReader.Read();
                                                this.errorText = xmlTextReader.Value;
                                                continue;
                                            case 5:
                                                xmlTextReader.Read();
                                                this.errorDesc = xmlTextReader.Value;
                                                continue;
                                            case 6:
                                                xmlTextReader.Read();
                                                this.validationErrors.Add(xmlTextReader.Value);
                                                continue;
                                            case 7:
                                                // Nastavenie breaks out of the switch so the text
                                                // read below runs; every other case continues the
                                                // loop instead.
                                                break;
                                            default:
                                                continue;
                                        }

                                        xmlTextReader.Read();
                                        this.samovyCrpKod = xmlTextReader.Value;
                                    }
                                }
                            }
                        }
                    }
                    finally
                    {
                        ((IDisposable)xmlTextReader).Dispose();
                    }
                }
                finally
                {
                    ((IDisposable)stringReader).Dispose();
                }

                // Reached only when the whole document was read without an exception.
                this.ValidResponseS = true;
            }
            catch (global::System.Exception ex)
            {
                // Any failure, including malformed XML, is recorded in errorText and replaces a
                // ReturnCodeText value read earlier.
                this.ValidResponseS = false;
                this.errorText = "Error parsing XML: " + ex.Message;
            }
        }

        /// <summary>
        /// Validation of the signature.
        /// </summary>
        /// <returns>Returns true if signature is valid.</returns>
        public bool Validate()
        {
            try
            {
                XmlDocument xmlDocument = new XmlDocument();
                xmlDocument.XmlResolver = null;
                // Whitespace is preserved because the signed content must match the received text
                // exactly for the digest check to pass.
                xmlDocument.PreserveWhitespace = true;
                xmlDocument.LoadXml(rawXml);
                // The certificate comes from the Nastavenie text captured by parseXml; a missing
                // or malformed value ends in the catch and returns false.
                var certificate = new X509Certificate2(Convert.FromBase64String(samovyCrpKod));
                XmlNodeList elementsByTagName = xmlDocument.GetElementsByTagName("Signature");
                SignedXml signedXml = new SignedXml(xmlDocument);
                // Only the first Signature element is checked; if there is none, the indexer
                // yields null, LoadXml throws and the result is false.
                signedXml.LoadXml((XmlElement)elementsByTagName[0]);
                bool result;
                // With verifySignatureOnly set to true, only the signature value is checked
                // against the certificate's key, and the certificate chain is not built or
                // validated.
                result = signedXml.CheckSignature(certificate, true);
                return result;
            }
            catch (global::System.Exception)
            {
            }

            // Every exception above is swallowed, so callers only ever see false for any failure.
            return false;
        }

        private void ExtractBody(string xml)
        {
            // Body becomes the slice of length num2 - num + 11 starting at the first
            // "<Potvrdenie", provided a "</Potvrdenie>" occurs more than 11 characters later;
            // otherwise the whole input is kept. Example: opening at 100 and closing at 300 gives
            // Substring(100, 211).
            int num = xml.IndexOf("<Potvrdenie");
            int num2 = xml.IndexOf("</Potvrdenie>");
            if (num > -1 && num2 > num + 11)
            {
                this.body = xml.Substring(num, num2 - num + 11);
                return;
            }

            this.body = xml;
        }

        /// <summary>
        /// Returns receipt identifier from response message.
        /// </summary>
        /// <returns>Receipt identifier</returns>
        public string getReceiptId()
        {
            return this.receiptId;
        }

        /// <summary>
        /// Returns description from response message.
        /// </summary>
        /// <returns>Error description</returns>
        public string getDescription()
        {
            return this.errorDesc;
        }

        /// <summary>
        /// Returns text from response message.
        /// </summary>
        /// <returns>Error text</returns>
        public string getText()
        {
            return this.errorText;
        }

        /// <summary>
        /// Returns eKasa error code from response message.
        /// </summary>
        /// <returns>Error code</returns>
        public string getEkasaErrorCode()
        {
            return this.errorCode;
        }

        /// <summary>
        /// Returns body from SOAP body.
        /// </summary>
        /// <returns>Receipt XML</returns>
        public string getBody()
        {
            return this.body;
        }

        /// <summary>
        /// Returns response code from response message.
        /// </summary>
        public int getResponseCode()
        {
            // HTTP-level status set by the caller, not read from the XML.
            return this.statusCode;
        }

        /// <summary>
        /// Sets response code.
        /// </summary>
        /// <param name="responseCode">Response code</param>
        public void setResponseCode(int responseCode)
        {
            this.statusCode = responseCode;
        }

        /// <summary>
        /// Sets eKasa error code.
        /// </summary>
        /// <param name="responseCode">Error code</param>
        public void setekasaErrorCode(string responseCode)
        {
            // Overwrites any code parsed from ReturnCode.
            this.errorCode = responseCode;
        }

        /// <summary>
        /// Returns response message body.
        /// </summary>
        /// <returns>Response message body</returns>
        public string getResponseData()
        {
            return this.responseData;
        }

        /// <summary>
        /// Sets response message body.
        /// </summary>
        /// <param name="responseData">Response message body.</param>
        public void setResponseData(string responseData)
        {
            this.responseData = responseData;
        }

        /// <summary>
        /// Returns list of validation errors.
        /// </summary>
        /// <returns>List of validation errors</returns>
        public List<string> getValidationErrors()
        {
            // Returns the live list, so changes made by the caller affect this instance.
            return this.validationErrors;
        }

        public string getResponseErrorMessage()
        {
            // Set by FromFirewallHTML or setResponseErrorMessage; parseXml never fills it.
            return this.responseErrorMessage;
        }

        public void setResponseErrorMessage(string responseErrorMessage)
        {
            this.responseErrorMessage = responseErrorMessage;
        }
    }
}
