// Stands in for DevExpress.Data.Filtering (the criteria language of XPO): operator classes, the parser
// of CriteriaOperator.Parse and an evaluator that computes a criteria over in-memory objects.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Text;

namespace DevExpress.Data.Filtering
{
    public enum BinaryOperatorType { Equal, NotEqual, Greater, Less, LessOrEqual, GreaterOrEqual, Like, BitwiseAnd, BitwiseOr, BitwiseXor, Divide, Modulo, Multiply, Plus, Minus }
    public enum GroupOperatorType { And, Or }
    public enum UnaryOperatorType { BitwiseNot, Plus, Minus, Not, IsNull }
    public enum Aggregate { Exists, Count, Max, Min, Avg, Sum, Single, Custom }
    public enum FunctionOperatorType
    {
        None, Custom, CustomNonDeterministic, Iif, IsNull, IsNullOrEmpty, Trim, Len, Substring, Upper, Lower, Concat, Ascii, Char, ToStr,
        Replace, Reverse, Insert, CharIndex, Remove, Abs, Sqr, Cos, Sin, Atn, Exp, Log, Rnd, Tan, Power, Sign, Round, Ceiling, Floor, Max, Min,
        Acos, Asin, Atn2, BigMul, Cosh, Log10, Sinh, Tanh, PadLeft, PadRight, StartsWith, EndsWith, Contains, ToInt, ToLong, ToFloat, ToDouble,
        ToDecimal, LocalDateTimeThisYear, LocalDateTimeThisMonth, LocalDateTimeLastWeek, LocalDateTimeThisWeek, LocalDateTimeYesterday,
        LocalDateTimeToday, LocalDateTimeNow, LocalDateTimeTomorrow, LocalDateTimeDayAfterTomorrow, LocalDateTimeNextWeek, LocalDateTimeTwoWeeksAway,
        LocalDateTimeNextMonth, LocalDateTimeNextYear, LocalDateTimeTwoMonthsAway, LocalDateTimeTwoYearsAway, LocalDateTimeLastMonth,
        LocalDateTimeLastYear, LocalDateTimeYearBeforeToday, IsOutlookIntervalBeyondThisYear, IsOutlookIntervalLaterThisYear,
        IsOutlookIntervalLaterThisMonth, IsOutlookIntervalNextWeek, IsOutlookIntervalLaterThisWeek, IsOutlookIntervalTomorrow,
        IsOutlookIntervalToday, IsOutlookIntervalYesterday, IsOutlookIntervalEarlierThisWeek, IsOutlookIntervalLastWeek,
        IsOutlookIntervalEarlierThisMonth, IsOutlookIntervalEarlierThisYear, IsOutlookIntervalPriorThisYear, IsThisWeek, IsThisMonth,
        IsThisYear, IsNextMonth, IsNextYear, IsLastMonth, IsLastYear, IsYearToDate, IsSameDay, InRange, InDateRange, DateDiffTick, DateDiffSecond,
        DateDiffMilliSecond, DateDiffMinute, DateDiffHour, DateDiffDay, DateDiffMonth, DateDiffYear, GetDate, GetMilliSecond, GetSecond, GetMinute,
        GetHour, GetDay, GetMonth, GetYear, GetDayOfWeek, GetDayOfYear, GetTimeOfDay,
        // The program asks for the server's current date and time by the code 127 (DataSpolFun.VratServerDatumCas).
        Now = 127, UtcNow, Today, AddTimeSpan, AddTicks, AddMilliSeconds,
        AddSeconds, AddMinutes, AddHours, AddDays, AddMonths, AddYears, IsJanuary, IsFebruary, IsMarch, IsApril, IsMay, IsJune, IsJuly, IsAugust,
        IsSeptember, IsOctober, IsNovember, IsDecember
    }

    /// <summary>
    /// Empty in this stub, unlike DevExpress, whose ICriteriaVisitor&lt;T&gt; declares a Visit
    /// method for each operator class, so no criteria tree can be walked through a visitor here.
    /// </summary>
    public interface ICriteriaVisitor<T>
    {
    }

