// Stand-in for DevExpress.Data.Filtering's custom aggregates (ICustomAggregate and its companions) and the
// registry of them on CriteriaOperator, as 041's ListAggregate uses them. Added for 041 (group rest1).
using System;
using System.Collections.Generic;
using System.Linq.Expressions;
using System.Reflection;

namespace DevExpress.Data.Linq
{
    /// <summary>Turns criteria into LINQ expressions; handed to ICustomAggregateConvertibleToExpression.Convert.</summary>
    public interface ICriteriaToExpressionConverter { }
}
namespace DevExpress.Data.Filtering
{
    /// <summary>An aggregate the criteria language may call by name over a collection's elements.</summary>
    public interface ICustomAggregate
    {
        Type ResultType(params Type[] operands);
        object CreateEvaluationContext();
        bool Process(object context, object[] operands);
        object GetResult(object context);
    }
    /// <summary>The aggregate's name and its SQL text for a provider.</summary>
    public interface ICustomAggregateFormattable
    {
        string Name { get; }
        string Format(Type providerType, params string[] operands);
    }
    /// <summary>The method LINQ queries call for the aggregate.</summary>
    public interface ICustomAggregateQueryable
    {
        MethodInfo GetMethodInfo();
    }
    /// <summary>The aggregate as a LINQ expression over a collection.</summary>
    public interface ICustomAggregateConvertibleToExpression
    {
        Expression Convert(DevExpress.Data.Linq.ICriteriaToExpressionConverter converter, Expression collectionProperty, ParameterExpression elementParameter, params Expression[] operands);
    }

    public partial class CriteriaOperator
    {
        static readonly Dictionary<string, ICustomAggregate> customAggregates = new Dictionary<string, ICustomAggregate>(StringComparer.OrdinalIgnoreCase);
        static string AggregateName(ICustomAggregate aggregate) => (aggregate as ICustomAggregateFormattable)?.Name ?? aggregate.GetType().Name;
        /// <summary>Registers an aggregate under its name (ICustomAggregateFormattable.Name, else its class name).</summary>
        public static void RegisterCustomAggregate(ICustomAggregate aggregate) { lock (customAggregates) customAggregates[AggregateName(aggregate)] = aggregate; }
        public static bool UnregisterCustomAggregate(ICustomAggregate aggregate) { lock (customAggregates) return customAggregates.Remove(AggregateName(aggregate)); }
        public static ICustomAggregate GetCustomAggregate(string name) { lock (customAggregates) return customAggregates.TryGetValue(name, out var a) ? a : null; }
    }
}
