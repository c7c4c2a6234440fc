// Stands in for XPO's asynchronous query extensions (XPQueryExtensions.SumAsync) as 041 uses them over
// an XPQuery's rows: the sum is computed over the rows and handed back as a finished task.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;

namespace DevExpress.Xpo
{
    public static partial class XPQueryExtensions
    {
        public static Task<decimal> SumAsync<T>(this IEnumerable<T> source, Func<T, decimal> selector, CancellationToken cancellationToken = default(CancellationToken))
            => Task.FromResult(source.Sum(selector));
        public static Task<double> SumAsync<T>(this IEnumerable<T> source, Func<T, double> selector, CancellationToken cancellationToken = default(CancellationToken))
            => Task.FromResult(source.Sum(selector));
    }
}
