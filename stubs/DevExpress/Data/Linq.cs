// Stands in for DevExpress.Data.Linq / DevExpress.Data.PLinq: the grid list sources over a LINQ query
// (server mode, instant feedback, parallel LINQ). Here each gives the grid the query's rows as a list
// (read when the list is asked for), and AppendWhere filters a query by a criteria operator.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.Data.Linq.Helpers;

namespace DevExpress.Data.Linq
{
    public partial class GetQueryableEventArgs : EventArgs
    {
        public IQueryable QueryableSource { get; set; }
        public string KeyExpression { get; set; }
        public bool AreSourceRowsThreadSafe { get; set; }
        public object Tag { get; set; }
    }

    /// <summary>Turns criteria into LINQ filters (here: the filter is evaluated on the query's objects).</summary>
    public partial class CriteriaToExpressionConverter { }

    public partial class LinqServerModeSource : Component, IListSource
    {
        public string KeyExpression { get; set; }
        public IQueryable QueryableSource { get; set; }
        public string DefaultSorting { get; set; }
        public Type ElementType { get => QueryableSource?.ElementType; set { } }
        public bool ContainsListCollection => false;
        protected virtual LinqServerModeFrontEnd CreateList() => new LinqServerModeFrontEnd(QueryableSource);
        public IList GetList() => CreateList();
        public void Reload() { }
    }

    public partial class LinqInstantFeedbackSource : Component, IListSource
    {
        public event EventHandler<GetQueryableEventArgs> GetQueryable;
        public event EventHandler<GetQueryableEventArgs> DismissQueryable;
        public string KeyExpression { get; set; }
        public string DefaultSorting { get; set; }
        public LinqInstantFeedbackSource() { }
        public LinqInstantFeedbackSource(EventHandler<GetQueryableEventArgs> getQueryable) { GetQueryable += getQueryable; }
        public LinqInstantFeedbackSource(EventHandler<GetQueryableEventArgs> getQueryable, EventHandler<GetQueryableEventArgs> freeQueryable) : this(getQueryable) { DismissQueryable += freeQueryable; }
        public LinqInstantFeedbackSource(Action<GetQueryableEventArgs> getQueryable) : this((s, e) => getQueryable(e)) { }
        public LinqInstantFeedbackSource(Action<GetQueryableEventArgs> getQueryable, Action<GetQueryableEventArgs> freeQueryable) : this((s, e) => getQueryable(e), (s, e) => freeQueryable(e)) { }
        public bool ContainsListCollection => false;
        /// <summary>Asks for the query, reads its rows and lets the query go.</summary>
        public IList GetList()
        {
            var e = new GetQueryableEventArgs { KeyExpression = KeyExpression };
            GetQueryable?.Invoke(this, e);
            var list = new LinqServerModeFrontEnd(e.QueryableSource);
            DismissQueryable?.Invoke(this, e);
            return list;
        }
        public void Refresh() { }
    }
}

namespace DevExpress.Data.Linq.Helpers
{
    /// <summary>The rows of a LINQ query as a list.</summary>
    public partial class LinqServerModeFrontEnd : ArrayList
    {
        public LinqServerModeFrontEnd(IQueryable query) { if (query != null) foreach (var o in query) Add(o); }
    }

    public static partial class CriteriaToQueryableExtender
    {
        /// <summary>Keeps the rows of the query that fit the criteria (evaluated on each row).</summary>
        public static IQueryable AppendWhere(this IQueryable query, CriteriaToExpressionConverter converter, CriteriaOperator criteria)
        {
            if (ReferenceEquals(criteria, null)) return query;
            var ev = new DevExpress.Xpo.Helpers.ObjectEvaluator(null);
            var rows = query.Cast<object>().Where(o => ev.Fit(o, criteria)).ToList();
            var cast = typeof(Enumerable).GetMethod("Cast").MakeGenericMethod(query.ElementType).Invoke(null, new object[] { rows });
            return (IQueryable)typeof(Queryable).GetMethods().First(m => m.Name == "AsQueryable" && m.IsGenericMethod).MakeGenericMethod(query.ElementType).Invoke(null, new[] { cast });
        }
    }
}

namespace DevExpress.Data.PLinq
{
    public partial class GetEnumerableEventArgs : EventArgs
    {
        public IEnumerable Source { get; set; }
        public object Tag { get; set; }
    }
    public partial class PLinqInstantFeedbackSource : Component, IListSource
    {
        public event EventHandler<GetEnumerableEventArgs> GetEnumerable;
        public event EventHandler<GetEnumerableEventArgs> DismissEnumerable;
        public bool ContainsListCollection => false;
        public IList GetList()
        {
            var e = new GetEnumerableEventArgs();
            GetEnumerable?.Invoke(this, e);
            var list = new ArrayList();
            if (e.Source != null) foreach (var o in e.Source) list.Add(o);
            DismissEnumerable?.Invoke(this, e);
            return list;
        }
    }
}