    /// <summary>Base of every node of a criteria tree.</summary>
    [Serializable]
    public abstract partial class CriteriaOperator
    {
        public static CriteriaOperator Parse(string criteria, params object[] parameters)
        {
            if (string.IsNullOrWhiteSpace(criteria)) return null;
            return new CriteriaParser(criteria, parameters).ParseAll();
        }
        public static CriteriaOperator TryParse(string criteria, params object[] parameters)
        {
            try { return Parse(criteria, parameters); } catch { return null; }
        }
        public static CriteriaOperator[] ParseList(string criteriaList, params object[] parameters)
        {
            if (string.IsNullOrWhiteSpace(criteriaList)) return new CriteriaOperator[0];
            return new CriteriaParser(criteriaList, parameters).ParseList();
        }
        public static string ToString(CriteriaOperator criteria) => ReferenceEquals(criteria, null) ? string.Empty : criteria.ToString();
        public static bool CriterionEquals(CriteriaOperator a, CriteriaOperator b) => ToString(a) == ToString(b);
        public static CriteriaOperator And(params CriteriaOperator[] operands) => GroupOperator.Combine(GroupOperatorType.And, operands);
        public static CriteriaOperator Or(params CriteriaOperator[] operands) => GroupOperator.Combine(GroupOperatorType.Or, operands);
        public CriteriaOperator IsNull() => new NullOperator(this);
        public CriteriaOperator IsNotNull() => new NotOperator(new NullOperator(this));
        public static CriteriaOperator And(IEnumerable<CriteriaOperator> operands) => GroupOperator.Combine(GroupOperatorType.And, operands);
        public static CriteriaOperator Or(IEnumerable<CriteriaOperator> operands) => GroupOperator.Combine(GroupOperatorType.Or, operands);
        public CriteriaOperator Not() => new UnaryOperator(UnaryOperatorType.Not, this);
        /// <summary>
        /// Copies by writing the tree as criteria text and parsing it back, unlike DevExpress,
        /// which copies the tree node by node. A value the writer turns into other text, such as a
        /// persistent object written as its key, may come back in another form.
        /// </summary>
        public static CriteriaOperator Clone(CriteriaOperator op) => ReferenceEquals(op, null) ? null : Parse(op.ToString(), op.CollectParameterValues());
        public static object[] CollectParameters(CriteriaOperator op) => ReferenceEquals(op, null) ? new object[0] : op.CollectParameterValues();
        internal object[] CollectParameterValues()
        {
            var l = new List<object>(); Walk(this, n => { if (n is OperandValue v && !(n is OperandParameter)) l.Add(v.Value); }); return l.ToArray();
        }
        internal static void Walk(CriteriaOperator op, Action<CriteriaOperator> action)
        {
            if (ReferenceEquals(op, null)) return;
            action(op);
            foreach (var c in op.Children()) Walk(c, action);
        }
        internal virtual IEnumerable<CriteriaOperator> Children() { yield break; }
        public static CriteriaOperator FromLambda<T>(System.Linq.Expressions.Expression<Func<T, bool>> expression) => DevExpress.Xpo.Helpers.LambdaToCriteria.Convert(expression.Body);
        public static CriteriaOperator FromLambda<T, TResult>(System.Linq.Expressions.Expression<Func<T, TResult>> expression) => DevExpress.Xpo.Helpers.LambdaToCriteria.Convert(expression.Body);

        public static CriteriaOperator operator &(CriteriaOperator l, CriteriaOperator r) => GroupOperator.And(l, r);
        public static CriteriaOperator operator |(CriteriaOperator l, CriteriaOperator r) => GroupOperator.Or(l, r);
        public static CriteriaOperator operator !(CriteriaOperator o) => new UnaryOperator(UnaryOperatorType.Not, o);
        /// <summary>
        /// Two operators count as equal only when they are of the same class and write the same
        /// text. The same text from different node classes, such as a NotOperator and a
        /// UnaryOperator of type Not, is therefore unequal.
        /// </summary>
        public override bool Equals(object obj) => obj is CriteriaOperator c && c.GetType() == GetType() && c.ToString() == ToString();
        public override int GetHashCode() => ToString().GetHashCode();
        public override string ToString() => CriteriaWriter.Write(this);
        public string LegacyToString() => ToString();
    }

    [Serializable]
    public partial class OperandProperty : CriteriaOperator
    {
        public string PropertyName { get; set; }
        public OperandProperty() { }
        public OperandProperty(string propertyName) { PropertyName = propertyName; }
        public AggregateOperand this[CriteriaOperator condition] => new AggregateOperand(this, null, Aggregate.Exists, condition);
        public AggregateOperand this[string condition] => this[Parse(condition)];
    }

