// Stands in for XPO members 041 calls on a session: the awaitable FindObjectAsync, the property descriptors of
// a class (GetProperties, each an XPPropertyDescriptor knowing its member) and the global switch that lets a
// reference to an object missing in the data store load as null.
using System.ComponentModel;
using System.Linq;
using System.Threading;
using System.Threading.Tasks;
using DevExpress.Data.Filtering;
using DevExpress.Xpo.Metadata;

namespace DevExpress.Xpo
{
    namespace Helpers
    {
    /// <summary>A property descriptor of one member of a persistent class (DevExpress.Xpo.Helpers, as 014 uPanelGridRok names it).</summary>
    public partial class XPPropertyDescriptor : XPPropertyDescriptorBase
    {
        public XPPropertyDescriptor(XPClassInfo classInfo, XPMemberInfo memberInfo) : base(classInfo, memberInfo.Name) { MemberInfo = memberInfo; }
        public XPMemberInfo MemberInfo { get; }
    }
    }

    public partial class Session
    {
        /// <summary>When set, a reference whose object is missing in the data store loads as null instead of failing.</summary>
        public static bool GlobalSuppressExceptionOnReferredObjectAbsentInDataStore { get; set; }

        /// <summary>FindObject run as a task (the data layer answers at once, so the task is already complete).</summary>
        public Task<T> FindObjectAsync<T>(CriteriaOperator criteria, CancellationToken cancellationToken = default(CancellationToken))
        {
            cancellationToken.ThrowIfCancellationRequested();
            return Task.FromResult(FindObject<T>(criteria));
        }

        /// <summary>The property descriptors of the class's public members.</summary>
        public PropertyDescriptorCollection GetProperties(XPClassInfo classInfo)
            => new PropertyDescriptorCollection(classInfo.Members.Where(m => m.IsPublic).Select(m => (PropertyDescriptor)new Helpers.XPPropertyDescriptor(classInfo, m)).ToArray(), true);
    }
}
