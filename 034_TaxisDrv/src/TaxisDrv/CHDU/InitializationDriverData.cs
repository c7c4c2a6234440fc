/*
 * A driver initialization record serialized under a CHDU root. Its Key holds encrypted text of the
 * form blockId#password#registerKey. BuildNextData makes the following record with an
 * AES-encrypted key. ValidateKey and GetRegisterKey decrypt Key and check its parts against
 * BlockID and a password, with Mode choosing the cipher: 1 uses the AES helpers, and any other
 * value uses the non-AES CryptoHelper pair.
 */
using System;
using System.Security.Cryptography;
using System.Xml.Serialization;
using System.ComponentModel;

namespace TaxisDrv.CHDU
{
    [Serializable()]
    [XmlRoot("CHDU")]
    public class InitializationDriverData
    {
        public InitializationDriverData()
        {
            Date = DateTime.Now;
        }

        /// <summary>
        /// The serializer ignores BlockID, so the caller must set it before ValidateKey or
        /// GetRegisterKey, which compare the key's first part with BlockID - 1.
        /// </summary>
        [XmlIgnore]
        public long BlockID { get; set; }

        [XmlElement("KEY")]
        public string Key { get; set; }

        [XmlElement("DT")]
        public DateTime Date { get; set; }

        [XmlElement("ESN")]
        public string ExternalSerialNumber { get; set; }

        /// <summary>
        /// With DefaultValue(0), a Mode of 0 is left out of the XML and reads back as 0, which
        /// selects the non-AES decryption.
        /// </summary>
        [XmlElement("MODE")]
        [DefaultValue(0)]
        public int Mode { get; set; }

        [XmlElement("MSG"), DefaultValue("")]
        public string Message { get; set; }

        [XmlElement("DIC"), DefaultValue("")]
        public string DIC { get; set; }

        /// <summary>
        /// The new key embeds the register key decoded from this record's Key, or an empty string
        /// when that fails. With idMessageOfRegistr 42 the plain text starts with 41#password#,
        /// which validates once the new record's BlockID is 42. Message and DIC are not copied.
        /// </summary>
        internal InitializationDriverData BuildNextData(string registerpasswd, long idMessageOfRegistr)
        {
            InitializationDriverData idd = new InitializationDriverData();
            idd.Date = DateTime.Now;
            idd.Key = (idMessageOfRegistr - 1).ToString() + '#' + registerpasswd + '#' + GetRegisterKey(registerpasswd);
            idd.Key = CryptoHelper.EncryptAes(idd.Key, registerpasswd);
            idd.ExternalSerialNumber = this.ExternalSerialNumber;
            idd.Mode = 1;
            return idd;
        }
        internal bool ValidateKey(string registerpasswd)
        {
            if (!string.IsNullOrEmpty(Key))
            {
                string key = string.Empty;

                if (Mode == 1)
                    key = CryptoHelper.DecryptAes(Key, registerpasswd);
                else
                    key = CryptoHelper.Decrypt(Key, registerpasswd);

                // The text is split on every '#', so a password containing '#' never matches
                // texts[1].
                string[] texts = key.Split('#');
                if (texts.Length >= 3)
                {
                    if (texts[0] != (BlockID - 1).ToString())
                        return false;
                    if (texts[1] != registerpasswd)
                        return false;
                    // texts[1] already equals the password at this point, so this returns false
                    // only for an empty password.
                    return !string.IsNullOrEmpty(texts[1]);
                }
            }
            return false;
        }
        public string GetRegisterKey(string passwd)
        {
            if (!string.IsNullOrEmpty(Key))
            {
                string key = string.Empty;

                if (Mode == 1)
                    key = CryptoHelper.DecryptAes(Key, passwd);
                else
                    key = CryptoHelper.Decrypt(Key, passwd);

                string[] texts = key.Split('#');
                if (texts.Length >= 3)
                {
                    if (texts[0] != (BlockID - 1).ToString())
                        return string.Empty;
                    if (texts[1] != passwd)
                        return string.Empty;
                    // Only the third part is returned, so a register key containing '#' comes back
                    // cut at its first '#'.
                    return texts[2];
                }
            }
            return string.Empty;
        }
        public byte[] GetBytes()
        {
            return BConvert.GetObjectBytes(this);
        }
    }
}
