/*
 * Parameter and result types for license activation and for keystore and identity handling, plus a
 * Json.NET converter for Bitmap values. Most classes are plain property bags. The status classes
 * add constructors that build a failed result by passing an exception to the TaxisStatus base.
 * AuData can be filled from keystore XML: it deserializes the XML into a TaxisDrvKeyStore, copies
 * the fields across, and reports through valid whether all three are present.
 */
namespace TaxisDrvAPI
{
    using System;
    using Newtonsoft.Json.Linq;
    using Newtonsoft.Json;
    using System.Xml;
    using System.Xml.Serialization;
    using System.IO;
    using System.Drawing;
    using Newtonsoft.Json.Converters;

    public class AktivaciaLicenciePars
    {
        private string _dkp;
        private string _dic;
        private string _licencnyKluc;

        public AktivaciaLicenciePars()
        {
        }

        public string Dkp
        {
            get { return _dkp; }
            set { _dkp = value; }
        }

        public string Dic
        {
            get { return _dic; }
            set { _dic = value; }
        }

        public string LicencnyKluc
        {
            get { return _licencnyKluc; }
            set { _licencnyKluc = value; }
        }
    }

    public class AktivaciaLicencieStatus : TaxisStatus
    {
        private string _identifikatorBlokuChdu;

        public AktivaciaLicencieStatus()
        {
        }

        /// <summary>
        /// Keeps only the block identifier from the write result; the base class's parameterless
        /// constructor runs implicitly.
        /// </summary>
        internal AktivaciaLicencieStatus(TaxisDrv.CHDU.ChduResultWriteBlock response)
        {
            this.IdentifikatorBlokuChdu = response.UniqueBlockIdentifier;
        }

        internal AktivaciaLicencieStatus(Exception ex)
            : base(ex)
        {
            // Set to empty rather than null, so code reading a failed status still gets a string.
            this.IdentifikatorBlokuChdu = string.Empty;
        }

        public string IdentifikatorBlokuChdu
        {
            get { return _identifikatorBlokuChdu; }
            set { _identifikatorBlokuChdu = value; }
        }
    }

    public class AuData
    {
        public AuData()
        {
        }

        /// <summary>
        /// Deserializes the XML with XmlSerializer and copies its three fields. Two kinds of
        /// exception are rethrown as TaxisDrvException with code 1000 and the underlying message
        /// appended: an XmlException, and any exception that carries an inner exception.
        /// XmlSerializer reports parse errors the second way, as an InvalidOperationException
        /// wrapping the XmlException.
        /// </summary>
        public AuData(string xml)
        {
            TaxisDrv.WebClient.TaxisDrvKeyStore readedKeyStore = null;
            XmlSerializer serializer = new XmlSerializer(typeof(TaxisDrv.WebClient.TaxisDrvKeyStore));

            using (StringReader reader = new StringReader(xml))
            {
                try
                {
                    readedKeyStore = (TaxisDrv.WebClient.TaxisDrvKeyStore)serializer.Deserialize(reader);
                    
                    reader.Close();
                }
                catch (Exception ex)
                {
                    if (ex is XmlException)
                    {
                        throw new TaxisDrv.TaxisDrvException(1000, "Nie je možne pretransformovať XML. " + ex.Message + " prosím kontaktujte technickúpodporu aplikácie Regionálnej integrácie.");
                    }
                    else if (ex.InnerException != null || ex.InnerException is XmlException)
                    {
                        throw new TaxisDrv.TaxisDrvException(1000, "Nie je možne pretransformovať XML. " + ex.InnerException.Message + " prosím kontaktujte technickúpodporu aplikácie Regionálnej integrácie.");
                    }
                }
            }



            this.keyStoreType = readedKeyStore.KeyStoreType;
            this.data = readedKeyStore.Data;
            this.certificateAlias = readedKeyStore.CertificateAlias;
        }

        private string _keyStoreType;
        private string _data;
        private string _certificateAlias;

        public string keyStoreType
        {
            get { return _keyStoreType; }
            set { _keyStoreType = value; }
        }

        public string data
        {
            get { return _data; }
            set { _data = value; }
        }

        public string certificateAlias
        {
            get { return _certificateAlias; }
            set { _certificateAlias = value; }
        }

