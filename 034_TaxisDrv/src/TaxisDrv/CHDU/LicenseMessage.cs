/*
 * A license record serialized under a LIC root with KEY, DKP and DIC elements, each left out when
 * empty. VerifyLicense checks a given identifier against Dkp and then passes Key through the
 * LicenseCrypto helpers, returning false as soon as a step fails.
 */
using System;
using System.Xml.Serialization;
using System.ComponentModel;
using System.Xml;

namespace TaxisDrv.CHDU
{
    [Serializable()]
    [XmlRoot("LIC")]
    public sealed class LicenseMessage
    {
        public LicenseMessage()
        {
        }

        [XmlElement("KEY"), DefaultValue("")]
        public string Key { get; set; }

        [XmlElement("DKP"), DefaultValue("")]
        public string Dkp { get; set; }

        [XmlElement("DIC"), DefaultValue("")]
        public string Dic { get; set; }

        private string GetDic()
        {
            return Dic;
        }
        private string GetDkp()
        {
            return Dkp;
        }

        internal bool VerifyLicense(string dicFce)
        {
            // A null argument is replaced with Dkp itself, so the comparison below passes and only
            // the Key checks decide.
            if (dicFce == null)
                dicFce = GetDkp();
            if (dicFce != GetDkp())
                return false;
            string lic = LicenseCrypto.ank(Key);
            if (string.IsNullOrEmpty(lic))
            {
                return false;
            }

            var file = LicenseCrypto.df(lic);
            var key = LicenseCrypto.de(dicFce);
            bool verify = LicenseCrypto.anj(LicenseCrypto.df(file, key), LicenseCrypto.de(file, key));
            return verify;
        }

        internal byte[] GetBytes()
        {
            return BConvert.GetObjectBytes(this);
        }
    }
}