    [Serializable]
    public partial class OperandValue : CriteriaOperator
    {
        public virtual object Value { get; set; }
        public OperandValue() { }
        public OperandValue(object value) { Value = value; }
    }
    [Serializable]
    public partial class ConstantValue : OperandValue { public ConstantValue() { } public ConstantValue(object value) : base(value) { } }
    [Serializable]
    public partial class OperandParameter : OperandValue
    {
        public string ParameterName { get; set; }
        public OperandParameter() { }
        public OperandParameter(string name) { ParameterName = name; }
        public OperandParameter(string name, object value) : base(value) { ParameterName = name; }
    }

    [Serializable]
    public partial class BinaryOperator : CriteriaOperator
    {
        public CriteriaOperator LeftOperand { get; set; }
        public CriteriaOperator RightOperand { get; set; }
        public BinaryOperatorType OperatorType { get; set; }
        public BinaryOperator() { }
        public BinaryOperator(CriteriaOperator left, CriteriaOperator right, BinaryOperatorType type) { LeftOperand = left; RightOperand = right; OperatorType = type; }
        public BinaryOperator(string propertyName, object value, BinaryOperatorType type) : this(new OperandProperty(propertyName), value as CriteriaOperator ?? new OperandValue(value), type) { }
        public BinaryOperator(string propertyName, object value) : this(propertyName, value, BinaryOperatorType.Equal) { }
        public BinaryOperator(string propertyName, int value) : this(propertyName, (object)value) { }
        public BinaryOperator(string propertyName, int value, BinaryOperatorType type) : this(propertyName, (object)value, type) { }
        public BinaryOperator(string propertyName, string value) : this(propertyName, (object)value) { }
        public BinaryOperator(string propertyName, string value, BinaryOperatorType type) : this(propertyName, (object)value, type) { }
        public BinaryOperator(string propertyName, bool value) : this(propertyName, (object)value) { }
        public BinaryOperator(string propertyName, Guid value) : this(propertyName, (object)value) { }
        public BinaryOperator(string propertyName, DateTime value, BinaryOperatorType type) : this(propertyName, (object)value, type) { }
        public BinaryOperator(string propertyName, decimal value, BinaryOperatorType type) : this(propertyName, (object)value, type) { }
        internal override IEnumerable<CriteriaOperator> Children() { yield return LeftOperand; yield return RightOperand; }
    }

    [Serializable]
    public partial class UnaryOperator : CriteriaOperator
    {
        public CriteriaOperator Operand { get; set; }
        public UnaryOperatorType OperatorType { get; set; }
        public UnaryOperator() { }
        public UnaryOperator(UnaryOperatorType type, CriteriaOperator operand) { OperatorType = type; Operand = operand; }
        public UnaryOperator(UnaryOperatorType type, string propertyName) : this(type, new OperandProperty(propertyName)) { }
        internal override IEnumerable<CriteriaOperator> Children() { yield return Operand; }
    }
    [Serializable]
    public partial class NotOperator : UnaryOperator
    {
        public NotOperator() : base(UnaryOperatorType.Not, (CriteriaOperator)null) { }
        public NotOperator(CriteriaOperator operand) : base(UnaryOperatorType.Not, operand) { }
    }
    [Serializable]
    public partial class NullOperator : UnaryOperator
    {
        public NullOperator() : base(UnaryOperatorType.IsNull, (CriteriaOperator)null) { }
        public NullOperator(CriteriaOperator operand) : base(UnaryOperatorType.IsNull, operand) { }
        public NullOperator(string propertyName) : base(UnaryOperatorType.IsNull, propertyName) { }
    }

    public partial class CriteriaOperatorCollection : List<CriteriaOperator>
    {
        public CriteriaOperatorCollection() { }
        public CriteriaOperatorCollection(int capacity) : base(capacity) { }
        public CriteriaOperatorCollection(IEnumerable<CriteriaOperator> items) : base(items) { }
    }

