// Stands in for DevExpress XPO: Session.Connect reaches the database (a connection test of the data environments' form relies on it).
namespace DevExpress.Xpo.DB
{
    public abstract partial class ConnectionProviderSql
    {
        /// <summary>Opens the connection now (creating the database where the auto-create option allows), as a session's Connect does.</summary>
        internal void OpenForConnect() => OpenConnection();
    }
}
