// Stands in for DevExpress.Data's custom aggregate interfaces (an aggregate the criteria language calls by
// name over a collection, e.g. [Items][].ListAGG(Name)), their registry on CriteriaOperator, and the
// filtering UI's FilterLookup attribute, which offers a column's existing values as a pick list.
using System;
using System.Collections.Generic;
using System.Linq.Expressions;
using System.Reflection;

namespace DevExpress.Data.Filtering
{
    /// <summary>An aggregate evaluated row by row: a context is made per group, every row's operands are
    /// passed to Process (true ends the group early) and GetResult gives the value.</summary>
    public interface ICustomAggregate
    {
        string Name { get; }
        Type ResultType(params Type[] operands);
        object CreateEvaluationContext();
        bool Process(object context, object[] operands);
        object GetResult(object context);
    }
    /// <summary>An aggregate LINQ queries can call: the method standing for it.</summary>
    public interface ICustomAggregateQueryable : ICustomAggregate { MethodInfo GetMethodInfo(); }
    /// <summary>An aggregate a SQL provider writes as SQL text from the operands' SQL text.</summary>
    public interface ICustomAggregateFormattable : ICustomAggregate { string Format(Type providerType, params string[] operands); }
    /// <summary>An aggregate turned into a LINQ expression over the collection's elements.</summary>
    public interface ICustomAggregateConvertibleToExpression : ICustomAggregate
    {
        Expression Convert(DevExpress.Data.Linq.ICriteriaToExpressionConverter converter, Expression collectionProperty, ParameterExpression elementParameter, params Expression[] operands);
    }
    public partial class CriteriaOperator
    {
        static readonly Dictionary<string, ICustomAggregate> customAggregates = new Dictionary<string, ICustomAggregate>(StringComparer.OrdinalIgnoreCase);
        /// <summary>Registers an aggregate the criteria language may call by its name.</summary>
        public static void RegisterCustomAggregate(ICustomAggregate aggregate) { lock (customAggregates) customAggregates[aggregate.Name] = aggregate; }
        public static bool UnregisterCustomAggregate(ICustomAggregate aggregate) { lock (customAggregates) return customAggregates.Remove(aggregate.Name); }
        public static ICustomAggregate GetCustomAggregate(string name) { lock (customAggregates) return customAggregates.TryGetValue(name, out var a) ? a : null; }
    }
}
namespace DevExpress.Data.Linq
{
    /// <summary>Turns criteria into LINQ expressions (handed to custom aggregates that convert themselves).</summary>
    public interface ICriteriaToExpressionConverter
    {
        Expression Convert(ParameterExpression thisExpression, DevExpress.Data.Filtering.CriteriaOperator op);
    }
}
namespace DevExpress.Utils.Filtering
{
    public enum LookupUIEditorType { Default, List, ComboBox, TokenBox }
    /// <summary>Marks a member whose filter editor offers a pick list (the first Top values of
    /// DataSourceMember, or of the member's own values), shown by DisplayMember and keyed by ValueMember.</summary>
    [AttributeUsage(AttributeTargets.Property | AttributeTargets.Field)]
    public class FilterLookupAttribute : Attribute
    {
        public FilterLookupAttribute() { }
        public FilterLookupAttribute(int top) { Top = top; }
        public FilterLookupAttribute(string dataSourceMember) { DataSourceMember = dataSourceMember; }
        public FilterLookupAttribute(string dataSourceMember, int top) { DataSourceMember = dataSourceMember; Top = top; }
        public string DataSourceMember { get; set; }
        public int Top { get; set; }
        public string ValueMember { get; set; }
        public string DisplayMember { get; set; }
        public LookupUIEditorType EditorType { get; set; }
    }
}
