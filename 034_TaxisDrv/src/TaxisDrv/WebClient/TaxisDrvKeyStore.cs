/*
 * Loads a signing identity from an XML document whose Data element holds a base64,
 * password-protected certificate bundle, then signs and hashes values with its RSA key.
 * LoadFromXml deserializes the XML fields, and LoadCertificate then decodes Data with the password
 * and picks a chain element that has a private key. It copies that key into a new RSA provider and
 * reads DIC, CashRegisterCode and the expiry from the certificate. Every signing helper goes
 * through rsaProvider, so an instance can sign only after LoadCertificate or the certificate
 * constructor has run; the static hash helpers need no key.
 */
using System;
using System.IO;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml;
using System.Xml.Serialization;


namespace TaxisDrv.WebClient
{
    [XmlRoot(ElementName = "AuthData", Namespace = "http://financnasprava.sk/ekasa/udaje/schema/v2")]
    public partial class TaxisDrvKeyStore
    {
        /// <summary>
        /// Key used by every signing method: an imported copy of the certificate's private RSA
        /// parameters, held in a provider opened with a named CSP.
        /// </summary>
        private RSA rsaProvider;

        /// <summary>
        /// The certificate whose private key was chosen; it also supplies the subject values and
        /// the raw bytes used by CreateSecToken.
        /// </summary>
        private X509Certificate2 certificate;

        private string keyStoreType;

        /// <summary>
        /// Base64 text of the certificate bundle, filled by XML deserialization through the public
        /// Data property and decoded in LoadCertificate.
        /// </summary>
        private string data;

        private string certificateAlias;

        /// <summary>
        /// DIC, CashRegisterCode and ExpirationDate stay empty or MinValue until LoadCertificate
        /// fills them; they expose only getters, so XML deserialization does not set them.
        /// </summary>
        private string dic = string.Empty;

        private string cashRegisterCode = string.Empty;

        private DateTime expirationDate = System.DateTime.MinValue;

        public TaxisDrvKeyStore()
        {
        }

        /// <summary>
        /// Loader from X509 certificate
        /// </summary>
        /// <param name="cert"></param>
        public TaxisDrvKeyStore(X509Certificate2 cert)
        {
            // The private key must be an exportable RSACryptoServiceProvider, because its private
            // parameters are exported and re-imported. Unlike LoadCertificate, this path leaves
            // DIC, CashRegisterCode and ExpirationDate at their defaults.
            this.certificate = cert;
            var rsacsp = (RSACryptoServiceProvider) this.certificate.PrivateKey;
            RSAParameters rsaparameters = rsacsp.ExportParameters(true);
            CspParameters cspParameters = new CspParameters();
            // A provider of this CSP type supports SHA-256, which SHA256withRSA uses with this
            // key.
            cspParameters.ProviderName = "Microsoft Enhanced RSA and AES Cryptographic Provider";
            this.rsaProvider = new RSACryptoServiceProvider(cspParameters);
            this.rsaProvider.ImportParameters(rsaparameters);
        }

        /// <summary>
        /// Exports keystore type.
        /// </summary>
        public string KeyStoreType
        {
            get
            {
                return this.keyStoreType;
            }

            set
            {
                this.keyStoreType = value;
            }
        }

        /// <summary>
        /// Exports internal certificate data.
        /// </summary>
        public string Data
        {
            get
            {
                return this.data;
            }

            set
            {
                this.data = value;
            }
        }

        /// <summary>
        /// Exports alias of the certificate.
        /// </summary>
        public string CertificateAlias
        {
            get
            {
                return this.certificateAlias;
            }

            set
            {
                this.certificateAlias = value;
            }
        }

        /// <summary>
        /// Exports DIC.
        /// </summary>
        public string DIC
        {
            get
            {
                return this.dic;
            }
        }

        /// <summary>
        /// Exports POD identifier.
        /// </summary>
        public string CashRegisterCode
        {
            get
            {
                return this.cashRegisterCode;
            }
        }

        /// <summary>
        /// Exports expiration date of the certificate.
        /// </summary>
        public DateTime ExpirationDate
        {
            get
            {
                return this.expirationDate;
            }
        }

        private string ExtractSubjectValue(string subjectName, string prefix)
        {
            // Finds prefix in the certificate's subject and returns the text after it, up to the
            // first comma or space. Example: subject "CN=x, ICA=12345, O=y" with prefix "ICA="
            // gives "12345"; a missing prefix gives an empty string.
            int index = this.certificate.SubjectName.Name.IndexOf(prefix);
            if (index == -1)
            {
                return string.Empty;
            }

            string text = subjectName.Substring(index + prefix.Length);
            if (!String.IsNullOrEmpty(text))
            {
                int num = text.IndexOf(',');
                if (num != -1)
                {
                    text = text.Substring(0, num);
                }

                num = text.IndexOf(' ');
                if (num != -1)
                {
                    text = text.Substring(0, num);
                }
            }

            return text;
        }

