// s16 g003m: the behaviour manager takes the designer's BeginInit/EndInit as DevExpress's does (003 EditPracovnyPomer2's
// designer casts it to ISupportInitialize: InvalidCastException); nothing waits for the end of initialisation here.
using System.ComponentModel;

namespace DevExpress.Utils.Behaviors
{
    public partial class BehaviorManager : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
