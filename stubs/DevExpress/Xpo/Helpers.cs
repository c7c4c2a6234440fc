// Stands in for XPO internals (DevExpress.Xpo.Helpers): the translation of object criteria (property
// paths, references, collection aggregates, ^ parent references) to table statements with joins and
// subqueries, and an evaluator of criteria over objects in memory.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Linq.Expressions;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo.Helpers
{
    public delegate void AsyncLoadObjectsCallback(ICollection[] result, Exception ex);
    public interface ISessionProvider { Session Session { get; } }

    public static partial class PersistentKeyHelper
    {
        public static object TryGetKey(object v) => v is PersistentBase pb && pb.Session != null ? pb.Session.GetKeyValue(pb) : (v is PersistentBase pb2 ? pb2.ClassInfo.KeyProperty?.GetValue(pb2) : null);
    }

    public sealed partial class CriteriaToStatement
    {
        readonly Session session; readonly XPClassInfo root; readonly string alias; readonly CriteriaToStatement parent;
        readonly Dictionary<string, Tuple<XPClassInfo, string>> joins = new Dictionary<string, Tuple<XPClassInfo, string>>();
        readonly List<JoinNode> nodes = new List<JoinNode>();
        static int aliasSeed;
        // The path of the member whose alias is being converted ("Osoba." for Osoba.CeleMeno): the alias's own members are relative to it.
        string aliasPrefix = "";
        internal CriteriaToStatement(Session session, XPClassInfo root, string alias, CriteriaToStatement parent) { this.session = session; this.root = root; this.alias = alias; this.parent = parent; }

        public CriteriaOperator Root(CriteriaOperator criteria, bool selectDeleted)
        {
            var c = Convert(criteria);
            if (!selectDeleted && root.GCRecordField != null) c = GroupOperator.And(c, new UnaryOperator(UnaryOperatorType.IsNull, new QueryOperand("GCRecord", alias)));
            return c;
        }
        public void Attach(JoinNode node) { node.SubNodes.AddRange(nodes); }
        public bool HasJoins => nodes.Count > 0;
        string NewAlias() => "N" + System.Threading.Interlocked.Increment(ref aliasSeed) % 100000;

        public Type ResultType(CriteriaOperator op)
        {
            if (op is OperandProperty p)
            {
                var m = Resolve(p.PropertyName, out _)?.Item1;
                // "Ref.Oid" gives the reference's key value, as its column holds it; "Ref" and "Ref.This" give the object.
                var last = p.PropertyName.Split('.').Last();
                if (m?.ReferenceType != null && last != m.Name && last != "This") return m.ReferenceType.KeyProperty?.MemberType;
                return m?.MemberType;
            }
            return null;
        }

        Tuple<XPMemberInfo, string> Resolve(string path, out XPClassInfo ownerClass)
        {
            var ci = root; var a = alias; ownerClass = root;
            var parts = path.Split('.');
            for (int i = 0; i < parts.Length; i++)
            {
                var name = parts[i];
                if (name == "This" && i == parts.Length - 1) return Tuple.Create(ci.KeyProperty, a);
                var m = ci.FindMember(name);
                if (m == null) throw new InvalidOperationException("Property '" + name + "' of '" + path + "' not found in " + ci.FullName);
                ownerClass = ci;
                if (i == parts.Length - 1) return Tuple.Create(m, a);
                // XPO's ObjectType member refers to XPObjectType (the stand-in keeps its key number): "ObjectType.TypeName" joins that table.
                var rt = m.ReferenceType ?? (m is DevExpress.Xpo.Metadata.Helpers.ObjectTypeField ? session.GetClassInfo(typeof(XPObjectType)) : null) ?? throw new InvalidOperationException("Property '" + name + "' of '" + path + "' is not a reference");
                if (i == parts.Length - 2 && (parts[i + 1] == rt.KeyProperty?.Name || parts[i + 1] == "This")) return Tuple.Create(m, a);
                var prefix = string.Join(".", parts.Take(i + 1));
                if (!joins.TryGetValue(prefix, out var j))
                {
                    session.EnsureSchema(rt);
                    var na = NewAlias();
                    var node = new JoinNode(rt.Table, na, JoinType.LeftOuter)
                    { Condition = new BinaryOperator(new QueryOperand(rt.KeyProperty.MappingField, na), new QueryOperand(m.MappingField, a), BinaryOperatorType.Equal) };
                    nodes.Add(node);
                    j = Tuple.Create(rt, na); joins[prefix] = j;
                }
                ci = j.Item1; a = j.Item2;
            }
            return null;
        }

        public CriteriaOperator Convert(CriteriaOperator op)
        {
            switch (op)
            {
                case null: return null;
                case QueryOperand _: return op;
                case OperandProperty p:
                    {
                        var name = p.PropertyName;
                        if (name.StartsWith("^."))
                        {
                            if (parent == null) throw new InvalidOperationException("^ used outside a collection condition: " + name);
                            return parent.Convert(new OperandProperty(name.Substring(2)));
                        }
                        if (name == "^") return parent.Convert(new OperandProperty("This"));
                        name = aliasPrefix + name;
                        var r = Resolve(name, out var owner);
                        var m = r.Item1;
                        if (m.IsAliased) { var pre = aliasPrefix; aliasPrefix = name.Substring(0, name.LastIndexOf('.') + 1); try { return Convert(CriteriaOperator.Parse(m.AliasExpression)); } finally { aliasPrefix = pre; } }
                        if (m.IsCollection) throw new InvalidOperationException("Collection '" + name + "' needs an aggregate");
                        return new QueryOperand(m.MappingField, r.Item2, DBColumnType.Unknown);
                    }
                case OperandValue v:
                    {
                        var key = PersistentKeyHelper.TryGetKey(v.Value);
                        if (key != null) return v is ConstantValue ? new ConstantValue(key) : new OperandValue(key);
                        if (v.Value is Enum e) return v is ConstantValue ? new ConstantValue(System.Convert.ChangeType(e, Enum.GetUnderlyingType(e.GetType()))) : new OperandValue(System.Convert.ChangeType(e, Enum.GetUnderlyingType(e.GetType())));
                        return v;
                    }
                case BinaryOperator b: return new BinaryOperator(Convert(b.LeftOperand), Convert(b.RightOperand), b.OperatorType);
                case UnaryOperator u: return new UnaryOperator(u.OperatorType, Convert(u.Operand));
                case GroupOperator g: return new GroupOperator(g.OperatorType, g.Operands.Select(Convert));
                case InOperator i: return new InOperator(Convert(i.LeftOperand), i.Operands.Select(Convert));
                case BetweenOperator bt: return new BetweenOperator(Convert(bt.TestExpression), Convert(bt.BeginExpression), Convert(bt.EndExpression));
                case FunctionOperator f:
                    {
                        if (f.OperatorType == FunctionOperatorType.Custom || f.OperatorType == FunctionOperatorType.CustomNonDeterministic)
                            return new FunctionOperator(f.OperatorType, new[] { f.Operands[0] }.Concat(f.Operands.Skip(1).Select(Convert)));
                        return new FunctionOperator(f.OperatorType, f.Operands.Select(Convert));
                    }
                case AggregateOperand a:
                    {
                        if (a.IsTopLevel) return new AggregateOperand(null, Convert(a.AggregatedExpression), a.AggregateType, null);
                        var r = Resolve(aliasPrefix + a.CollectionProperty.PropertyName, out _);
                        var cm = r.Item1;
                        var elem = cm.CollectionElementType ?? throw new InvalidOperationException(a.CollectionProperty.PropertyName + " is not a collection");
                        var back = cm.GetAssociatedMember() ?? throw new InvalidOperationException("No association back from " + elem.FullName);
                        session.EnsureSchema(elem);
                        var sa = NewAlias();
                        var sub = new CriteriaToStatement(session, elem, sa, this);
                        var st = new SelectStatement(elem.Table, sa);
                        var ownerKey = cm.Owner.KeyProperty;
                        CriteriaOperator link = new BinaryOperator(new QueryOperand(back.MappingField, sa), new QueryOperand(ownerKey.MappingField, r.Item2), BinaryOperatorType.Equal);
                        st.Condition = GroupOperator.And(link, sub.Root(a.Condition, false));
                        var aggExpr = sub.Convert(a.AggregatedExpression);
                        sub.Attach(st);
                        return new QuerySubQueryContainer(st, aggExpr, a.AggregateType);
                    }
                case JoinOperand j:
                    {
                        var elem = session.Dictionary.Classes.FirstOrDefault(c => c.ClassType.Name == j.JoinTypeName || c.FullName == j.JoinTypeName)
                            ?? AppDomain.CurrentDomain.GetAssemblies().SelectMany(XPDictionary.SafeTypes).Where(t => (t.Name == j.JoinTypeName || t.FullName == j.JoinTypeName) && XPClassInfo.IsPersistentCapable(t)).Select(session.GetClassInfo).FirstOrDefault()
                            ?? throw new InvalidOperationException("Class " + j.JoinTypeName + " not found");
                        session.EnsureSchema(elem);
                        var sa = NewAlias();
                        var sub = new CriteriaToStatement(session, elem, sa, this);
                        var st = new SelectStatement(elem.Table, sa) { Condition = sub.Root(j.Condition, false) };
                        var aggExpr = sub.Convert(j.AggregatedExpression);
                        sub.Attach(st);
                        return new QuerySubQueryContainer(st, aggExpr, j.AggregateType);
                    }
            }
            throw new NotSupportedException("Criteria " + op.GetType().Name + " not supported");
        }
    }

    /// <summary>Evaluates criteria against objects in memory (used where XPO filters loaded objects).</summary>
    public partial class ObjectEvaluator
    {
        readonly Session session;
        public ObjectEvaluator(Session session) { this.session = session; }
        public bool Fit(object obj, CriteriaOperator criteria) => ReferenceEquals(criteria, null) || ToBool(Evaluate(obj, criteria, null));
        public object Evaluate(object obj, CriteriaOperator op) => Evaluate(obj, op, null);
        /// <summary>Evaluates a top-level aggregate over the given objects.</summary>
        public object Evaluate(object obj, AggregateOperand aggregate, IEnumerable objects)
        {
            var holder = new List<object>(objects.Cast<object>());
            var vals = holder.Select(x => aggregate.AggregatedExpression == null ? x : Evaluate(x, aggregate.AggregatedExpression, null)).Where(x => x != null).ToList();
            switch (aggregate.AggregateType)
            {
                case Aggregate.Exists: return holder.Count > 0;
                case Aggregate.Count: return holder.Count;
                case Aggregate.Sum: return vals.Sum(x => System.Convert.ToDecimal(x, CultureInfo.InvariantCulture));
                case Aggregate.Avg: return vals.Count == 0 ? null : (object)vals.Average(x => System.Convert.ToDecimal(x, CultureInfo.InvariantCulture));
                case Aggregate.Max: return vals.Count == 0 ? null : vals.Aggregate((x, y) => Compare(x, y) >= 0 ? x : y);
                case Aggregate.Min: return vals.Count == 0 ? null : vals.Aggregate((x, y) => Compare(x, y) <= 0 ? x : y);
            }
            return vals.FirstOrDefault();
        }
        static bool ToBool(object v) => v is bool b ? b : v != null && !(v is DBNull) && System.Convert.ToBoolean(v, CultureInfo.InvariantCulture);
        /// <summary>When set, reads a property path of an object (an evaluator context's descriptor does this).</summary>
        public Func<object, string, object> PropertyResolver { get; set; }
        object Prop(object obj, string path, object parentObj)
        {
            if (path.StartsWith("^.")) return Prop(parentObj, path.Substring(2), null);
            if (PropertyResolver != null && obj != null) return PropertyResolver(obj, path);
            foreach (var part in path.Split('.'))
            {
                if (obj == null) return null;
                if (part == "This") continue;
                var ci = session?.Dictionary.QueryClassInfo(obj.GetType()) ?? XpoDefault.Dictionary.QueryClassInfo(obj.GetType());
                var m = ci?.FindMember(part);
                if (m != null) { obj = m.IsAliased ? Evaluate(obj, CriteriaOperator.Parse(m.AliasExpression), parentObj) : m.GetValue(obj); continue; }
                var pi = obj.GetType().GetProperty(part);
                obj = pi != null ? pi.GetValue(obj, null) : obj is System.ComponentModel.ICustomTypeDescriptor td ? td.GetProperties()[part]?.GetValue(obj) : throw new InvalidOperationException("Property " + part + " not found on " + obj.GetType());
            }
            return obj;
        }
        static object Norm(object v)
        {
            var k = PersistentKeyHelper.TryGetKey(v); if (k != null) return k;
            if (v is Enum e) return System.Convert.ToInt64(e);
            return v;
        }
        static int Compare(object a, object b)
        {
            a = Norm(a); b = Norm(b);
            if (a == null || b == null) return a == null ? (b == null ? 0 : -1) : 1;
            if (IsNum(a) && IsNum(b)) return System.Convert.ToDecimal(a, CultureInfo.InvariantCulture).CompareTo(System.Convert.ToDecimal(b, CultureInfo.InvariantCulture));
            if (a is Guid || b is Guid) return string.Compare(a.ToString(), b.ToString(), StringComparison.OrdinalIgnoreCase);
            if (a.GetType() != b.GetType() && b is IConvertible && a is IConvertible) b = System.Convert.ChangeType(b, a.GetType(), CultureInfo.InvariantCulture);
            if (a is string sa) return string.Compare(sa, (string)b, StringComparison.Ordinal);
            return Comparer.Default.Compare(a, b);
        }
        /// <summary>Null, or a DateTime.MinValue (an empty date member, which XPO stores as NULL), as IsNull sees it.</summary>
        static bool IsNullValue(object v) => v == null || v is DateTime d && d == DateTime.MinValue;
        static bool IsNum(object v) => v is int || v is long || v is short || v is byte || v is decimal || v is double || v is float || v is uint || v is ulong || v is ushort || v is sbyte || v is bool;
        object Evaluate(object obj, CriteriaOperator op, object parentObj)
        {
            switch (op)
            {
                case null: return true;
                case OperandValue v: return v.Value;
                case OperandProperty p: return Prop(obj, p.PropertyName, parentObj);
                case BinaryOperator b:
                    {
                        var l = Evaluate(obj, b.LeftOperand, parentObj); var r = Evaluate(obj, b.RightOperand, parentObj);
                        switch (b.OperatorType)
                        {
                            case BinaryOperatorType.Equal: return Compare(l, r) == 0 && (l == null) == (r == null);
                            case BinaryOperatorType.NotEqual: return !(Compare(l, r) == 0 && (l == null) == (r == null));
                            case BinaryOperatorType.Greater: return l != null && r != null && Compare(l, r) > 0;
                            case BinaryOperatorType.Less: return l != null && r != null && Compare(l, r) < 0;
                            case BinaryOperatorType.GreaterOrEqual: return l != null && r != null && Compare(l, r) >= 0;
                            case BinaryOperatorType.LessOrEqual: return l != null && r != null && Compare(l, r) <= 0;
                            case BinaryOperatorType.Like:
                                if (l == null || r == null) return false;
                                return System.Text.RegularExpressions.Regex.IsMatch(l.ToString(), "^" + System.Text.RegularExpressions.Regex.Escape(r.ToString()).Replace("%", ".*").Replace("_", ".") + "$", System.Text.RegularExpressions.RegexOptions.IgnoreCase | System.Text.RegularExpressions.RegexOptions.Singleline);
                        }
                        if (l == null || r == null) return null;
                        if (b.OperatorType == BinaryOperatorType.Plus && (l is string || r is string)) return l.ToString() + r;
                        decimal dl = System.Convert.ToDecimal(l, CultureInfo.InvariantCulture), dr = System.Convert.ToDecimal(r, CultureInfo.InvariantCulture);
                        switch (b.OperatorType)
                        {
                            case BinaryOperatorType.Plus: return dl + dr;
                            case BinaryOperatorType.Minus: return dl - dr;
                            case BinaryOperatorType.Multiply: return dl * dr;
                            case BinaryOperatorType.Divide: return dr == 0 ? (object)null : dl / dr;
                            case BinaryOperatorType.Modulo: return dl % dr;
                            case BinaryOperatorType.BitwiseAnd: return (long)dl & (long)dr;
                            case BinaryOperatorType.BitwiseOr: return (long)dl | (long)dr;
                            default: return (long)dl ^ (long)dr;
                        }
                    }
                case UnaryOperator u:
                    {
                        var v = Evaluate(obj, u.Operand, parentObj);
                        switch (u.OperatorType)
                        {
                            case UnaryOperatorType.Not: return !ToBool(v);
                            case UnaryOperatorType.IsNull: return IsNullValue(v);
                            case UnaryOperatorType.Minus: return v == null ? null : (object)(-System.Convert.ToDecimal(v, CultureInfo.InvariantCulture));
                            default: return v;
                        }
                    }
                case GroupOperator g:
                    return g.OperatorType == GroupOperatorType.And ? g.Operands.All(o => ToBool(Evaluate(obj, o, parentObj))) : g.Operands.Any(o => ToBool(Evaluate(obj, o, parentObj)));
                case InOperator i: { var l = Evaluate(obj, i.LeftOperand, parentObj); return i.Operands.Any(o => Compare(l, Evaluate(obj, o, parentObj)) == 0); }
                case BetweenOperator bt: { var t = Evaluate(obj, bt.TestExpression, parentObj); return Compare(t, Evaluate(obj, bt.BeginExpression, parentObj)) >= 0 && Compare(t, Evaluate(obj, bt.EndExpression, parentObj)) <= 0; }
                case AggregateOperand a:
                    {
                        var items = ((a.IsTopLevel ? null : Prop(obj, a.CollectionProperty.PropertyName, parentObj)) as IEnumerable)?.Cast<object>().Where(x => Fit2(x, a.Condition, obj)).ToList() ?? new List<object>();
                        var vals = items.Select(x => a.AggregatedExpression == null ? x : Evaluate(x, a.AggregatedExpression, obj)).Where(x => x != null).ToList();
                        switch (a.AggregateType)
                        {
                            case Aggregate.Exists: return items.Count > 0;
                            case Aggregate.Count: return items.Count;
                            case Aggregate.Sum: return vals.Sum(x => System.Convert.ToDecimal(x, CultureInfo.InvariantCulture));
                            case Aggregate.Avg: return vals.Count == 0 ? null : (object)vals.Average(x => System.Convert.ToDecimal(x, CultureInfo.InvariantCulture));
                            case Aggregate.Max: return vals.Count == 0 ? null : vals.Aggregate((x, y) => Compare(x, y) >= 0 ? x : y);
                            case Aggregate.Min: return vals.Count == 0 ? null : vals.Aggregate((x, y) => Compare(x, y) <= 0 ? x : y);
                            default: return vals.FirstOrDefault();
                        }
                    }
                case FunctionOperator f: return Function(obj, f, parentObj);
                case JoinOperand j: return Join(obj, j);
            }
            throw new NotSupportedException("Cannot evaluate " + op.GetType().Name + " in memory");
        }
        bool Fit2(object o, CriteriaOperator c, object parentObj) => ReferenceEquals(c, null) || ToBool(Evaluate(o, c, parentObj));
        object Function(object obj, FunctionOperator f, object parentObj)
        {
            var a = f.Operands.Select(o => Evaluate(obj, o, parentObj)).ToArray();
            string S(int i) => a.Length > i ? a[i]?.ToString() : null;
            DateTime D(int i) => System.Convert.ToDateTime(a[i], CultureInfo.InvariantCulture);
            var today = DateTime.Today;
            switch (f.OperatorType)
            {
                case FunctionOperatorType.Iif: for (int i = 0; i + 1 < a.Length; i += 2) if (ToBool(a[i])) return a[i + 1]; return a.Length % 2 == 1 ? a[a.Length - 1] : null;
                case FunctionOperatorType.IsNull: return a.Length == 1 ? (object)IsNullValue(a[0]) : IsNullValue(a[0]) ? a[1] : a[0];
                case FunctionOperatorType.IsNullOrEmpty: return string.IsNullOrEmpty(S(0));
                case FunctionOperatorType.Trim: return S(0)?.Trim();
                case FunctionOperatorType.Len: return S(0)?.Length;
                case FunctionOperatorType.Upper: return S(0)?.ToUpperInvariant();
                case FunctionOperatorType.Lower: return S(0)?.ToLowerInvariant();
                case FunctionOperatorType.Concat: return string.Concat(a.Select(x => x?.ToString()));
                case FunctionOperatorType.Substring: { var s = S(0); if (s == null) return null; int st = System.Convert.ToInt32(a[1]); return a.Length > 2 ? s.Substring(st, Math.Min(System.Convert.ToInt32(a[2]), s.Length - st)) : s.Substring(st); }
                case FunctionOperatorType.Contains: return S(0) != null && S(0).IndexOf(S(1) ?? "", StringComparison.OrdinalIgnoreCase) >= 0;
                case FunctionOperatorType.StartsWith: return S(0) != null && S(0).StartsWith(S(1) ?? "", StringComparison.OrdinalIgnoreCase);
                case FunctionOperatorType.EndsWith: return S(0) != null && S(0).EndsWith(S(1) ?? "", StringComparison.OrdinalIgnoreCase);
                case FunctionOperatorType.ToStr: return S(0);
                case FunctionOperatorType.ToInt: return System.Convert.ToInt32(a[0], CultureInfo.InvariantCulture);
                case FunctionOperatorType.ToDecimal: return System.Convert.ToDecimal(a[0], CultureInfo.InvariantCulture);
                case FunctionOperatorType.Now: case FunctionOperatorType.LocalDateTimeNow: return DateTime.Now;
                case FunctionOperatorType.Today: case FunctionOperatorType.LocalDateTimeToday: return today;
                case FunctionOperatorType.GetDate: return a[0] == null ? null : (object)D(0).Date;
                case FunctionOperatorType.GetYear: return a[0] == null ? null : (object)D(0).Year;
                case FunctionOperatorType.GetMonth: return a[0] == null ? null : (object)D(0).Month;
                case FunctionOperatorType.GetDay: return a[0] == null ? null : (object)D(0).Day;
                case FunctionOperatorType.AddDays: return D(0).AddDays(System.Convert.ToDouble(a[1], CultureInfo.InvariantCulture));
                case FunctionOperatorType.AddMonths: return D(0).AddMonths(System.Convert.ToInt32(a[1], CultureInfo.InvariantCulture));
                case FunctionOperatorType.DateDiffDay: return (int)(D(1).Date - D(0).Date).TotalDays;
                case FunctionOperatorType.DateDiffMinute: return (int)(D(1) - D(0)).TotalMinutes;
                case FunctionOperatorType.DateDiffSecond: return (int)(D(1) - D(0)).TotalSeconds;
                case FunctionOperatorType.IsThisMonth: return a[0] != null && D(0).Year == today.Year && D(0).Month == today.Month;
                case FunctionOperatorType.IsThisYear: return a[0] != null && D(0).Year == today.Year;
                case FunctionOperatorType.IsOutlookIntervalToday: return a[0] != null && D(0).Date == today;
                case FunctionOperatorType.IsOutlookIntervalYesterday: return a[0] != null && D(0).Date == today.AddDays(-1);
                case FunctionOperatorType.IsOutlookIntervalTomorrow: return a[0] != null && D(0).Date == today.AddDays(1);
                case FunctionOperatorType.Abs: return Math.Abs(System.Convert.ToDecimal(a[0], CultureInfo.InvariantCulture));
                case FunctionOperatorType.Round: return Math.Round(System.Convert.ToDecimal(a[0], CultureInfo.InvariantCulture), a.Length > 1 ? System.Convert.ToInt32(a[1]) : 0);
                // A function registered by its name (CriteriaOperator.RegisterCustomFunction) is evaluated by its own Evaluate.
                case FunctionOperatorType.Custom: { var cf = CriteriaOperator.GetCustomFunction(S(0)); if (cf != null) return cf.Evaluate(a.Skip(1).ToArray()); break; }
            }
            throw new NotSupportedException("Function " + f.OperatorType + " cannot be evaluated in memory");
        }
    }

    /// <summary>Turns simple lambda predicates (member comparisons joined by &amp;&amp;/||) into criteria.</summary>
    internal static partial class LambdaToCriteria
    {
        public static CriteriaOperator Convert(Expression e)
        {
            switch (e)
            {
                case BinaryExpression b:
                    switch (b.NodeType)
                    {
                        case ExpressionType.AndAlso: case ExpressionType.And: return GroupOperator.And(Convert(b.Left), Convert(b.Right));
                        case ExpressionType.OrElse: case ExpressionType.Or: return GroupOperator.Or(Convert(b.Left), Convert(b.Right));
                        case ExpressionType.Equal: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.Equal);
                        case ExpressionType.NotEqual: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.NotEqual);
                        case ExpressionType.GreaterThan: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.Greater);
                        case ExpressionType.GreaterThanOrEqual: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.GreaterOrEqual);
                        case ExpressionType.LessThan: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.Less);
                        case ExpressionType.LessThanOrEqual: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.LessOrEqual);
                        case ExpressionType.Add: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.Plus);
                        case ExpressionType.Subtract: return new BinaryOperator(Convert(b.Left), Convert(b.Right), BinaryOperatorType.Minus);
                    }
                    break;
                case UnaryExpression u when u.NodeType == ExpressionType.Not: return new UnaryOperator(UnaryOperatorType.Not, Convert(u.Operand));
                case UnaryExpression u when u.NodeType == ExpressionType.Convert || u.NodeType == ExpressionType.ConvertChecked: return Convert(u.Operand);
                case ConstantExpression c: return new OperandValue(c.Value);
                case MemberExpression m:
                    {
                        var path = new List<string>(); Expression x = m;
                        while (x is MemberExpression mx) { path.Insert(0, mx.Member.Name); x = mx.Expression; }
                        if (x is ParameterExpression) return new OperandProperty(string.Join(".", path));
                        return new OperandValue(Expression.Lambda(m).Compile().DynamicInvoke());
                    }
                case MethodCallExpression mc when mc.Method.Name == "CompareString" && mc.Arguments.Count >= 2:
                    return new BinaryOperator(Convert(mc.Arguments[0]), Convert(mc.Arguments[1]), BinaryOperatorType.Equal);
            }
            return new OperandValue(Expression.Lambda(e).Compile().DynamicInvoke());
        }
    }
}

