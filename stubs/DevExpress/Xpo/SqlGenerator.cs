// Stands in for XPO's SQL generators (DevExpress.Xpo.DB.Helpers): turn select/insert/update/delete
// statements into SQL text with named parameters through a provider's ISqlGeneratorFormatter.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB.Helpers;

namespace DevExpress.Xpo.DB
{
    /// <summary>
    /// Turns criteria trees and select, insert, update and delete statements into SQL text, and
    /// leaves the formatting of tables, columns, select, insert, update, delete, functions, binary
    /// operators, ordering and parameter names to an ISqlGeneratorFormatter. Each generator builds
    /// its text through Process, which walks the criteria recursively: it writes non-null constants
    /// of simple types as literals, and turns other values into parameters collected in queryParams
    /// and queryParamsNames, where a value instance that already has a parameter reuses its name. A
    /// generator built with a parent shares the parent's parameter lists, so parameters from both
    /// land in one list. Comparisons with a null constant become "is null" or "is not null". A
    /// custom function the formatter rejects with NotSupportedException falls back to a registered
    /// ICustomFunctionOperatorFormattable. GenerateSql returns a Query that holds the text together
    /// with those shared parameter lists.
    /// </summary>
    public delegate string ProcessParameter(object operand);
    public interface ISqlGeneratorFormatter
    {
        string FormatTable(string schema, string tableName);
        string FormatTable(string schema, string tableName, string tableAlias);
        string FormatColumn(string columnName);
        string FormatColumn(string columnName, string tableAlias);
        string FormatSelect(string selectedPropertiesSql, string fromSql, string whereSql, string orderBySql, string groupBySql, string havingSql, int topSelectedRecords);
        string FormatInsertDefaultValues(string tableName);
        string FormatInsert(string tableName, string fields, string values);
        string FormatUpdate(string tableName, string sets, string whereClause);
        string FormatDelete(string tableName, string whereClause);
        string FormatFunction(FunctionOperatorType operatorType, params string[] operands);
        string FormatBinary(BinaryOperatorType operatorType, string leftOperand, string rightOperand);
        string FormatOrder(string sortProperty, SortingDirection direction);
        string GetParameterName(OperandValue parameter, int index, ref bool createParameter);
        string ComposeSafeTableName(string tableName);
        string ComposeSafeSchemaName(string tableName);
        string ComposeSafeColumnName(string columnName);
        bool BraceJoin { get; }
        bool SupportNamedParameters { get; }
    }
    public interface ISqlGeneratorFormatterSupportSkipTake
    {
        string FormatSelect(string selectedPropertiesSql, string fromSql, string whereSql, string orderBySql, string groupBySql, string havingSql, int skipSelectedRecords, int topSelectedRecords);
    }
}

namespace DevExpress.Xpo.DB.Helpers
{
    /// <summary>SQL text with its parameter values and names.</summary>
    public partial class Query
    {
        public string Sql; public QueryParameterCollection Parameters; public IList ParametersNames; public int SkipSelectedRecords; public int TopSelectedRecords;
        public Query(string sql) : this(sql, new QueryParameterCollection(), new List<string>()) { }
        public Query(string sql, QueryParameterCollection parameters, IList parametersNames) { Sql = sql; Parameters = parameters ?? new QueryParameterCollection(); ParametersNames = parametersNames ?? new List<string>(); }
        public Query(string sql, QueryParameterCollection parameters, IList parametersNames, int skip, int top) : this(sql, parameters, parametersNames) { SkipSelectedRecords = skip; TopSelectedRecords = top; }
        public override string ToString() => Sql;
    }

    public abstract partial class BaseSqlGenerator
    {
        protected readonly ISqlGeneratorFormatter formatter;
        protected QueryParameterCollection queryParams = new QueryParameterCollection();
        protected List<string> queryParamsNames = new List<string>();
        readonly Dictionary<OperandValue, string> paramNames = new Dictionary<OperandValue, string>(ReferenceEqualityComparer.Instance);
        protected BaseStatement Root;
        protected BaseSqlGenerator(ISqlGeneratorFormatter formatter) { this.formatter = formatter; }
        protected BaseSqlGenerator(ISqlGeneratorFormatter formatter, BaseSqlGenerator parent) : this(formatter)
        {
            if (parent != null) { queryParams = parent.queryParams; queryParamsNames = parent.queryParamsNames; }
        }
        public ISqlGeneratorFormatter Formatter => formatter;

