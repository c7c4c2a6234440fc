// Stands in for DevExpress WinForms editor members used by 036's own controls (view infos of button and image
// combo editors, error-provider icons and tool-tip images, the search lookup popup form, the date navigator's
// date, XPO sort lists joined into one another, the explorer view's hit test).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraEditors.ViewInfo
{
    public partial class ImageComboBoxEditViewInfo
    {
        /// <summary>The image combo's own settings, whose Items the painter looks the edit value up in.</summary>
        public new Repository.RepositoryItemImageComboBox Item { get => base.Item as Repository.RepositoryItemImageComboBox; set => base.Item = value; }
    }
    public partial class ButtonEditViewInfo
    {
        /// <summary>The drawn place of an editor button (right ones first), or null when the button is not shown.</summary>
        public Drawing.EditorButtonObjectInfoArgs ButtonInfoByButton(Controls.EditorButton button) =>
            RightButtons.Concat(LeftButtons).FirstOrDefault(b => b.Button == button);
    }
}

namespace DevExpress.XtraEditors
{
    public partial class ButtonEdit
    {
        /// <summary>The editor's view info: its bounds, value, text and where each of its buttons is, in the editor's coordinates.</summary>
        public ViewInfo.BaseEditViewInfo GetViewInfo()
        {
            var vi = new ViewInfo.ButtonEditViewInfo { Bounds = new Rectangle(Point.Empty, Size), ClientRect = ClientRectangle, EditValue = EditValue, DisplayText = Text, Item = ((BaseEdit)this).Properties };
            foreach (Control c in buttonPanel.Controls)
            {
                if (!(c.Tag is Controls.EditorButton eb) || !c.Visible) continue;
                var r = RectangleToClient(c.RectangleToScreen(c.ClientRectangle));
                vi.RightButtons.Add(new Drawing.EditorButtonObjectInfoArgs { Button = eb, Bounds = r });
            }
            return vi;
        }
    }
}

namespace DevExpress.XtraEditors.Popup
{
    public partial class PopupSearchLookUpEditForm
    {
        public PopupSearchLookUpEditForm() { }
        /// <summary>The popup of a search lookup: it belongs to that editor and works on its settings.</summary>
        public PopupSearchLookUpEditForm(SearchLookUpEdit ownerEdit) { base.OwnerEdit = ownerEdit; Properties = ownerEdit?.Properties; }
        public new SearchLookUpEdit OwnerEdit => base.OwnerEdit as SearchLookUpEdit;
    }
}

namespace DevExpress.XtraEditors.DXErrorProvider
{
    public partial class DXErrorProvider
    {
        /// <summary>The icon shown for an error of the given kind (none for ErrorType.None).</summary>
        protected internal static Image GetErrorIconInternal(ErrorType errorType)
        {
            switch (errorType)
            {
                case ErrorType.None: return null;
                case ErrorType.Information: return SystemIcons.Information.ToBitmap();
                case ErrorType.Warning: return SystemIcons.Warning.ToBitmap();
                default: return SystemIcons.Error.ToBitmap();
            }
        }
    }
}

namespace DevExpress.Utils
{
    public partial class ToolTipControllerShowEventArgs
    {
        /// <summary>The picture shown beside the tool-tip text.</summary>
        public Image ToolTipImage { get; set; }
    }
}

namespace DevExpress.XtraScheduler
{
    public partial class DateNavigator
    {
        /// <summary>The date the navigator shows as picked.</summary>
        public System.DateTime DateTime { get => SelectionStart; set => SetDate(value); }
    }
}

namespace DevExpress.Xpo
{
    public partial class SortingCollection
    {
        /// <summary>Appends every sort property of another list.</summary>
        public void Add(SortingCollection sorting) { if (sorting != null) AddRange(sorting.ToList()); }
    }
}

namespace DevExpress.XtraGrid.Views.WinExplorer
{
    public enum WinExplorerViewHitTest { None, Item, ItemImage }
    public partial class WinExplorerViewHitInfo
    {
        /// <summary>What lies under the point: an item or nothing.</summary>
        public WinExplorerViewHitTest HitTest => InItem ? WinExplorerViewHitTest.Item : WinExplorerViewHitTest.None;
    }
}
