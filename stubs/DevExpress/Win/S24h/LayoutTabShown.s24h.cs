// Stands in for the suite's layout tabbed group (DevExpress.XtraLayout.TabbedGroup): a page that becomes the selected
// page comes into view and raises its Shown, as the page's group does in the suite (014 TlacakForm builds the tree of
// all prints in GroupVsetky.Shown).
using System;

namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItem
    {
        /// <summary>Raises Shown for an item that came into view without a change of its Visibility (a tab page picked).</summary>
        internal void ZobrazenaStranka() { RaiseShowing(); Shown?.Invoke(this, EventArgs.Empty); }
    }
}
