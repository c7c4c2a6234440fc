/*
 * Status of a POS terminal liveness check, built from an exception or a PosIsAliveState.
 */
using TalterixPosLib;
using System;

namespace TaxisDrvAPI
{
    public class TaxisPosTerminalIsAliveStatus : TaxisStatus
    {
        public TaxisPosTerminalIsAliveStatus()
        { 
        }

        internal TaxisPosTerminalIsAliveStatus(Exception i) : base(i)
        {
        }

        /// <summary>
        /// A non-empty j goes on its own line before the exception's message.
        /// </summary>
        internal TaxisPosTerminalIsAliveStatus(Exception i, string j) : base(i)
        {
            if (!string.IsNullOrEmpty(j))
            {
                this.Message = j + Environment.NewLine + this.Message;
            }
        }

        internal TaxisPosTerminalIsAliveStatus(PosIsAliveState i)
        {
            // Status 0 means OK. Any value is also kept as ErrorCode.
            this.OK = i.Status == 0;
            this.ErrorCode = i.Status;
            this.Message = i.Message;
        }
    }
}
