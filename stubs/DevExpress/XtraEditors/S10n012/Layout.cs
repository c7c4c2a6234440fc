// Stands in for LayoutControl.LayoutControlGroup, the older name of the layout's root group that 012's
// FormVyberObdobieRok designer sets: the same group as Root.
namespace DevExpress.XtraLayout
{
    public partial class LayoutControl
    {
        public LayoutControlGroup LayoutControlGroup { get => Root; set => Root = value; }
    }
}
