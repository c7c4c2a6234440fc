// Stands in for DevExpress.Xpo.DB's schema and statement model: tables, columns, indexes, the
// select/insert/update/delete statements the object layer sends to a data store, and their results.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using DevExpress.Data.Filtering;

namespace DevExpress.Xpo.DB
{
    public enum DBColumnType { Unknown, Boolean, Byte, SByte, Char, Decimal, Double, Single, Int32, UInt32, Int16, UInt16, Int64, UInt64, String, DateTime, Guid, TimeSpan, ByteArray, DateOnly, TimeOnly }
    public enum AutoCreateOption { DatabaseAndSchema, SchemaOnly, None, SchemaAlreadyExists }
    public enum UpdateSchemaResult { SchemaExists, FirstTableNotExists }
    public enum JoinType { Inner, LeftOuter }
    public enum SortingDirection { Ascending, Descending }

    [Serializable]
    public partial class DBColumn
    {
        public string Name; public DBColumnType ColumnType; public int Size; public bool IsKey; public bool IsIdentity; public string DBTypeName; public bool IsNullable = true; public object DefaultValue;
        public DBColumn() { }
        public DBColumn(string name, bool isKey, string dbTypeName, int size, DBColumnType type) { Name = name; IsKey = isKey; DBTypeName = dbTypeName; Size = size; ColumnType = type; }
        public DBColumn(string name, bool isKey, string dbTypeName, int size, DBColumnType type, bool isNullable, object defaultValue) : this(name, isKey, dbTypeName, size, type) { IsNullable = isNullable; DefaultValue = defaultValue; }
        public static DBColumnType GetColumnType(Type type) => GetColumnType(type, false);
        public static DBColumnType GetColumnType(Type type, bool suppressExceptionOnUnknown)
        {
            type = Nullable.GetUnderlyingType(type) ?? type;
            if (type.IsEnum) type = Enum.GetUnderlyingType(type);
            switch (Type.GetTypeCode(type))
            {
                case TypeCode.Boolean: return DBColumnType.Boolean;
                case TypeCode.Byte: return DBColumnType.Byte;
                case TypeCode.SByte: return DBColumnType.SByte;
                case TypeCode.Char: return DBColumnType.Char;
                case TypeCode.Decimal: return DBColumnType.Decimal;
                case TypeCode.Double: return DBColumnType.Double;
                case TypeCode.Single: return DBColumnType.Single;
                case TypeCode.Int32: return DBColumnType.Int32;
                case TypeCode.UInt32: return DBColumnType.UInt32;
                case TypeCode.Int16: return DBColumnType.Int16;
                case TypeCode.UInt16: return DBColumnType.UInt16;
                case TypeCode.Int64: return DBColumnType.Int64;
                case TypeCode.UInt64: return DBColumnType.UInt64;
                case TypeCode.String: return DBColumnType.String;
                case TypeCode.DateTime: return DBColumnType.DateTime;
            }
            if (type == typeof(Guid)) return DBColumnType.Guid;
            if (type == typeof(TimeSpan)) return DBColumnType.TimeSpan;
            if (type == typeof(byte[])) return DBColumnType.ByteArray;
            if (suppressExceptionOnUnknown) return DBColumnType.Unknown;
            throw new ArgumentException("Type " + type + " has no column type");
        }
        public static Type GetType(DBColumnType type)
        {
            switch (type)
            {
                case DBColumnType.Boolean: return typeof(bool);
                case DBColumnType.Byte: return typeof(byte);
                case DBColumnType.SByte: return typeof(sbyte);
                case DBColumnType.Char: return typeof(char);
                case DBColumnType.Decimal: return typeof(decimal);
                case DBColumnType.Double: return typeof(double);
                case DBColumnType.Single: return typeof(float);
                case DBColumnType.Int32: return typeof(int);
                case DBColumnType.UInt32: return typeof(uint);
                case DBColumnType.Int16: return typeof(short);
                case DBColumnType.UInt16: return typeof(ushort);
                case DBColumnType.Int64: return typeof(long);
                case DBColumnType.UInt64: return typeof(ulong);
                case DBColumnType.String: return typeof(string);
                case DBColumnType.DateTime: return typeof(DateTime);
                case DBColumnType.Guid: return typeof(Guid);
                case DBColumnType.TimeSpan: return typeof(TimeSpan);
                case DBColumnType.ByteArray: return typeof(byte[]);
            }
            return typeof(object);
        }
        public override string ToString() => Name;
    }

