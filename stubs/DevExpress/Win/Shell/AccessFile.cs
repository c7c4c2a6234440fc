// Stands in for XPO's Microsoft Access (Jet/ACE) provider as far as the list of data environments needs it:
// an Access file that does not exist is a new, empty database (the program copies the environments it
// lists into SQLite, and there are none); an existing Access file cannot be read here.
using System;
using System.IO;

namespace DevExpress.Xpo.DB
{
    public partial class AccessConnectionProvider
    {
        public static IDataStore CreateProviderFromString(string connectionString, AutoCreateOption autoCreateOption, out IDisposable[] objectsToDisposeOnDisconnect)
        {
            objectsToDisposeOnDisconnect = new IDisposable[0];
            var subor = ConnectionStringParser.Get(connectionString, "data source");
            if (!string.IsNullOrEmpty(subor) && File.Exists(subor))
                throw new NotSupportedException("Microsoft Access (Jet/ACE) is not available on this machine: the file " + subor + " cannot be read here.");
            return new InMemoryDataStore(autoCreateOption);
        }
        public static void Register() { RegisterDataStoreProvider(XpoProviderTypeString, CreateProviderFromString); }
    }
}
