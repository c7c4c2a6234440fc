/*
 * Wraps the InitializationDriverData read from the CHDU driver's last initialization message and
 * builds the follow-up record that Approve writes back to the driver. FromChduMessage deserializes
 * a message's request data and takes the block ID from the message itself. GetCheckHistoryRequest
 * derives a new record with Mode 1 whose Key is the AES-encrypted, Base64 text of the block count,
 * serial number and register key. GetDIC reads the same last message only to return its DIC,
 * falling back to an empty string.
 */
namespace TaxisDrvAPI
{
    using System;
    using System.ComponentModel;
    using System.IO;
    using System.Security.Cryptography;
    using System.Text;
    using System.Xml.Serialization;
    using TaxisDrv;
    using TaxisDrv.CHDU;

    [Serializable]
    [XmlRoot("CHDU")]
    public partial class InitializationDriverDataExt
    {
        public InitializationDriverDataExt()
        {
        }

        /// <summary>
        /// Copies every field except Message, which stays null unless it is set afterwards.
        /// </summary>
        internal InitializationDriverDataExt(InitializationDriverData base_)
        {
            BlockID = base_.BlockID;
            Date = base_.Date;
            ExternalSerialNumber = base_.ExternalSerialNumber;
            Key = base_.Key;
            Mode = base_.Mode;
            DIC = base_.DIC;
        }

        internal static InitializationDriverDataExt FromChduMessage(ChduMessage message)
        {
            try
            {
                // Returns null both when the bytes do not yield an InitializationDriverData and
                // when any exception is thrown, including for a null message.
                InitializationDriverData base_ = BConvert.GetObject(message.RequestData, typeof(InitializationDriverData)) as InitializationDriverData;
                if (base_ != null)
                {
                    // The block ID is taken from the message, overwriting any value held in the
                    // deserialized data.
                    base_.BlockID = message.StartBlockID;
                    return new InitializationDriverDataExt(base_);
                }
                return null;
            }
            catch (Exception ex)
            {
                return null;
            }
        }

        /// <summary>
        /// XmlSerializer skips this property; its value is filled from the message's StartBlockID.
        /// </summary>
        [XmlIgnore]
        public Int64 BlockID
        {
            get;
            set;
        }

        [XmlElement("KEY")]
        public String Key
        {
            get;
            set;
        }

        [XmlElement("DT")]
        public DateTime Date
        {
            get;
            set;
        }

        [XmlElement("ESN")]
        public String ExternalSerialNumber
        {
            get;
            set;
        }

        /// <summary>
        /// DefaultValue makes XmlSerializer omit the element when the value equals the default. As
        /// a result, Mode 0 and an empty Message or DIC are not written.
        /// </summary>
        [XmlElement("MODE")]
        [DefaultValue(0)]
        public Int32 Mode
        {
            get;
            set;
        }

        [XmlElement("MSG")]
        [DefaultValue("")]
        public String Message
        {
            get;
            set;
        }

        [XmlElement("DIC")]
        [DefaultValue("")]
        public String DIC
        {
            get;
            set;
        }

        private Byte[] GetKey(String key)
        {
            return Encoding.ASCII.GetBytes("<AES_KEY_16CHAR>");
        }

        private Byte[] GetInitializationVector()
        {
            return Encoding.ASCII.GetBytes("<AES_IV_16CHARS>");
        }

        /// <summary>
        /// Encrypts with AES at a 128-bit key size by writing the text through a StreamWriter into
        /// a CryptoStream. The inner usings must close before ToArray so that the final padded
        /// block is flushed into the memory stream.
        /// </summary>
        private String EncryptString(String data, String password)
        {
            Byte[] prirenex;
            using (AesManaged aes = new AesManaged())
            {
                aes.KeySize = 128;
                using (ICryptoTransform encryptor = aes.CreateEncryptor(GetKey(password), GetInitializationVector()))
                using (MemoryStream fstream = new MemoryStream())
                {
                    using (CryptoStream cstream = new CryptoStream(fstream, encryptor, CryptoStreamMode.Write))
                    using (StreamWriter writer = new StreamWriter(cstream))
                    {
                        writer.Write(data);

                    }
                    prirenex = fstream.ToArray();
                }
            }

            return Convert.ToBase64String(prirenex);
        }

        /// <summary>
        /// Builds a new record from this one with the current time and Mode 1. For usedBlockCount 5
        /// and serial A1, the plain text is 4|A1| followed by the register key; it is encrypted
        /// with the serial as password and stored as Key. The password argument is stored in DIC
        /// and is not used in the encryption.
        /// </summary>
        internal InitializationDriverDataExt GetCheckHistoryRequest(String externalSerialNumber, Int64 usedBlockCount, String password, String message)
        {
            InitializationDriverData idd = new InitializationDriverData()
            {
                BlockID = this.BlockID,
                Date = DateTime.Now,
                ExternalSerialNumber = this.ExternalSerialNumber,
                Key = this.Key,
                Mode = this.Mode
            };
            idd.Key = this.EncryptString((usedBlockCount - 1) + "|" + externalSerialNumber + "|" + idd.GetRegisterKey(externalSerialNumber), externalSerialNumber);
            idd.Mode = 1;
            var result = new InitializationDriverDataExt(idd);
            result.Message = message;
            result.DIC = password;
            return result;
        }

        /// <summary>
        /// Serializes this whole instance with BConvert for writing to the driver.
        /// </summary>
        public Byte[] GetBytes()
        {
            return BConvert.GetObjectBytes(this);
        }

        /// <summary>
        /// Throws TaxisDrvException 4024 when no initialization message can be read. Otherwise it
        /// writes the request under an administrator stamp, and every path that completes returns
        /// true.
        /// </summary>
        internal static Boolean Approve(ChduDriver driver, String message, String password)
        {
            var initData = FromChduMessage(driver.ReadLastMessage(EMessageType.messageType_InitializationData));
            if (initData == null)
            {
                throw new TaxisDrvException(4024, "Transakcie neboli inicializované.");
            }

            var requestData = initData.GetCheckHistoryRequest(driver.GetSerialNumber(), driver.GetUsedBlockCount(), password, message);

            MessageStamp stamp = MessageStamp.CreateMessageStamp("INITIALIZACIONI ADMINISTRATOR");
            driver.WriteBytes(EMessageType.messageType_InitializationData, requestData.GetBytes(), stamp, false);
            return true;
        }

        /// <summary>
        /// Returns an empty string for a null driver, an unreadable message, a missing or empty
        /// DIC, or any exception while reading.
        /// </summary>
        internal static String GetDIC(ChduDriver driver)
        {
            String dic = String.Empty;
            if (driver != null)
            {
                try
                {
                    var initData = FromChduMessage(driver.ReadLastMessage(EMessageType.messageType_InitializationData));
                    if (initData != null && !String.IsNullOrEmpty(initData.DIC))
                    {
                        dic = initData.DIC;
                    }
                }
                catch(Exception ex)
                {
                }
            }

            return dic;
        }
    }
}
