// 015's own My.Resources (no resources came with the first commit): the four messages CRM2wrapper returns, each the
// text its resource name spells (Resources.resx), read through the ResourceManager as a designer file reads them.
namespace ObneDor.EcoSun.Com.My.Resources
{
    internal static class Resources
    {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager =>
            resourceMan ?? (resourceMan = new global::System.Resources.ResourceManager("ObneDor.EcoSun.Com.My.Resources.Resources", typeof(Resources).Assembly));

        internal static string Databaza_0 => ResourceManager.GetString("Databaza_0");
        internal static string Neexistuje => ResourceManager.GetString("Neexistuje");
        internal static string Nemam_nazov_datového_prostredi => ResourceManager.GetString("Nemam_nazov_datového_prostredi");
        internal static string Spustite_DefDataLayer_datovepr => ResourceManager.GetString("Spustite_DefDataLayer_datovepr");
    }
}
