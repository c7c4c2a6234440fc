// Stand-in for Excel's data connections (Microsoft.Office.Interop.Excel Connections, WorkbookConnection, ODBCConnection,
// OLEDBConnection): each connection keeps its name, description, connection string, command and whether the password
// is saved with the workbook; "OLEDB;" strings make an OLE DB connection, "ODBC;" strings an ODBC one. A refresh
// re-reads the columns of the command into the pivot caches and tables that use the connection; no data is fetched.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Text.RegularExpressions;

namespace Microsoft.Office.Interop.Excel
{
    public class Connections : IEnumerable
    {
        readonly Workbook wb;
        internal readonly List<WorkbookConnection> List = new List<WorkbookConnection>();

        internal Connections(Workbook wb) { this.wb = wb; }

        public int Count => List.Count;

        public WorkbookConnection Add2(string Name, string Description, object ConnectionString, object CommandText, object lCmdtype = null)
            => Create(Name, Description, Convert.ToString(ConnectionString), Convert.ToString(CommandText),
                      lCmdtype == null ? XlCmdType.xlCmdSql : (XlCmdType)Convert.ToInt32(lCmdtype));

        // By 1-based position or by name (case-insensitive).
        public WorkbookConnection Item(object Index)
        {
            if (Index is string name) return Find(name) ?? throw new COMException("Subscript out of range.");
            int i = Convert.ToInt32(Index);
            if (i < 1 || i > List.Count) throw new COMException("Subscript out of range.");
            return List[i - 1];
        }

        [IndexerName("_Default")]
        public WorkbookConnection this[object Index] => Item(Index);

        public IEnumerator GetEnumerator() => List.ToList().GetEnumerator();

        internal WorkbookConnection Find(string name) =>
            List.FirstOrDefault(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));

        internal WorkbookConnection Create(string name, string description, string connection, string command, XlCmdType type)
        {
            if (string.IsNullOrEmpty(name))
            {
                name = "Connection";
                for (int i = 1; Find(name) != null; i++) name = "Connection" + i;
            }
            else if (Find(name) != null) throw new COMException("A connection named '" + name + "' already exists.");
            var wc = new WorkbookConnection(wb, name, SourceKind(connection)) { Description = description ?? "" };
            wc.Source.Connection = connection;
            wc.Source.CommandText = command;
            wc.Source.CommandType = type;
            List.Add(wc);
            return wc;
        }

        internal static string SourceKind(string connection)
        {
            if (connection != null && connection.StartsWith("OLEDB;", StringComparison.OrdinalIgnoreCase)) return "OLEDB";
            if (connection != null && connection.StartsWith("ODBC;", StringComparison.OrdinalIgnoreCase)) return "ODBC";
            throw new COMException("The connection string '" + connection + "' is not valid.");
        }
    }

    public class WorkbookConnection
    {
        readonly Workbook wb;
        string name;
        internal readonly ConnectionSource Source;

        internal WorkbookConnection(Workbook wb, string name, string kind)
        {
            this.wb = wb;
            this.name = name;
            Source = new ConnectionSource(this, kind);
        }

        internal Workbook Book => wb;

        public string Name
        {
            get => name;
            set
            {
                if (string.IsNullOrEmpty(value)) throw new COMException("The connection name is not valid.");
                var other = wb.Connections.Find(value);
                if (other != null && other != this) throw new COMException("A connection named '" + value + "' already exists.");
                name = value;
            }
        }

        public string Description { get; set; } = "";

        public ODBCConnection ODBCConnection =>
            Source.Kind == "ODBC" ? new ODBCConnection(Source) : throw new COMException("The connection '" + name + "' is not an ODBC connection.");

        public OLEDBConnection OLEDBConnection =>
            Source.Kind == "OLEDB" ? new OLEDBConnection(Source) : throw new COMException("The connection '" + name + "' is not an OLE DB connection.");

        public void Refresh() => Source.Refresh();
    }

    public class ODBCConnection
    {
        readonly ConnectionSource s;
        internal ODBCConnection(ConnectionSource s) { this.s = s; }
        public object Connection { get => s.Connection; set => s.Connection = Convert.ToString(value); }
        public object CommandText { get => s.CommandText; set => s.CommandText = Convert.ToString(value); }
        public bool SavePassword { get => s.SavePassword; set => s.SavePassword = value; }
        public DateTime RefreshDate => s.RefreshDate;
        public void Refresh() => s.Refresh();
    }

    public class OLEDBConnection
    {
        readonly ConnectionSource s;
        internal OLEDBConnection(ConnectionSource s) { this.s = s; }
        public object Connection { get => s.Connection; set => s.Connection = Convert.ToString(value); }
        public object CommandText { get => s.CommandText; set => s.CommandText = Convert.ToString(value); }
        public bool SavePassword { get => s.SavePassword; set => s.SavePassword = value; }
        public DateTime RefreshDate => s.RefreshDate;
        public void Refresh() => s.Refresh();
    }

    // What a connection holds, whichever of its ODBC/OLE DB faces is used.
    class ConnectionSource
    {
        readonly WorkbookConnection owner;
        string connection;

        internal ConnectionSource(WorkbookConnection owner, string kind) { this.owner = owner; Kind = kind; }

        internal string Kind { get; }
        internal string CommandText { get; set; }
        internal XlCmdType CommandType { get; set; } = XlCmdType.xlCmdSql;
        internal bool SavePassword { get; set; } = true;
        internal DateTime RefreshDate { get; private set; }

        internal string Connection
        {
            get => connection;
            set
            {
                if (Connections.SourceKind(value) != Kind) throw new COMException("The connection string '" + value + "' is not an " + Kind + " connection string.");
                connection = value;
            }
        }

        // The connection string as the workbook file keeps it: without the password unless it is to be saved.
        internal string SavedConnection() =>
            SavePassword ? connection ?? "" : Regex.Replace(connection ?? "", @"(?i)(?<=^|;)\s*(pwd|password)\s*=[^;]*(;|$)", "");

        /// <summary>
        /// This refresh runs no query and fetches no rows, unlike Excel, which queries the data
        /// source. It only reparses the SELECT list of the command text into column names, reloads
        /// the pivot caches that use this connection with them, and stamps the refresh time.
        /// </summary>
        internal void Refresh()
        {
            var columns = CommandColumns.Of(CommandText);
            foreach (var pc in owner.Book.Caches.Where(c => c.WorkbookConnection == owner)) pc.Reload(columns);
            RefreshDate = DateTime.Now;
        }
    }
}
