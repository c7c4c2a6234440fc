// Stands in for DevExpress.Utils.Filtering (the filtering UI context of a grid panel, 014 uPanelGridSaldoPol): a
// range attribute on a filtering-model property and the context's events: the criteria the filter UI built
// (FilterCriteriaChanged) and its requests for a lookup's rows (QueryLookupData) and a range's bounds (QueryRangeData).
// The stand-in draws no filter UI of its own; RaiseFilterCriteriaChanged hands on criteria set by code.
using System;
using DevExpress.Data.Filtering;

namespace DevExpress.Utils.Filtering
{
    /// <summary>The range a numeric or date filter offers (kept as given).</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field, AllowMultiple = false)]
    public class FilterRangeAttribute : Attribute
    {
        public FilterRangeAttribute() { }
        public FilterRangeAttribute(object minimum, object maximum) { Minimum = minimum; Maximum = maximum; }
        public object Minimum { get; set; }
        public object Maximum { get; set; }
    }

    public class FilterCriteriaChangedEventArgs : EventArgs
    {
        public FilterCriteriaChangedEventArgs(CriteriaOperator filterCriteria) { FilterCriteria = filterCriteria; }
        public CriteriaOperator FilterCriteria { get; }
    }
    public class LookupDataResult { public object DataSource { get; set; } public object Top { get; set; } }
    public class QueryLookupDataEventArgs : EventArgs
    {
        public QueryLookupDataEventArgs(string propertyPath) { PropertyPath = propertyPath; }
        public string PropertyPath { get; }
        public LookupDataResult Result { get; } = new LookupDataResult();
    }
    public class RangeDataResult { public object Minimum { get; set; } public object Maximum { get; set; } }
    public class QueryRangeDataEventArgs : EventArgs
    {
        public QueryRangeDataEventArgs(string propertyPath) { PropertyPath = propertyPath; }
        public string PropertyPath { get; }
        public RangeDataResult Result { get; } = new RangeDataResult();
    }

    public partial class FilteringUIContext
    {
        public event EventHandler<FilterCriteriaChangedEventArgs> FilterCriteriaChanged;
        public event EventHandler<QueryLookupDataEventArgs> QueryLookupData;
        public event EventHandler<QueryRangeDataEventArgs> QueryRangeData;
        /// <summary>Hands criteria built for the model on to the handlers.</summary>
        public void RaiseFilterCriteriaChanged(CriteriaOperator criteria) => FilterCriteriaChanged?.Invoke(this, new FilterCriteriaChangedEventArgs(criteria));
        /// <summary>Asks the handlers for a lookup's rows; null when none gives any.</summary>
        public object QueryLookup(string propertyPath) { var e = new QueryLookupDataEventArgs(propertyPath); QueryLookupData?.Invoke(this, e); return e.Result.DataSource; }
        /// <summary>Asks the handlers for a range's bounds.</summary>
        public RangeDataResult QueryRange(string propertyPath) { var e = new QueryRangeDataEventArgs(propertyPath); QueryRangeData?.Invoke(this, e); return e.Result; }
    }
}
