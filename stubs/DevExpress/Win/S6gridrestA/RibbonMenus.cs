// Stand-in for DevExpress XtraBars' ribbon application menu and the command gallery drop-down: both are
// pop-up menus of bar items (the plain PopupMenu of this stand-in).
namespace DevExpress.XtraBars.Ribbon
{
    public partial class ApplicationMenu : PopupMenu
    {
        public ApplicationMenu() { }
        public ApplicationMenu(System.ComponentModel.IContainer container) { container?.Add(this); }
        public bool ShowRightPane { get; set; }
    }
}
namespace DevExpress.XtraBars.Commands
{
    public partial class CommandBarGalleryDropDown : PopupMenu
    {
        public CommandBarGalleryDropDown() { }
        public CommandBarGalleryDropDown(System.ComponentModel.IContainer container) { container?.Add(this); }
    }
}
