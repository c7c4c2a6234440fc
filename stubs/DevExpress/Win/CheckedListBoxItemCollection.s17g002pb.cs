// DevExpress.XtraEditors.Controls.CheckedListBoxItemCollection enumerates its items as CheckedListBoxItem; the stand-in
// also enumerates them as object (ListBoxItemCollection), which leaves LINQ's Where without one element type. This
// Where filters the items as CheckedListBoxItem (002 TlacakRekapitulacia picks the checked card types so).
using System;
using System.Collections.Generic;
using System.Linq;

namespace DevExpress.XtraEditors.Controls
{
    public partial class CheckedListBoxItemCollection
    {
        public IEnumerable<CheckedListBoxItem> Where(Func<CheckedListBoxItem, bool> predicate) => Enumerable.Where<CheckedListBoxItem>(this, predicate);
    }
}
