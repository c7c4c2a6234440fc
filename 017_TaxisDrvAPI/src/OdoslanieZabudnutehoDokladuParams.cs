namespace TaxisDrvAPI
{
    /// <summary>
    /// Parametre pre odoslanie konkrétného bloku/rady blokov v on-demand režime a s nastavenou indíkciou odoslania: Force
    /// </summary>
    public class OdoslanieZabudnutehoDokladuParams
    {
        /// <summary>
        /// Block, StartBlock and EndBlock all start at 0. Nothing here decides which of a single
        /// block or a range takes effect.
        /// </summary>
        private long _blockId;
        private long _blockIdStart;
        private long _blockIdEnd;
        private string _code;
        /// <summary>
        /// Konštruktor pre odoslanie zabudnutého dokladu
        /// </summary>
        public OdoslanieZabudnutehoDokladuParams()
        { }
        /// <summary>
        /// Id blocku, ktorý má byť odoslaný.
        /// </summary>
        public long Block { get { return _blockId; } set { _blockId = value; } }
        /// <summary>
        /// Id začiatocného blocku, ktorý má byť odoslaný
        /// </summary>
        public long StartBlock { get { return _blockIdStart; } set { _blockIdStart = value; } }
        /// <summary>
        /// Id posledného blocku, ktorý má byť odoslaný
        /// </summary>
        public long EndBlock { get { return _blockIdEnd; } set { _blockIdEnd = value; } }

        /// <summary>
        /// Indíkcia odoslania zabudnutého dokladu
        /// </summary>
        public string Code { get { return _code; } set { _code = value; } }
    }
}