namespace DevExpress.Xpo.Helpers
{
    using System.ComponentModel;
    using DevExpress.Xpo.Metadata;

    public interface IXPDictionaryProvider { XPDictionary Dictionary { get; } }
    public interface IXPClassInfoProvider : IXPDictionaryProvider { XPClassInfo ClassInfo { get; } }
    public interface IXPClassInfoAndSessionProvider : IXPClassInfoProvider, ISessionProvider { }

    public static partial class StringListHelper
    {
        public static string DelimitedText(System.Collections.IEnumerable list, string delimiter) => string.Join(delimiter, list.Cast<object>());
    }

    /// <summary>Reads one member path (e.g. "Skupina.Nazov") of a persistent class as a grid column.</summary>
    public partial class XPPropertyDescriptorBase : PropertyDescriptor
    {
        readonly XPClassInfo classInfo; readonly MemberInfoCollection path;
        public XPPropertyDescriptorBase(XPClassInfo classInfo, string name) : base(name, null)
        {
            this.classInfo = classInfo;
            path = MemberInfoCollection.ParsePath(classInfo, GetMemberName(name));
        }
        /// <summary>The member path of a column name ("Skupina!" names the reference itself).</summary>
        public static string GetMemberName(string name) => name?.TrimEnd('!');
        public override Type ComponentType => classInfo.ClassType;
        public override bool IsReadOnly => path.Count != 1 || path[0].IsReadOnly;
        public override Type PropertyType => path.Count == 0 ? typeof(object) : path[path.Count - 1].MemberType;
        public override bool CanResetValue(object component) => false;
        public override object GetValue(object component)
        {
            object o = component;
            foreach (var m in path) { if (o == null) return null; o = m.GetValue(o); }
            return o;
        }
        public override void ResetValue(object component) { }
        public override void SetValue(object component, object value) { if (path.Count == 1) path[0].SetValue(component, value); }
        public override bool ShouldSerializeValue(object component) => false;
    }

    /// <summary>The columns of a persistent class; Find with create adds a column for a member path.</summary>
    public partial class XPPropertyDescriptorCollection : PropertyDescriptorCollection
    {
        readonly XPClassInfo classInfo;
        public XPPropertyDescriptorCollection(Session session, XPClassInfo classInfo) : this(session, classInfo, new PropertyDescriptor[0]) { }
        public XPPropertyDescriptorCollection(Session session, XPClassInfo classInfo, PropertyDescriptor[] descriptors) : base(descriptors, false)
        {
            Session = session; this.classInfo = classInfo;
        }
        public Session Session { get; }
        public PropertyDescriptor Find(string name, bool ignoreCase, bool create) => base.Find(name, ignoreCase) ?? (create ? CreateAndAdd(name) : null);
        public new PropertyDescriptor Find(string name, bool ignoreCase) => Find(name, ignoreCase, true);
        PropertyDescriptor CreateAndAdd(string name)
        {
            try { var pd = new XPPropertyDescriptorBase(classInfo, name); Add(pd); return pd; }
            catch (ArgumentException) { return null; }
        }
    }
}
