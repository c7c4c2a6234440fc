// Stand-in for DevExpress (s13g002f): members 002's document block (EditPol) calls.
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraLayout
{
    public partial class LayoutFocusHelper
    {
        /// <summary>The layout's next control after the one given in tab order (as GetFirstControl picks them); null after the last.</summary>
        public Control GetNextControl(Control control)
        {
            var poradie = owner.Controls.Cast<Control>().Where(c => c.CanSelect || (c.Visible && c.TabStop))
                .Select((c, i) => new { c, i }).OrderBy(x => x.c.TabIndex).ThenBy(x => x.i).Select(x => x.c).ToList();
            int k = control == null ? -1 : poradie.IndexOf(control);
            if (control != null && k < 0) return null;
            return k + 1 < poradie.Count ? poradie[k + 1] : null;
        }
    }
}

namespace DevExpress.Data.Mask.Internal
{
    /// <summary>The typed mask settings designer code casts an editor's MaskSettings to (002's EditCP); the editors' settings are
    /// one of these, so the cast holds.</summary>
    public class MaskSettings<TMaskType> : DevExpress.XtraEditors.Mask.MaskSettings { }
}

namespace DevExpress.XtraBars.Controls
{
    /// <summary>The control a bar is drawn in. The stand-in draws a bar as its ToolStrip; this passes Enabled and Visible on
    /// to it (002's EditDoklad disables the items panel's bar so).</summary>
    public class CustomBarControl
    {
        readonly Bar bar;
        internal CustomBarControl(Bar bar) { this.bar = bar; }
        public bool Enabled { get => bar.Strip?.Enabled ?? true; set { if (bar.Strip != null) bar.Strip.Enabled = value; } }
        public bool Visible { get => bar.Visible; set => bar.Visible = value; }
    }
}

namespace DevExpress.XtraBars
{
    public partial class Bar
    {
        /// <summary>The bar's control; null while the bar is not yet shown (no strip made).</summary>
        public Controls.CustomBarControl GetBarControl() => Strip == null ? null : new Controls.CustomBarControl(this);
    }
}
