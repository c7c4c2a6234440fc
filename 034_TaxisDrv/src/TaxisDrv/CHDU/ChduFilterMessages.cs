using System;
using System.Linq;

namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Generický filtr ChduDriveru pro filtrování dat
    /// </summary>
    public class ChduFilterMessages : IChduFilter, ICloneable
    {
        /// <summary>
        /// Each range and list here is checked separately, and a message passes only when it
        /// satisfies all of them.
        /// </summary>
        private EMessageGroup messageGroup;
        private EMessageType[] messageTypes;
        private DateTime startDate;
        private DateTime endDate;
        private long startBlockId;
        private long endBlockId;

        /// <summary>
        /// Konstruktor pro filtrování dat (nemá filter a všechny bloky dává do zprávy)
        /// </summary>
        public ChduFilterMessages()
        {
            MessageGroup = EMessageGroup.All;
            // An empty type list means no filtering by type, the same as null.
            MessageTypes = new EMessageType[0];
            StartDate = DateTime.MinValue;
            EndDate = DateTime.MaxValue;
            StartBlockId = 0;
            // StartBlockId 0 and EndBlockId long.MaxValue together accept every block ID.
            EndBlockId = long.MaxValue;
        }

        /// <summary>
        /// zdali se jedná o validní sestavu 
        /// </summary>
        public EMessageGroup MessageGroup
        {
            get { return messageGroup; }
            set { messageGroup = value; }
        }

        /// <summary>
        /// seznam validních typů zpráv
        /// </summary>
        public EMessageType[] MessageTypes
        {
            get { return messageTypes; }
            set { messageTypes = value; }
        }

        /// <summary>
        /// počátek dolního intervalu pro vyhledávání datumu.
        /// </summary>
        public DateTime StartDate
        {
            get { return startDate; }
            set { startDate = value; }
        }

        /// <summary>
        /// konec horního intervalu pro vyhledávání datumu.
        /// </summary>
        public DateTime EndDate
        {
            get { return endDate; }
            set { endDate = value; }
        }

        /// <summary>
        /// počáteční blok pro prohlížení zpráv
        /// </summary>
        public long StartBlockId
        {
            get { return startBlockId; }
            set { startBlockId = value; }
        }

        /// <summary>
        /// koncový blok pro prohlížení zpráv
        /// </summary>
        public long EndBlockId
        {
            get { return endBlockId; }
            set { endBlockId = value; }
        }

        /// <summary>
        /// vrátí zdali je filtr prázdný
        /// </summary>
        public bool IsEmpty()
        {
            // Counts as empty with either StartBlockId 0 or long.MinValue, and with MessageTypes
            // either null or empty; any other value makes the filter active.
            return MessageGroup == EMessageGroup.All && (MessageTypes == null || MessageTypes.Length == 0) &&
                   StartDate == DateTime.MinValue && EndDate == DateTime.MaxValue && (StartBlockId == 0 || StartBlockId == long.MinValue) && EndBlockId == long.MaxValue;
        }

        /// <summary>
        /// vrátí zdali je filtr používán pro datumový filtr
        /// </summary>
        public bool IsDateTimeFilter()
        {
            // True once either bound differs from its default, even when the other bound is still
            // open.
            return StartDate != DateTime.MinValue || EndDate != DateTime.MaxValue;
        }

        /// <summary>
        /// vrází výsledek filtrace podle dat z bloků
        /// </summary>
        public bool IsFilterSuccess(ChduMessage message)
        {
            if (MessageTypes != null && MessageTypes.Length > 0)
            {
                if (!MessageTypes.Contains(message.StartBlockIndex.MessageType))
                    return false;
            }

            if (MessageGroup != EMessageGroup.All &&
                ExtensionMessageType.GetMessageGroup(message.StartBlockIndex.MessageType) != MessageGroup)
                return false;

            // Block bounds apply to the whole message: it has to start at StartBlockId or later.
            if (message.StartBlockID < StartBlockId) return false;
            // The end is computed as start plus count and must not exceed EndBlockId. For example,
            // start 100 with 5 blocks gives 105, so it fails with EndBlockId 104.
            if (message.StartBlockID + message.BlockCount > EndBlockId) return false;

            // The Stamp getter returns null on a parse failure, so a damaged message is not
            // excluded by dates here.
            MessageStamp stamp = message.Stamp;
            // A missing stamp or a DateTime.MinValue date skips the date check altogether; both
            // bounds are inclusive.
            if (stamp != null && stamp.Date != DateTime.MinValue && (stamp.Date < StartDate || stamp.Date > EndDate))
                return false;

            return true;
        }

        /// <summary>
        /// vrátí výsledek filtrace.
        /// </summary>
        /// <param name="startBlock"></param>
        /// <param name="stampBlock"></param>
        /// <returns></returns>
        public bool IsFilterSuccess(ChduBlockData startBlock, ChduBlockData stampBlock)
        {
            // Both blocks are required; if either one is null the message is rejected rather than
            // checked in part.
            if (startBlock == null || stampBlock == null) return false;

            EMessageType type = startBlock.BlockIndex.MessageType;

            if (MessageTypes != null && MessageTypes.Length > 0)
            {
                if (!MessageTypes.Contains(type))
                    return false;
            }

            if (MessageGroup != EMessageGroup.All && ExtensionMessageType.GetMessageGroup(type) != MessageGroup)
                return false;

            // Start and end are checked on different blocks: the first block against StartBlockId,
            // the stamp block against EndBlockId.
            if (startBlock.ID < StartBlockId) return false;
            if (stampBlock.ID > EndBlockId) return false;

            // Unlike the ChduMessage overload, this is not wrapped in try/catch, so a parse
            // exception reaches the caller.
            MessageStamp stamp = MessageStamp.CreateMessageStamp(stampBlock.Data);
            if (stamp != null && stamp.Date != DateTime.MinValue && (stamp.Date < StartDate || stamp.Date > EndDate))
                return false;
            return true;
        }

        /// <summary>
        /// Vrátí dali data vevnikají filtru
        /// </summary>
        public bool IsFilterSuccess(ChduBlockData block)
        {
            // This overload and the next one test only type, group and block range; the date
            // bounds are never applied.
            if (block == null) return false;

            EMessageType type = block.BlockIndex.MessageType;

            if (MessageTypes != null && MessageTypes.Length > 0)
            {
                if (!MessageTypes.Contains(type))
                    return false;
            }

            if (MessageGroup != EMessageGroup.All && ExtensionMessageType.GetMessageGroup(type) != MessageGroup)
                return false;

            if (block.ID < StartBlockId) return false;
            // Both bounds are inclusive for a single block.
            if (block.ID > EndBlockId) return false;

            return true;
        }

        /// <summary>
        /// Vrátí dali data vevnikají filtru
        /// </summary>
        public bool IsFilterSuccess(ChduBlockIndex blockIndex, long blockId)
        {
            if (blockIndex == null) return false;

            EMessageType type = blockIndex.MessageType;

            if (MessageTypes != null && MessageTypes.Length > 0)
            {
                if (!MessageTypes.Contains(type))
                    return false;
            }

            if (MessageGroup != EMessageGroup.All && ExtensionMessageType.GetMessageGroup(type) != MessageGroup)
                return false;

            if (blockId < StartBlockId) return false;
            if (blockId > EndBlockId) return false;

            return true;
        }

        /// <summary>
        /// Vytvoří kopii filtru
        /// </summary>
        public object Clone()
        {
            // Shallow copy: the clone shares the MessageTypes array with the original, so
            // modifying its elements affects both.
            return MemberwiseClone();
        }
    }
}
