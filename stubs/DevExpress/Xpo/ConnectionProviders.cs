// Stands in for XPO's data stores (DevExpress.Xpo.DB): DataStoreBase with its provider registry,
// ConnectionProviderSql (runs the generated SQL over ADO.NET, creates and updates the schema,
// transactions, the command channel) and the providers for SQLite, MySQL/MariaDB, PostgreSQL
// (ADO.NET drivers loaded by name, as the program references them) plus MS SQL, Firebird, Access,
// SQL CE and the XML store, whose servers are not to be had here.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Text;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.DB.Exceptions;
using DevExpress.Xpo.DB.Helpers;

namespace DevExpress.Xpo.DB
{
    public abstract partial class DataStoreBase : IDataStore
    {
        public const string XpoProviderTypeParameterName = "XpoProvider";
        static readonly Dictionary<string, DataStoreCreationFromStringDelegate> fromString = new Dictionary<string, DataStoreCreationFromStringDelegate>(StringComparer.OrdinalIgnoreCase);
        static readonly Dictionary<string, DataStoreCreationFromConnectionDelegate> fromConnection = new Dictionary<string, DataStoreCreationFromConnectionDelegate>();
        static DataStoreBase()
        {
            fromString["SQLite"] = SQLiteConnectionProvider.CreateProviderFromString;
            fromString["MySql"] = MySqlConnectionProvider.CreateProviderFromString;
            fromString["Postgres"] = PostgreSqlConnectionProvider.CreateProviderFromString;
            fromString["MSSqlServer"] = MSSqlConnectionProvider.CreateProviderFromString;
            fromString["MSAccess"] = AccessConnectionProvider.CreateProviderFromString;
            fromString["XmlDataSet"] = DataSetDataStore.CreateProviderFromString;
        }
        public static void RegisterDataStoreProvider(string providerKey, DataStoreCreationFromStringDelegate createFromStringDelegate) { lock (fromString) fromString[providerKey] = createFromStringDelegate; }
        public static void RegisterDataStoreProvider(string connectionTypeShortName, DataStoreCreationFromConnectionDelegate createFromConnectionDelegate) { lock (fromConnection) fromConnection[connectionTypeShortName] = createFromConnectionDelegate; }
        public static string[] Factories => fromString.Keys.ToArray();
        public static IDataStore QueryDataStore(string providerType, string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            DataStoreCreationFromStringDelegate d;
            lock (fromString) fromString.TryGetValue(providerType, out d);
            if (d == null) throw new ArgumentException("No XPO data store provider is registered as '" + providerType + "'");
            return d(connectionString, autoCreateOption, out objectsToDisposeOnDisconnect);
        }
        public static IDataStore QueryDataStore(IDbConnection connection, AutoCreateOption autoCreateOption)
        {
            DataStoreCreationFromConnectionDelegate d;
            lock (fromConnection) fromConnection.TryGetValue(connection.GetType().Name, out d);
            if (d != null) return d(connection, autoCreateOption);
            var n = connection.GetType().Name;
            if (n == "SQLiteConnection") return new SQLiteConnectionProvider(connection, autoCreateOption);
            if (n == "MySqlConnection") return new MySqlConnectionProvider(connection, autoCreateOption);
            if (n == "NpgsqlConnection") return new PostgreSqlConnectionProvider(connection, autoCreateOption);
            if (n == "SqlConnection") return new MSSqlConnectionProvider(connection, autoCreateOption);
            throw new ArgumentException("No XPO data store provider for " + connection.GetType().FullName);
        }
        public static string GetConnectionStringPart(string connectionString, string key) => ConnectionStringParser.Get(connectionString, key);
        public abstract AutoCreateOption AutoCreateOption { get; }
        public abstract UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params DBTable[] tables);
        public abstract SelectedData SelectData(params SelectStatement[] selects);
        public abstract ModificationResult ModifyData(params ModificationStatement[] dmlStatements);
    }

    public static partial class ConnectionStringParser
    {
        public static string Get(string cs, string key)
        {
            foreach (var part in (cs ?? "").Split(';'))
            {
                int i = part.IndexOf('='); if (i <= 0) continue;
                if (string.Equals(part.Substring(0, i).Trim(), key, StringComparison.OrdinalIgnoreCase)) return part.Substring(i + 1).Trim();
            }
            return null;
        }
        public static string Remove(string cs, params string[] keys)
        {
            return string.Join(";", (cs ?? "").Split(';').Where(p => { int i = p.IndexOf('='); return p.Trim().Length > 0 && !(i > 0 && keys.Any(k => string.Equals(p.Substring(0, i).Trim(), k, StringComparison.OrdinalIgnoreCase))); }));
        }
    }

    public abstract partial class ConnectionProviderSql : DataStoreBase, ISqlDataStore, ICommandChannel, ISqlGeneratorFormatter, ISqlGeneratorFormatterSupportSkipTake, IDataStoreSchemaExplorer, IDbConnectionHolder, IDisposable
    {
        readonly AutoCreateOption autoCreateOption;
        protected IDbTransaction Transaction;
        bool explicitTransaction;
        public readonly object SyncRoot = new object();
        public static int DefaultCommandTimeout = 300;
        /// <summary>Trace switch of the SQL the providers run (level Verbose writes each statement to Trace).</summary>
        public static readonly System.Diagnostics.TraceSwitch xpoSwitch = new System.Diagnostics.TraceSwitch("XPO", "XPO SQL trace", "Off");
        /// <summary>Reads the stored columns (and with them the primary key and indexes) of a table into the given DBTable.</summary>
        public void GetTableSchema(DBTable table, bool checkIndexes, bool checkForeignKeys)
        {
            // In this stub, checkForeignKeys is ignored and no foreign keys are read into the
            // table. XPO fills in the table's foreign keys when that argument is true.
            var stored = GetStorageTables(table.Name).FirstOrDefault(); if (stored == null) return;
            foreach (var c in stored.Columns) if (table.GetColumn(c.Name) == null) table.Columns.Add(c);
            if (checkIndexes) foreach (var i in stored.Indexes) if (!table.IsIndexIncluded(i)) table.Indexes.Add(i);
        }
        public int CommandTimeout = DefaultCommandTimeout;

        protected ConnectionProviderSql(IDbConnection connection, AutoCreateOption autoCreateOption)
        {
            Connection = connection; this.autoCreateOption = autoCreateOption;
        }
        public IDbConnection Connection { get; private set; }
        public IDbConnectionHolder ConnectionHolder => this;
        public override AutoCreateOption AutoCreateOption => autoCreateOption;
        public virtual string ConnectionString => Connection?.ConnectionString;
        public bool CanCreateDatabase => autoCreateOption == AutoCreateOption.DatabaseAndSchema;
        public bool CanCreateSchema => autoCreateOption == AutoCreateOption.DatabaseAndSchema || autoCreateOption == AutoCreateOption.SchemaOnly;

        protected void OpenConnection()
        {
            if (Connection.State == ConnectionState.Open) return;
            try { Connection.Open(); }
            catch (Exception e)
            {
                if (CanCreateDatabase) { CreateDataBase(); if (Connection.State != ConnectionState.Open) Connection.Open(); }
                else throw new UnableToOpenDatabaseException(Connection.ConnectionString, e);
            }
        }
        /// <summary>Makes the database exist; the base opens the connection (file databases are created by opening).</summary>
        protected virtual void CreateDataBase() { if (Connection.State != ConnectionState.Open) Connection.Open(); }
        protected virtual bool IsConnectionBroken(Exception e) => false;
        protected virtual void OnReconnected() { }

        public virtual IDbCommand CreateCommand()
        {
            OpenConnection();
            var cmd = Connection.CreateCommand();
            cmd.Transaction = Transaction;
            cmd.CommandTimeout = CommandTimeout;
            return cmd;
        }
        protected virtual IDbCommand CreateCommand(Query query)
        {
            var cmd = CreateCommand();
            cmd.CommandText = query.Sql;
            if (xpoSwitch.TraceVerbose) System.Diagnostics.Trace.WriteLine(query.Sql);
            for (int i = 0; i < query.Parameters.Count; i++)
            {
                var p = query.Parameters[i];
                var pv = p as ParameterValue;
                var dbType = pv != null && pv.DBType != DBColumnType.Unknown ? pv.DBType : (p.Value == null ? DBColumnType.Unknown : DBColumn.GetColumnType(p.Value.GetType(), true));
                cmd.Parameters.Add(CreateParameter(cmd, p.Value, (string)query.ParametersNames[i], dbType, pv?.DBTypeName, pv?.Size ?? 0));
            }
            return cmd;
        }
        protected virtual IDataParameter CreateParameter(IDbCommand command, object value, string name, DBColumnType dbType, string dbTypeName, int size)
        {
            var p = command.CreateParameter();
            p.ParameterName = name;
            p.Value = ConvertToDbParameter(value) ?? DBNull.Value;
            return p;
        }
        /// <summary>The value as the driver is given it: enums as numbers, Guids as their 36-character text.</summary>
        protected virtual object ConvertToDbParameter(object value)
        {
            switch (value)
            {
                case null: return null;
                case Enum e: return Convert.ChangeType(e, Enum.GetUnderlyingType(e.GetType()));
                case Guid g: return g.ToString();
                case TimeSpan t: return t.TotalSeconds;
                case char c: return c.ToString();
            }
            return value;
        }
        public static DbType GetDbType(DBColumnType type)
        {
            switch (type)
            {
                case DBColumnType.Boolean: return DbType.Boolean;
                case DBColumnType.Byte: return DbType.Byte;
                case DBColumnType.SByte: return DbType.SByte;
                case DBColumnType.Char: return DbType.StringFixedLength;
                case DBColumnType.Decimal: return DbType.Decimal;
                case DBColumnType.Double: return DbType.Double;
                case DBColumnType.Single: return DbType.Single;
                case DBColumnType.Int32: return DbType.Int32;
                case DBColumnType.UInt32: return DbType.UInt32;
                case DBColumnType.Int16: return DbType.Int16;
                case DBColumnType.UInt16: return DbType.UInt16;
                case DBColumnType.Int64: return DbType.Int64;
                case DBColumnType.UInt64: return DbType.UInt64;
                case DBColumnType.DateTime: return DbType.DateTime;
                case DBColumnType.Guid: return DbType.Guid;
                case DBColumnType.TimeSpan: return DbType.Double;
                case DBColumnType.ByteArray: return DbType.Binary;
            }
            return DbType.String;
        }

        T Run<T>(Func<T> action, string sqlForError, QueryParameterCollection pars)
        {
            try { return action(); }
            catch (Exception e) when (!(e is LockingException) && !(e is SqlExecutionErrorException))
            {
                if (IsConnectionBroken(e)) { try { if (Connection.State != ConnectionState.Open) { Connection.Open(); OnReconnected(); } } catch { } }
                throw new SqlExecutionErrorException(sqlForError, pars == null ? null : string.Join(", ", pars.Select(p => p.Value ?? "null")), e);
            }
        }

        public override SelectedData SelectData(params SelectStatement[] selects)
        {
            lock (SyncRoot)
            {
                var results = new List<SelectStatementResult>();
                foreach (var s in selects)
                {
                    var q = new SelectSqlGenerator(this).GenerateSql(s);
                    results.Add(new SelectStatementResult(SelectRows(q)));
                }
                return new SelectedData(results.ToArray());
            }
        }
        protected virtual SelectStatementResultRow[] SelectRows(Query q)
        {
            return Run(() =>
            {
                using (var cmd = CreateCommand(q))
                using (var r = cmd.ExecuteReader())
                {
                    var rows = new List<SelectStatementResultRow>();
                    while (r.Read())
                    {
                        var vals = new object[r.FieldCount];
                        r.GetValues(vals);
                        for (int i = 0; i < vals.Length; i++) if (vals[i] is DBNull) vals[i] = null;
                        rows.Add(new SelectStatementResultRow(vals));
                    }
                    return rows.ToArray();
                }
            }, q.Sql, q.Parameters);
        }

        public override ModificationResult ModifyData(params ModificationStatement[] dmlStatements)
        {
            lock (SyncRoot)
            {
                OpenConnection();
                bool own = Transaction == null;
                if (own) Transaction = Connection.BeginTransaction();
                try
                {
                    var ids = new List<ParameterValue>();
                    foreach (var st in dmlStatements)
                    {
                        Query q;
                        switch (st)
                        {
                            case InsertStatement ins: q = new InsertSqlGenerator(this).GenerateSql(ins); break;
                            case UpdateStatement upd: q = new UpdateSqlGenerator(this).GenerateSql(upd); break;
                            case DeleteStatement del: q = new DeleteSqlGenerator(this).GenerateSql(del); break;
                            default: throw new NotSupportedException(st.GetType().Name);
                        }
                        int affected = Run(() => { using (var cmd = CreateCommand(q)) return cmd.ExecuteNonQuery(); }, q.Sql, q.Parameters);
                        if (st.RecordsAffected != 0 && affected != st.RecordsAffected) throw new LockingException();
                        if (st is InsertStatement i2 && i2.IdentityParameter != null)
                        {
                            var id = Run(() => GetIdentity(i2), "identity", null);
                            i2.IdentityParameter.Value = id == null ? null : Convert.ChangeType(id, DBColumn.GetType(i2.IdentityColumnType == DBColumnType.Unknown ? DBColumnType.Int32 : i2.IdentityColumnType), CultureInfo.InvariantCulture);
                            ids.Add(i2.IdentityParameter);
                        }
                    }
                    if (own) { Transaction.Commit(); Transaction = null; }
                    return new ModificationResult(ids);
                }
                catch
                {
                    if (own && Transaction != null) { try { Transaction.Rollback(); } catch { } Transaction = null; }
                    throw;
                }
            }
        }
        /// <summary>The key the database gave the row just inserted.</summary>
        protected virtual object GetIdentity(InsertStatement insert)
        {
            using (var cmd = CreateCommand()) { cmd.CommandText = IdentitySql; return cmd.ExecuteScalar(); }
        }
        protected virtual string IdentitySql => "select @@IDENTITY";

        public override UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params DBTable[] tables)
        {
            lock (SyncRoot)
            {
                if (tables == null || tables.Length == 0) return UpdateSchemaResult.SchemaExists;
                if (AutoCreateOption == AutoCreateOption.SchemaAlreadyExists) return UpdateSchemaResult.SchemaExists;
                OpenConnection();
                var existing = new HashSet<string>(GetStorageTablesList(false), StringComparer.OrdinalIgnoreCase);
                if (dontCreateIfFirstTableNotExist && !existing.Contains(ComposeSafeTableName(tables[0].Name))) return UpdateSchemaResult.FirstTableNotExists;
                foreach (var t in tables)
                {
                    if (t.IsView) continue;
                    if (!existing.Contains(ComposeSafeTableName(t.Name)))
                    {
                        if (!CanCreateSchema) throw new SchemaCorrectionNeededException("Table '" + t.Name + "' is missing");
                        CreateTable(t);
                        foreach (var idx in t.Indexes) CreateIndex(t, idx);
                        existing.Add(ComposeSafeTableName(t.Name));
                        continue;
                    }
                    var stored = GetStorageTables(t.Name).FirstOrDefault();
                    var cols = new HashSet<string>(stored?.Columns.Select(c => c.Name) ?? Enumerable.Empty<string>(), StringComparer.OrdinalIgnoreCase);
                    foreach (var c in t.Columns)
                        if (!cols.Contains(ComposeSafeColumnName(c.Name)))
                        {
                            if (!CanCreateSchema) throw new SchemaCorrectionNeededException("Column '" + t.Name + "." + c.Name + "' is missing");
                            CreateColumn(t, c);
                        }
                    if (stored != null && CanCreateSchema)
                        foreach (var idx in t.Indexes) if (!stored.IsIndexIncluded(idx)) CreateIndex(t, idx);
                }
                return UpdateSchemaResult.SchemaExists;
            }
        }
        protected void ExecuteSqlSchemaUpdate(string objectTypeName, string objectName, string parentObjectName, string textSql)
        {
            Run(() => { using (var cmd = CreateCommand()) { cmd.CommandText = textSql; return cmd.ExecuteNonQuery(); } }, textSql, null);
        }
        public virtual void CreateTable(DBTable table)
        {
            var cols = string.Join(",", table.Columns.Select(c => FormatColumnSafe(c.Name) + " " + GetSqlCreateColumnFullAttributes(table, c)));
            var keys = table.PrimaryKey != null && !table.Columns.Any(c => c.IsKey && c.IsIdentity) && table.PrimaryKey.Columns.Count > 0
                ? ", constraint " + FormatConstraint("PK_" + table.Name) + " primary key (" + string.Join(",", table.PrimaryKey.Columns.Cast<string>().Select(FormatColumnSafe)) + ")" : "";
            ExecuteSqlSchemaUpdate("Table", table.Name, "", "create table " + FormatTableSafe(table) + " (" + cols + keys + ")");
        }
        public virtual void CreateColumn(DBTable table, DBColumn column)
        {
            ExecuteSqlSchemaUpdate("Column", column.Name, table.Name, "alter table " + FormatTableSafe(table) + " add " + FormatColumnSafe(column.Name) + " " + GetSqlCreateColumnFullAttributes(table, column, true));
        }
        /// <summary>
        /// This stub adds no primary key here; keys are written inside the create table statement
        /// instead. XPO's providers add the primary key constraint in this method.
        /// </summary>
        public virtual void CreatePrimaryKey(DBTable table) { }
        public virtual void CreateIndex(DBTable table, DBIndex index)
        {
            var name = index.Name ?? ("i" + string.Join("", index.Columns.Cast<string>()) + "_" + table.Name);
            if (name.Length > 60) name = name.Substring(0, 52) + ((uint)name.GetHashCode()).ToString("x8");
            ExecuteSqlSchemaUpdate("Index", name, table.Name, "create " + (index.IsUnique ? "unique " : "") + "index " + FormatConstraint(name) + " on " + FormatTableSafe(table) + " (" + string.Join(",", index.Columns.Cast<string>().Select(FormatColumnSafe)) + ")");
        }
        /// <summary>
        /// This stub creates no foreign key constraint, whatever the AutoCreateOption. XPO's
        /// providers create the constraint when the schema may be created.
        /// </summary>
        public virtual void CreateForeignKey(DBTable table, DBForeignKey fk) { }
        protected string FormatTableSafe(DBTable table) => FormatTable(ComposeSafeSchemaName(table.Name), ComposeSafeTableName(table.Name));
        protected string FormatColumnSafe(string name) => FormatColumn(ComposeSafeColumnName(name));
        protected virtual string FormatConstraint(string constraintName) => FormatColumn(constraintName);
        protected virtual string GetSqlCreateColumnFullAttributes(DBTable table, DBColumn column) => GetSqlCreateColumnFullAttributes(table, column, false);
        protected virtual string GetSqlCreateColumnFullAttributes(DBTable table, DBColumn column, bool forTableCreate)
        {
            var sb = new StringBuilder(GetSqlCreateColumnType(table, column));
            if (column.IsKey && column.IsIdentity && !forTableCreate) sb.Append(" ").Append(IdentityColumnDefinition);
            else if (column.IsKey || !column.IsNullable) sb.Append(" NOT NULL");
            else sb.Append(" NULL");
            // ColumnDefaultValueAttribute: rows that exist when the column is added read this value (a constant of the program, not user data).
            if (column.DefaultValue != null) sb.Append(" DEFAULT ").Append(FormatDefaultValue(column.DefaultValue));
            return sb.ToString();
        }
        protected virtual string IdentityColumnDefinition => "primary key";
        /// <summary>A column default written as an SQL literal: booleans as 1/0, numbers invariant, text quoted.</summary>
        protected virtual string FormatDefaultValue(object value)
        {
            switch (value)
            {
                case bool b: return b ? "1" : "0";
                case string str: return "'" + str.Replace("'", "''") + "'";
                case Enum e: return Convert.ToInt64(e).ToString(System.Globalization.CultureInfo.InvariantCulture);
                case IFormattable f when !(value is DateTime): return f.ToString(null, System.Globalization.CultureInfo.InvariantCulture);
                default: return "'" + Convert.ToString(value, System.Globalization.CultureInfo.InvariantCulture).Replace("'", "''") + "'";
            }
        }
        public virtual string GetSqlCreateColumnType(DBTable table, DBColumn column)
        {
            if (!string.IsNullOrEmpty(column.DBTypeName)) return column.DBTypeName;
            switch (column.ColumnType)
            {
                case DBColumnType.Boolean: return GetSqlCreateColumnTypeForBoolean(table, column);
                case DBColumnType.Byte: return GetSqlCreateColumnTypeForByte(table, column);
                case DBColumnType.SByte: return GetSqlCreateColumnTypeForSByte(table, column);
                case DBColumnType.Char: return GetSqlCreateColumnTypeForChar(table, column);
                case DBColumnType.Decimal: return GetSqlCreateColumnTypeForDecimal(table, column);
                case DBColumnType.Double: return GetSqlCreateColumnTypeForDouble(table, column);
                case DBColumnType.Single: return GetSqlCreateColumnTypeForSingle(table, column);
                case DBColumnType.Int32: return GetSqlCreateColumnTypeForInt32(table, column);
                case DBColumnType.UInt32: return GetSqlCreateColumnTypeForUInt32(table, column);
                case DBColumnType.Int16: return GetSqlCreateColumnTypeForInt16(table, column);
                case DBColumnType.UInt16: return GetSqlCreateColumnTypeForUInt16(table, column);
                case DBColumnType.Int64: return GetSqlCreateColumnTypeForInt64(table, column);
                case DBColumnType.UInt64: return GetSqlCreateColumnTypeForUInt64(table, column);
                case DBColumnType.String: return GetSqlCreateColumnTypeForString(table, column);
                case DBColumnType.DateTime: return GetSqlCreateColumnTypeForDateTime(table, column);
                case DBColumnType.Guid: return GetSqlCreateColumnTypeForGuid(table, column);
                case DBColumnType.TimeSpan: return GetSqlCreateColumnTypeForTimeSpan(table, column);
                case DBColumnType.ByteArray: return GetSqlCreateColumnTypeForByteArray(table, column);
            }
            return "text";
        }
        protected virtual string GetSqlCreateColumnTypeForBoolean(DBTable table, DBColumn column) => "bit";
        protected virtual string GetSqlCreateColumnTypeForByte(DBTable table, DBColumn column) => "tinyint";
        protected virtual string GetSqlCreateColumnTypeForSByte(DBTable table, DBColumn column) => "smallint";
        protected virtual string GetSqlCreateColumnTypeForChar(DBTable table, DBColumn column) => "char(1)";
        protected virtual string GetSqlCreateColumnTypeForDecimal(DBTable table, DBColumn column) => "decimal(28,8)";
        protected virtual string GetSqlCreateColumnTypeForDouble(DBTable table, DBColumn column) => "double precision";
        protected virtual string GetSqlCreateColumnTypeForSingle(DBTable table, DBColumn column) => "real";
        protected virtual string GetSqlCreateColumnTypeForInt32(DBTable table, DBColumn column) => "int";
        protected virtual string GetSqlCreateColumnTypeForUInt32(DBTable table, DBColumn column) => "bigint";
        protected virtual string GetSqlCreateColumnTypeForInt16(DBTable table, DBColumn column) => "smallint";
        protected virtual string GetSqlCreateColumnTypeForUInt16(DBTable table, DBColumn column) => "int";
        protected virtual string GetSqlCreateColumnTypeForInt64(DBTable table, DBColumn column) => "bigint";
        protected virtual string GetSqlCreateColumnTypeForUInt64(DBTable table, DBColumn column) => "numeric(20,0)";
        protected virtual string GetSqlCreateColumnTypeForString(DBTable table, DBColumn column) => column.Size > 0 && column.Size <= 4000 ? "varchar(" + column.Size + ")" : "text";
        protected virtual string GetSqlCreateColumnTypeForDateTime(DBTable table, DBColumn column) => "datetime";
        protected virtual string GetSqlCreateColumnTypeForGuid(DBTable table, DBColumn column) => "char(36)";
        protected virtual string GetSqlCreateColumnTypeForTimeSpan(DBTable table, DBColumn column) => "double precision";
        protected virtual string GetSqlCreateColumnTypeForByteArray(DBTable table, DBColumn column) => "blob";

        // schema explorer
        public abstract string[] GetStorageTablesList(bool includeViews);
        public abstract DBTable[] GetStorageTables(params string[] tables);

        // ISqlGeneratorFormatter
        public virtual string FormatTable(string schema, string tableName) => "\"" + tableName + "\"";
        public virtual string FormatTable(string schema, string tableName, string tableAlias) => FormatTable(schema, tableName) + (string.IsNullOrEmpty(tableAlias) ? "" : " " + tableAlias);
        public virtual string FormatColumn(string columnName) => "\"" + columnName + "\"";
        public virtual string FormatColumn(string columnName, string tableAlias) => string.IsNullOrEmpty(tableAlias) ? FormatColumn(columnName) : tableAlias + "." + FormatColumn(columnName);
        public virtual string FormatSelect(string selectedPropertiesSql, string fromSql, string whereSql, string orderBySql, string groupBySql, string havingSql, int topSelectedRecords)
            => FormatSelect(selectedPropertiesSql, fromSql, whereSql, orderBySql, groupBySql, havingSql, 0, topSelectedRecords);
        public virtual string FormatSelect(string selectedPropertiesSql, string fromSql, string whereSql, string orderBySql, string groupBySql, string havingSql, int skipSelectedRecords, int topSelectedRecords)
        {
            var sb = new StringBuilder("select ").Append(selectedPropertiesSql).Append(" from ").Append(fromSql);
            if (!string.IsNullOrEmpty(whereSql)) sb.Append(" where ").Append(whereSql);
            if (!string.IsNullOrEmpty(groupBySql)) sb.Append(" group by ").Append(groupBySql);
            if (!string.IsNullOrEmpty(havingSql)) sb.Append(" having ").Append(havingSql);
            if (!string.IsNullOrEmpty(orderBySql)) sb.Append(" order by ").Append(orderBySql);
            if (topSelectedRecords > 0 || skipSelectedRecords > 0) sb.Append(" limit ").Append(topSelectedRecords > 0 ? topSelectedRecords : int.MaxValue);
            if (skipSelectedRecords > 0) sb.Append(" offset ").Append(skipSelectedRecords);
            return sb.ToString();
        }
        public virtual string FormatInsertDefaultValues(string tableName) => "insert into " + tableName + " default values";
        public virtual string FormatInsert(string tableName, string fields, string values) => "insert into " + tableName + "(" + fields + ") values(" + values + ")";
        public virtual string FormatUpdate(string tableName, string sets, string whereClause) => "update " + tableName + " set " + sets + (string.IsNullOrEmpty(whereClause) ? "" : " where " + whereClause);
        public virtual string FormatDelete(string tableName, string whereClause) => "delete from " + tableName + (string.IsNullOrEmpty(whereClause) ? "" : " where " + whereClause);
        public virtual string FormatOrder(string sortProperty, SortingDirection direction) => sortProperty + (direction == SortingDirection.Descending ? " desc" : " asc");
        public virtual string FormatBinary(BinaryOperatorType operatorType, string leftOperand, string rightOperand)
        {
            switch (operatorType)
            {
                case BinaryOperatorType.Equal: return "(" + leftOperand + " = " + rightOperand + ")";
                case BinaryOperatorType.NotEqual: return "(" + leftOperand + " <> " + rightOperand + ")";
                case BinaryOperatorType.Greater: return "(" + leftOperand + " > " + rightOperand + ")";
                case BinaryOperatorType.Less: return "(" + leftOperand + " < " + rightOperand + ")";
                case BinaryOperatorType.LessOrEqual: return "(" + leftOperand + " <= " + rightOperand + ")";
                case BinaryOperatorType.GreaterOrEqual: return "(" + leftOperand + " >= " + rightOperand + ")";
                case BinaryOperatorType.Like: return "(" + leftOperand + " like " + rightOperand + ")";
                case BinaryOperatorType.BitwiseAnd: return "(" + leftOperand + " & " + rightOperand + ")";
                case BinaryOperatorType.BitwiseOr: return "(" + leftOperand + " | " + rightOperand + ")";
                case BinaryOperatorType.BitwiseXor: return "(" + leftOperand + " ^ " + rightOperand + ")";
                case BinaryOperatorType.Divide: return "(" + leftOperand + " / " + rightOperand + ")";
                case BinaryOperatorType.Modulo: return "(" + leftOperand + " % " + rightOperand + ")";
                case BinaryOperatorType.Multiply: return "(" + leftOperand + " * " + rightOperand + ")";
                case BinaryOperatorType.Plus: return "(" + leftOperand + " + " + rightOperand + ")";
                default: return "(" + leftOperand + " - " + rightOperand + ")";
            }
        }
        public virtual string FormatFunction(FunctionOperatorType operatorType, params string[] operands)
        {
            string A(int i) => operands.Length > i ? operands[i] : "null";
            switch (operatorType)
            {
                case FunctionOperatorType.Iif:
                    {
                        var sb = new StringBuilder("case");
                        int i = 0;
                        for (; i + 1 < operands.Length; i += 2) sb.Append(" when ").Append(operands[i]).Append(" then ").Append(operands[i + 1]);
                        if (i < operands.Length) sb.Append(" else ").Append(operands[i]);
                        return sb.Append(" end").ToString();
                    }
                case FunctionOperatorType.IsNull: return operands.Length == 1 ? "(" + A(0) + " is null)" : "coalesce(" + A(0) + "," + A(1) + ")";
                case FunctionOperatorType.IsNullOrEmpty: return "((" + A(0) + ") is null or length(" + A(0) + ") = 0)";
                case FunctionOperatorType.Trim: return "trim(" + A(0) + ")";
                case FunctionOperatorType.Len: return "length(" + A(0) + ")";
                case FunctionOperatorType.Upper: return "upper(" + A(0) + ")";
                case FunctionOperatorType.Lower: return "lower(" + A(0) + ")";
                case FunctionOperatorType.Concat: return "(" + string.Join(" || ", operands) + ")";
                case FunctionOperatorType.Substring: return operands.Length > 2 ? "substr(" + A(0) + ", (" + A(1) + ") + 1, " + A(2) + ")" : "substr(" + A(0) + ", (" + A(1) + ") + 1)";
                case FunctionOperatorType.Contains: return "(" + A(0) + " like '%' || " + A(1) + " || '%')";
                case FunctionOperatorType.StartsWith: return "(" + A(0) + " like " + A(1) + " || '%')";
                case FunctionOperatorType.EndsWith: return "(" + A(0) + " like '%' || " + A(1) + ")";
                case FunctionOperatorType.Replace: return "replace(" + A(0) + "," + A(1) + "," + A(2) + ")";
                case FunctionOperatorType.Abs: return "abs(" + A(0) + ")";
                case FunctionOperatorType.Round: return operands.Length > 1 ? "round(" + A(0) + "," + A(1) + ")" : "round(" + A(0) + ")";
                case FunctionOperatorType.ToStr: return "cast(" + A(0) + " as varchar(200))";
                case FunctionOperatorType.ToInt: return "cast(" + A(0) + " as int)";
                case FunctionOperatorType.ToLong: return "cast(" + A(0) + " as bigint)";
                case FunctionOperatorType.ToDecimal: return "cast(" + A(0) + " as decimal(28,8))";
                case FunctionOperatorType.ToDouble: case FunctionOperatorType.ToFloat: return "cast(" + A(0) + " as double precision)";
                case FunctionOperatorType.Max: return "(case when " + A(0) + " > " + A(1) + " then " + A(0) + " else " + A(1) + " end)";
                case FunctionOperatorType.Min: return "(case when " + A(0) + " < " + A(1) + " then " + A(0) + " else " + A(1) + " end)";
            }
            // Operator types that neither this switch nor a provider's override handles throw
            // NotSupportedException here. XPO's providers translate a much wider set of function
            // operators.
            throw new NotSupportedException("Function " + operatorType + " is not supported by " + GetType().Name);
        }
        public virtual string GetParameterName(OperandValue parameter, int index, ref bool createParameter) { createParameter = true; return "@p" + index; }
        public virtual string ComposeSafeTableName(string tableName) => tableName;
        public virtual string ComposeSafeSchemaName(string tableName) => string.Empty;
        public virtual string ComposeSafeColumnName(string columnName) => columnName;
        public virtual bool BraceJoin => true;
        public virtual bool SupportNamedParameters => true;

        // command channel: explicit transactions and SQL passed through
        object ICommandChannel.Do(string command, object args) => Do(command, args);
        protected virtual object Do(string command, object args)
        {
            lock (SyncRoot)
            {
                switch (command)
                {
                    case CommandChannelHelper.ExplicitBeginTransaction: OpenConnection(); Transaction = Connection.BeginTransaction(); explicitTransaction = true; return null;
                    case CommandChannelHelper.ExplicitCommitTransaction: Transaction?.Commit(); Transaction = null; explicitTransaction = false; return null;
                    case CommandChannelHelper.ExplicitRollbackTransaction: Transaction?.Rollback(); Transaction = null; explicitTransaction = false; return null;
                }
                var a = args as SqlQueryArgs ?? new SqlQueryArgs(args as string, null, null);
                var names = a.ParameterNames ?? Enumerable.Range(0, a.Parameters.Count).Select(i => "@p" + i).ToArray();
                var q = new Query(a.Sql, a.Parameters, names);
                switch (command)
                {
                    case CommandChannelHelper.ExecuteNonQuerySQL:
                    case CommandChannelHelper.ExecuteNonQuerySQLWithParams:
                        return Run(() => { using (var c = CreateCommand(q)) return c.ExecuteNonQuery(); }, q.Sql, q.Parameters);
                    case CommandChannelHelper.ExecuteScalarSQL:
                    case CommandChannelHelper.ExecuteScalarSQLWithParams:
                        return Run(() => { using (var c = CreateCommand(q)) { var v = c.ExecuteScalar(); return v is DBNull ? null : v; } }, q.Sql, q.Parameters);
                    case CommandChannelHelper.ExecuteQuerySQL:
                    case CommandChannelHelper.ExecuteQuerySQLWithParams:
                    case CommandChannelHelper.ExecuteQuerySQLWithMetadata:
                        return new SelectedData(new SelectStatementResult(SelectRows(q)));
                }
                throw new NotSupportedException("Command " + command);
            }
        }
        public bool InExplicitTransaction => explicitTransaction;
        public virtual void Dispose() { try { Connection?.Dispose(); } catch { } }

        /// <summary>Creates an ADO.NET connection of a driver the program references, found by its type name.</summary>
        protected static IDbConnection CreateConnectionByName(string typeName, string assemblyName, string connectionString, string serverNote)
        {
            var t = Type.GetType(typeName + ", " + assemblyName, false);
            if (t == null)
                foreach (var asm in AppDomain.CurrentDomain.GetAssemblies()) { t = asm.GetType(typeName, false); if (t != null) break; }
            if (t == null) throw new NotSupportedException("The ADO.NET driver " + typeName + " (" + assemblyName + ") is not loaded. " + serverNote);
            return (IDbConnection)Activator.CreateInstance(t, connectionString);
        }
    }

    public partial class SQLiteConnectionProvider : ConnectionProviderSql
    {
        public const string XpoProviderTypeString = "SQLite";
        public SQLiteConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        public static string GetConnectionString(string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";Data Source=" + database;
        public static string GetConnectionString(string database, string password) => GetConnectionString(database) + ";Password=" + password;
        public static IDbConnection CreateConnection(string connectionString) => CreateConnectionByName("System.Data.SQLite.SQLiteConnection", "System.Data.SQLite", ConnectionStringParser.Remove(connectionString, XpoProviderTypeParameterName), "");
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            var c = CreateConnection(connectionString); objectsToDisposeOnDisconnect = new IDisposable[] { c };
            return new SQLiteConnectionProvider(c, autoCreateOption);
        }
        public static IDataStore CreateProviderFromConnection(IDbConnection connection, AutoCreateOption autoCreateOption) => new SQLiteConnectionProvider(connection, autoCreateOption);
        public static void Register() { RegisterDataStoreProvider(XpoProviderTypeString, CreateProviderFromString); }
        protected override string IdentitySql => "select last_insert_rowid()";
        protected override string IdentityColumnDefinition => "primary key autoincrement";
        protected override string GetSqlCreateColumnFullAttributes(DBTable table, DBColumn column, bool forAlter)
        {
            if (column.IsKey && column.IsIdentity) return "integer primary key autoincrement";
            if (column.IsKey && table.PrimaryKey != null && table.PrimaryKey.Columns.Count == 1) return GetSqlCreateColumnType(table, column) + " primary key";
            return GetSqlCreateColumnType(table, column) + (column.IsKey ? " NOT NULL" : " NULL");
        }
        public override void CreateTable(DBTable table)
        {
            var cols = string.Join(",", table.Columns.Select(c => FormatColumnSafe(c.Name) + " " + GetSqlCreateColumnFullAttributes(table, c, false)));
            ExecuteSqlSchemaUpdate("Table", table.Name, "", "create table " + FormatTableSafe(table) + " (" + cols + ")");
        }
        protected override string GetSqlCreateColumnTypeForBoolean(DBTable table, DBColumn column) => "bit";
        protected override string GetSqlCreateColumnTypeForString(DBTable table, DBColumn column) => column.Size > 0 && column.Size <= 4000 ? "nvarchar(" + column.Size + ")" : "text";
        protected override string GetSqlCreateColumnTypeForDecimal(DBTable table, DBColumn column) => "money";
        protected override string GetSqlCreateColumnTypeForDateTime(DBTable table, DBColumn column) => "datetime";
        protected override string GetSqlCreateColumnTypeForInt32(DBTable table, DBColumn column) => "integer";
        protected override string GetSqlCreateColumnTypeForInt64(DBTable table, DBColumn column) => "bigint";
        protected override string GetSqlCreateColumnTypeForGuid(DBTable table, DBColumn column) => "char(36)";
        protected override string GetSqlCreateColumnTypeForByteArray(DBTable table, DBColumn column) => "image";
        public override string FormatFunction(FunctionOperatorType operatorType, params string[] operands)
        {
            string A(int i) => operands.Length > i ? operands[i] : "null";
            switch (operatorType)
            {
                case FunctionOperatorType.Now: case FunctionOperatorType.LocalDateTimeNow: return "datetime('now','localtime')";
                case FunctionOperatorType.Today: case FunctionOperatorType.LocalDateTimeToday: return "date('now','localtime')";
                case FunctionOperatorType.GetDate: return "date(" + A(0) + ")";
                case FunctionOperatorType.GetYear: return "cast(strftime('%Y'," + A(0) + ") as integer)";
                case FunctionOperatorType.GetMonth: return "cast(strftime('%m'," + A(0) + ") as integer)";
                case FunctionOperatorType.GetDay: return "cast(strftime('%d'," + A(0) + ") as integer)";
                case FunctionOperatorType.GetHour: return "cast(strftime('%H'," + A(0) + ") as integer)";
                case FunctionOperatorType.GetMinute: return "cast(strftime('%M'," + A(0) + ") as integer)";
                case FunctionOperatorType.GetDayOfYear: return "cast(strftime('%j'," + A(0) + ") as integer)";
                case FunctionOperatorType.AddDays: return "datetime(" + A(0) + ", (" + A(1) + ") || ' days')";
                case FunctionOperatorType.AddMonths: return "datetime(" + A(0) + ", (" + A(1) + ") || ' months')";
                case FunctionOperatorType.AddYears: return "datetime(" + A(0) + ", (" + A(1) + ") || ' years')";
                case FunctionOperatorType.DateDiffDay: return "cast(julianday(date(" + A(1) + ")) - julianday(date(" + A(0) + ")) as integer)";
                case FunctionOperatorType.DateDiffMinute: return "cast((julianday(" + A(1) + ") - julianday(" + A(0) + ")) * 1440 as integer)";
                // s21e: seconds between two moments (014 BI overviews: the columns of the tasks' overview).
                case FunctionOperatorType.DateDiffSecond: return "(cast(strftime('%s'," + A(1) + ") as integer) - cast(strftime('%s'," + A(0) + ") as integer))";
                case FunctionOperatorType.ToStr: return "cast(" + A(0) + " as text)";
            }
            return base.FormatFunction(operatorType, operands);
        }
        public override string[] GetStorageTablesList(bool includeViews)
        {
            var l = new List<string>();
            using (var cmd = CreateCommand())
            {
                cmd.CommandText = "select name from sqlite_master where type = 'table'" + (includeViews ? " or type = 'view'" : "");
                using (var r = cmd.ExecuteReader()) while (r.Read()) l.Add(r.GetString(0));
            }
            return l.ToArray();
        }
        /// <summary>The column type back from the type this provider declares it with (a Guid's char(36) reads back as text).</summary>
        static DBColumnType ColumnTypeOfDeclared(string declared)
        {
            var d = (declared ?? "").ToLowerInvariant();
            if (d == "datetime") return DBColumnType.DateTime;
            if (d == "bit") return DBColumnType.Boolean;
            if (d == "integer" || d == "int") return DBColumnType.Int32;
            if (d == "bigint") return DBColumnType.Int64;
            if (d == "smallint") return DBColumnType.Int16;
            if (d == "tinyint") return DBColumnType.Byte;
            if (d == "money" || d.StartsWith("decimal") || d.StartsWith("numeric")) return DBColumnType.Decimal;
            if (d == "double precision" || d == "real" || d == "float") return DBColumnType.Double;
            if (d == "blob" || d == "image") return DBColumnType.ByteArray;
            if (d.Contains("char") || d == "text") return DBColumnType.String;
            return DBColumnType.Unknown;
        }
        static int DeclaredSize(string declared)
        {
            var m = System.Text.RegularExpressions.Regex.Match(declared ?? "", @"char\((\d+)\)", System.Text.RegularExpressions.RegexOptions.IgnoreCase);
            return m.Success ? int.Parse(m.Groups[1].Value) : 0;
        }
        public override DBTable[] GetStorageTables(params string[] tables)
        {
            var res = new List<DBTable>();
            foreach (var name in tables)
            {
                var t = new DBTable(name);
                using (var cmd = CreateCommand())
                {
                    cmd.CommandText = "pragma table_info(" + FormatTable("", name) + ")";
                    using (var r = cmd.ExecuteReader()) while (r.Read()) { var typ = Convert.ToString(r["type"]); t.Columns.Add(new DBColumn(Convert.ToString(r["name"]), Convert.ToInt64(r["pk"]) > 0, typ, DeclaredSize(typ), ColumnTypeOfDeclared(typ))); }
                }
                if (t.Columns.Count == 0) continue;
                using (var cmd = CreateCommand())
                {
                    cmd.CommandText = "pragma index_list(" + FormatTable("", name) + ")";
                    var idx = new List<Tuple<string, bool>>();
                    using (var r = cmd.ExecuteReader()) while (r.Read()) idx.Add(Tuple.Create(Convert.ToString(r["name"]), Convert.ToInt64(r["unique"]) != 0));
                    foreach (var i in idx)
                        using (var c2 = CreateCommand())
                        {
                            c2.CommandText = "pragma index_info(" + FormatColumn(i.Item1) + ")";
                            var cols = new List<string>();
                            using (var r = c2.ExecuteReader()) while (r.Read()) cols.Add(Convert.ToString(r["name"]));
                            t.Indexes.Add(new DBIndex(i.Item1, cols, i.Item2));
                        }
                }
                res.Add(t);
            }
            return res.ToArray();
        }
    }

    public partial class MySqlConnectionProvider : ConnectionProviderSql
    {
        public const string XpoProviderTypeString = "MySql";
        public MySqlConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        public static string GetConnectionString(string server, string userId, string password, string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";server=" + server + ";user id=" + userId + ";password=" + password + ";database=" + database + ";";
        public static string GetConnectionString(string server, int port, string userId, string password, string database) => GetConnectionString(server, userId, password, database) + "port=" + port + ";";
        public static IDbConnection CreateConnection(string connectionString) => CreateConnectionByName("MySql.Data.MySqlClient.MySqlConnection", "MySql.Data", ConnectionStringParser.Remove(connectionString, XpoProviderTypeParameterName), "");
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            var c = CreateConnection(connectionString); objectsToDisposeOnDisconnect = new IDisposable[] { c };
            return new MySqlConnectionProvider(c, autoCreateOption);
        }
        public static void Register() { RegisterDataStoreProvider(XpoProviderTypeString, CreateProviderFromString); }
        /// <summary>Creates the database on the server (connected without one), then opens it.</summary>
        protected override void CreateDataBase()
        {
            var db = Connection.Database;
            var cs = ConnectionStringParser.Remove(Connection.ConnectionString, "database", "initial catalog");
            using (var c = (IDbConnection)Activator.CreateInstance(Connection.GetType(), cs))
            {
                c.Open();
                using (var cmd = c.CreateCommand()) { cmd.CommandText = "CREATE DATABASE IF NOT EXISTS `" + db.Replace("`", "``") + "` CHARACTER SET utf8mb4"; cmd.ExecuteNonQuery(); }
            }
            base.CreateDataBase();
        }
        protected override string IdentitySql => "select LAST_INSERT_ID()";
        protected override string IdentityColumnDefinition => "auto_increment primary key";
        protected override string GetSqlCreateColumnFullAttributes(DBTable table, DBColumn column, bool forTableCreate)
        {
            if (column.IsKey && column.IsIdentity) return GetSqlCreateColumnType(table, column) + " NOT NULL auto_increment primary key";
            if (column.IsKey && table.PrimaryKey != null && table.PrimaryKey.Columns.Count == 1) return GetSqlCreateColumnType(table, column) + " NOT NULL primary key";
            return GetSqlCreateColumnType(table, column) + (column.IsKey ? " NOT NULL" : " NULL");
        }
        public override void CreateTable(DBTable table)
        {
            var cols = string.Join(",", table.Columns.Select(c => FormatColumnSafe(c.Name) + " " + GetSqlCreateColumnFullAttributes(table, c, false)));
            ExecuteSqlSchemaUpdate("Table", table.Name, "", "create table " + FormatTableSafe(table) + " (" + cols + ") CHARACTER SET utf8mb4");
        }
        public override string FormatTable(string schema, string tableName) => "`" + tableName + "`";
        public override string FormatColumn(string columnName) => "`" + columnName + "`";
        /// <summary>MySQL and MariaDB take names of at most 64 characters: a longer one is cut and ended with a hash of the whole name.</summary>
        public override string ComposeSafeTableName(string tableName) => Shorten(tableName);
        public override string ComposeSafeColumnName(string columnName) => Shorten(columnName);
        static string Shorten(string name)
        {
            if (name == null || name.Length <= 64) return name;
            uint hash = 2166136261;
            foreach (char ch in name) hash = (hash ^ ch) * 16777619;
            return name.Substring(0, 55) + "_" + hash.ToString("x8");
        }
        protected override string GetSqlCreateColumnTypeForBoolean(DBTable table, DBColumn column) => "bit";
        /// <summary>A sized string is a varchar of its size (up to the 16383 characters a utf8mb4 varchar holds), as the program's column checks expect.</summary>
        protected override string GetSqlCreateColumnTypeForString(DBTable table, DBColumn column) => column.Size > 0 && column.Size <= 16383 ? "varchar(" + column.Size + ")" : "longtext";
        protected override string GetSqlCreateColumnTypeForDecimal(DBTable table, DBColumn column) => "decimal(28,8)";
        protected override string GetSqlCreateColumnTypeForDateTime(DBTable table, DBColumn column) => "datetime";
        protected override string GetSqlCreateColumnTypeForByteArray(DBTable table, DBColumn column) => "longblob";
        protected override string GetSqlCreateColumnTypeForDouble(DBTable table, DBColumn column) => "double";
        public override string FormatFunction(FunctionOperatorType operatorType, params string[] operands)
        {
            string A(int i) => operands.Length > i ? operands[i] : "null";
            switch (operatorType)
            {
                case FunctionOperatorType.Now: case FunctionOperatorType.LocalDateTimeNow: return "now()";
                case FunctionOperatorType.Today: case FunctionOperatorType.LocalDateTimeToday: return "curdate()";
                case FunctionOperatorType.GetDate: return "date(" + A(0) + ")";
                case FunctionOperatorType.GetYear: return "year(" + A(0) + ")";
                case FunctionOperatorType.GetMonth: return "month(" + A(0) + ")";
                case FunctionOperatorType.GetDay: return "dayofmonth(" + A(0) + ")";
                case FunctionOperatorType.Concat: return "concat(" + string.Join(",", operands) + ")";
                case FunctionOperatorType.Contains: return "(" + A(0) + " like concat('%'," + A(1) + ",'%'))";
                case FunctionOperatorType.StartsWith: return "(" + A(0) + " like concat(" + A(1) + ",'%'))";
                case FunctionOperatorType.EndsWith: return "(" + A(0) + " like concat('%'," + A(1) + "))";
                case FunctionOperatorType.AddDays: return "date_add(" + A(0) + ", interval (" + A(1) + ") day)";
                case FunctionOperatorType.DateDiffDay: return "datediff(" + A(1) + "," + A(0) + ")";
                case FunctionOperatorType.DateDiffSecond: return "timestampdiff(second," + A(0) + "," + A(1) + ")";
                case FunctionOperatorType.ToStr: return "cast(" + A(0) + " as char)";
                case FunctionOperatorType.ToInt: return "cast(" + A(0) + " as signed)";
            }
            return base.FormatFunction(operatorType, operands);
        }
        public override string[] GetStorageTablesList(bool includeViews) => ReadStrings("select table_name from information_schema.tables where table_schema = database()" + (includeViews ? "" : " and table_type = 'BASE TABLE'"));
        public override DBTable[] GetStorageTables(params string[] tables) => InformationSchemaTables(this, tables, "database()", "?");
        internal string[] ReadStrings(string sql)
        {
            var l = new List<string>();
            using (var cmd = CreateCommand()) { cmd.CommandText = sql; using (var r = cmd.ExecuteReader()) while (r.Read()) l.Add(Convert.ToString(r.GetValue(0))); }
            return l.ToArray();
        }
        /// <summary>
        /// Here only column names are read, each with type Unknown and no key flag; indexes and the
        /// primary key stay empty. XPO reads column types, the key and the indexes from the
        /// server's catalog. As a result, UpdateSchema on MySQL, PostgreSQL and SQL Server finds no
        /// stored index through this method.
        /// </summary>
        internal static DBTable[] InformationSchemaTables(ConnectionProviderSql p, string[] tables, string schemaExpr, string unused)
        {
            var res = new List<DBTable>();
            foreach (var name in tables)
            {
                var t = new DBTable(name);
                using (var cmd = p.CreateCommand())
                {
                    cmd.CommandText = "select column_name from information_schema.columns where table_schema = " + schemaExpr + " and lower(table_name) = lower(@t)";
                    var par = cmd.CreateParameter(); par.ParameterName = "@t"; par.Value = p.ComposeSafeTableName(name); cmd.Parameters.Add(par);
                    using (var r = cmd.ExecuteReader()) while (r.Read()) t.Columns.Add(new DBColumn(Convert.ToString(r.GetValue(0)), false, null, 0, DBColumnType.Unknown));
                }
                if (t.Columns.Count > 0) res.Add(t);
            }
            return res.ToArray();
        }
    }

    public partial class PostgreSqlConnectionProvider : ConnectionProviderSql
    {
        public const string XpoProviderTypeString = "Postgres";
        public PostgreSqlConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        public static string GetConnectionString(string server, string userId, string password, string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";Server=" + server + ";User ID=" + userId + ";Password=" + password + ";Database=" + database + ";";
        public static string GetConnectionString(string server, int port, string userId, string password, string database) => GetConnectionString(server, userId, password, database) + "Port=" + port + ";";
        public static IDbConnection CreateConnection(string connectionString) => CreateConnectionByName("Npgsql.NpgsqlConnection", "Npgsql", ConnectionStringParser.Remove(connectionString, XpoProviderTypeParameterName), "");
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            var c = CreateConnection(connectionString); objectsToDisposeOnDisconnect = new IDisposable[] { c };
            return new PostgreSqlConnectionProvider(c, autoCreateOption);
        }
        public static void Register() { RegisterDataStoreProvider(XpoProviderTypeString, CreateProviderFromString); }
        protected override string IdentitySql => "select lastval()";
        protected override string GetSqlCreateColumnFullAttributes(DBTable table, DBColumn column, bool forTableCreate)
        {
            if (column.IsKey && column.IsIdentity) return (column.ColumnType == DBColumnType.Int64 ? "bigserial" : "serial") + " primary key";
            if (column.IsKey && table.PrimaryKey != null && table.PrimaryKey.Columns.Count == 1) return GetSqlCreateColumnType(table, column) + " NOT NULL primary key";
            return GetSqlCreateColumnType(table, column) + (column.IsKey ? " NOT NULL" : " NULL");
        }
        public override void CreateTable(DBTable table)
        {
            var cols = string.Join(",", table.Columns.Select(c => FormatColumnSafe(c.Name) + " " + GetSqlCreateColumnFullAttributes(table, c, false)));
            ExecuteSqlSchemaUpdate("Table", table.Name, "", "create table " + FormatTableSafe(table) + " (" + cols + ")");
        }
        protected override object ConvertToDbParameter(object value)
        {
            if (value is DateTime d && d.Kind == DateTimeKind.Unspecified) return DateTime.SpecifyKind(d, DateTimeKind.Unspecified);
            if (value is bool b) return (short)(b ? 1 : 0);
            var v = base.ConvertToDbParameter(value); // Npgsql takes no unsigned numbers (enums over uint among them): the wider signed type of the column
            return v is uint || v is ushort ? Convert.ToInt64(v) : v is ulong ul ? (decimal)ul : v;
        }
        // Booleans are stored as numbers (0/1), as the program's own SQL for PostgreSQL writes them; read back as bool by ValueConvert.
        protected override string GetSqlCreateColumnTypeForBoolean(DBTable table, DBColumn column) => "smallint";
        protected override string GetSqlCreateColumnTypeForByte(DBTable table, DBColumn column) => "smallint";
        protected override string GetSqlCreateColumnTypeForString(DBTable table, DBColumn column) => column.Size > 0 && column.Size <= 4000 ? "varchar(" + column.Size + ")" : "text";
        protected override string GetSqlCreateColumnTypeForDecimal(DBTable table, DBColumn column) => "numeric(28,8)";
        protected override string GetSqlCreateColumnTypeForDateTime(DBTable table, DBColumn column) => "timestamp";
        protected override string GetSqlCreateColumnTypeForByteArray(DBTable table, DBColumn column) => "bytea";
        protected override string GetSqlCreateColumnTypeForInt32(DBTable table, DBColumn column) => "integer";
        public override string FormatFunction(FunctionOperatorType operatorType, params string[] operands)
        {
            string A(int i) => operands.Length > i ? operands[i] : "null";
            switch (operatorType)
            {
                case FunctionOperatorType.Now: case FunctionOperatorType.LocalDateTimeNow: return "localtimestamp";
                case FunctionOperatorType.Today: case FunctionOperatorType.LocalDateTimeToday: return "current_date";
                case FunctionOperatorType.GetDate: return "date_trunc('day', " + A(0) + ")";
                case FunctionOperatorType.GetYear: return "cast(extract(year from " + A(0) + ") as int)";
                case FunctionOperatorType.GetMonth: return "cast(extract(month from " + A(0) + ") as int)";
                case FunctionOperatorType.GetDay: return "cast(extract(day from " + A(0) + ") as int)";
                case FunctionOperatorType.AddDays: return "(" + A(0) + " + (" + A(1) + ") * interval '1 day')";
                case FunctionOperatorType.DateDiffDay: return "(date(" + A(1) + ") - date(" + A(0) + "))";
                case FunctionOperatorType.ToStr: return "cast(" + A(0) + " as text)";
                case FunctionOperatorType.Contains: return "(" + A(0) + " like '%' || " + A(1) + " || '%')";
            }
            return base.FormatFunction(operatorType, operands);
        }
        public override string[] GetStorageTablesList(bool includeViews)
        {
            var l = new List<string>();
            using (var cmd = CreateCommand())
            {
                cmd.CommandText = "select table_name from information_schema.tables where table_schema = current_schema()" + (includeViews ? "" : " and table_type = 'BASE TABLE'");
                using (var r = cmd.ExecuteReader()) while (r.Read()) l.Add(Convert.ToString(r.GetValue(0)));
            }
            return l.ToArray();
        }
        public override DBTable[] GetStorageTables(params string[] tables) => MySqlConnectionProvider.InformationSchemaTables(this, tables, "current_schema()", null);
    }

    public partial class MSSqlConnectionProvider : ConnectionProviderSql
    {
        public const string XpoProviderTypeString = "MSSqlServer";
        public MSSqlConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        public static string GetConnectionString(string server, string userId, string password, string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";data source=" + server + ";user id=" + userId + ";password=" + password + ";initial catalog=" + database + ";Persist Security Info=true";
        public static string GetConnectionString(string server, string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";data source=" + server + ";integrated security=SSPI;initial catalog=" + database;
        public static string GetConnectionString(string server, int port, string userId, string password, string database) => GetConnectionString(port > 0 ? server + "," + port : server, userId, password, database);
        public static IDbConnection CreateConnection(string connectionString) => new System.Data.SqlClient.SqlConnection(ConnectionStringParser.Remove(connectionString, XpoProviderTypeParameterName));
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            var c = CreateConnection(connectionString); objectsToDisposeOnDisconnect = new IDisposable[] { c };
            return new MSSqlConnectionProvider(c, autoCreateOption);
        }
        public static void Register() { RegisterDataStoreProvider(XpoProviderTypeString, CreateProviderFromString); }
        protected override string IdentitySql => "select SCOPE_IDENTITY()";
        public override string FormatTable(string schema, string tableName) => "[" + tableName + "]";
        public override string FormatColumn(string columnName) => "[" + columnName + "]";
        public override string FormatSelect(string selectedPropertiesSql, string fromSql, string whereSql, string orderBySql, string groupBySql, string havingSql, int skipSelectedRecords, int topSelectedRecords)
        {
            var sb = new StringBuilder("select ");
            if (topSelectedRecords > 0 && skipSelectedRecords == 0) sb.Append("top ").Append(topSelectedRecords).Append(" ");
            sb.Append(selectedPropertiesSql).Append(" from ").Append(fromSql);
            if (!string.IsNullOrEmpty(whereSql)) sb.Append(" where ").Append(whereSql);
            if (!string.IsNullOrEmpty(groupBySql)) sb.Append(" group by ").Append(groupBySql);
            if (!string.IsNullOrEmpty(havingSql)) sb.Append(" having ").Append(havingSql);
            if (!string.IsNullOrEmpty(orderBySql)) sb.Append(" order by ").Append(orderBySql);
            if (skipSelectedRecords > 0) sb.Append(" offset ").Append(skipSelectedRecords).Append(" rows").Append(topSelectedRecords > 0 ? " fetch next " + topSelectedRecords + " rows only" : "");
            return sb.ToString();
        }
        protected override string GetSqlCreateColumnTypeForString(DBTable table, DBColumn column) => column.Size > 0 && column.Size <= 4000 ? "nvarchar(" + column.Size + ")" : "nvarchar(max)";
        protected override string GetSqlCreateColumnTypeForGuid(DBTable table, DBColumn column) => "uniqueidentifier";
        protected override string GetSqlCreateColumnTypeForByteArray(DBTable table, DBColumn column) => "varbinary(max)";
        protected override object ConvertToDbParameter(object value) => value is Guid ? value : base.ConvertToDbParameter(value);
        protected override string IdentityColumnDefinition => "identity primary key";
        public override string[] GetStorageTablesList(bool includeViews)
        {
            var l = new List<string>();
            using (var cmd = CreateCommand())
            {
                cmd.CommandText = "select table_name from information_schema.tables" + (includeViews ? "" : " where table_type = 'BASE TABLE'");
                using (var r = cmd.ExecuteReader()) while (r.Read()) l.Add(Convert.ToString(r.GetValue(0)));
            }
            return l.ToArray();
        }
        public override DBTable[] GetStorageTables(params string[] tables) => MySqlConnectionProvider.InformationSchemaTables(this, tables, "schema_name()", null);
    }

    /// <summary>A provider whose database server is not to be had on this machine: every use says so.</summary>
    public abstract partial class UnavailableServerProvider : ConnectionProviderSql
    {
        protected UnavailableServerProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        protected abstract string ServerName { get; }
        protected NotSupportedException NotHere() => new NotSupportedException(ServerName + " is not available on this machine: no " + ServerName + " server or driver is installed here.");
        public override IDbCommand CreateCommand() { if (Connection == null) throw NotHere(); return base.CreateCommand(); }
        /// <summary>
        /// Firebird, Access and SQL CE providers throw NotSupportedException here and in
        /// GetStorageTables, so their schema can be neither read nor updated. XPO's providers query
        /// those servers' catalogs.
        /// </summary>
        public override string[] GetStorageTablesList(bool includeViews) => throw NotHere();
        public override DBTable[] GetStorageTables(params string[] tables) => throw NotHere();
    }
    public enum FirebirdServerType { Server = 0, Embedded = 1 }
    public partial class FirebirdConnectionProvider : UnavailableServerProvider
    {
        public const string XpoProviderTypeString = "Firebird";
        public FirebirdConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        protected override string ServerName => "Firebird";
        public static string GetConnectionString(string server, string userId, string password, string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";DataSource=" + server + ";User=" + userId + ";Password=" + password + ";Database=" + database + ";";
        public static string GetConnectionString(string server, string userId, string password, string database, FirebirdServerType serverType, string charset) => GetConnectionString(server, userId, password, database) + "ServerType=" + (int)serverType + ";Charset=" + charset + ";";
        public static string GetConnectionString(string server, int port, string userId, string password, string database) => GetConnectionString(server, userId, password, database) + "Port=" + port + ";";
        public static IDbConnection CreateConnection(string connectionString) => CreateConnectionByName("FirebirdSql.Data.FirebirdClient.FbConnection", "FirebirdSql.Data.FirebirdClient", ConnectionStringParser.Remove(connectionString, XpoProviderTypeParameterName), "Firebird is not available on this machine.");
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            var c = CreateConnection(connectionString); objectsToDisposeOnDisconnect = new IDisposable[] { c };
            return new FirebirdConnectionProvider(c, autoCreateOption);
        }
        public static void Register() { RegisterDataStoreProvider(XpoProviderTypeString, CreateProviderFromString); }
    }
    public partial class AccessConnectionProvider : UnavailableServerProvider
    {
        public const string XpoProviderTypeString = "MSAccess";
        public AccessConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        protected override string ServerName => "Microsoft Access (Jet/ACE)";
        public static string GetConnectionString(string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";Provider=Microsoft.Jet.OLEDB.4.0;Mode=Share Deny None;data source=" + database + ";";
        public static string GetConnectionString(string database, string userId, string password) => GetConnectionString(database) + "user id=" + userId + ";password=" + password + ";";
    }
    public partial class MSSqlCEConnectionProvider : UnavailableServerProvider
    {
        public const string XpoProviderTypeString = "MSSqlServerCE";
        public MSSqlCEConnectionProvider(IDbConnection connection, AutoCreateOption autoCreateOption) : base(connection, autoCreateOption) { }
        protected override string ServerName => "SQL Server Compact";
        public static string GetConnectionString(string database) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";Data Source=" + database;
        public static string GetConnectionString(string database, string password) => GetConnectionString(database) + ";Password=" + password;
    }
    /// <summary>XPO's in-memory store: a private in-memory SQLite database that lives as long as the store.</summary>
    public partial class InMemoryDataStore : DataStoreBase
    {
        public const string XpoProviderTypeString = "InMemoryDataStore";
        readonly AutoCreateOption option;
        readonly SQLiteConnectionProvider pamat;
        public InMemoryDataStore() : this(AutoCreateOption.DatabaseAndSchema) { }
        /// <summary>
        /// XPO's InMemoryDataStore keeps rows in its own in-memory tables and needs no database
        /// driver. This stub instead sends every statement to an in-memory SQLite database. That
        /// means System.Data.SQLite must be loadable, and SQLite's types and functions apply. The
        /// database lives as long as the SQLite connection held by the inner provider.
        /// </summary>
        public InMemoryDataStore(AutoCreateOption autoCreateOption) { option = autoCreateOption; pamat = new SQLiteConnectionProvider(SQLiteConnectionProvider.CreateConnection(SQLiteConnectionProvider.GetConnectionString(":memory:")), autoCreateOption); }
        /// <summary>
        /// The static registry in this stub has no creator under this provider key, so
        /// QueryDataStore throws for such a connection string. XPO, by contrast, opens an in-memory
        /// store backed by the named XML file.
        /// </summary>
        public static string GetConnectionString(string path) => XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";data source=" + path;
        public static string GetConnectionString(string path, bool readOnly) => GetConnectionString(path) + ";read only=" + readOnly;
        public override AutoCreateOption AutoCreateOption => option;
        public override UpdateSchemaResult UpdateSchema(bool dontCreateIfFirstTableNotExist, params DBTable[] tables) => pamat.UpdateSchema(dontCreateIfFirstTableNotExist, tables);
        public override SelectedData SelectData(params SelectStatement[] selects) => pamat.SelectData(selects);
        public override ModificationResult ModifyData(params ModificationStatement[] dmlStatements) => pamat.ModifyData(dmlStatements);
    }
}
