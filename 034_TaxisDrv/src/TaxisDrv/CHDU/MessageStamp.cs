/*
 * Holds the state record attached to a message: fail-block data, receipt numbers and dates, block
 * ids, totals and amounts in five categories, financial-statement blocks, a license and a hash. It
 * reads and writes this record in two forms. One is a '~'-separated token string and the other is
 * XML. CreateMessageStamp picks the form from the first character of the input. GetMessageString,
 * ToBytes and SerializeAs write the record back out. The private _messageStampType records which
 * form a stamp came from or is written as, and it decides which fields go into the SHA-1 hash and
 * how CompareExternalId normalizes its argument. For this reason SerializeAs sets the type before
 * it recomputes HashCode.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;
using TaxisDrv.CHDU.Receipts;
using System.IO;
using TaxisDrv.Helper;
using System.Xml.Serialization;
using System.Security.Cryptography;
using TaxisDrv.XmlElements;
using System.ComponentModel;
using TaxisDrv.Transport.PPDrv;
using TaxisDrv.Transport;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Správa CHDU
    /// </summary>
    [Serializable]
    [XmlRoot("STAMP")]
    public sealed class MessageStamp
    {
        #region Constances

        /// <summary>
        /// Oddelovac medzi jednotlivymi poliami v reťazci správy
        /// </summary>
        public const Char TOKEN_SEPARATOR = '~';

        /// <summary>
        /// Nahrádzajúci znak za neplatný oddelovač <see cref="TOKEN_SEPARATOR"/>
        /// </summary>
        public const Char ALTERNATIVE_FOR_SEPARATOR = '?';

        #endregion

        #region Members

        /// <summary>
        /// Externe ID dokladu
        /// </summary>
        private string _externalId;

        /// <summary>
        /// Typ záznamu o správe
        /// </summary>
        private EMessageStampType _messageStampType;

        /// <summary>
        /// SHA hashovaci algoritmus
        /// </summary>
        private static SHA1Managed _sha1 = new SHA1Managed();
        #endregion

        #region Constructors
        /// <summary>
        /// <see cref="MessageStamp"/> konštruktor
        /// </summary>
        internal MessageStamp()
        {
            // The starting values use -1 for "no block" and 0 for counts and amounts. These are
            // the same sentinels that GetMessageString leaves empty in short mode, so a fresh
            // stamp writes mostly empty tokens. CreateMessageStamp passes these values to BConvert
            // along with each token.
            LastFailBlock = -1;
            BeforeFailBlock = -1;
            FailCounts = 0;
            LastReceiptNumber = 0;
            ReceiptNumber = 0;
            // Date takes the local time when the object is built; the token parser may overwrite
            // it afterwards.
            Date = DateTime.Now;
            IdentificationID = -1;
            AutentificationID = -1;
            StartChduID = -1;
            Total_P1 = 0;
            Total_P2 = 0;
            Total_P3 = 0;
            Total_P4 = 0;
            Total_P5 = 0;
            Amount = 0;
            Amount_P1 = 0;
            Amount_P2 = 0;
            Amount_P3 = 0;
            Amount_P4 = 0;
            Amount_P5 = 0;
            Vydavok = 0;
            ReceiptType = String.Empty;
            ExternalId = String.Empty;
            BeforeFinancialStatement = -1;
            LastFinancialStatement = -1;
            // Verzia is the "z" prefix followed by the crypto helper version; GetVersion strips
            // this single leading non-digit character again when it parses a Version.
            Verzia = MessageStamp.GetPrefixVersion() + CryptoHelper.GetVersion();
            ErrorCode = 0;
            RepairBlock = -1;
            Vynimka48 = 0;
            License = String.Empty;
            HashCode = String.Empty;
            ServiceMessageType = -1;

            // defaultne textovy format (je mozne to prepisat na XML metodou CreateMessageStamp
            SetMessageStampType(EMessageStampType.TokenizeText);
            // LastTurnsFinancialStatement, FirstLoginMessageBlock and Logo are marked XmlIgnore,
            // so they appear only in the token form, at indices 34, 36 and 37.
            LastTurnsFinancialStatement = -1;
            PrintMode = 0;
            FirstLoginMessageBlock = -1;
            Logo = -1;
        }

        /// <summary>
        /// Vytvorenie kontrolnej spravy
        /// </summary>
        /// <param name="stampData">Rozšírené informácie o kontrolnej správe</param>
        internal MessageStamp(ChduStateRecord stampData)
        {
            // Copies the device state from the record. Amount_P1..P5, Vydavok, ReceiptNumber and
            // PrintMode are not assigned here, so they keep their type default of 0, which matches
            // the parameterless constructor.
            LastFailBlock = stampData.FailBlockId;
            BeforeFailBlock = -1;
            FailCounts = stampData.FailCounts;
            OldestFailBlock = stampData.OldestFailBlockDateTime;
            LastReceiptNumber = stampData.LastReceiptNumber;
            LastReceiptDate = stampData.LastReceiptDateTime;

            // The record gives no message date, so the stamp is dated at construction time.
            Date = DateTime.Now;
            IdentificationID = stampData.IdentificationBlockId;
            AutentificationID = stampData.AuthentificationBlockId;
            StartChduID = stampData.StartBlockId;
            Total_P1 = stampData.Total_P1;
            Total_P2 = stampData.Total_P2;
            Total_P3 = stampData.Total_P3;
            Total_P4 = stampData.Total_P4;
            Total_P5 = stampData.Total_P5;
            Amount = 0;
            ReceiptType = String.Empty;
            ExternalId = String.Empty;
            BeforeFinancialStatement = -1;
            LastFinancialStatement = stampData.FinancialStatementBlockId;
            Verzia = MessageStamp.GetPrefixVersion() + CryptoHelper.GetVersion();
            ErrorCode = 0;
            RepairBlock = -1;
            // The boolean flag is stored as 1 or 0 because the token and XML forms carry it as an
            // integer.
            Vynimka48 = stampData.Vynimka48 ? 1 : 0;
            // The license text comes from the last upload block id when there is one, otherwise
            // from the record date; see SetLicense.
            SetLicense(stampData.Date, stampData.LastUploadBlocId);
            HashCode = String.Empty;
            ServiceMessageType = -1;
            SetMessageStampType(EMessageStampType.TokenizeText);
            LastTurnsFinancialStatement = stampData.LastTurnsFinancialStatementBlockId;
            FirstLoginMessageBlock = -1;
            Logo = stampData.Logo;
        }

        #region Version
        /// <summary>
        /// Ziskanie prefixu verizie
        /// </summary>
        /// <returns>Vrati prefix verzie (predtym bol 'v')</returns>
        public static string GetPrefixVersion()
        {
            // Prefix for Verzia; it is a single character so that GetVersion can drop it with
            // Substring(1).
            return "z";
        }
        #endregion
        #region Create Message Stamp



        /// <summary>
        /// Vytvorenie rozšíreného informačného dátoveho bloku podľa reťazca
        /// </summary>
        /// <param name="stampData">Informačný text</param>
        /// <returns><see cref="MessageStamp"/></returns>
        public static MessageStamp CreateMessageStamp(string stampData)
        {
            // Parsing uses only the first character: '<' selects XML and TOKEN_SEPARATOR selects
            // the token form; any other input, including null or empty, falls through to return
            // null.
            MessageStamp stamp;
            if (!String.IsNullOrEmpty(stampData) && stampData[0] == '<')
            {
                try
                {
                    // A serializer is built on each call; elements map through the XmlElement
                    // names on the properties, and XmlIgnore members keep their constructor
                    // values.
                    XmlSerializer xmlSerializer = new XmlSerializer(typeof(MessageStamp));
                    MessageStamp result = xmlSerializer.Deserialize(new StringReader(stampData)) as MessageStamp;
                    // Marking the result as Xml makes CheckHash rebuild the XML field list rather
                    // than the token string, so the hash written by an XML producer can match.
                    if (result != null) result.SetMessageStampType(EMessageStampType.Xml);
                    return result;
                }
                catch (Exception)
                {
                    // Any deserialization error yields null, the same result as unrecognized
                    // input, so callers cannot tell the two apart.
                    return null;
                }
            }
            else if (!String.IsNullOrEmpty(stampData) && stampData[0] == TOKEN_SEPARATOR)
            {
                // The leading separator is dropped before splitting. GetMessageString writes a
                // leading '~' and then 38 fields, each closed by '~'. After the split this gives
                // 39 tokens, and the last one is empty. For example, "~5~~3~" begins with tokens
                // "5", "", "3".
                string[] tokens = stampData.Substring(1).Split(new char[] { TOKEN_SEPARATOR });

                // At least 34 tokens are required so that indices 0 to 33 (through HashCode)
                // exist; shorter input returns null at the end.
                if (tokens.Length > 33)
                {
                    // A new stamp supplies the sentinel defaults that each conversion below is
                    // given alongside its token.
                    stamp = new MessageStamp();
                    stamp.SetMessageStampType(EMessageStampType.TokenizeText);

                    // Token order must match the field order in GetMessageString exactly;
                    // inserting or moving a field on one side shifts every later index on the
                    // other.
                    stamp.LastFailBlock = BConvert.StringToLong(tokens[0], stamp.LastFailBlock);
                    stamp.BeforeFailBlock = BConvert.StringToLong(tokens[1], stamp.BeforeFailBlock);
                    stamp.FailCounts = BConvert.StringToInt(tokens[2], stamp.FailCounts);
                    // Dates in the token form use the same format key that GetMessageString uses;
                    // the XML string properties use a different key.
                    stamp.OldestFailBlock = BConvert.StringToDateTime(tokens[3], ResourceDecoder.Lookup(1840689718), stamp.OldestFailBlock);
                    stamp.LastReceiptNumber = BConvert.StringToInt(tokens[4], stamp.LastReceiptNumber);
                    stamp.LastReceiptDate = BConvert.StringToDateTime(tokens[5], ResourceDecoder.Lookup(1840689718), stamp.LastReceiptDate);
                    stamp.Date = BConvert.StringToDateTime(tokens[6], ResourceDecoder.Lookup(1840689718), stamp.Date);
                    stamp.IdentificationID = BConvert.StringToLong(tokens[7], stamp.IdentificationID);
                    stamp.AutentificationID = BConvert.StringToLong(tokens[8], stamp.AutentificationID);
                    stamp.StartChduID = BConvert.StringToLong(tokens[9], stamp.StartChduID);
                    // Decimals were written with '.' in place of ',', so the conversion must
                    // accept a dot separator.
                    stamp.Total_P1 = BConvert.StringToDecimal(tokens[10], stamp.Total_P1);
                    stamp.Total_P2 = BConvert.StringToDecimal(tokens[11], stamp.Total_P2);
                    stamp.Total_P3 = BConvert.StringToDecimal(tokens[12], stamp.Total_P3);
                    stamp.Total_P4 = BConvert.StringToDecimal(tokens[13], stamp.Total_P4);
                    stamp.Total_P5 = BConvert.StringToDecimal(tokens[14], stamp.Total_P5);
                    stamp.Amount = BConvert.StringToDecimal(tokens[15], stamp.Amount);
                    stamp.Amount_P1 = BConvert.StringToDecimal(tokens[16], stamp.Amount_P1);
                    stamp.Amount_P2 = BConvert.StringToDecimal(tokens[17], stamp.Amount_P2);
                    stamp.Amount_P3 = BConvert.StringToDecimal(tokens[18], stamp.Amount_P3);
                    stamp.Amount_P4 = BConvert.StringToDecimal(tokens[19], stamp.Amount_P4);
                    stamp.Amount_P5 = BConvert.StringToDecimal(tokens[20], stamp.Amount_P5);
                    stamp.Vydavok = BConvert.StringToDecimal(tokens[21], stamp.Vydavok);
                    stamp.ReceiptNumber = BConvert.StringToInt(tokens[22], stamp.ReceiptNumber);
                    // ReceiptType is taken verbatim; GetReceiptType maps any unknown text to
                    // Nedefinovany.
                    stamp.ReceiptType = tokens[23];
                    // Goes through the ExternalId setter, but after the split the token can no
                    // longer contain '~'.
                    stamp.ExternalId = tokens[24];
                    stamp.BeforeFinancialStatement = BConvert.StringToLong(tokens[25], stamp.BeforeFinancialStatement);
                    stamp.LastFinancialStatement = BConvert.StringToLong(tokens[26], stamp.LastFinancialStatement);
                    // Verzia keeps whatever prefix the sender used, for example "z" followed by a
                    // version.
                    stamp.Verzia = tokens[27];
                    stamp.ErrorCode = BConvert.StringToInt(tokens[28], stamp.ErrorCode);
                    stamp.RepairBlock = BConvert.StringToLong(tokens[29], stamp.RepairBlock);
                    stamp.Vynimka48 = BConvert.StringToInt(tokens[30], stamp.Vynimka48);
                    stamp.ServiceMessageType = BConvert.StringToInt(tokens[31], stamp.ServiceMessageType);
                    stamp.License = tokens[32];
                    // HashCode is stored as received so that CheckHash can compare it with a fresh
                    // computation.
                    stamp.HashCode = tokens[33];

                    // LastTurnsFinancialStatement and PrintMode are read together, only when
                    // indices 34 and 35 both exist.
                    if (tokens.Length > 35)
                    {
                        stamp.LastTurnsFinancialStatement = BConvert.StringToLong(tokens[34], stamp.LastTurnsFinancialStatement);
                        stamp.PrintMode = BConvert.StringToInt(tokens[35], stamp.PrintMode);
                    }

                    // Later fields are optional, so shorter token strings still parse and the
                    // missing fields keep their -1 defaults.
                    if (tokens.Length > 36)
                        stamp.FirstLoginMessageBlock = BConvert.StringToLong(tokens[36], stamp.FirstLoginMessageBlock);

                    if (tokens.Length > 37)
                        stamp.Logo = BConvert.StringToLong(tokens[37], stamp.Logo);

                    return stamp;
                }
            }
            // Reached for empty input, an unknown first character, or a token string with fewer
            // than 34 tokens.
            return null;
        }


        /// <summary>
        /// Vytvorenie rozšíreného informačného dátoveho bloku
        /// </summary>
        /// <param name="stampData">Informačný text</param>
        /// <returns>
        /// <see cref="MessageStamp"/>
        /// </returns>
        public static MessageStamp CreateMessageStamp(byte[] stampData)
        {
            // The bytes are turned into text through BConvert with a UTF-8 encoding, and the
            // string overload then dispatches on the first character.
            return MessageStamp.CreateMessageStamp(BConvert.BytesToString(stampData, new UTF8Encoding(false)));
        }

        /// <summary>
        /// Vytvorenie rozšíreného informačného dátoveho bloku
        /// </summary>
        /// <param name="stampData">Informačný text</param>
        /// <returns>
        /// <see cref="MessageStamp"/>
        /// </returns>
        public static MessageStamp CreateMessageStamp(List<byte> stampData)
        {
            // Copies the list into an array and reuses the byte overload.
            return MessageStamp.CreateMessageStamp(stampData.ToArray());
        }
        #endregion
        #endregion
        #region Properties

        #region Fail Block

        /// <summary>
        /// Poslednýblok fiskálnej pamäti
        /// </summary>
        [DefaultValue(-1)]
        [XmlElement("LFB")]
        public long LastFailBlock { get; set; }


        /// <summary>
        /// Predpokladaný blok ktorý bol čítaný pred odletom
        /// </summary>
        [XmlElement("BFB")]
        [DefaultValue(-1)]
        public long BeforeFailBlock { get; set; }

        /// <summary>
        /// Počet pádov počas vystavovania dokladu
        /// </summary>
        [DefaultValue(0)]
        [XmlElement("FC")]
        public Int32 FailCounts { get; set; }

        /// <summary>
        /// Stringova reprezentacia casu najstaršieho odletu
        /// </summary>
        [XmlElement("OFDT")]
        [DefaultValue("")]
        public String OldestFailBlockStr
        {
            get
            {
                // DateTime.MinValue stands for "unset" and is written as an empty string, which
                // matches the DefaultValue("") on the element.
                if (OldestFailBlock == DateTime.MinValue) return String.Empty;
                return OldestFailBlock.ToString(ResourceDecoder.Lookup(1840689731));
            }
            set
            {
                // An empty element restores the MinValue sentinel, so an unset date survives a
                // round trip.
                if (String.IsNullOrEmpty(value)) OldestFailBlock = DateTime.MinValue;
                else
                {
                    try
                    {
                        // The exact format is tried first. On FormatException a general parse
                        // follows, and if that parse also fails its exception propagates out of
                        // the setter.
                        OldestFailBlock = DateTime.ParseExact(value, ResourceDecoder.Lookup(1840689731), null);
                    }
                    catch (System.FormatException)
                    {
                        OldestFailBlock = DateTime.Parse(value);
                    }
                }
            }
        }

        /// <summary>
        /// Cas najstaršieho padu
        /// </summary>
        [XmlIgnore]
        public DateTime OldestFailBlock { get; set; }

        /// <summary>
        /// Poslené číslo účtu
        /// </summary>
        [DefaultValue(0)]
        [XmlElement("LRN")]
        public Int32 LastReceiptNumber { get; set; }

        /// <summary>
        /// Dátum a čas posledneho dodaneho dokladu na FS
        /// </summary>
        [XmlElement("LRNDT")]
        [DefaultValue("")]
        public String LastReceiptDateStr
        {
            get
            {
                // Same MinValue-to-empty rule as OldestFailBlockStr.
                if (LastReceiptDate == DateTime.MinValue) return String.Empty;
                return LastReceiptDate.ToString(ResourceDecoder.Lookup(1840689731));
            }
            set
            {
                // An empty value maps back to MinValue.
                if (String.IsNullOrEmpty(value)) LastReceiptDate = DateTime.MinValue;
                else
                {
                    try
                    {
                        // Exact format first, then a general parse whose failure propagates.
                        LastReceiptDate = DateTime.ParseExact(value, ResourceDecoder.Lookup(1840689731), null);
                    }
                    catch (System.FormatException)
                    {
                        LastReceiptDate = DateTime.Parse(value);
                    }
                }
            }
        }

        /// <summary>
        /// Dátum a čas posledneho dodaneho dokladu na FS
        /// </summary>
        [XmlIgnore]
        public DateTime LastReceiptDate { get; set; }

        #endregion
        #region Receipts
        /// <summary>
        /// Číslo účtu
        /// </summary>
        [DefaultValue(0)]
        [XmlElement("RN")]
        public Int32 ReceiptNumber { get; set; }

        /// <summary>
        /// Nastavenie čísla účet
        /// </summary>
        public void SetReceiptNumber(String receiptNumber, DateTime receiptDate, Boolean isNext)
        {
            // The number is parsed as an int. ReceiptNumber changes only on success. With isNext
            // it also becomes the last delivered receipt together with its date. For example, "12"
            // with isNext false sets ReceiptNumber to 12 and leaves LastReceiptNumber untouched.
            // "abc" leaves ReceiptNumber as it was and resets LastReceiptNumber to 0.
            int number;
            if (int.TryParse(receiptNumber, out number))
            {
                ReceiptNumber = number;
                if (isNext)
                {
                    // The date is updated only together with a parsed number, so LastReceiptDate
                    // and LastReceiptNumber always change as a pair here.
                    LastReceiptDate = receiptDate;
                    LastReceiptNumber = number;
                }
            }
            else LastReceiptNumber = 0;
        }

        /// <summary>
        /// Dátum a čas dokladu
        /// </summary>
        [XmlIgnore]
        public DateTime Date { get; set; }

        /// <summary>
        /// Dátum a čas dokladu v stringovom tvare
        /// </summary>
        [DefaultValue("")]
        [XmlElement("DT")]
        public String DateString
        {
            get
            {
                // Date uses the same MinValue-to-empty convention as the other date strings.
                if (Date == DateTime.MinValue) return String.Empty;
                return Date.ToString(ResourceDecoder.Lookup(1840689731));
            }
            set
            {
                if (String.IsNullOrEmpty(value)) Date = DateTime.MinValue;
                else
                {
                    try
                    {
                        // Exact format first; a general parse follows and its FormatException is
                        // not caught.
                        Date = DateTime.ParseExact(value, ResourceDecoder.Lookup(1840689731), null);
                    }
                    catch (System.FormatException)
                    {
                        Date = DateTime.Parse(value);
                    }
                }
            }
        }

        /// <summary>
        /// Blok identifikačných údajov
        /// </summary>
        [XmlElement("IU")]
        [DefaultValue(-1)]
        public Int64 IdentificationID { get; set; }

        /// <summary>
        /// Blok autentifikačných údajov
        /// </summary>
        [XmlElement("AU")]
        [DefaultValue(-1)]
        public Int64 AutentificationID { get; set; }

        /// <summary>
        /// Blok štartu CHDU
        /// </summary>
        [DefaultValue(-1)]
        [XmlElement("SU")]
        public Int64 StartChduID { get; set; }

        /// <summary>
        /// Celkova suma
        /// </summary>
        [XmlElement("T")]
        [DefaultValue(0)]
        public decimal Total { get { return Total_P1; } set { Total_P1 = value; } }

        /// <summary>
        /// Celkova suma kategorie 1
        /// </summary>
        [XmlIgnore]
        public decimal Total_P1 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 2
        /// </summary>
        [XmlIgnore]
        public decimal Total_P2 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 3
        /// </summary>
        [XmlIgnore]
        public decimal Total_P3 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 4
        /// </summary>
        [XmlIgnore]
        public decimal Total_P4 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 5
        /// </summary>
        [XmlIgnore]
        public decimal Total_P5 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 1
        /// </summary>
        [XmlIgnore]
        public decimal Amount_P1 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 2
        /// </summary>
        [XmlIgnore]
        public decimal Amount_P2 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 3
        /// </summary>
        [XmlIgnore]
        public decimal Amount_P3 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 4
        /// </summary>
        [XmlIgnore]
        public decimal Amount_P4 { get; set; }

        /// <summary>
        /// Celkova suma kategorie 5
        /// </summary>
        [XmlIgnore]
        public decimal Amount_P5 { get; set; }

        /// <summary>
        /// Suma vydavku
        /// </summary>
        [XmlIgnore]
        public decimal Vydavok { get; set; }

        /// <summary>
        /// Plna suma zapocitane do fiskalnej pamate
        /// </summary>
        [XmlElement("A")]
        [DefaultValue(0)]
        public decimal Amount { get; set; }

        /// <summary>
        /// Typ dokladu
        /// </summary>
        [XmlElement("RT")]
        [DefaultValue("")]
        public String ReceiptType { get; set; }

        /// <summary>
        /// Ziska typ dokladu zo správy
        /// </summary>
        /// <returns><see cref="EReceiptType"/></returns>
        public EReceiptType GetReceiptType()
        {
            // Maps the stored text back to the enum through the string constants; empty or unknown
            // text gives Nedefinovany.
            switch (ReceiptType)
            {
                case global::TaxisDrv.Helper.ReceiptType.Vklad: return EReceiptType.Vklad;
                case global::TaxisDrv.Helper.ReceiptType.Vyber: return EReceiptType.Vyber;
                case global::TaxisDrv.Helper.ReceiptType.Pokladnica: return EReceiptType.PokladnicnyDoklad;
                case global::TaxisDrv.Helper.ReceiptType.NeplatnyDoklad: return EReceiptType.NeplatnyDoklad;
                case global::TaxisDrv.Helper.ReceiptType.UhradaFaktury: return EReceiptType.UhradaFaktury;
                case global::TaxisDrv.Helper.ReceiptType.Poloha: return EReceiptType.Poloha;
                case global::TaxisDrv.Helper.ReceiptType.OpravaCelkovejSumy: return EReceiptType.OpravaCelkovejSumy;
                case global::TaxisDrv.Helper.ReceiptType.ZamenaPlatidla: return EReceiptType.ZamenaPlatidla;
                default:
                    return EReceiptType.Nedefinovany;
            }
        }

        /// <summary>
        /// Nastavenie typu dokladu pre správu
        /// </summary>
        /// <param name="type">Typ dokladu <see cref="EReceiptType"/></param>
        public void SetReceiptType(EReceiptType type)
        {
            // This is the inverse of GetReceiptType. For each of the eight mapped types, setting
            // and then reading returns the same value. Nedefinovany and any other value store an
            // empty string.
            switch (type)
            {
                case EReceiptType.Nedefinovany:
                    ReceiptType = String.Empty;
                    break;
                case EReceiptType.Vklad:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.Vklad;
                    break;
                case EReceiptType.Vyber:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.Vyber;
                    break;
                case EReceiptType.PokladnicnyDoklad:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.Pokladnica;
                    break;
                case EReceiptType.UhradaFaktury:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.UhradaFaktury;
                    break;
                case EReceiptType.Poloha:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.Poloha;
                    break;
                case EReceiptType.NeplatnyDoklad:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.NeplatnyDoklad;
                    break;
                case EReceiptType.OpravaCelkovejSumy:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.OpravaCelkovejSumy;
                    break;
                case EReceiptType.ZamenaPlatidla:
                    ReceiptType = global::TaxisDrv.Helper.ReceiptType.ZamenaPlatidla;
                    break;
                default:
                    ReceiptType = String.Empty;
                    break;
            }
        }

        /// <summary>
        /// Externe ID dokladu, môže aj chýbať
        /// </summary>
        [DefaultValue("")]
        [XmlElement("EI")]
        public String ExternalId
        {
            // Returns the stored value, already with '~' replaced.
            get { return _externalId; }
            set
            {
                // Null is stored as is; only a non-empty value is rewritten.
                _externalId = value;
                if (!String.IsNullOrEmpty(_externalId))
                {
                    // '~' would split the token string, so it becomes '?'; for example "A~B" is
                    // stored as "A?B". This applies in both stamp types.
                    _externalId = _externalId.Replace(TOKEN_SEPARATOR, ALTERNATIVE_FOR_SEPARATOR);
                }
            }
        }


        /// <summary>
        /// Porovnanie externeho ID s tym co je v kontrolnom uzlazzze
        /// </summary>
        /// <param name="externalId">Externé ID</param>
        /// <returns><c>True</c> ak externé ID sedia</returns>
        public Boolean CompareExternalId(String externalId)
        {
            // For token stamps the argument gets the same '~'-to-'?' replacement as the setter
            // before comparing, so "A~B" matches a stored "A?B". For XML stamps the raw argument
            // is compared, so the same pair does not match.
            if (MessageStampType == EMessageStampType.TokenizeText && !String.IsNullOrEmpty(externalId)) return ExternalId == externalId.Replace(TOKEN_SEPARATOR, ALTERNATIVE_FOR_SEPARATOR);
            return ExternalId == externalId;
        }

        #endregion
        #region Financial Statement
        /// <summary>
        /// Predchadzajuci blok pred poslednou uzavierkou
        /// </summary>
        [DefaultValue(-1)]
        [XmlElement("PU")]
        public Int64 BeforeFinancialStatement { get; set; }

        /// <summary>
        /// Posledna uzavierka
        /// </summary>
        [XmlElement("U")]
        [DefaultValue(-1)]
        public Int64 LastFinancialStatement { get; set; }

        /// <summary>
        /// Posledna uzavierka vystupov
        /// </summary>
        [XmlIgnore]
        public Int64 LastTurnsFinancialStatement { get; set; }
        #endregion
        #region DeviceInfo
        /// <summary>
        /// if we want to print full
        /// </summary>
        [DefaultValue(0)]
        [XmlElement("P")]
        public Int32 PrintMode { get; set; }

        /// <summary>
        /// Verzia kontrolnej spravy (obsahuje prefix verzie)
        /// </summary>
        [XmlElement("V")]
        [DefaultValue("")]
        public String Verzia { get; set; }

        /// <summary>
        ///  Kód chyby
        /// </summary>
        /// <remarks>Pr.: 4- kľúč „number“ nemá nastavenú správnu hodnotu pri F, E. Preto sa nastaví na „1“; 5- správa nebola spracovaná zo štandardných dôvodov; 6-zmena v operátorských právach</remarks>
        [XmlElement("E")]
        [DefaultValue(0)]
        public Int32 ErrorCode { get; set; }

        /// <summary>
        /// Génerovanie overovacích bodov pre opravu, v rámci exportu TKR.
        /// </summary>
        [XmlElement("R")]
        [DefaultValue(-1)]
        public Int64 RepairBlock { get; set; }

        /// <summary>
        /// Prvý blok prihlásenia - pri výmene pokl. central
        /// </summary>
        [XmlIgnore]
        public Int64 FirstLoginMessageBlock { get; set; }

        /// <summary>
        /// Uzol logá
        /// </summary>
        [XmlIgnore]
        public Int64 Logo { get; set; }

        /// <summary>
        /// Je to vynimka podla paragrafu 48 zakona NR SR 289/2008
        /// </summary>
        [XmlElement("Y")]
        [DefaultValue(0)]
        public int Vynimka48 { get; set; }
        #endregion
        #region Licence
        /// <summary>
        /// Licencia pre registráciu
        /// </summary>
        [XmlElement("L")]
        [DefaultValue("")]
        public String License { get; set; }
        #endregion
        #region HashCode
        /// <summary>
        /// Kontrolny ucet kontrolnej spravy
        /// </summary>
        [XmlElement("H")]
        [DefaultValue("")]
        public String HashCode { get; set; }
        #endregion
        #region ServiceMessageType
        /// <summary>
        /// Typ servisnej správy
        /// </summary>
        /// <remarks><see cref="EServiceMessageType"/></remarks>
        [DefaultValue(-1)]
        [XmlElement("ST")]
        public int ServiceMessageType { get; set; }
        #endregion
        #region HelpProperties
        /// <summary>
        /// Ziskanie typu kontrolnej spravy
        /// </summary>
        [XmlIgnore]
        public EMessageStampType MessageStampType { get { return _messageStampType; } }
        #endregion
        #endregion
        #region Methods

        /// <summary>
        /// Nastavenie licencie pre daný status pokladnice
        /// </summary>
        internal void SetLicense(DateTime date, long lastUploadBlockId)
        {
            // A valid upload block id takes precedence over the date; for example, id 42 gives the
            // looked-up prefix followed by "42".
            if (lastUploadBlockId != -1)
            {
                License = ResourceDecoder.Lookup(1840683743) + lastUploadBlockId;
            }
            else if (date == DateTime.MaxValue || date == DateTime.MinValue) License = String.Empty;
            else License = String.Format("{0:dd.MM.yyyy}", date);
        }

        #region Helpers

        /// <summary>
        /// Nastavenie typu <see cref="EMessageStampType"/>
        /// </summary>
        /// <param name="messageStampType"></param>
        private void SetMessageStampType(EMessageStampType messageStampType)
        {
            // Only the parsers, the constructors and SerializeAs change the type; nothing outside
            // the class can set it.
            _messageStampType = messageStampType;
        }

        /// <summary>
        /// Získa verziu ako objekt
        /// </summary>
        /// <returns></returns>
        private Version GetVersion()
        {
            // An empty Verzia falls back to the crypto helper version. A leading digit means there
            // is no prefix. Otherwise one character is dropped, so "z1.2" parses as 1.2. Any parse
            // error also falls back to the helper version.
            if (String.IsNullOrEmpty(Verzia)) return new Version(CryptoHelper.GetVersion());
            try
            {
                if (Char.IsDigit(Verzia[0])) return new Version(Verzia);
                else return new Version(Verzia.Substring(1));
            }
            catch (System.Exception)
            {
                return new Version(CryptoHelper.GetVersion());
            }
        }
        #endregion
        #region Validation
        /// <summary>
        /// Kontrola HashCode
        /// </summary>
        /// <returns><c>True</c> ak HashCode sedí s obsahom kontrolnej správy</returns>
        public bool CheckHash()
        {
            // A stamp with no hash passes the check.
            if (String.IsNullOrEmpty(HashCode)) return true;
            // The hash is recomputed with the current MessageStampType, so the stamp must still
            // have the type it was parsed with for the field lists to line up.
            return HashCode == ComputeHashCode();
        }

        /// <summary>
        /// Metóda pre výpočet kontrolného ucet u správ
        /// </summary>
        /// <param name="message">Správa ktorej kontroly ucet sa má počítat</param>
        /// <returns>Zakódované dáta</returns>
        private static string GetHashCode(string message)
        {
            // SHA-1 of the UTF-8 bytes, given as Base64; a 20-byte digest always gives a
            // 28-character string. The algorithm instance is static and shared by all stamps.
            return Convert.ToBase64String(_sha1.ComputeHash(Encoding.UTF8.GetBytes(message)));
        }
        /// <summary>
        /// Získa message string pre kontrolný ucet
        /// </summary>
        /// <returns></returns>
        private string GetMessageStringForCheckSum()
        {
            // For XML the hash covers a fixed subset of fields. Total stands for Total_P1, and
            // Total_P2..P5, the Amount_P fields, Vydavok, License and HashCode are left out.
            // OldestFailBlock uses the default DateTime.ToString rather than the format key.
            // Decimal commas become dots, so the decimal part of the text does not depend on the
            // culture's separator.
            if (MessageStampType == EMessageStampType.Xml)
            {
                return LastFailBlock.ToString() + TOKEN_SEPARATOR +
                    BeforeFailBlock.ToString() + TOKEN_SEPARATOR +
                    FailCounts + TOKEN_SEPARATOR +
                    OldestFailBlock + TOKEN_SEPARATOR +
                    LastReceiptNumber + TOKEN_SEPARATOR +
                    LastReceiptDate.ToString(ResourceDecoder.Lookup(1840689731)) + TOKEN_SEPARATOR +
                    Date.ToString(ResourceDecoder.Lookup(1840689731)) + TOKEN_SEPARATOR +
                    IdentificationID.ToString() + TOKEN_SEPARATOR +
                    AutentificationID.ToString() + TOKEN_SEPARATOR +
                    StartChduID.ToString() + TOKEN_SEPARATOR +
                    Total.ToString().Replace(',', '.') + TOKEN_SEPARATOR +
                    Amount.ToString().Replace(',', '.') + TOKEN_SEPARATOR +
                    ReceiptType + TOKEN_SEPARATOR +
                    ExternalId + TOKEN_SEPARATOR +
                    BeforeFinancialStatement.ToString() + TOKEN_SEPARATOR +
                    LastFinancialStatement.ToString() + TOKEN_SEPARATOR +
                    Verzia + TOKEN_SEPARATOR +
                    ErrorCode.ToString() + TOKEN_SEPARATOR +
                    RepairBlock.ToString() + TOKEN_SEPARATOR +
                    Vynimka48.ToString() + TOKEN_SEPARATOR +
                    ServiceMessageType.ToString() + TOKEN_SEPARATOR;
            }
            else
                return GetMessageString(false, true);
        }

        /// <summary>
        /// Získa message string pre kontrolný ucet
        /// </summary>
        /// <returns></returns>
        public string GetMessageString(bool withHashCode, bool longMode)
        {
            // Writes a leading '~' and then 38 fields, each followed by '~'. In short mode every
            // sentinel (-1 block ids, 0 counts and amounts, MinValue dates) becomes an empty
            // token, while long mode writes them out, so a fresh stamp starts "~~~" short but
            // "~-1~-1~0~" long. ReceiptType, ExternalId, Verzia and License are always written as
            // they are. The hash is taken over the long form but ToBytes writes the short form, so
            // a round trip matches only when each empty token is read back as the sentinel it
            // stands for.
            return TOKEN_SEPARATOR +
                (LastFailBlock == -1 && !longMode ? String.Empty : LastFailBlock.ToString()) + TOKEN_SEPARATOR +
                (BeforeFailBlock == -1 && !longMode ? String.Empty : BeforeFailBlock.ToString()) + TOKEN_SEPARATOR +
                (FailCounts == 0 && !longMode ? String.Empty : FailCounts.ToString()) + TOKEN_SEPARATOR +
                (OldestFailBlock == DateTime.MinValue && !longMode ? String.Empty : OldestFailBlock.ToString(ResourceDecoder.Lookup(1840689718))) + TOKEN_SEPARATOR +
                (LastReceiptNumber == 0 && !longMode ? String.Empty : LastReceiptNumber.ToString()) + TOKEN_SEPARATOR +
                (LastReceiptDate == DateTime.MinValue && !longMode ? String.Empty : LastReceiptDate.ToString(ResourceDecoder.Lookup(1840689718))) + TOKEN_SEPARATOR +
                (Date == DateTime.MinValue && !longMode ? String.Empty : Date.ToString(ResourceDecoder.Lookup(1840689718))) + TOKEN_SEPARATOR +
                (IdentificationID == -1 && !longMode ? String.Empty : IdentificationID.ToString()) + TOKEN_SEPARATOR +
                (AutentificationID == -1 && !longMode ? String.Empty : AutentificationID.ToString()) + TOKEN_SEPARATOR +
                (StartChduID == -1 && !longMode ? String.Empty : StartChduID.ToString()) + TOKEN_SEPARATOR +
                (Total_P1 == 0 && !longMode ? String.Empty : Total_P1.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Total_P2 == 0 && !longMode ? String.Empty : Total_P2.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Total_P3 == 0 && !longMode ? String.Empty : Total_P3.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Total_P4 == 0 && !longMode ? String.Empty : Total_P4.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Total_P5 == 0 && !longMode ? String.Empty : Total_P5.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Amount == 0 && !longMode ? String.Empty : Amount.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Amount_P1 == 0 && !longMode ? String.Empty : Amount_P1.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Amount_P2 == 0 && !longMode ? String.Empty : Amount_P2.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Amount_P3 == 0 && !longMode ? String.Empty : Amount_P3.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Amount_P4 == 0 && !longMode ? String.Empty : Amount_P4.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Amount_P5 == 0 && !longMode ? String.Empty : Amount_P5.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (Vydavok == 0 && !longMode ? String.Empty : Vydavok.ToString().Replace(',', '.')) + TOKEN_SEPARATOR +
                (ReceiptNumber == 0 && !longMode ? String.Empty : ReceiptNumber.ToString()) + TOKEN_SEPARATOR +
                ReceiptType + TOKEN_SEPARATOR +
                ExternalId + TOKEN_SEPARATOR +
                (BeforeFinancialStatement == -1 && !longMode ? String.Empty : BeforeFinancialStatement.ToString()) + TOKEN_SEPARATOR +
                (LastFinancialStatement == -1 && !longMode ? String.Empty : LastFinancialStatement.ToString()) + TOKEN_SEPARATOR +
                Verzia + TOKEN_SEPARATOR +
                (ErrorCode == 0 && !longMode ? String.Empty : ErrorCode.ToString()) + TOKEN_SEPARATOR +
                (RepairBlock == -1 && !longMode ? String.Empty : RepairBlock.ToString()) + TOKEN_SEPARATOR +
                (Vynimka48 == 0 && !longMode ? String.Empty : Vynimka48.ToString()) + TOKEN_SEPARATOR +
                (ServiceMessageType == -1 && !longMode ? String.Empty : ServiceMessageType.ToString()) + TOKEN_SEPARATOR +
                License + TOKEN_SEPARATOR +
                (withHashCode ? HashCode : String.Empty) + TOKEN_SEPARATOR +
                (LastTurnsFinancialStatement == -1 && !longMode ? String.Empty : LastTurnsFinancialStatement.ToString()) + TOKEN_SEPARATOR +
                (PrintMode == 0 && !longMode ? String.Empty : PrintMode.ToString()) + TOKEN_SEPARATOR +
                (FirstLoginMessageBlock == -1 && !longMode ? String.Empty : FirstLoginMessageBlock.ToString()) + TOKEN_SEPARATOR +
                (Logo == -1 && !longMode ? String.Empty : Logo.ToString()) + TOKEN_SEPARATOR;
        }
        /// <summary>
        /// Získa message string pre kontrolný ucet
        /// </summary>
        /// <returns></returns>
        internal string ComputeHashCode()
        {
            // The input string depends on MessageStampType; see GetMessageStringForCheckSum.
            return GetHashCode(GetMessageStringForCheckSum());
        }
        #endregion
        #region Public Methodice

        /// <summary>
        /// Ziskanie čísla bloku pre typ spravy
        /// </summary>
        /// <param name="messageType">Typ spravy</param>
        /// <returns>
        /// Číslo bloku
        /// </returns>
        public Int64 GetMessageBlockId(EMessageType messageType)
        {
            // Maps a message type to the block id kept for it. Types without a field, and fields
            // still at -1, both give -1.
            switch (messageType)
            {
                case EMessageType.StartCHDU: return StartChduID;
                case EMessageType.AuthData: return AutentificationID;
                case EMessageType.IdentityData: return IdentificationID;
                case EMessageType.FinancialStatement: return LastFinancialStatement;
                case EMessageType.TurnsFinancialStatement: return LastTurnsFinancialStatement;
                case EMessageType.SendLogo: return Logo;
                default:
                    return -1;
            }
        }
        #endregion
        #region Conversion
        /// <summary>
        /// Viezme kópiu kontrolnej správy
        /// </summary>
        /// <returns>Vráti kópiu kontrolnej správy</returns>
        internal MessageStamp Clone()
        {
            // A shallow copy: all instance fields are value types, enums or strings, so changing
            // the copy's properties does not change the original.
            return MemberwiseClone() as MessageStamp;
        }

        /// <summary>
        /// Prevod kontrolnej správy na bajty v textovom tvare
        /// </summary>
        /// <returns>Bajty kontrolnej správy</returns>
        public byte[] ToBytes()
        {
            // Writes the short form including whatever HashCode currently holds; the hash is not
            // recomputed here.
            return Encoding.UTF8.GetBytes(GetMessageString(true, false));
        }

        /// <summary>
        /// Prevod kontrolnej správy na bajty v zadanom formáte
        /// </summary>
        /// <param name="messageStampType">Formát kontrolnej správy, pri <c>null</c> textový tvar bez zmeny</param>
        /// <returns>Bajty kontrolnej správy</returns>
        internal byte[] SerializeAs(EMessageStampType? messageStampType)
        {
            // Null keeps the current type and hash and writes the short token form.
            if (!messageStampType.HasValue) return ToBytes();
            // The type must be set before the hash because it selects the hash input. This call
            // also changes this instance's type and HashCode permanently.
            SetMessageStampType(messageStampType.Value);
            HashCode = ComputeHashCode();
            // XML output goes through BConvert.GetObjectBytes; otherwise the short token form with
            // the fresh hash is written as UTF-8.
            if (messageStampType.Value == EMessageStampType.Xml) return BConvert.GetObjectBytes(this);
            return Encoding.UTF8.GetBytes(GetMessageString(true, false));
        }

        #endregion
        #endregion 
    }
}