        public string GetNextParameterName(OperandValue value)
        {
            if (value is ConstantValue && value.Value != null)
            {
                var literal = FormatConstant(value.Value);
                if (literal != null) return literal;
            }
            if (paramNames.TryGetValue(value, out var existing)) return existing;
            bool create = true;
            var name = formatter.GetParameterName(value, queryParams.Count, ref create);
            if (create) { queryParams.Add(value); queryParamsNames.Add(name); paramNames[value] = name; }
            return name;
        }
        static string FormatConstant(object v)
        {
            switch (v)
            {
                case bool b: return b ? "1" : "0";
                case int _: case long _: case short _: case byte _: case sbyte _: case uint _: case ushort _:
                    return Convert.ToString(v, CultureInfo.InvariantCulture);
                case decimal m: return m.ToString(CultureInfo.InvariantCulture);
                case double d: return d.ToString("R", CultureInfo.InvariantCulture);
                case string s: return "'" + s.Replace("'", "''") + "'";
                case char c: return "'" + (c == '\'' ? "''" : c.ToString()) + "'";
            }
            return null;
        }

        public string Process(CriteriaOperator op) => Process(op, false);
        protected virtual string Process(CriteriaOperator op, bool mustBeBoolean)
        {
            switch (op)
            {
                case null: return null;
                case QueryOperand q: return FormatOperand(q);
                case OperandValue v: return v.Value == null ? "null" : GetNextParameterName(v);
                case BinaryOperator b:
                    {
                        bool lNull = b.LeftOperand is ConstantValue lv && lv.Value == null, rNull = b.RightOperand is ConstantValue rv && rv.Value == null;
                        if ((lNull || rNull) && (b.OperatorType == BinaryOperatorType.Equal || b.OperatorType == BinaryOperatorType.NotEqual))
                        {
                            var other = Process(lNull ? b.RightOperand : b.LeftOperand);
                            return "(" + other + (b.OperatorType == BinaryOperatorType.Equal ? " is null)" : " is not null)");
                        }
                        return formatter.FormatBinary(b.OperatorType, Process(b.LeftOperand), Process(b.RightOperand));
                    }
                case UnaryOperator u:
                    {
                        var s = Process(u.Operand);
                        switch (u.OperatorType)
                        {
                            case UnaryOperatorType.Not: return "not (" + s + ")";
                            case UnaryOperatorType.IsNull: return "(" + s + " is null)";
                            case UnaryOperatorType.Minus: return "-(" + s + ")";
                            case UnaryOperatorType.BitwiseNot: return "~(" + s + ")";
                            default: return s;
                        }
                    }
                case GroupOperator g:
                    {
                        var parts = g.Operands.Select(o => Process(o)).Where(s => !string.IsNullOrEmpty(s)).ToList();
                        if (parts.Count == 0) return null;
                        return "(" + string.Join(g.OperatorType == GroupOperatorType.And ? " and " : " or ", parts) + ")";
                    }
                case InOperator i:
                    if (i.Operands.Count == 0) return "(1=0)";
                    return Process(i.LeftOperand) + " in (" + string.Join(",", i.Operands.Select(o => Process(o))) + ")";
                case BetweenOperator bt:
                    {
                        var t = Process(bt.TestExpression);
                        return "(" + t + " >= " + Process(bt.BeginExpression) + " and " + t + " <= " + Process(bt.EndExpression) + ")";
                    }
                case FunctionOperator f:
                    {
                        if (f.OperatorType == FunctionOperatorType.Custom || f.OperatorType == FunctionOperatorType.CustomNonDeterministic)
                        {
                            var args = new List<string> { Convert.ToString((f.Operands[0] as OperandValue)?.Value) };
                            args.AddRange(f.Operands.Skip(1).Select(o => Process(o)));
                            // A function the provider does not know, registered as one that formats itself
                            // (ICustomFunctionOperatorFormattable), gives its SQL for the provider's type from its operands.
                            try { return formatter.FormatFunction(f.OperatorType, args.ToArray()); }
                            catch (NotSupportedException)
                            {
                                var sql = (CriteriaOperator.GetCustomFunction(args[0]) as ICustomFunctionOperatorFormattable)?.Format(formatter.GetType(), args.Skip(1).ToArray());
                                if (string.IsNullOrEmpty(sql)) throw;
                                return sql;
                            }
                        }
                        return formatter.FormatFunction(f.OperatorType, f.Operands.Select(o => Process(o)).ToArray());
                    }
                case AggregateOperand a:
                    return FormatAggregate(a.AggregateType, a.AggregatedExpression == null ? null : Process(a.AggregatedExpression));
                case QuerySubQueryContainer sq: return ProcessSubQuery(sq);
            }
            throw new NotSupportedException("Criteria not supported in SQL: " + op.GetType().Name + " " + op);
        }
        static string FormatAggregate(Aggregate type, string expr)
        {
            switch (type)
            {
                case Aggregate.Count: return "count(" + (expr ?? "*") + ")";
                case Aggregate.Exists: return "(count(*) > 0)";
                case Aggregate.Sum: return "sum(" + expr + ")";
                case Aggregate.Max: return "max(" + expr + ")";
                case Aggregate.Min: return "min(" + expr + ")";
                case Aggregate.Avg: return "avg(" + expr + ")";
            }
            return "max(" + expr + ")";
        }
        protected virtual string FormatOperand(QueryOperand q) => formatter.FormatColumn(formatter.ComposeSafeColumnName(q.ColumnName), q.NodeAlias);
        protected string FromClause(JoinNode node)
        {
            var sb = new StringBuilder(formatter.FormatTable(formatter.ComposeSafeSchemaName(node.TableName), formatter.ComposeSafeTableName(node.TableName), node.Alias));
            AppendJoins(sb, node);
            return sb.ToString();
        }
        void AppendJoins(StringBuilder sb, JoinNode node)
        {
            foreach (var sub in node.SubNodes)
            {
                sb.Append(sub.Type == JoinType.Inner ? " inner join " : " left join ");
                sb.Append(formatter.FormatTable(formatter.ComposeSafeSchemaName(sub.TableName), formatter.ComposeSafeTableName(sub.TableName), sub.Alias));
                sb.Append(" on ").Append(Process(sub.Condition) ?? "1=1");
                AppendJoins(sb, sub);
            }
        }
        string ProcessSubQuery(QuerySubQueryContainer sq)
        {
            var from = FromClause(sq.Node);
            var where = Process(sq.Node.Condition);
            if (sq.AggregateFunction == Aggregate.Exists)
                return "exists(select * from " + from + (where == null ? "" : " where " + where) + ")";
            var agg = FormatAggregate(sq.AggregateFunction, sq.AggregateProperty == null ? null : Process(sq.AggregateProperty));
            var sql = "(select " + agg + " from " + from + (where == null ? "" : " where " + where) + ")";
            if (sq.AggregateFunction == Aggregate.Sum || sq.AggregateFunction == Aggregate.Count) sql = "coalesce(" + sql + ", 0)";
            return sql;
        }
        public Query GetQuery(string sql) => new Query(sql, queryParams, queryParamsNames);