        /// <summary>
        /// True only when keyStoreType, data and certificateAlias are all non-null and non-empty.
        /// The setter discards its value, so assigning valid, e.g. during deserialization, changes
        /// nothing.
        /// </summary>
        public bool valid
        {
            get
            {
                bool bRetVal = false;

                if (!string.IsNullOrEmpty(this.keyStoreType))
                    if (!string.IsNullOrEmpty(this.data))
                        if (!string.IsNullOrEmpty(this.certificateAlias))
                            bRetVal = true;

                return bRetVal;
            }
            set { }
        }
    }

    public class AuIuParams
    {
        private string _au;
        private string _iu;
        private string _pass;
        private string _passOld;
        private bool _kontrolujDkp;

        /// <summary>
        /// kontrolujDkp starts true; the other fields start null.
        /// </summary>
        public AuIuParams()
        {
            this.kontrolujDkp = true;
        }

        public string au { get { return this._au; } set { this._au = value; } }
        public string iu { get { return this._iu; } set { this._iu = value; } }
        public string pass { get { return this._pass; } set { this._pass = value; } }
        public string passOld { get { return this._passOld; } set { this._passOld = value; } }
        public bool kontrolujDkp { get { return this._kontrolujDkp; } set { this._kontrolujDkp = value; } }
    }

    /// <summary>
    /// AuOk and IuOk are plain flags set by whoever builds the status; nothing here derives them
    /// from au or iu.
    /// </summary>
    public class AuIuStatus : TaxisStatus
    {
        private AuData _au;
        private TaxisAuthKeystore _keystore;
        private TaxisIdentityData _iu;
        private bool _auOk;
        private bool _iuOk;

        public AuIuStatus()
        {
        }

        public AuIuStatus(Exception ex)
            : base(ex)
        {
        }

        public AuData au { get { return this._au; } set { this._au = value; } }
        public TaxisAuthKeystore keystore { get { return this._keystore; } set { this._keystore = value; } }
        public TaxisIdentityData iu { get { return this._iu; } set { this._iu = value; } }
        public bool AuOk { get { return this._auOk; } set { this._auOk = value; } }
        public bool IuOk { get { return this._iuOk; } set { this._iuOk = value; } }
    }

    public class AuStatus : TaxisStatus
    {
        private AuData _au;
        private TaxisAuthKeystore _keystore;

        public AuStatus()
        {
        }

        public AuStatus(Exception ex)
            : base(ex)
        {
        }

        public AuData au { get { return this._au; } set { this._au = value; } }
        public TaxisAuthKeystore keystore { get { return this._keystore; } set { this._keystore = value; } }
    }

    /// <summary>
    /// This custom converter is used to convert PrintBitmajpPng base 64 string from JSON to System.Drawing.Bitmap.
    /// </summary>
    public class BitmapJsonConverter : JsonConverter
    {
        public BitmapJsonConverter()
        {
        }

        /// <summary>
        /// Matches only typeof(Bitmap) exactly, by type equality.
        /// </summary>
        public override bool CanConvert(Type objectType)
        {
            return (objectType == typeof(Bitmap));
        }

        /// <summary>
        /// Encodes the image as PNG whatever its source format and writes it as one Base64 string
        /// token. value must be a Bitmap, or the cast throws.
        /// </summary>
        public override void WriteJson(JsonWriter jtw, object value, JsonSerializer serializer)
        {
            byte[] bytes = null;
            using (MemoryStream ms = new MemoryStream())
            {
                ((Bitmap)value).Save(ms, System.Drawing.Imaging.ImageFormat.Png);
                bytes = ms.ToArray();
            }
            jtw.WriteValue(Convert.ToBase64String(bytes));
        }

        public override bool CanRead
        {
            get { return true; }
        }

        /// <summary>
        /// A JSON null gives null. Any other token must be a string holding Base64 image bytes: a
        /// non-string token fails the cast, and malformed Base64 makes FromBase64String throw
        /// FormatException.
        /// </summary>
        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            if (reader.TokenType == JsonToken.Null)
                return null;

            string v = (string)reader.Value;

            byte[] bytes = Convert.FromBase64String(v);
            using (MemoryStream ms = new MemoryStream(bytes))
            {
                return new Bitmap(ms);
            }
        }
    }
}