    [Serializable]
    public partial class DBIndex
    {
        public string Name; public System.Collections.Specialized.StringCollection Columns = new System.Collections.Specialized.StringCollection(); public bool IsUnique;
        public DBIndex() { }
        public DBIndex(ICollection columns, bool isUnique) { foreach (string c in columns) Columns.Add(c); IsUnique = isUnique; }
        public DBIndex(string name, ICollection columns, bool isUnique) : this(columns, isUnique) { Name = name; }
    }
    [Serializable] public partial class DBPrimaryKey : DBIndex { public DBPrimaryKey() { IsUnique = true; } public DBPrimaryKey(ICollection columns) : base(columns, true) { } public DBPrimaryKey(string name, ICollection columns) : base(name, columns, true) { } }
    [Serializable]
    public partial class DBForeignKey : DBIndex
    {
        public string PrimaryKeyTable; public System.Collections.Specialized.StringCollection PrimaryKeyTableKeyColumns = new System.Collections.Specialized.StringCollection();
        public DBForeignKey() { }
        public DBForeignKey(ICollection columns, string primaryKeyTable, System.Collections.Specialized.StringCollection primaryKeyTableKeyColumns) : base(columns, false) { PrimaryKeyTable = primaryKeyTable; PrimaryKeyTableKeyColumns = primaryKeyTableKeyColumns; }
    }

    [Serializable]
    public partial class DBTable
    {
        public string Name; public List<DBColumn> Columns = new List<DBColumn>(); public List<DBIndex> Indexes = new List<DBIndex>();
        public List<DBForeignKey> ForeignKeys = new List<DBForeignKey>(); public DBPrimaryKey PrimaryKey; public bool IsView;
        public DBTable() { }
        public DBTable(string name) { Name = name; }
        public DBColumn GetColumn(string name) => Columns.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
        public void AddColumn(DBColumn column) { Columns.Add(column); }
        public void AddIndex(DBIndex index) { Indexes.Add(index); }
        public void AddForeignKey(DBForeignKey fk) { ForeignKeys.Add(fk); }
        public bool IsForeignKeyIncluded(DBForeignKey fk) => ForeignKeys.Contains(fk);
        public bool IsIndexIncluded(DBIndex index) => Indexes.Any(i => i.Columns.Cast<string>().SequenceEqual(index.Columns.Cast<string>(), StringComparer.OrdinalIgnoreCase));
        public override string ToString() => Name;
    }

    /// <summary>A table reference in a statement, with its alias and the joins hanging from it.</summary>
    public partial class JoinNode
    {
        public string TableName; public string Alias; public JoinType Type; public CriteriaOperator Condition; public List<JoinNode> SubNodes = new List<JoinNode>();
        /// <summary>
        /// Table gives a new DBTable that carries only the name, so the columns, keys and indexes
        /// of a table set here or passed to the constructor are not kept, unlike XPO's JoinNode,
        /// which holds the DBTable it is given.
        /// </summary>
        public DBTable Table { get => new DBTable(TableName); set => TableName = value?.Name; }
        public JoinNode() { }
        public JoinNode(DBTable table, string alias, JoinType type) { TableName = table?.Name; Alias = alias; Type = type; }
    }
    public abstract partial class BaseStatement : JoinNode
    {
        public CriteriaOperatorCollection Operands = new CriteriaOperatorCollection();
        protected BaseStatement() { }
        protected BaseStatement(DBTable table, string alias) : base(table, alias, JoinType.Inner) { }
    }
    public partial class SortingColumn { public CriteriaOperator Property; public SortingDirection Direction; public SortingColumn(CriteriaOperator p, SortingDirection d) { Property = p; Direction = d; } }
    public partial class QuerySortingCollection : List<SortingColumn> { }
    public partial class SelectStatement : BaseStatement
    {
        public QuerySortingCollection SortProperties = new QuerySortingCollection();
        public CriteriaOperatorCollection GroupProperties = new CriteriaOperatorCollection(); public CriteriaOperator GroupCondition;
        public int SkipSelectedRecords, TopSelectedRecords;
        public SelectStatement() { }
        public SelectStatement(DBTable table, string alias) : base(table, alias) { }
    }
    public partial class QueryParameterCollection : List<OperandValue>
    {
        public QueryParameterCollection() { }
        public QueryParameterCollection(params OperandValue[] items) : base(items) { }
    }
    public abstract partial class ModificationStatement : BaseStatement
    {
        public QueryParameterCollection Parameters = new QueryParameterCollection(); public int RecordsAffected;
        protected ModificationStatement() { }
        protected ModificationStatement(DBTable table, string alias) : base(table, alias) { }
    }
    public partial class InsertStatement : ModificationStatement
    {
        public ParameterValue IdentityParameter; public string IdentityColumn; public DBColumnType IdentityColumnType;
        public InsertStatement() { } public InsertStatement(DBTable table, string alias) : base(table, alias) { }
    }
    public partial class UpdateStatement : ModificationStatement { public UpdateStatement() { } public UpdateStatement(DBTable table, string alias) : base(table, alias) { } }
    public partial class DeleteStatement : ModificationStatement { public DeleteStatement() { } public DeleteStatement(DBTable table, string alias) : base(table, alias) { } }

