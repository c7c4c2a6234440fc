/*
 * Turns the four fields of a cash deposit and withdrawal reply into counts and sums. Counts use
 * current-culture integer parsing, and sums use invariant decimals with a dot separator.
 */
using ObneDor.FiskalPRO.Extensions;
using System.Diagnostics;

namespace ObneDor.FiskalPRO.Models
{
    public class FrMoneyIoResult
    {
        public FrMoneyIoResult(string[] data)
        {
            Debug.Assert(data.Length >= 4);
            NumberOfDeposits = data[0].ToInt();
            SumOfDeposits = data[1].ToDecimal();
            NumberOfWithdrawals = data[2].ToInt();
            SumOfWithdrawals = data[3].ToDecimal();
        }
        public int NumberOfDeposits { get; private set; }
        public decimal SumOfDeposits { get; private set; }
        public int NumberOfWithdrawals { get; private set; }
        public decimal SumOfWithdrawals { get; private set; }
    }
}
