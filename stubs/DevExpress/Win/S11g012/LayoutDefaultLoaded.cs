// Stands in for DevExpress.XtraLayout.LayoutControl.DefaultLayoutLoaded, raised when the default layout has been
// restored (RestoreDefaultLayout); 012's EditDennik rebuilds its currency items on it.
using System;

namespace DevExpress.XtraLayout
{
    public partial class LayoutControl
    {
        public event EventHandler DefaultLayoutLoaded;
    }
}
