// Stands in for DevExpress.Utils.Menu.DXMenuItem.Collection: the menu collection the item was added to (set by
// DXMenuItemCollection.Add). 003's uPanelMzdPol removes its one-shot menu item through it.
namespace DevExpress.Utils.Menu
{
    public partial class DXMenuItem
    {
        public DXMenuItemCollection Collection { get; internal set; }
    }
}
