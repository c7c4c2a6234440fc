// Stands in for DevExpress XtraEditors (the picture editor): its background may be transparent, as the language
// picture of the user's edit form (bPictureEdit) sets it.
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class PictureEdit
    {
        public override Color BackColor
        {
            get => base.BackColor;
            set { if (value.A < 255) SetStyle(ControlStyles.SupportsTransparentBackColor, true); base.BackColor = value; }
        }
    }
}
