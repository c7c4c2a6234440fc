// Stands in for DevExpress.DataAccess SQL data sources and the query dialog the main window's
// "SQL query builder" opens: connection parameters, a data source holding its queries, and a dialog
// where the query's SQL is written.
using System.Collections.Generic;
using System.Windows.Forms;

namespace DevExpress.DataAccess.ConnectionParameters
{
    public abstract partial class DataConnectionParametersBase { }
    public partial class MySqlConnectionParameters : DataConnectionParametersBase
    {
        public MySqlConnectionParameters() { }
        public MySqlConnectionParameters(string serverName, string databaseName, string userName, string password) { ServerName = serverName; DatabaseName = databaseName; UserName = userName; Password = password; }
        public string ServerName { get; set; }
        public string DatabaseName { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public int Port { get; set; } = 3306;
    }
}
namespace DevExpress.DataAccess.Sql
{
    public abstract partial class SqlQuery { public string Name { get; set; } }
    public partial class CustomSqlQuery : SqlQuery
    {
        public CustomSqlQuery() { }
        public CustomSqlQuery(string name, string sql) { Name = name; Sql = sql; }
        public string Sql { get; set; }
    }
    /// <summary>A SQL data source: its connection parameters and the queries added to it.</summary>
    public partial class SqlDataSource : System.ComponentModel.Component
    {
        public SqlDataSource() { }
        public SqlDataSource(ConnectionParameters.DataConnectionParametersBase connectionParameters) { ConnectionParameters = connectionParameters; }
        public ConnectionParameters.DataConnectionParametersBase ConnectionParameters { get; set; }
        public List<SqlQuery> Queries { get; } = new List<SqlQuery>();
    }
}
namespace DevExpress.DataAccess.UI.Sql
{
    public static partial class SqlDataSourceUIHelper
    {
        /// <summary>Asks for a query's SQL; OK adds it to the data source and returns it, Cancel returns null.</summary>
        public static DataAccess.Sql.SqlQuery AddQuery(DataAccess.Sql.SqlDataSource dataSource)
        {
            using (var f = new Form { Text = "SQL query", Width = 560, Height = 360, StartPosition = FormStartPosition.CenterParent })
            {
                var sql = new TextBox { Multiline = true, Dock = DockStyle.Fill, ScrollBars = ScrollBars.Both, Name = "Sql" };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Right };
                var cancel = new Button { Text = "Cancel", DialogResult = DialogResult.Cancel, Dock = DockStyle.Right };
                var panel = new Panel { Dock = DockStyle.Bottom, Height = 32 };
                panel.Controls.Add(ok); panel.Controls.Add(cancel);
                f.Controls.Add(sql); f.Controls.Add(panel);
                f.AcceptButton = ok; f.CancelButton = cancel;
                if (f.ShowDialog() != DialogResult.OK || string.IsNullOrWhiteSpace(sql.Text)) return null;
                var q = new DataAccess.Sql.CustomSqlQuery("Query" + (dataSource.Queries.Count + 1), sql.Text);
                dataSource.Queries.Add(q);
                return q;
            }
        }
    }
}
