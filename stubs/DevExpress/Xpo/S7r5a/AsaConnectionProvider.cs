// Stands in for XPO's SQL Anywhere provider (DevExpress.Xpo.DB.AsaConnectionProvider) as far as 014's ImportRALRAREX
// names it: the connection string of a SQL Anywhere database. No SQL Anywhere client is to be had here, so no data
// store is registered under this provider name; a data layer asked for with such a string fails as for any unknown
// provider.
namespace DevExpress.Xpo.DB
{
    public partial class AsaConnectionProvider
    {
        public const string XpoProviderTypeString = "Asa";
        public static string GetConnectionString(string server, string database, string userId, string password) =>
            DataStoreBase.XpoProviderTypeParameterName + "=" + XpoProviderTypeString + ";EngineName=" + server + ";DatabaseName=" + database + ";uid=" + userId + ";pwd=" + password + ";";
    }
}