        sealed class ReferenceEqualityComparer : IEqualityComparer<OperandValue>
        {
            public static readonly ReferenceEqualityComparer Instance = new ReferenceEqualityComparer();
            public bool Equals(OperandValue x, OperandValue y) => ReferenceEquals(x, y);
            public int GetHashCode(OperandValue obj) => System.Runtime.CompilerServices.RuntimeHelpers.GetHashCode(obj);
        }
    }

    public partial class SelectSqlGenerator : BaseSqlGenerator
    {
        public SelectSqlGenerator(ISqlGeneratorFormatter formatter) : base(formatter) { }
        public SelectSqlGenerator(ISqlGeneratorFormatter formatter, BaseSqlGenerator parentGenerator, IList<string> propertyAliases) : base(formatter, parentGenerator) { }
        protected virtual string PatchProperty(CriteriaOperator propertyOperator, string propertyString) => propertyString;
        public Query GenerateSql(SelectStatement select)
        {
            Root = select;
            var props = new List<string>();
            foreach (var o in select.Operands) props.Add(PatchProperty(o, Process(o)));
            if (props.Count == 0) props.Add("1");
            var from = FromClause(select);
            var where = Process(select.Condition);
            var order = select.SortProperties.Count == 0 ? null : string.Join(",", select.SortProperties.Select(s => formatter.FormatOrder(Process(s.Property), s.Direction)));
            var group = select.GroupProperties.Count == 0 ? null : string.Join(",", select.GroupProperties.Select(g => Process(g)));
            var having = Process(select.GroupCondition);
            string sql;
            if (select.SkipSelectedRecords > 0 && formatter is ISqlGeneratorFormatterSupportSkipTake st)
                sql = st.FormatSelect(string.Join(",", props), from, where, order, group, having, select.SkipSelectedRecords, select.TopSelectedRecords);
            else
                sql = formatter.FormatSelect(string.Join(",", props), from, where, order, group, having, select.TopSelectedRecords);
            return new Query(sql, queryParams, queryParamsNames, select.SkipSelectedRecords, select.TopSelectedRecords);
        }
    }

