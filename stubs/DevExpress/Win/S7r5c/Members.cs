// Stands in for DevExpress members that 014's touch-screen editors (Dotyk, DotykSkupina), the time-measuring form
// (FormMeranieCasuVykazPrac), the workflow timer (FormWfsCasovac) and the travel-order form (EditCestovnePravo) use:
// the context-button position, the picture editor's own right-click menu (Cut, Copy, Paste, Delete, Load, Save)
// and the event that lets the form change it, a button's image list, a time editor's mask, the date navigator's
// value change and the drop-down interface a popup menu is shown through.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum ContextItemPosition { Default, Near, Center, Far, Starts, Ends }
    /// <summary>Where a context button stands over its control (kept as set).</summary>
    public partial class ContextItemAlignmentOptions { public ContextItemPosition Position { get; set; } }
    public partial class ContextItem { public ContextItemAlignmentOptions AlignmentOptions { get; } = new ContextItemAlignmentOptions(); }
}

namespace DevExpress.Utils.Menu
{
    /// <summary>A control shown as a drop-down of another control (a popup menu of bar items).</summary>
    public interface IDXDropDownControl { void Show(object manager, Control control, Point pos); void Hide(); bool Visible { get; } }
}

namespace DevExpress.XtraBars
{
    public partial class PopupMenu : Utils.Menu.IDXDropDownControl
    {
        /// <summary>Shows the menu at pos in the control's client coordinates.</summary>
        public void Show(object manager, Control control, Point pos) => ShowPopup(control != null ? control.PointToScreen(pos) : pos);
    }
}

namespace DevExpress.XtraEditors.Events
{
    public delegate void PopupMenuShowingEventHandler(object sender, PopupMenuShowingEventArgs e);
    /// <summary>The editor's menu about to be shown; the handler may change its items or cancel it.</summary>
    public partial class PopupMenuShowingEventArgs : EventArgs
    {
        public PopupMenuShowingEventArgs(Utils.Menu.DXPopupMenu menu, Point point) { PopupMenu = menu; Point = point; }
        public Utils.Menu.DXPopupMenu PopupMenu { get; }
        public Point Point { get; }
        public bool Cancel { get; set; }
        public bool RestoreMenu { get; set; }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class PictureEdit
    {
        Events.PopupMenuShowingEventHandler popupMenuShowing;
        bool editMenuHooked;
        /// <summary>Raised before the editor's right-click menu (Cut, Copy, Paste, Delete, Load, Save) opens.</summary>
        public event Events.PopupMenuShowingEventHandler PopupMenuShowing
        {
            add { popupMenuShowing += value; if (!editMenuHooked) { editMenuHooked = true; MouseUp += ShowEditMenu; } }
            remove { popupMenuShowing -= value; }
        }
        /// <summary>The editor's own menu; an editor with context buttons shows those instead.</summary>
        void ShowEditMenu(object sender, MouseEventArgs e)
        {
            if (e.Button != MouseButtons.Right || Properties.ContextButtons.Count > 0) return;
            var menu = new Utils.Menu.DXPopupMenu();
            bool ma = Image != null, edit = !Properties.ReadOnly;
            menu.Items.Add(new Utils.Menu.DXMenuItem("Cut", (s, a) => CutImage()) { Enabled = ma && edit });
            menu.Items.Add(new Utils.Menu.DXMenuItem("Copy", (s, a) => CopyImage()) { Enabled = ma });
            menu.Items.Add(new Utils.Menu.DXMenuItem("Paste", (s, a) => PasteImage()) { Enabled = edit && Clipboard.ContainsImage() });
            menu.Items.Add(new Utils.Menu.DXMenuItem("Delete", (s, a) => EditValue = null) { Enabled = ma && edit });
            menu.Items.Add(new Utils.Menu.DXMenuItem("Load", (s, a) => LoadImage()) { Enabled = edit, BeginGroup = true });
            menu.Items.Add(new Utils.Menu.DXMenuItem("Save", (s, a) => SaveImage()) { Enabled = ma });
            var args = new Events.PopupMenuShowingEventArgs(menu, e.Location);
            popupMenuShowing?.Invoke(this, args);
            if (!args.Cancel) menu.ShowPopup(this, e.Location);
        }
    }

    public partial class SimpleButtonImageOptions
    {
        /// <summary>The image list ImageIndex picks from (the same as Images).</summary>
        public object ImageList { get => Images; set => Images = value; }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTimeEdit
    {
        /// <summary>The older shortcut for Mask.EditMask.</summary>
        public string EditMask { get => Mask.EditMask; set => Mask.EditMask = value; }
    }
}

namespace DevExpress.XtraScheduler
{
    public partial class DateNavigator
    {
        /// <summary>Raised when the picked date (EditValue) changes.</summary>
        public event EventHandler EditValueChanged;
        protected override void OnDateChanged(DateRangeEventArgs drevent) { base.OnDateChanged(drevent); EditValueChanged?.Invoke(this, EventArgs.Empty); }
    }
}
