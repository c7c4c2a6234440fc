// Stands in for XPO's XML file store (XpoProvider=XmlDataSet): the tables are kept in the file the
// connection string names, as a SQLite database (not XML), so what is saved there is read back.
using System;

namespace DevExpress.Xpo.DB
{
    public partial class DataSetDataStore
    {
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
            => SQLiteConnectionProvider.CreateProviderFromString(SQLiteConnectionProvider.GetConnectionString(ConnectionStringParser.Get(connectionString, "data source")), autoCreateOption, out objectsToDisposeOnDisconnect);
    }
}
