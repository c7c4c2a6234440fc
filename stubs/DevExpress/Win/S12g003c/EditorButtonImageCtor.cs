// Stands in for DevExpress.XtraEditors.Controls.EditorButton's constructor (kind, image, shortcut), which 003's
// Zdrav.Poistovna.Grid designer calls for its combo box button.
using System.Drawing;
using DevExpress.Utils;

namespace DevExpress.XtraEditors.Controls
{
    public partial class EditorButton
    {
        public EditorButton(ButtonPredefines kind, Image image, KeyShortcut shortcut)
        { Kind = kind; Image = image; Shortcut = shortcut; }
    }
}
