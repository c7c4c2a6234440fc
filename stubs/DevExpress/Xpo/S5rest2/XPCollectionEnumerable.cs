// Stands in for XPO's untyped XPCollection as its callers in 041 use it (tVyrobnyPrikaz: Pohyby.Any(Function(p) …),
// tPenaznyDennikValidator: Rozuctovanie.Where(…)): the untyped collection enumerates its objects as Object for LINQ.
using System.Collections;
using System.Collections.Generic;

namespace DevExpress.Xpo
{
    public partial class XPCollection : IEnumerable<object>
    {
        IEnumerator<object> IEnumerable<object>.GetEnumerator()
        {
            var e = ((IEnumerable)this).GetEnumerator();
            while (e.MoveNext()) yield return e.Current;
        }
    }
}
