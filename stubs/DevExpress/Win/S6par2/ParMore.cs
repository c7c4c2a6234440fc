// Stands in for members the settings pages (014 par*) use: LayoutControl.BeforeLoadLayout (raised before a saved
// layout is restored; Allow = false keeps the current one), the style controller of the property grid's
// description panel, and the numeric mask manager type that designer code names in MaskSettings.
using System;
using DevExpress.Utils;
using DevExpress.Utils.Serializing;
using DevExpress.XtraEditors;

namespace DevExpress.XtraLayout
{
    public partial class LayoutControl
    {
        public event EventHandler<LayoutAllowEventArgs> BeforeLoadLayout;
        /// <summary>Raises BeforeLoadLayout; false when a handler refused the restore.</summary>
        protected bool RaiseBeforeLoadLayout()
        {
            var e = new LayoutAllowEventArgs();
            BeforeLoadLayout?.Invoke(this, e);
            return e.Allow;
        }
    }
}

namespace DevExpress.XtraVerticalGrid
{
    public partial class PropertyDescriptionControl
    {
        /// <summary>The style controller whose appearance the panel takes (kept as set).</summary>
        public IStyleController StyleController { get; set; }
    }
}

namespace DevExpress.Data.Mask
{
    /// <summary>The numeric mask kind named by MaskSettings("MaskManagerType"); the stand-in keeps mask settings only.</summary>
    public class NumericMaskManager { }
}
