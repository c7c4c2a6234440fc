// Stands in for members that the 014 edit forms Edit[P-S]* set in their designer code: the layout group's style
// (DevExpress.Utils.GroupStyle), the date editor's time-part properties and its edit mask shortcut, the drop-down
// button's menu manager, the text editor's read-only appearance switch and the rich editor's layout unit enum.
using DevExpress.XtraEditors.Repository;

namespace DevExpress.Utils
{
    public enum GroupStyle { Inherited, Light, Title, Card, Group }
}

namespace DevExpress.XtraLayout
{
    public partial class LayoutControlGroup
    {
        /// <summary>Kept as set (the look of the group's border and caption).</summary>
        public DevExpress.Utils.GroupStyle GroupStyle { get; set; }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemDateEdit
    {
        /// <summary>The time part's editor settings (the designer adds its buttons).</summary>
        public RepositoryItemTimeEdit VistaTimeProperties { get; } = new RepositoryItemTimeEdit();

        /// <summary>The older shortcut for Mask.EditMask.</summary>
        public string EditMask { get => Mask.EditMask; set => Mask.EditMask = value; }
    }

    public partial class RepositoryItemTextEdit
    {
        /// <summary>Kept as set: whether a read-only editor is painted with the read-only appearance.</summary>
        public bool UseReadOnlyAppearance { get; set; } = true;
    }
}

namespace DevExpress.XtraEditors
{
    public partial class DropDownButton
    {
        /// <summary>The bar manager whose menus the button's drop-down uses; kept as set.</summary>
        public object MenuManager { get; set; }
    }
}

namespace DevExpress.XtraRichEdit
{
    public enum DocumentLayoutUnit { Document = 0, Twip = 1, Pixel = 2 }
}
