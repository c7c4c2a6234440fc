// Stands in for members of DevExpress controls that the 014 import, print-dialog and terminal screens use:
// print appearances of layouts and tree lists, report control ordering, checked-combo and radio-group item
// look-ups and pivot field sizing.
using System;
using System.Linq;
using DevExpress.Utils;

namespace DevExpress.XtraLayout
{
    public partial class OptionsPrintBase
    {
        /// <summary>Look of group captions and item captions when the layout is printed.</summary>
        public AppearanceObject AppearanceGroupCaption { get; } = new AppearanceObject();
        public AppearanceObject AppearanceItemCaption { get; } = new AppearanceObject();
    }
}

namespace DevExpress.XtraTreeList
{
    /// <summary>Look of the tree list's parts when it is printed.</summary>
    public partial class TreeListAppearancePrintCollection : BaseAppearanceCollection
    {
        public AppearanceObject Row => Get("Row");
        public AppearanceObject Lines => Get("Lines");
        public AppearanceObject HeaderPanel => Get("HeaderPanel");
        public AppearanceObject FooterPanel => Get("FooterPanel");
        public AppearanceObject GroupFooter => Get("GroupFooter");
        public AppearanceObject Preview => Get("Preview");
    }
    public partial class TreeList
    {
        public TreeListAppearancePrintCollection AppearancePrint { get; } = new TreeListAppearancePrintCollection();
    }
}

namespace DevExpress.XtraReports.UI
{
    public partial class XRControlCollection
    {
        /// <summary>Moves the control to the given place in the collection (its place in the z-order).</summary>
        public void SetChildIndex(XRControl control, int index)
        {
            if (!Remove(control)) return;
            Insert(Math.Max(0, Math.Min(index, Count)), control);
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemCheckedComboBoxEdit
    {
        /// <summary>The items the editor offers (its Items).</summary>
        public Controls.CheckedListBoxItemCollection GetItems() => Items;
    }
}

namespace DevExpress.XtraEditors.Controls
{
    public partial class RadioGroupItemCollection
    {
        /// <summary>The item whose Value equals the value; Nothing when none does.</summary>
        public RadioGroupItem GetItemByValue(object value) { var i = GetItemIndexByValue(value); return i < 0 ? null : this[i]; }
    }
}

namespace DevExpress.XtraPivotGrid
{
    public partial class PivotGridField
    {
        /// <summary>Sizes the field's column to its contents (the grid sizes its columns to their contents).</summary>
        public void BestFit() { Owner?.BestFit(); }
    }
}
