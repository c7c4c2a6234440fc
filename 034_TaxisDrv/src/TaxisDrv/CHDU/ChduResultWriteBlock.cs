namespace TaxisDrv.CHDU
{
    /// <summary>
    /// Výsledek zápisu ve vrstě block index
    /// </summary>
    public class ChduResultWriteBlock
    {
        private string chduSerialNumber;
        private long startBlockID;
        private int count;

        /// <summary>
        /// Konstruktor
        /// </summary>
        /// <param name="chduSerialNumber"></param>
        public ChduResultWriteBlock(string chduSerialNumber)
        {
            // -1 means no block has been written yet, and UniqueBlockIdentifier then returns an
            // empty string.
            StartBlockID = -1;
            Count = 0;
            this.chduSerialNumber = chduSerialNumber;
        }

        /// <summary>
        /// Zápočáteční block
        /// </summary>
        public long StartBlockID
        {
            get { return startBlockID; }
            set { startBlockID = value; }
        }

        /// <summary>
        /// počet blocků
        /// </summary>
        public int Count
        {
            get { return count; }
            set { count = value; }
        }

        /// <summary>
        /// Unikátní identifikátor bloku.
        /// </summary>
        public string UniqueBlockIdentifier
        {
            get
            {
                if (StartBlockID >= 0)
                    return chduSerialNumber + ResourceDecoder.Lookup(1840683743) + StartBlockID;
                return string.Empty;
            }
        }

        /// <summary>
        /// Spojí dva výsledky.
        /// </summary>
        /// <param name="result1"></param>
        /// <param name="result2"></param>
        public static void Join(ref ChduResultWriteBlock result1, ChduResultWriteBlock result2)
        {
            if (result2 != null)
            {
                // The first real start ID is kept while the counts add up. For example, (-1,0)
                // joined with (10,3) and then (13,2) gives (10,5).
                if (result1.StartBlockID == -1)
                    result1.StartBlockID = result2.StartBlockID;
                // result1 must not be null; only result2 is checked for null.
                result1.Count += result2.Count;
            }
        }
    }
}
