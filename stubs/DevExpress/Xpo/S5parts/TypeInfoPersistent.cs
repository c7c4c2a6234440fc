// Stands in for DevExpress XPO: whether a type or member info is persistent, asked of it as an XPTypeInfo
// (part 022's XPObjectObneDor logs changes of persistent members only). Answers what the class or member says.
namespace DevExpress.Xpo.Metadata
{
    public abstract partial class XPTypeInfo
    {
        public bool IsPersistent
        {
            get
            {
                if (this is XPMemberInfo m) return m.IsPersistent;
                if (this is XPClassInfo c) return c.IsPersistent;
                return false;
            }
        }
    }
}