        /// <summary>
        /// Loads certificate and private key from keystore data.
        /// </summary>
        /// <param name="password">Keystore password</param>
        private void LoadCertificate(string password)
        {
            // Exportable is required because the private key parameters are exported a few lines
            // below.
            this.certificate = new X509Certificate2(Convert.FromBase64String(this.Data), password, X509KeyStorageFlags.Exportable);
            X509Chain x509Chain = new X509Chain();
            // The chain is built only to walk its elements; the Build result is not checked, and
            // certificates outside their validity period are tolerated.
            x509Chain.ChainPolicy.VerificationFlags = X509VerificationFlags.IgnoreNotTimeValid;
            // When a retrieval timeout is configured, it bounds online fetches and also turns off
            // revocation checking.
            if (TaxisDrv.currentSettings != null && TaxisDrv.currentSettings.CertificateRetrievalTimeout > 0.0)
            {
                x509Chain.ChainPolicy.UrlRetrievalTimeout = global::System.TimeSpan.FromMilliseconds(TaxisDrv.currentSettings.CertificateRetrievalTimeout);
                x509Chain.ChainPolicy.RevocationMode = X509RevocationMode.NoCheck;
            }

            x509Chain.Build(this.certificate);
            // The first element with a private key becomes the working certificate; if none has
            // one, the loaded certificate is kept.
            foreach (X509ChainElement item in x509Chain.ChainElements)
            {
                if (item.Certificate.HasPrivateKey)
                {
                    this.certificate = item.Certificate;
                    break;
                }
            }

            var rsacsp = (RSACryptoServiceProvider) this.certificate.PrivateKey;
            RSAParameters rsaparameters = rsacsp.ExportParameters(true);
            CspParameters cspParameters = new CspParameters();
            cspParameters.ProviderName = "Microsoft Enhanced RSA and AES Cryptographic Provider";
            this.rsaProvider = new RSACryptoServiceProvider(cspParameters);
            this.rsaProvider.ImportParameters(rsaparameters);
            // DIC is looked up with the short OID prefix first, then with the "OID." spelling.
            this.dic = this.ExtractSubjectValue(this.certificate.SubjectName.Name, "2.5.4.97=NTRSK-");
            if (string.IsNullOrEmpty(this.dic))
            {
                this.dic = this.ExtractSubjectValue(this.certificate.SubjectName.Name, "OID.2.5.4.97=NTRSK-");
            }

            try
            {
                // The register code is tried with "ICA " and then "ICA=", falling back to the
                // certificate's friendly name when neither is found or extraction throws.
                this.cashRegisterCode = this.ExtractSubjectValue(this.certificate.SubjectName.Name, "ICA ");
                if (string.IsNullOrEmpty(this.cashRegisterCode))
                {
                    this.cashRegisterCode = this.ExtractSubjectValue(this.certificate.SubjectName.Name, "ICA=");
                    if (string.IsNullOrEmpty(this.cashRegisterCode))
                    {
                        this.cashRegisterCode = this.certificate.FriendlyName;
                    }
                }
            }
            catch (global::System.Exception)
            {
                this.cashRegisterCode = this.certificate.FriendlyName;
            }

            // GetExpirationDateString returns a local-time string in the current culture, and
            // DateTime.Parse reads it back with that same culture.
            this.expirationDate = DateTime.Parse(this.certificate.GetExpirationDateString());
        }

        /// <summary>
        /// Loader from file
        /// </summary>
        public static TaxisDrvKeyStore LoadFromXmlFile(string path, string password)
        {
            string text = File.ReadAllText(path);
            // Reads the whole file as text and passes it with the password to LoadFromXml.
            return TaxisDrvKeyStore.LoadFromXml(text, password);
        }

        /// <summary>
        /// Loader from XML string
        /// </summary>
        public static TaxisDrvKeyStore LoadFromXml(string xmlData, string password)
        {
            TaxisDrvKeyStore taxisDrvKeyStore = null;
            var xmlSerializer = new System.Xml.Serialization.XmlSerializer(typeof(TaxisDrvKeyStore));
            StringReader stringReader = new StringReader(xmlData);
            try
            {
                taxisDrvKeyStore = (TaxisDrvKeyStore)xmlSerializer.Deserialize(stringReader);
                taxisDrvKeyStore.LoadCertificate(password);
                stringReader.Close();
            }
            catch (global::System.Exception ex)
            {
                // Checks run in this order: XML errors, then any exception with an inner
                // exception, then cryptographic errors; each is rethrown as TaxisDrvException
                // 1000. A cryptographic error that has an inner exception is therefore reported
                // with the inner message.
                if (ex is XmlException)
                {
                    throw new TaxisDrvException(1000, "Unable to read keyStore " + ex.Message + ".");
                }

                if (ex.InnerException != null || ex.InnerException is XmlException)
                {
                    throw new TaxisDrvException(1000, "Unable to read keyStore " + ex.InnerException.Message + ".");
                }

                if (ex is CryptographicException)
                {
                    throw new TaxisDrvException(1000, "Unable to read keyStore. Verify that keystore key password and PIN codes are correct.\r\nCryptographicException: " + ex.Message + ". Check error log for more details.");
                }
            }
            finally
            {
                ((IDisposable)stringReader).Dispose();
            }

            return taxisDrvKeyStore;
        }

