/*
 * Export result that extends TaxisStatus with a message count and a block count.
 */
using System;
using TaxisDrv.CHDU;

namespace TaxisDrvAPI
{
    public class ExportChduStatus : TaxisStatus
    {
        private Int64 pocetSprav;
        private Int64 pocetBlokov;

        public ExportChduStatus() : base() { }

        /// <summary>
        /// Copies both counts, the OK flag, the error code and the message from an Exportstate. The
        /// public constructor leaves both counts at 0.
        /// </summary>
        internal ExportChduStatus(Exportstate state)
        {
            this.PocetBlokov = state.BlockCount;
            this.PocetSprav = state.MessageCount;
            this.OK = state.OK;
            this.ErrorCode = state.ErrorCode;
            this.Message = state.Message;
        }

        public Int64 PocetSprav
        {
            get { return this.pocetSprav; }
            set { this.pocetSprav = value; }
        }
        public Int64 PocetBlokov
        {
            get { return this.pocetBlokov; }
            set { this.pocetBlokov = value; }
        }
    }
}