    [Serializable]
    public partial class GroupOperator : CriteriaOperator
    {
        public GroupOperatorType OperatorType { get; set; }
        public CriteriaOperatorCollection Operands { get; } = new CriteriaOperatorCollection();
        public GroupOperator() { }
        public GroupOperator(params CriteriaOperator[] operands) : this(GroupOperatorType.And, operands) { }
        public GroupOperator(GroupOperatorType type, params CriteriaOperator[] operands) : this(type, (IEnumerable<CriteriaOperator>)operands) { }
        public GroupOperator(GroupOperatorType type, IEnumerable<CriteriaOperator> operands) { OperatorType = type; if (operands != null) Operands.AddRange(operands.Where(o => !ReferenceEquals(o, null))); }
        public static CriteriaOperator Combine(GroupOperatorType type, params CriteriaOperator[] operands) => Combine(type, (IEnumerable<CriteriaOperator>)operands);
        public static CriteriaOperator Combine(GroupOperatorType type, IEnumerable<CriteriaOperator> operands)
        {
            var list = (operands ?? Enumerable.Empty<CriteriaOperator>()).Where(o => !ReferenceEquals(o, null)).ToList();
            if (list.Count == 0) return null;
            if (list.Count == 1) return list[0];
            var g = new GroupOperator(type);
            foreach (var o in list)
                if (o is GroupOperator go && go.OperatorType == type) g.Operands.AddRange(go.Operands); else g.Operands.Add(o);
            return g;
        }
        public static CriteriaOperator Combine(GroupOperatorType type, CriteriaOperator left, CriteriaOperator right) => Combine(type, new[] { left, right });
        public static CriteriaOperator And(CriteriaOperator left, CriteriaOperator right) => Combine(GroupOperatorType.And, left, right);
        public static CriteriaOperator Or(CriteriaOperator left, CriteriaOperator right) => Combine(GroupOperatorType.Or, left, right);
        public static CriteriaOperator And(params CriteriaOperator[] operands) => Combine(GroupOperatorType.And, operands);
        public static CriteriaOperator Or(params CriteriaOperator[] operands) => Combine(GroupOperatorType.Or, operands);
        public static CriteriaOperator And(IEnumerable<CriteriaOperator> operands) => Combine(GroupOperatorType.And, operands);
        public static CriteriaOperator Or(IEnumerable<CriteriaOperator> operands) => Combine(GroupOperatorType.Or, operands);
        internal override IEnumerable<CriteriaOperator> Children() => Operands;
    }

    [Serializable]
    public partial class InOperator : CriteriaOperator
    {
        public CriteriaOperator LeftOperand { get; set; }
        public CriteriaOperatorCollection Operands { get; } = new CriteriaOperatorCollection();
        public InOperator() { }
        public InOperator(CriteriaOperator left, params CriteriaOperator[] operands) : this(left, (IEnumerable<CriteriaOperator>)operands) { }
        public InOperator(CriteriaOperator left, IEnumerable<CriteriaOperator> operands) { LeftOperand = left; Operands.AddRange(operands); }
        public InOperator(string propertyName, ICollection values) { LeftOperand = new OperandProperty(propertyName); foreach (var v in values) Operands.Add(v as CriteriaOperator ?? new OperandValue(v)); }
        public InOperator(string propertyName, IEnumerable values) { LeftOperand = new OperandProperty(propertyName); foreach (var v in values) Operands.Add(v as CriteriaOperator ?? new OperandValue(v)); }
        public InOperator(CriteriaOperator left, IEnumerable values) { LeftOperand = left; foreach (var v in values) Operands.Add(v as CriteriaOperator ?? new OperandValue(v)); }
        internal override IEnumerable<CriteriaOperator> Children() { yield return LeftOperand; foreach (var o in Operands) yield return o; }
    }

    [Serializable]
    public partial class BetweenOperator : CriteriaOperator
    {
        public CriteriaOperator TestExpression { get; set; }
        public CriteriaOperator BeginExpression { get; set; }
        public CriteriaOperator EndExpression { get; set; }
        public BetweenOperator() { }
        public BetweenOperator(CriteriaOperator test, CriteriaOperator begin, CriteriaOperator end) { TestExpression = test; BeginExpression = begin; EndExpression = end; }
        public BetweenOperator(string propertyName, object begin, object end) : this(new OperandProperty(propertyName), begin as CriteriaOperator ?? new OperandValue(begin), end as CriteriaOperator ?? new OperandValue(end)) { }
        internal override IEnumerable<CriteriaOperator> Children() { yield return TestExpression; yield return BeginExpression; yield return EndExpression; }
    }

    [Serializable]
    public partial class FunctionOperator : CriteriaOperator
    {
        public FunctionOperatorType OperatorType { get; set; }
        public CriteriaOperatorCollection Operands { get; } = new CriteriaOperatorCollection();
        public FunctionOperator() { }
        public FunctionOperator(FunctionOperatorType type, params CriteriaOperator[] operands) : this(type, (IEnumerable<CriteriaOperator>)operands) { }
        public FunctionOperator(FunctionOperatorType type, IEnumerable<CriteriaOperator> operands) { OperatorType = type; Operands.AddRange(operands); }
        public FunctionOperator(string customFunctionName, params CriteriaOperator[] operands) { OperatorType = FunctionOperatorType.Custom; Operands.Add(new OperandValue(customFunctionName)); Operands.AddRange(operands); }
        internal override IEnumerable<CriteriaOperator> Children() => Operands;
    }

