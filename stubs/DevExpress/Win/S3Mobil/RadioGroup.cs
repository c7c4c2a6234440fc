// Stands in for DevExpress XtraEditors (the radio group): its background may be transparent, as the framework's
// radio group (bRadioGroup, e.g. the remote-help choice) sets it.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class RadioGroup
    {
        public override Color BackColor
        {
            get => base.BackColor;
            set { if (value.A < 255) SetStyle(ControlStyles.SupportsTransparentBackColor, true); base.BackColor = value; }
        }
    }
}
