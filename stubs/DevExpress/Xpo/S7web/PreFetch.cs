// Stand-in member for the web services (045 ProductHelperV2): a collection's delayed properties loaded in one go.
// The stand-in's objects hold every property once loaded, so there is nothing left to fetch (as Session.PreFetch).
namespace DevExpress.Xpo
{
    public abstract partial class XPBaseCollection
    {
        public void PreFetch(params string[] propertyNames) { }
    }
}
