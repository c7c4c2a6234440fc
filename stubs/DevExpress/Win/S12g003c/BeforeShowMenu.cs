// Stands in for DevExpress.XtraEditors.Controls.BeforeShowMenuEventArgs and RepositoryItemTextEdit.BeforeShowMenu (the
// editor's context menu is about to open; handlers may change its items). 003's uPanelMzdPol replaces the menu of its
// description field once after a double click. The stand-in's text editors show the text box's own context menu and do
// not raise this event.
using System;
using System.Drawing;
using DevExpress.Utils.Menu;

namespace DevExpress.XtraEditors.Controls
{
    public class BeforeShowMenuEventArgs : EventArgs
    {
        public BeforeShowMenuEventArgs(DXPopupMenu menu) { Menu = menu; }
        public DXPopupMenu Menu { get; }
        public Point Location { get; set; }
        public bool RestoreMenu { get; set; }
    }
    public delegate void BeforeShowMenuEventHandler(object sender, BeforeShowMenuEventArgs e);
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTextEdit
    {
        public event DevExpress.XtraEditors.Controls.BeforeShowMenuEventHandler BeforeShowMenu;
    }
}