    [Serializable]
    public partial class AggregateOperand : CriteriaOperator
    {
        public OperandProperty CollectionProperty { get; set; }
        public CriteriaOperator AggregatedExpression { get; set; }
        public Aggregate AggregateType { get; set; }
        public CriteriaOperator Condition { get; set; }
        public bool IsTopLevel => ReferenceEquals(CollectionProperty, null) || string.IsNullOrEmpty(CollectionProperty.PropertyName);
        public AggregateOperand() { }
        public AggregateOperand(OperandProperty collectionProperty, CriteriaOperator aggregatedExpression, Aggregate type, CriteriaOperator condition)
        { CollectionProperty = collectionProperty; AggregatedExpression = aggregatedExpression; AggregateType = type; Condition = condition; }
        public AggregateOperand(string collectionProperty, Aggregate type) : this(new OperandProperty(collectionProperty), null, type, null) { }
        public AggregateOperand(string collectionProperty, string aggregatedExpression, Aggregate type) : this(new OperandProperty(collectionProperty), new OperandProperty(aggregatedExpression), type, null) { }
        public AggregateOperand(string collectionProperty, Aggregate type, CriteriaOperator condition) : this(new OperandProperty(collectionProperty), null, type, condition) { }
        public static AggregateOperand TopLevel(Aggregate type, CriteriaOperator expression) => new AggregateOperand(null, expression, type, null);
        public AggregateOperand Count() => With(Aggregate.Count, null);
        public AggregateOperand Exists() => With(Aggregate.Exists, null);
        public AggregateOperand Sum(CriteriaOperator e) => With(Aggregate.Sum, e);
        public AggregateOperand Max(CriteriaOperator e) => With(Aggregate.Max, e);
        public AggregateOperand Min(CriteriaOperator e) => With(Aggregate.Min, e);
        public AggregateOperand Avg(CriteriaOperator e) => With(Aggregate.Avg, e);
        AggregateOperand With(Aggregate t, CriteriaOperator e) => new AggregateOperand(CollectionProperty, e, t, Condition);
        internal override IEnumerable<CriteriaOperator> Children() { yield return AggregatedExpression; yield return Condition; }
    }

    [Serializable]
    public partial class JoinOperand : CriteriaOperator
    {
        public string JoinTypeName { get; set; }
        public CriteriaOperator Condition { get; set; }
        public CriteriaOperator AggregatedExpression { get; set; }
        public Aggregate AggregateType { get; set; }
        public JoinOperand() { }
        public JoinOperand(string joinTypeName, CriteriaOperator condition, Aggregate type, CriteriaOperator aggregatedExpression)
        { JoinTypeName = joinTypeName; Condition = condition; AggregateType = type; AggregatedExpression = aggregatedExpression; }
        public JoinOperand(string joinTypeName, CriteriaOperator condition) : this(joinTypeName, condition, Aggregate.Exists, null) { }
        internal override IEnumerable<CriteriaOperator> Children() { yield return Condition; yield return AggregatedExpression; }
    }

    public partial class CriteriaParserException : Exception
    {
        public CriteriaParserException(string message) : base(message) { }
    }

