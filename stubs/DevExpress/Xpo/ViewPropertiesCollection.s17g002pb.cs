// DevExpress.Xpo.ViewPropertiesCollection.AddRange(params ViewProperty[]): several view columns in one call
// (002 TlacakRekapitulacia's margin report adds its summed columns so).
namespace DevExpress.Xpo
{
    public partial class ViewPropertiesCollection
    {
        public void AddRange(params ViewProperty[] properties) { base.AddRange(properties); }
    }
}
