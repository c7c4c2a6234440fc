// Stand-in addition written from its caller (041 VypocetTlacakSaldo: an XPQuery narrowed with Where, then AppendWhere).
// In XPO an XPQuery is IQueryable; the stand-in's XPQuery is only IEnumerable, so a query narrowed with Where arrives
// here as IEnumerable: it is taken as an in-memory IQueryable and filtered as the IQueryable form does.
using System.Collections;
using System.Linq;
using DevExpress.Data.Filtering;

namespace DevExpress.Data.Linq.Helpers
{
    public static partial class CriteriaToQueryableExtender
    {
        public static IQueryable AppendWhere(this IEnumerable query, CriteriaToExpressionConverter converter, CriteriaOperator criteria)
            => AppendWhere(query as IQueryable ?? query.AsQueryable(), converter, criteria);
    }
}
