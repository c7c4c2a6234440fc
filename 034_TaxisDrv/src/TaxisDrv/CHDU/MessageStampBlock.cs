using System;
using TaxisDrv.CHDU.Receipts;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Kontrolna sprava - blok na ukladanie
    /// </summary>
    public class MessageStampBlock
    {
        #region Localy
        /// <summary>
        /// Index poslednej zapisanej spravy
        /// </summary>
        private Int64 _blockId;

        /// <summary>
        /// Poyadie spravy - udáva tiež pocet blokov správy, ktoré sledujú poslednej vo fiskálnej pamati
        /// </summary>
        private Int32 _messageBlockNumber;

        /// <summary>
        /// Typ správy
        /// </summary>
        private EMessageType _messageType;

        /// <summary>
        /// Aktualna kontrolna sprava
        /// </summary>
        private MessageStamp _stamp;
        #endregion
        #region Constructors
        /// <summary>
        /// Vytvorí aktuálny blok kontrolnej správy
        /// </summary>
        /// <param name="blockData"></param>
        public MessageStampBlock(ChduBlockData blockData)
        {
            SetBlockID(blockData.ID);
            SetMessageType(blockData.BlockIndex.MessageType);
            SetMessageBlockNumber(blockData.BlockIndex.BlockNumber);
            SetStamp(MessageStamp.CreateMessageStamp(blockData.Data));
        }
        #endregion
        #region Propeties
        /// <summary>
        /// Index poslednej zapisanej spravy
        /// </summary>
        public Int64 BlockId { get { return _blockId; } }

        /// <summary>
        /// Nastavenie posledného indexu spravy
        /// </summary>
        /// <param name="blockID">Posledný index spravy</param>
        private void SetBlockID(Int64 blockID) { _blockId = blockID; }

        /// <summary>
        /// Ziskanie poradoveho čísla spravy
        /// </summary>
        public Int64 StartBlockId
        {
            get { return BlockId - MessageBlockNumber + 1; }
        }

        /// <summary>
        /// Poradie spravy - udáva tiež pocet blokov správy, ktoré sledujú poslednej vo fiskálnej pamati
        /// </summary>
        public Int32 MessageBlockNumber { get { return _messageBlockNumber; } }

        /// <summary>
        /// Nastavenie poradia zaznamu
        /// </summary>
        /// <param name="messageBlockNumber"></param>
        private void SetMessageBlockNumber(Int32 messageBlockNumber) { _messageBlockNumber = messageBlockNumber; }

        /// <summary>
        /// Typ spravy
        /// </summary>
        public EMessageType MessageType { get { return _messageType; } }

        /// <summary>
        /// Nastavenie typu správy
        /// </summary>
        /// <param name="messageType">Typ správy</param>
        private void SetMessageType(EMessageType messageType) { _messageType = messageType; }

        /// <summary>
        /// Ziskanie kontrolnej spravy
        /// </summary>
        public MessageStamp Stamp { get { return _stamp; } }

        /// <summary>
        /// Nastavenie kontrolnej spravy
        /// </summary>
        /// <param name="messageStamp">Kontrolna sprava</param>
        private void SetStamp(MessageStamp messageStamp) { _stamp = messageStamp; }
        #endregion
        #region Methods

        /// <summary>
        /// Získanie unikalneho id pre sessiu
        /// </summary>
        /// <param name="driver"></param>
        /// <returns></returns>
        public String GetUniqueBlockIdentifier(ChduDriver driver, Boolean quick)
        {
            if (driver != null)
            {
                if (quick) return driver.CachedSerialNumber() + "_" + StartBlockId;
                else return driver.GetSerialNumber() + "_" + StartBlockId;
            }
            return String.Empty;
        }
        #endregion
    }
}