    public partial class InsertSqlGenerator : BaseSqlGenerator
    {
        public InsertSqlGenerator(ISqlGeneratorFormatter formatter) : base(formatter) { }
        public Query GenerateSql(InsertStatement ins)
        {
            var table = formatter.FormatTable(formatter.ComposeSafeSchemaName(ins.TableName), formatter.ComposeSafeTableName(ins.TableName));
            if (ins.Operands.Count == 0) return GetQuery(formatter.FormatInsertDefaultValues(table));
            var cols = ins.Operands.Cast<QueryOperand>().Select(q => formatter.FormatColumn(formatter.ComposeSafeColumnName(q.ColumnName)));
            var vals = ins.Parameters.Select(p => p.Value == null ? "null" : GetNextParameterName(p));
            return GetQuery(formatter.FormatInsert(table, string.Join(",", cols), string.Join(",", vals)));
        }
    }
    public partial class UpdateSqlGenerator : BaseSqlGenerator
    {
        public UpdateSqlGenerator(ISqlGeneratorFormatter formatter) : base(formatter) { }
        protected override string FormatOperand(QueryOperand q) => formatter.FormatColumn(formatter.ComposeSafeColumnName(q.ColumnName));
        public Query GenerateSql(UpdateStatement upd)
        {
            var table = formatter.FormatTable(formatter.ComposeSafeSchemaName(upd.TableName), formatter.ComposeSafeTableName(upd.TableName));
            var sets = new List<string>();
            for (int i = 0; i < upd.Operands.Count; i++)
            {
                var col = FormatOperand((QueryOperand)upd.Operands[i]);
                var p = upd.Parameters[i];
                sets.Add(col + "=" + (p.Value == null ? "null" : Process(p)));
            }
            return GetQuery(formatter.FormatUpdate(table, string.Join(",", sets), Process(upd.Condition)));
        }
    }
    public partial class DeleteSqlGenerator : BaseSqlGenerator
    {
        public DeleteSqlGenerator(ISqlGeneratorFormatter formatter) : base(formatter) { }
        protected override string FormatOperand(QueryOperand q) => formatter.FormatColumn(formatter.ComposeSafeColumnName(q.ColumnName));
        public Query GenerateSql(DeleteStatement del)
        {
            var table = formatter.FormatTable(formatter.ComposeSafeSchemaName(del.TableName), formatter.ComposeSafeTableName(del.TableName));
            return GetQuery(formatter.FormatDelete(table, Process(del.Condition)));
        }
    }
}
