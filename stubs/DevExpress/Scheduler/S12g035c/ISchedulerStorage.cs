// s12g035c: the scheduler storage's interface (035 EditSkolenia casts the control's Storage to it for its status and
// label editors).
namespace DevExpress.XtraScheduler
{
    public interface ISchedulerStorage : ISchedulerStorageBase { }
    public partial class SchedulerStorage : ISchedulerStorage { }
}