        /// <summary>
        /// Returns certificate of this KeyStore.
        /// </summary>
        public X509Certificate2 Certificate
        {
            get
            {
                return this.certificate;
            }
        }

        /// <summary>
        /// Computes data to be signed.
        /// </summary>
        /// <param name="dataToBeSigned"></param>
        /// <returns>Computed PKP</returns>
        public string ComputePKP(string dataToBeSigned)
        {
            // Null or empty input is not signed, and the result is an empty string.
            var bvalue = new byte[] { };
            if (!string.IsNullOrEmpty(dataToBeSigned))
            {
                bvalue = this.SHA256withRSA(dataToBeSigned);
            }

            return Convert.ToBase64String(bvalue);
        }

        /// <summary>
        /// Computes OKP value from BASE64 PKP data
        /// </summary>
        public string ComputeOKP(string base64pkpstring)
        {
            return this.ComputeOKP(Convert.FromBase64String(base64pkpstring));
        }

        /// <summary>
        /// Computes OKP value from PKP data
        /// </summary>
        public string ComputeOKP(byte[] pkpdata)
        {
            // Takes the SHA-1 of the PKP bytes and returns it as lowercase hex with the leading
            // zeros removed by byte2hexTrimmed.
            HashAlgorithm hashAlgorithm = new SHA1Managed();
            var hash = hashAlgorithm.ComputeHash(pkpdata);
            return TaxisDrvKeyStore.byte2hexTrimmed(hash);
        }

        /// <summary>
        /// Creates secToken - just the certificate binary data.
        /// </summary>
        public string CreateSecToken()
        {
            // Base64 of the certificate's DER bytes only; no key material is included.
            return Convert.ToBase64String(this.Certificate.RawData);
        }

        /// <summary>
        /// Creates SHA256 digest and signature using RSA certificate.
        /// </summary>
        public byte[] SHA256withRSA(string data)
        {
            // UTF-8 encodes the text, hashes it with SHA-256, and signs the hash with PKCS#1 v1.5
            // using rsaProvider, which must already be set.
            SHA256 sha256Manager = SHA256.Create();
            var hashValue = sha256Manager.ComputeHash(Encoding.UTF8.GetBytes(data));
            RSAPKCS1SignatureFormatter rsaFormatter = new RSAPKCS1SignatureFormatter(this.rsaProvider);
            rsaFormatter.SetHashAlgorithm("SHA256");
            byte[] encryptedValue = rsaFormatter.CreateSignature(hashValue);
            return encryptedValue;
        }

        /// <summary>
        /// Creates SHA256 digest and signature using RSA certificate.
        /// </summary>
        public string SHA256withRSAbase64(string data)
        {
            return Convert.ToBase64String(this.SHA256withRSA(data));
        }

        /// <summary>
        /// Creates signature value.
        /// </summary>
        public string CreateSignatureValue(string signatureData)
        {
            return this.SHA256withRSAbase64(signatureData);
        }

        /// <summary>
        /// Creates digest value.
        /// </summary>
        public static string CreateDigestValue(string str)
        {
            // Plain SHA-256 of the UTF-8 bytes, base64 encoded; no key is involved.
            SHA256Managed sha256M = new SHA256Managed();
            var hashValue = sha256M.ComputeHash(Encoding.UTF8.GetBytes(str));
            return Convert.ToBase64String(hashValue);
        }

        /// <summary>
        /// Computes unique software identification.
        /// </summary>
        public static string ComputeSWID(string data)
        {
            // SHA-1 of the UTF-8 bytes, always 40 lowercase hex characters.
            HashAlgorithm hash = new SHA1Managed();
            var computedHash = hash.ComputeHash(Encoding.UTF8.GetBytes(data));
            return TaxisDrvKeyStore.byte2hex(computedHash);
        }

        private static string byte2hexTrimmed(byte[] bv)
        {
            // Every hex digit is a word character, so the only word boundary before a digit is at
            // the start and only leading zeros are removed. Example: "00a1ff" becomes "a1ff",
            // which makes the result shorter than 40 characters.
            var regex = new Regex("\\b0+");
            return regex.Replace(TaxisDrvKeyStore.byte2hex(bv).ToLower(), "");
        }

        public static string byte2hex(byte[] data)
        {
            StringBuilder hexString = new StringBuilder();
            // Each byte becomes exactly two lowercase hex digits, so the output is twice the input
            // length.
            for (int i = 0; i < data.Length; i++)
            {
                hexString.Append(string.Format("{0:x2}", data[i]));
            }

            return hexString.ToString();
        }
    }
}
