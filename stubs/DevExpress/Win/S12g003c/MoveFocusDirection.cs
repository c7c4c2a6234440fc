// Stands in for DevExpress.XtraLayout.MoveFocusDirectionGroup and LayoutGroup.MoveFocusDirection (the order in which
// Tab moves the focus through a group's items), which 003's EditDietaNaPotvrdenie designer sets. The stand-in keeps
// the value; the focus follows the controls' tab order.
namespace DevExpress.XtraLayout
{
    public enum MoveFocusDirectionGroup { Default, Row, Column }
    public partial class LayoutGroup
    {
        public MoveFocusDirectionGroup MoveFocusDirection { get; set; }
    }
}
