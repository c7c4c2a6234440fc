// Stand-in for DevExpress.XtraBars members the 014 main window and menus use: the link type of a check item
// (a bar collection makes one for each BarCheckItem), and the designer's LinkPersistInfo(userDefine, visible, item,
// beginGroup) constructor.
namespace DevExpress.XtraBars
{
    public partial class BarCheckItemLink : BarItemLink
    {
        public BarCheckItemLink(BarItem i, BarItemLinkCollection c) : base(i, c) { }
    }
    public partial class LinkPersistInfo
    {
        public LinkPersistInfo(BarLinkUserDefines userDefine, bool visible, BarItem item, bool beginGroup) { UserDefine = userDefine; Visible = visible; Item = item; BeginGroup = beginGroup; }
    }
}