    /// <summary>Writes a criteria tree back in the criteria language (values inline).</summary>
    internal static partial class CriteriaWriter
    {
        public static string Write(CriteriaOperator op)
        {
            switch (op)
            {
                case null: return string.Empty;
                case OperandParameter p when p.ParameterName != null && p.Value == null: return "?" + p.ParameterName;
                case OperandValue v: return Value(v.Value);
                case OperandProperty p: return "[" + p.PropertyName + "]";
                // Wraps every binary operator in parentheses, so this stub writes ([A] = 1) where
                // DevExpress writes [A] = 1. Text from ToString here can differ from the
                // library's, and Equals, GetHashCode and CriterionEquals compare exactly this
                // text.
                case BinaryOperator b: return "(" + Write(b.LeftOperand) + " " + BinText(b.OperatorType) + " " + Write(b.RightOperand) + ")";
                case UnaryOperator u:
                    switch (u.OperatorType)
                    {
                        case UnaryOperatorType.IsNull: return "(" + Write(u.Operand) + " Is Null)";
                        case UnaryOperatorType.Not: return "Not (" + Write(u.Operand) + ")";
                        case UnaryOperatorType.Minus: return "-(" + Write(u.Operand) + ")";
                        case UnaryOperatorType.BitwiseNot: return "~(" + Write(u.Operand) + ")";
                        default: return "+(" + Write(u.Operand) + ")";
                    }
                case GroupOperator g:
                    if (g.Operands.Count == 0) return string.Empty;
                    return "(" + string.Join(g.OperatorType == GroupOperatorType.And ? " And " : " Or ", g.Operands.Select(Write)) + ")";
                case InOperator i: return Write(i.LeftOperand) + " In (" + string.Join(", ", i.Operands.Select(Write)) + ")";
                case BetweenOperator bt: return Write(bt.TestExpression) + " Between(" + Write(bt.BeginExpression) + ", " + Write(bt.EndExpression) + ")";
                case FunctionOperator f:
                    if (f.OperatorType == FunctionOperatorType.Custom || f.OperatorType == FunctionOperatorType.CustomNonDeterministic)
                        return (f.Operands[0] as OperandValue)?.Value + "(" + string.Join(", ", f.Operands.Skip(1).Select(Write)) + ")";
                    return f.OperatorType + "(" + string.Join(", ", f.Operands.Select(Write)) + ")";
                case AggregateOperand a:
                    {
                        var sb = new StringBuilder();
                        if (!a.IsTopLevel) { sb.Append(Write(a.CollectionProperty)); if (!ReferenceEquals(a.Condition, null)) sb.Append("[").Append(Write(a.Condition)).Append("]"); sb.Append("."); }
                        sb.Append(a.AggregateType).Append("(").Append(Write(a.AggregatedExpression)).Append(")");
                        return sb.ToString();
                    }
                case JoinOperand j:
                    return "[<" + j.JoinTypeName + ">][" + Write(j.Condition) + "]." + j.AggregateType + "(" + Write(j.AggregatedExpression) + ")";
            }
            // An operator class not handled above is written as its bare class name here. That
            // text cannot be parsed back.
            return op.GetType().Name;
        }
        static string BinText(BinaryOperatorType t)
        {
            switch (t)
            {
                case BinaryOperatorType.Equal: return "=";
                case BinaryOperatorType.NotEqual: return "<>";
                case BinaryOperatorType.Greater: return ">";
                case BinaryOperatorType.Less: return "<";
                case BinaryOperatorType.LessOrEqual: return "<=";
                case BinaryOperatorType.GreaterOrEqual: return ">=";
                case BinaryOperatorType.Like: return "Like";
                case BinaryOperatorType.BitwiseAnd: return "&";
                case BinaryOperatorType.BitwiseOr: return "|";
                case BinaryOperatorType.BitwiseXor: return "^";
                case BinaryOperatorType.Divide: return "/";
                case BinaryOperatorType.Modulo: return "%";
                case BinaryOperatorType.Multiply: return "*";
                case BinaryOperatorType.Plus: return "+";
                default: return "-";
            }
        }
        static string Value(object v)
        {
            switch (v)
            {
                case null: return "null";
                case string s: return "'" + s.Replace("'", "''") + "'";
                case bool b: return b ? "True" : "False";
                case DateTime d: return "#" + d.ToString(d.TimeOfDay.Ticks == 0 ? "yyyy-MM-dd" : "yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture) + "#";
                case Guid g: return "{" + g + "}";
                case char c: return "'" + (c == '\'' ? "''" : c.ToString()) + "'c";
                case decimal m: return m.ToString(CultureInfo.InvariantCulture) + "m";
                case double d: return d.ToString("R", CultureInfo.InvariantCulture);
                case float f: return f.ToString("R", CultureInfo.InvariantCulture) + "f";
                case long l: return l.ToString(CultureInfo.InvariantCulture) + "L";
                // Writes an enum as its bare integer value, so the enum's type is lost in the
                // text.
                case Enum e: return Convert.ToInt64(e).ToString(CultureInfo.InvariantCulture);
                case IFormattable f: return f.ToString(null, CultureInfo.InvariantCulture);
            }
            // Any other object is written by its persistent key when PersistentKeyHelper finds
            // one, and otherwise as a quoted string of its ToString.
            var key = DevExpress.Xpo.Helpers.PersistentKeyHelper.TryGetKey(v);
            return key != null ? Value(key) : "'" + v.ToString().Replace("'", "''") + "'";
        }
    }
}
