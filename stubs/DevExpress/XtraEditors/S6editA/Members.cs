// Stands in for members of DevExpress editors, layout and grid views that the 014 edit forms (editA) use: the
// layout's Tab/Shift+Tab focus move, time-popup keys and border, lookup key member, sorted column and cascading
// owner, the check editor's auto width, and cancelling the grid row being edited.
using System;
using System.Windows.Forms;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraLayout
{
    public partial class LayoutFocusHelper
    {
        /// <summary>Tab moves the focus to the layout's next control, Shift+Tab to the previous one.</summary>
        public bool ProcessDialogKey(Keys keyData)
        {
            if ((keyData & Keys.KeyCode) != Keys.Tab) return false;
            bool dopredu = (keyData & Keys.Shift) != Keys.Shift;
            Control aktivny = owner.ContainsFocus ? owner.FindForm()?.ActiveControl : null;
            while (aktivny != null && aktivny.Parent != owner) aktivny = aktivny.Parent;
            return owner.SelectNextControl(aktivny, dopredu, true, true, true);
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTimeEdit
    {
        public Utils.KeyShortcut CloseUpKey { get; set; }
        public PopupBorderStyles PopupBorderStyle { get; set; }
    }
    public partial class RepositoryItemLookUpEdit
    {
        /// <summary>The members (separated by ';') that make a row's key.</summary>
        public string KeyMember { get; set; } = "";
        /// <summary>The column the popup's rows are sorted by (-1: none).</summary>
        public int SortColumnIndex { get; set; } = -1;
        /// <summary>The member of the rows that holds the owner lookup's value (cascading lookups).</summary>
        public string CascadingMember { get; set; } = "";
    }
    public partial class RepositoryItemCheckEdit
    {
        public bool AutoWidth { get; set; }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class LookUpEdit
    {
        /// <summary>The lookup whose value this one's rows depend on (their CascadingMember).</summary>
        public LookUpEdit CascadingOwner { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        /// <summary>Drops the edit of the focused cell: its editor closes without storing the value.</summary>
        public virtual void CancelUpdateCurrentRow()
        {
            editingValue = null;
            HideEditor();
        }
    }
}
