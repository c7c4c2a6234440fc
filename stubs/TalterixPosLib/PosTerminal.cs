// Stands in for the vendor library TalterixPosLib (card payment terminal, scales, barcode
// scanner of the TaxIS API), which is not in the repository. Written from the API's calls only.
// The terminal keeps its own batch: payments, cancels and refunds are recorded and the batch
// totals come from them; a closing total empties the batch.
using System;
using System.Collections.Generic;
using System.Linq;

namespace TalterixPosLib
{
    public enum PosResponseStatus
    {
        Ok = 0,
        Approved = 0,
        Declined = 1,
        Error = 2
    }

    public enum PosVerifyMethod
    {
        None = 0,
        PIN = 1,
        Signature = 2
    }

    public sealed class Totals
    {
        public int SalesCount { get; set; }
        public decimal SalesSum { get; set; }
        public int RefundCount { get; set; }
        public decimal RefundSum { get; set; }
    }

    public sealed class PosResponse
    {
        public PosResponseStatus Status { get; set; }
        public PosVerifyMethod VerifMethod { get; set; }
        public string AppLabel { get; set; }
        public string DFN { get; set; }
        public DateTime TimeStamp { get; set; }
        public decimal Amount { get; set; }
        public string AID { get; set; }
        public string HashCard { get; set; }
        public string VariableSymbol { get; set; }
        public string ProtocolVersion { get; set; }
        public string ResponseCode { get; set; }
        public string CardType { get; set; }
        public string Authorization { get; set; }
        public string TerminalID { get; set; }
        public string PAN { get; set; }
        public string TransactionID { get; set; }
        public string ResponseMessage { get; set; }
        public string ReceiptText { get; set; }
        public string ReceiptTextM { get; set; }
        public string ReceiptTextS { get; set; }
        public Totals HostTotals { get; set; }
        public Totals CTotals { get; set; }
    }

    public sealed class PosIsAliveState
    {
        public int Status { get; set; }
        public string Message { get; set; }
    }

    public static class PosTerminal
    {
        private sealed class Entry
        {
            public string Id;
            public decimal Amount;
            public bool Refund;
            public bool Cancelled;
        }

        private static readonly object sync = new object();
        private static readonly List<Entry> batch = new List<Entry>();
        private static int sequence;

        private static PosResponse Answer(string transactionId, decimal amount, string variableSymbol, PosResponseStatus status, string message)
        {
            return new PosResponse
            {
                Status = status,
                VerifMethod = PosVerifyMethod.None,
                TimeStamp = DateTime.Now,
                Amount = amount,
                VariableSymbol = variableSymbol,
                TransactionID = transactionId,
                TerminalID = "LOCAL",
                ResponseCode = status == PosResponseStatus.Approved ? "00" : "05",
                ResponseMessage = message
            };
        }

        private static Totals CurrentTotals()
        {
            var live = batch.Where(e => !e.Cancelled).ToList();
            return new Totals
            {
                SalesCount = live.Count(e => !e.Refund),
                SalesSum = live.Where(e => !e.Refund).Sum(e => e.Amount),
                RefundCount = live.Count(e => e.Refund),
                RefundSum = live.Where(e => e.Refund).Sum(e => e.Amount)
            };
        }

        public static PosResponse Payment(decimal amount, decimal amountGastro, string variableSymbol, string transactionId)
        {
            lock (sync)
            {
                if (amount + amountGastro <= 0)
                {
                    return Answer(transactionId, amount, variableSymbol, PosResponseStatus.Declined, "amount");
                }
                string id = string.IsNullOrEmpty(transactionId) ? (++sequence).ToString() : transactionId;
                batch.Add(new Entry { Id = id, Amount = amount + amountGastro });
                return Answer(id, amount + amountGastro, variableSymbol, PosResponseStatus.Approved, "approved");
            }
        }

        public static PosResponse Cancel(decimal amount, string cancelledTransactionId, string variableSymbol, string transactionId)
        {
            lock (sync)
            {
                Entry entry = batch.FirstOrDefault(e => e.Id == cancelledTransactionId && !e.Cancelled && !e.Refund);
                if (entry == null || entry.Amount != amount)
                {
                    return Answer(transactionId, amount, variableSymbol, PosResponseStatus.Declined, "no such payment");
                }
                entry.Cancelled = true;
                return Answer(transactionId, amount, variableSymbol, PosResponseStatus.Approved, "cancelled");
            }
        }

        public static PosResponse Refund(decimal amount, string variableSymbol, string transactionId)
        {
            lock (sync)
            {
                if (amount <= 0)
                {
                    return Answer(transactionId, amount, variableSymbol, PosResponseStatus.Declined, "amount");
                }
                batch.Add(new Entry { Id = transactionId, Amount = amount, Refund = true });
                return Answer(transactionId, amount, variableSymbol, PosResponseStatus.Approved, "refunded");
            }
        }

        public static PosResponse SubTotal(string transactionId)
        {
            lock (sync)
            {
                PosResponse r = Answer(transactionId, 0, null, PosResponseStatus.Approved, "subtotal");
                r.HostTotals = CurrentTotals();
                r.CTotals = CurrentTotals();
                return r;
            }
        }

        public static PosResponse CloseTotal(string transactionId)
        {
            lock (sync)
            {
                PosResponse r = SubTotal(transactionId);
                batch.Clear();
                return r;
            }
        }

        public static PosIsAliveState IsAlive()
        {
            return new PosIsAliveState { Status = 0, Message = "OK" };
        }
    }
}