    /// <summary>A column of a table in a statement (NodeAlias names the joined table).</summary>
    public partial class QueryOperand : CriteriaOperator
    {
        public string ColumnName; public string NodeAlias; public DBColumnType ColumnType;
        public QueryOperand() { }
        public QueryOperand(string columnName, string nodeAlias) { ColumnName = columnName; NodeAlias = nodeAlias; }
        public QueryOperand(string columnName, string nodeAlias, DBColumnType type) : this(columnName, nodeAlias) { ColumnType = type; }
        public QueryOperand(DBColumn column, string nodeAlias) : this(column.Name, nodeAlias, column.ColumnType) { }
        public override string ToString() => (NodeAlias == null ? "" : NodeAlias + ".") + ColumnName;
    }
    public partial class ParameterValue : OperandValue
    {
        public int Tag; public DBColumnType DBType; public string DBTypeName; public int Size;
        public ParameterValue() { } public ParameterValue(int tag) { Tag = tag; }
    }
    /// <summary>A correlated subquery (collection aggregate) inside a statement's criteria.</summary>
    public partial class QuerySubQueryContainer : CriteriaOperator
    {
        public BaseStatement Node; public CriteriaOperator AggregateProperty; public Aggregate AggregateFunction;
        public QuerySubQueryContainer() { }
        public QuerySubQueryContainer(BaseStatement node, CriteriaOperator aggregateProperty, Aggregate aggregateFunction) { Node = node; AggregateProperty = aggregateProperty; AggregateFunction = aggregateFunction; }
    }

    [Serializable] public partial class SelectStatementResultRow { public object[] Values; public SelectStatementResultRow() { } public SelectStatementResultRow(object[] values) { Values = values; } }
    [Serializable]
    public partial class SelectStatementResult
    {
        public SelectStatementResultRow[] Rows = new SelectStatementResultRow[0];
        public SelectStatementResult() { }
        public SelectStatementResult(params SelectStatementResultRow[] rows) { Rows = rows ?? new SelectStatementResultRow[0]; }
        public SelectStatementResult(ICollection rows) { Rows = rows.Cast<object>().Select(r => r as SelectStatementResultRow ?? new SelectStatementResultRow((object[])r)).ToArray(); }
    }
    [Serializable]
    public partial class SelectedData
    {
        public SelectStatementResult[] ResultSet;
        public SelectedData() { ResultSet = new SelectStatementResult[0]; }
        public SelectedData(params SelectStatementResult[] resultSet) { ResultSet = resultSet ?? new SelectStatementResult[0]; }
    }
    [Serializable]
    public partial class ModificationResult
    {
        public ParameterValue[] Identities = new ParameterValue[0];
        public ModificationResult() { }
        public ModificationResult(ParameterValue[] identities) { Identities = identities ?? new ParameterValue[0]; }
        public ModificationResult(List<ParameterValue> identities) : this(identities?.ToArray()) { }
    }

