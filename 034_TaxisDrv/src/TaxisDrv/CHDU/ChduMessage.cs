/*
 * Collects the blocks of one message read from the device into separate byte buffers, one per
 * message part (request, response, print, stamp) plus one for foreign service blocks. AddBlock
 * routes each incoming block and AddBlockData appends its bytes, so blocks must be fed in device
 * order for the buffers to hold contiguous text. The string properties decode those buffers on
 * every read, and Stamp parses the stamp buffer into a MessageStamp on demand. The checks at the
 * end, and the message filter, read StartBlockID, BlockCount, the buffers and Stamp.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Text;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Zpráva v ČHDU
    /// </summary>
    public class ChduMessage
    {
        private long startBlockID;
        private int blockCount;
        private ChduBlockIndex startBlockIndex;
        private List<byte> requestData;
        private List<byte> responseData;
        private List<byte> printMessageData;
        private List<byte> serviceMessageData;
        private List<byte> stampData;

        /// <summary>
        /// Konstruktor
        /// </summary>
        /// <param name="startBlockID"></param>
        /// <param name="startBlockIndex"></param>
        public ChduMessage(long startBlockID, ChduBlockIndex startBlockIndex)
        {
            // BlockCount is not updated by AddBlock or AddBlockData, so whoever feeds the blocks
            // must keep it in step; the filter uses StartBlockID + BlockCount as the message's end
            // against EndBlockId.
            BlockCount = 0;
            StartBlockID = startBlockID;
            SetStartBlockIndex(startBlockIndex);
            // Every buffer starts as an empty, non-null list, so AddBlockData and the count checks
            // in IsValidMessage and IsEmpty can run without null tests.
            SetResponseData(new List<byte>());
            SetRequestData(new List<byte>());
            SetPrintMessageData(new List<byte>());
            SetServiceMessageData(new List<byte>());
            SetStampData(new List<byte>());
        }

        /// <summary>
        /// první blok zprávy
        /// </summary>
        public long StartBlockID
        {
            get { return startBlockID; }
            set { startBlockID = value; }
        }

        /// <summary>
        /// Počet bloků v této zprávě
        /// </summary>
        public int BlockCount
        {
            get { return blockCount; }
            set { blockCount = value; }
        }

        /// <summary>
        /// Index zprávy v ČHDU
        /// </summary>
        public ChduBlockIndex StartBlockIndex
        {
            get { return startBlockIndex; }
        }

        private void SetStartBlockIndex(ChduBlockIndex b)
        {
            startBlockIndex = b;
        }

        public List<byte> RequestData
        {
            get { return requestData; }
        }

        private void SetRequestData(List<byte> b)
        {
            requestData = b;
        }

        /// <summary>
        /// Požadavek
        /// </summary>
        public string Request
        {
            get
            {
                if (RequestData != null && RequestData.Count > 0)
                {
                    // Print-type messages decode the request with the encoding named by the
                    // looked-up resource, and all others use UTF-8; an empty or null buffer gives
                    // an empty string, not an exception.
                    if (ExtensionMessageType.IsPrintType(StartBlockIndex.MessageType))
                        return Encoding.GetEncoding(ResourceDecoder.Lookup(1840679911)).GetString(RequestData.ToArray());
                    return Encoding.UTF8.GetString(RequestData.ToArray());
                }

                return string.Empty;
            }
            set
            {
                if (string.IsNullOrEmpty(value))
                {
                    // An empty or null value clears the existing list in place, so references
                    // already taken from RequestData see the cleared content.
                    RequestData.Clear();
                    return;
                }

                // A non-empty value swaps in a new list instead of filling the old one, so a list
                // obtained earlier from RequestData keeps the old bytes. The same clear-or-replace
                // pattern is used by the other string setters below.
                SetRequestData(Encoding.UTF8.GetBytes(value).ToList());
            }
        }

        /// <summary>
        /// Odpověď ČDPH
        /// </summary>
        public List<byte> ResponseData
        {
            get { return responseData; }
        }

        private void SetResponseData(List<byte> b)
        {
            responseData = b;
        }

        /// <summary>
        /// Odpověď ČDPH
        /// </summary>
        public string Response
        {
            get
            {
                if (ResponseData != null && ResponseData.Count > 0)
                    return Encoding.UTF8.GetString(ResponseData.ToArray());

                return string.Empty;
            }
            set
            {
                if (string.IsNullOrEmpty(value))
                {
                    ResponseData.Clear();
                    return;
                }

                SetResponseData(Encoding.UTF8.GetBytes(value).ToList());
            }
        }

        /// <summary>
        /// Tištěná zpáva
        /// </summary>
        public List<byte> PrintMessageData
        {
            get { return printMessageData; }
        }

        private void SetPrintMessageData(List<byte> b)
        {
            printMessageData = b;
        }

        /// <summary>
        /// Tištěná zpáva
        /// </summary>
        public string PrintMessage
        {
            get
            {
                if (PrintMessageData != null && PrintMessageData.Count > 0)
                    return Encoding.UTF8.GetString(PrintMessageData.ToArray());
                return string.Empty;
            }
            set
            {
                if (string.IsNullOrEmpty(value))
                {
                    PrintMessageData.Clear();
                    return;
                }

                SetPrintMessageData(Encoding.UTF8.GetBytes(value).ToList());
            }
        }

        /// <summary>
        /// Servisní zpráva
        /// </summary>
        public List<byte> ServiceMessageData
        {
            get { return serviceMessageData; }
        }

        private void SetServiceMessageData(List<byte> b)
        {
            serviceMessageData = b;
        }

        /// <summary>
        /// Servisní zpráva v ASCII
        /// </summary>
        public string ServiceMessage
        {
            get
            {
                if (ServiceMessageData != null && ServiceMessageData.Count > 0)
                    return Encoding.UTF8.GetString(ServiceMessageData.ToArray());
                return string.Empty;
            }
            set
            {
                if (string.IsNullOrEmpty(value))
                {
                    ServiceMessageData.Clear();
                    return;
                }

                SetServiceMessageData(Encoding.UTF8.GetBytes(value).ToList());
            }
        }

        /// <summary>
        /// Bajty, které tvoří otisk.
        /// </summary>
        public List<byte> StampData
        {
            get { return stampData; }
        }

        private void SetStampData(List<byte> b)
        {
            stampData = b;
        }

        /// <summary>
        /// Otisk zprávy
        /// </summary>
        public string StampText
        {
            get
            {
                if (StampData != null && StampData.Count > 0)
                    return Encoding.UTF8.GetString(StampData.ToArray());
                return string.Empty;
            }
            set
            {
                if (string.IsNullOrEmpty(value))
                {
                    StampData.Clear();
                    return;
                }

                SetStampData(Encoding.UTF8.GetBytes(value).ToList());
            }
        }

        /// <summary>
        /// Samotný otisk
        /// </summary>
        public MessageStamp Stamp
        {
            get
            {
                // Parsing happens on every get; any exception thrown by CreateMessageStamp is
                // turned into null, which IsDamagedMessage relies on.
                try
                {
                    return MessageStamp.CreateMessageStamp(StampData);
                }
                catch (Exception)
                {
                    return null;
                }
            }
            set
            {
                try
                {
                    // If ToBytes throws, the catch leaves StampData as it was; a null value
                    // empties it in place.
                    if (value == null)
                        StampData.Clear();
                    else
                        SetStampData(value.ToBytes().ToList());
                }
                catch (Exception)
                {
                }
            }
        }

        /// <summary>
        /// Přidá obsah k bloku.
        /// </summary>
        public void AddBlock(ChduBlockData block)
        {
            if (block != null)
            {
                // A service-message block that arrives inside a message of another type is kept
                // apart in ServiceMessageData, which makes IsValidMessage return false. Stamp
                // parts are excepted and still go to the stamp buffer. For example, a request
                // block in a service-typed message goes to RequestData, but the same block inside
                // a print-typed message goes to ServiceMessageData. When StartBlockIndex is null,
                // every block goes through the normal part routing.
                if (StartBlockIndex != null && StartBlockIndex.MessageType != block.BlockIndex.MessageType &&
                    block.BlockIndex.MessageType == EMessageType.ServiceMessage &&
                    block.BlockIndex.MessagePart != EMessagePart.Stamp)
                {
                    ServiceMessageData.AddRange(block.Data);
                    return;
                }

                AddBlockData(block.BlockIndex.MessagePart, block.Data);
            }
        }

        /// <summary>
        /// Přidá nový blok.
        /// </summary>
        public void AddBlockData(EMessagePart type, byte[] data)
        {
            if (data != null)
            {
                // Only the four listed parts are stored; a block with any other part, or with null
                // data, is silently dropped.
                switch (type)
                {
                    case EMessagePart.Request:
                        RequestData.AddRange(data);
                        return;
                    case EMessagePart.Response:
                        ResponseData.AddRange(data);
                        return;
                    case EMessagePart.Print:
                        PrintMessageData.AddRange(data);
                        return;
                    case EMessagePart.Stamp:
                        StampData.AddRange(data);
                        return;
                }
            }
        }

        /// <summary>
        /// Ttestuje jestli zpráva je validní, tím že proevrí jestli nemá bloky servisní.
        /// </summary>
        public bool IsValidMessage()
        {
            // This returns true only when no foreign service block was routed aside by AddBlock.
            return ServiceMessageData.Count == 0;
        }

        /// <summary>
        /// Vrátí jestli je zpráva zcela prázdná.
        /// </summary>
        public bool IsEmpty()
        {
            // Stamp and service bytes do not count here, so a message holding only a stamp is
            // reported as empty.
            return RequestData.Count <= 0 && ResponseData.Count <= 0 && PrintMessageData.Count <= 0;
        }

        /// <summary>
        /// Otestuje zdali se jedná o opravu
        /// </summary>
        public bool IsRepairMessage()
        {
            // This reads StartBlockIndex without a null test, so it expects the message to have
            // been built with a start index. Only service-type messages are considered, and the
            // request bytes are converted to a ServiceMessage. A result that is not a
            // ServiceMessage gives false.
            if (StartBlockIndex.MessageType == EMessageType.ServiceMessage)
            {
                ServiceMessage sm = BConvert.GetObject(RequestData, typeof (ServiceMessage)) as ServiceMessage;
                if (sm != null)
                    return sm.GetSMType() == EServiceMessage.FailBlock;
            }

            return false;
        }

        /// <summary>
        /// Otestuje zdali se jedná o poškozenou zprávu
        /// </summary>
        public bool IsDamagedMessage()
        {
            // The result is true both when the stamp buffer is empty and when its parsing fails,
            // because Stamp maps a thrown exception to null.
            return Stamp == null;
        }

        /// <summary>
        /// Vrátí unikátní identifikátor bloku
        /// </summary>
        public string GetUniqueBlockIdentifier(ChduDriver driver, bool quick)
        {
            if (driver != null)
            {
                // The result is the serial number, the looked-up separator and StartBlockID, the
                // same form and separator as ChduResultWriteBlock.UniqueBlockIdentifier, so the
                // two strings can be compared. With quick set, the driver's cached serial number
                // is used instead of calling GetSerialNumber; a null driver gives an empty string.
                if (quick)
                    return driver.CachedSerialNumber() + ResourceDecoder.Lookup(1840683743) + StartBlockID;
                return driver.GetSerialNumber() + ResourceDecoder.Lookup(1840683743) + StartBlockID;
            }
            return string.Empty;
        }
    }
}
