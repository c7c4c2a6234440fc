/*
 * Reads a count followed by that many index and value pairs into VatRate objects; for example,
 * "2","1","20","2","10" gives rates (1, 20) and (2, 10).
 */
using ObneDor.FiskalPRO.Extensions;
using System.Linq;

namespace ObneDor.FiskalPRO.Models
{
    public class FrVatInfoResult
    {
        public FrVatInfoResult(string[] data) 
        {
            // A non-numeric count becomes 0 and yields an empty array. A count larger than the
            // pairs present throws IndexOutOfRangeException, because ToArray runs inside the
            // constructor.
            Count = int.TryParse(data[0],out var value) ? value : 0;
            VatRates = Enumerable.Range(0, Count).Select(i =>
            {
                return new VatRate() { 
                    Index = int.TryParse(data[1 + 2*i],out var index) ? index : 0, 
                    Value = data[2 + 2 * i].ToDecimal() 
                };
            }).ToArray();
        }
        public int Count { get; private set; }
        public VatRate[] VatRates { get; }
    }
    public class VatRate
    {
        public int Index { get; set; }
        public decimal Value { get; set; }
    }
}
