// Stands in for XPO's XPQuery<T> being an IQueryable<T> (the program's LINQ, e.g. 038 HlavnaKnihaData, casts
// qDennik.Where(...) to IQueryable(Of tDennik) and composes further operators on it). The query is evaluated over the
// session's loaded objects: the objects are read once, on the first operator or enumeration through IQueryable.
using System;
using System.Linq;
using System.Linq.Expressions;

namespace DevExpress.Xpo
{
    public partial class XPQuery<T> : IQueryable<T>
    {
        IQueryable<T> nacitane;
        IQueryable<T> Nacitane => nacitane ?? (nacitane = AsQueryable());
        Type IQueryable.ElementType => typeof(T);
        Expression IQueryable.Expression => Nacitane.Expression;
        IQueryProvider IQueryable.Provider => Nacitane.Provider;
    }
}
