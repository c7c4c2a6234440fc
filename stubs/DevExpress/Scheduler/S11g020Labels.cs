// Stand-in for DevExpress XtraScheduler (BeginUpdate of the storage's collections): the Melvavel
// plan form (020) calls BeginUpdate on the labels before it fills its editors; the stand-in's collections raise no
// change notifications to hold back, so it keeps nothing.
namespace DevExpress.XtraScheduler
{
    public abstract partial class UserInterfaceObjectCollection<T>
    {
        public void BeginUpdate() { }
    }
}