    public interface IDataStore
    {
        AutoCreateOption AutoCreateOption { get; }
        UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params DBTable[] tables);
        SelectedData SelectData(params SelectStatement[] selects);
        ModificationResult ModifyData(params ModificationStatement[] dmlStatements);
    }
    public interface IDataStoreSchemaExplorer
    {
        string[] GetStorageTablesList(bool includeViews);
        DBTable[] GetStorageTables(params string[] tables);
    }
    public interface ISqlDataStore : IDataStore { IDbConnectionHolder ConnectionHolder { get; } System.Data.IDbConnection Connection { get; } System.Data.IDbCommand CreateCommand(); }
    public interface IDbConnectionHolder { }
    public interface ICommandChannel { object Do(string command, object args); }
    public delegate IDataStore DataStoreCreationFromStringDelegate(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect);
    public delegate IDataStore DataStoreCreationFromConnectionDelegate(System.Data.IDbConnection connection, AutoCreateOption autoCreateOption);

    public static partial class CommandChannelHelper
    {
        public const string ExplicitBeginTransaction = "DevExpress.Xpo.DB.ExplicitBeginTransaction";
        public const string ExplicitCommitTransaction = "DevExpress.Xpo.DB.ExplicitCommitTransaction";
        public const string ExplicitRollbackTransaction = "DevExpress.Xpo.DB.ExplicitRollbackTransaction";
        public const string ExecuteNonQuerySQL = "DevExpress.Xpo.DB.ExecuteNonQuerySQL";
        public const string ExecuteNonQuerySQLWithParams = "DevExpress.Xpo.DB.ExecuteNonQuerySQLWithParams";
        public const string ExecuteScalarSQL = "DevExpress.Xpo.DB.ExecuteScalarSQL";
        public const string ExecuteScalarSQLWithParams = "DevExpress.Xpo.DB.ExecuteScalarSQLWithParams";
        public const string ExecuteQuerySQL = "DevExpress.Xpo.DB.ExecuteQuerySQL";
        public const string ExecuteQuerySQLWithParams = "DevExpress.Xpo.DB.ExecuteQuerySQLWithParams";
        public const string ExecuteQuerySQLWithMetadata = "DevExpress.Xpo.DB.ExecuteQuerySQLWithMetadata";
        public const string ExecuteStoredProcedure = "DevExpress.Xpo.DB.ExecuteStoredProcedure";
    }
    /// <summary>SQL text with its parameters, handed from the command channel to a data store.</summary>
    public partial class SqlQueryArgs
    {
        public string Sql; public QueryParameterCollection Parameters; public string[] ParameterNames;
        public SqlQueryArgs(string sql, QueryParameterCollection parameters, string[] names) { Sql = sql; Parameters = parameters ?? new QueryParameterCollection(); ParameterNames = names; }
    }

    namespace Exceptions
    {
        public partial class SchemaCorrectionNeededException : Exception { public SchemaCorrectionNeededException(string message) : base(message) { } public SchemaCorrectionNeededException(string sql, Exception inner) : base(sql, inner) { } }
        public partial class UnableToOpenDatabaseException : Exception { public UnableToOpenDatabaseException(string connectionString, Exception inner) : base("Unable to open database: " + inner?.Message, inner) { } }
        public partial class SqlExecutionErrorException : Exception { public string Sql; public SqlExecutionErrorException(string sql, string parameters, Exception inner) : base((inner?.Message ?? "SQL error") + Environment.NewLine + "SQL: " + sql + (string.IsNullOrEmpty(parameters) ? "" : Environment.NewLine + "Parameters: " + parameters), inner) { Sql = sql; } }
        public partial class CannotLoadObjectsException : Exception { public CannotLoadObjectsException(string message) : base(message) { } }
        public partial class ConstraintViolationException : SqlExecutionErrorException { public ConstraintViolationException(string sql, string parameters, Exception inner) : base(sql, parameters, inner) { } }
        public partial class LockingException : Exception { public LockingException() : base("Cannot persist the object. It was modified or deleted (purged) by another application.") { } public LockingException(string message) : base(message) { } }
    }
}
