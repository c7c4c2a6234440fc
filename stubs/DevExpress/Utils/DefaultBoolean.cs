// Stand-in for DevExpress.Utils.DefaultBoolean (tri-state option of DevExpress controls), not served by any registry.
namespace DevExpress.Utils
{
    public enum DefaultBoolean { True = 0, False = 1, Default = 2 }
}
