// Stands in for XPO's XPQuery<T> being an IQueryable<T> (the program's LINQ, e.g. 038 HlavnaKnihaData, casts
// qDennik.Where(...) to IQueryable(Of tDennik) and composes further operators on it). The query is evaluated over the
// session's loaded objects (read once, on the first operator or enumeration through IQueryable). As in XPO, whose
// queries run as SQL with outer joins, a path through an empty reference (x.Mena.KodMeny with no Mena) gives the
// member's default instead of failing, and so does a method called on an empty value (a NULL text column
// never matches x.Texty.Contains(...)).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Linq.Expressions;

namespace DevExpress.Xpo
{
    public partial class XPQuery<T> : IOrderedQueryable<T>
    {
        IQueryable<T> nacitane;
        IQueryable<T> Nacitane => nacitane ?? (nacitane = AsQueryable());
        Type IQueryable.ElementType => typeof(T);
        Expression IQueryable.Expression => Nacitane.Expression;
        IQueryProvider IQueryable.Provider => new XPQueryProvider(Nacitane.Provider, session);
        /// <summary>A query composed on another (XPO's operators give an XPQuery again: 041 GetZakazkyWhere casts Where's result so): its rows.</summary>
        readonly Func<IEnumerable<T>> zlozeny;
        internal XPQuery(Session session, Func<IEnumerable<T>> zlozeny) : base(session) { this.zlozeny = zlozeny; }
    }

    /// <summary>Runs the query's expression over the loaded objects, with member paths made safe for empty references.</summary>
    sealed class XPQueryProvider : IQueryProvider
    {
        readonly IQueryProvider vnutorny;
        readonly Session session;
        public XPQueryProvider(IQueryProvider vnutorny, Session session) { this.vnutorny = vnutorny; this.session = session; }
        public IQueryable CreateQuery(Expression expression)
        {
            var typ = expression.Type.GetInterfaces().Concat(new[] { expression.Type })
                .First(i => i.IsGenericType && i.GetGenericTypeDefinition() == typeof(IEnumerable<>)).GetGenericArguments()[0];
            return (IQueryable)Activator.CreateInstance(typeof(XPQueryVysledok<>).MakeGenericType(typ), this, expression);
        }
        public IQueryable<TElement> CreateQuery<TElement>(Expression expression) => new XPQuery<TElement>(session, () => Vyhodnot<TElement>(expression));
        public object Execute(Expression expression) => vnutorny.Execute(new BezpecneCesty().Visit(expression));
        public TResult Execute<TResult>(Expression expression) => vnutorny.Execute<TResult>(new BezpecneCesty().Visit(expression));
        internal IEnumerable<TElement> Vyhodnot<TElement>(Expression expression) => vnutorny.CreateQuery<TElement>(new BezpecneCesty().Visit(expression));

        sealed class BezpecneCesty : ExpressionVisitor
        {
            protected override Expression VisitMember(MemberExpression node)
            {
                var objekt = Visit(node.Expression);
                if (objekt == null || objekt.Type.IsValueType || objekt is ConstantExpression) return node.Update(objekt);
                return Expression.Condition(Expression.Equal(objekt, Expression.Constant(null, objekt.Type)),
                    Expression.Default(node.Type), Expression.MakeMemberAccess(objekt, node.Member));
            }
            protected override Expression VisitMethodCall(MethodCallExpression node)
            {
                var objekt = Visit(node.Object);
                var volanie = node.Update(objekt, Visit(node.Arguments));
                if (objekt == null || objekt.Type.IsValueType || objekt is ConstantExpression || node.Type == typeof(void)) return volanie;
                return Expression.Condition(Expression.Equal(objekt, Expression.Constant(null, objekt.Type)), Expression.Default(node.Type), volanie);
            }
        }
    }

    sealed class XPQueryVysledok<TElement> : IOrderedQueryable<TElement>
    {
        readonly XPQueryProvider provider;
        public XPQueryVysledok(XPQueryProvider provider, Expression expression) { this.provider = provider; Expression = expression; }
        public Type ElementType => typeof(TElement);
        public Expression Expression { get; }
        public IQueryProvider Provider => provider;
        public IEnumerator<TElement> GetEnumerator() => provider.Vyhodnot<TElement>(Expression).GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
