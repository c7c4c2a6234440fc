// Stands in for the suite's layout items (DevExpress.XtraLayout): the Shown/Hidden events an item raises when it
// comes into view or leaves it, and the tabbed group a group is a page of (ParentTabbedGroup).
using System;

namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItem
    {
        /// <summary>Raised when the item becomes visible.</summary>
        public event EventHandler Shown;
        /// <summary>Raised when the item is hidden.</summary>
        public event EventHandler Hidden;

        /// <summary>Called by the Visibility setter: raises Shown or Hidden when the item's visible state changed.</summary>
        internal void ZmenaViditelnosti(bool boloViditelne)
        {
            if (Visible == boloViditelne) return;
            if (Visible) { RaiseShowing(); Shown?.Invoke(this, EventArgs.Empty); } else Hidden?.Invoke(this, EventArgs.Empty);
        }
    }

    public partial class LayoutGroup
    {
        /// <summary>The tabbed group whose page this group is (Nothing for a group that is no page).</summary>
        public TabbedGroup ParentTabbedGroup { get; internal set; }
    }

    public partial class TabbedGroup
    {
        /// <summary>True when the group is one of this tabbed group's pages.</summary>
        public bool Contains(BaseLayoutItem item) => item is LayoutGroup g && TabPages.IndexOf(g) >= 0;
    }
}
