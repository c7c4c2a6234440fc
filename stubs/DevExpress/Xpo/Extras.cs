// Stands in for smaller XPO/Data pieces the data framework calls: STASafeDataStore (a data store
// used from one thread at a time), SessionExtensions.Update (a bulk UPDATE from a member-init
// expression), EvalHelpers.CompareObjects, server-mode sort descriptors, and XPO's exceptions.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Linq.Expressions;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB;
using DevExpress.Xpo.Helpers;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo.DB
{
    /// <summary>Wraps a data store so calls reach it one at a time.</summary>
    public partial class STASafeDataStore : IDataStore, ICommandChannel, IDisposable
    {
        readonly IDataStore inner; readonly object sync = new object();
        public STASafeDataStore(IDataStore dataStore) { inner = dataStore; }
        public IDataStore DataStore => inner;
        public AutoCreateOption AutoCreateOption => inner.AutoCreateOption;
        public UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params DBTable[] tables) { lock (sync) return inner.UpdateSchema(dontCreateIfFirstTableNotExist, tables); }
        public SelectedData SelectData(params SelectStatement[] selects) { lock (sync) return inner.SelectData(selects); }
        public ModificationResult ModifyData(params ModificationStatement[] dmlStatements) { lock (sync) return inner.ModifyData(dmlStatements); }
        public object Do(string command, object args) { lock (sync) return ((ICommandChannel)inner).Do(command, args); }
        public void Dispose() => (inner as IDisposable)?.Dispose();
    }
}
namespace DevExpress.Xpo.DB.Exceptions
{
    public partial class UnableToCreateDBObjectException : Exception
    {
        public UnableToCreateDBObjectException(string objectTypeName, string objectName, string parentObjectName, Exception innerException)
            : base("Unable to create " + objectTypeName + " '" + objectName + "'" + (string.IsNullOrEmpty(parentObjectName) ? "" : " for '" + parentObjectName + "'") + ": " + innerException?.Message, innerException)
        { ObjectTypeName = objectTypeName; ObjectName = objectName; ParentObjectName = parentObjectName; }
        public string ObjectTypeName { get; } public string ObjectName { get; } public string ParentObjectName { get; }
    }
}

namespace DevExpress.Xpo
{
    public delegate object ProcessReferenceHandler(object theObject, XPMemberInfo member);

    public static partial class SessionExtensions
    {
        /// <summary>Sets the members assigned in the expression (New T With {.A = x}) on every stored row of T the criteria selects, in one UPDATE.</summary>
        public static int Update<T>(this Session session, Expression<Func<T>> evaluator, CriteriaOperator criteria)
        {
            var init = evaluator.Body as MemberInitExpression ?? throw new ArgumentException("Update needs an expression of the form New T With {.Member = value}");
            var ci = session.GetClassInfo(typeof(T));
            session.EnsureSchema(ci);
            var upd = new UpdateStatement(ci.Table, "N0");
            foreach (var b in init.Bindings.OfType<MemberAssignment>())
            {
                var m = ci.GetMember(b.Member.Name);
                var value = Expression.Lambda(b.Expression).Compile().DynamicInvoke();
                var rt = m.ReferenceType;
                if (rt != null && value != null) value = session.GetKeyValue(value);
                else if (m.Converter != null) value = m.Converter.ConvertToStorageType(value);
                upd.Operands.Add(new QueryOperand(m.MappingField, null));
                upd.Parameters.Add(new ParameterValue { Value = value });
            }
            var conv = new CriteriaToStatement(session, ci, null, null);
            upd.Condition = conv.Convert(criteria);
            if (conv.HasJoins) throw new NotSupportedException("Update criteria may only name the class's own columns");
            session.DataLayer.ModifyData(upd);
            // This stub always returns 0, whereas XPO's Session.Update<T> returns the number of
            // rows the UPDATE changed.
            return 0;
        }
    }
}

namespace DevExpress.Data.Filtering.Helpers
{
    public static partial class EvalHelpers
    {
        /// <summary>Compares two values the way criteria do (numbers by value, strings optionally without case).</summary>
        public static int CompareObjects(object left, object right, bool isEqualityCompare, bool caseSensitive, IComparer customComparer)
        {
            if (customComparer != null) return customComparer.Compare(left, right);
            if (left == null || left is DBNull) return right == null || right is DBNull ? 0 : -1;
            if (right == null || right is DBNull) return 1;
            if (left is string ls && right is string rs) return string.Compare(ls, rs, caseSensitive ? StringComparison.Ordinal : StringComparison.OrdinalIgnoreCase);
            if (IsNumber(left) && IsNumber(right)) return Convert.ToDecimal(left, CultureInfo.InvariantCulture).CompareTo(Convert.ToDecimal(right, CultureInfo.InvariantCulture));
            if (left.GetType() != right.GetType())
            {
                try { right = Convert.ChangeType(right, left.GetType(), CultureInfo.InvariantCulture); }
                catch { return string.Compare(left.ToString(), right.ToString(), StringComparison.Ordinal); }
            }
            if (isEqualityCompare && Equals(left, right)) return 0;
            return left is IComparable c ? c.CompareTo(right) : (Equals(left, right) ? 0 : 1);
        }
        static bool IsNumber(object v) => v is int || v is long || v is short || v is byte || v is decimal || v is double || v is float || v is uint || v is ulong || v is ushort || v is sbyte;
    }
}

namespace DevExpress.Data
{
    /// <summary>One sort key of a server-mode source: an expression and its direction.</summary>
    public partial class ServerModeOrderDescriptor
    {
        public ServerModeOrderDescriptor(CriteriaOperator sortExpression, bool isDesc) { SortExpression = sortExpression; IsDesc = isDesc; }
        public CriteriaOperator SortExpression { get; }
        public bool IsDesc { get; }
        /// <summary>"[A] DESC;[B]" form, read back by ServerModeCore.GetSortingDescriptors.</summary>
        public static string ToString(ServerModeOrderDescriptor[] descriptors) => descriptors == null ? null : string.Join(";", descriptors.Select(d => CriteriaOperator.ToString(d.SortExpression) + (d.IsDesc ? " DESC" : "")));
        public override string ToString() => CriteriaOperator.ToString(SortExpression) + (IsDesc ? " DESC" : "");
    }
}
namespace DevExpress.Data.Helpers
{
    public static partial class ServerModeCore
    {
        /// <summary>Reads "expr [ASC|DESC];expr ..." (also comma-separated) into sort descriptors.</summary>
        public static ServerModeOrderDescriptor[] GetSortingDescriptors(string sortString)
        {
            if (string.IsNullOrWhiteSpace(sortString)) return new ServerModeOrderDescriptor[0];
            var res = new List<ServerModeOrderDescriptor>();
            foreach (var raw in sortString.Split(';', ','))
            {
                var part = raw.Trim(); if (part.Length == 0) continue;
                bool desc = false;
                if (part.EndsWith(" DESC", StringComparison.OrdinalIgnoreCase)) { desc = true; part = part.Substring(0, part.Length - 5).Trim(); }
                else if (part.EndsWith(" ASC", StringComparison.OrdinalIgnoreCase)) part = part.Substring(0, part.Length - 4).Trim();
                res.Add(new ServerModeOrderDescriptor(CriteriaOperator.Parse(part), desc));
            }
            return res.ToArray();
        }
    }
}
