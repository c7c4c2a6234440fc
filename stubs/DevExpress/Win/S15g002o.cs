// g002o: members 002's shop payment window (ShopPredajKVydaniu) uses that the layout stand-in lacked.
namespace DevExpress.XtraLayout
{
    public partial class LayoutGroupAppearanceTabPage
    {
        /// <summary>As DevExpress: the look of a page header under the mouse (kept; the stand-in draws no hot tracking).</summary>
        public DevExpress.Utils.AppearanceObject HeaderHotTracked { get; } = new DevExpress.Utils.AppearanceObject();
    }

    public partial class TabbedGroup
    {
        /// <summary>As DevExpress: the name of the selected page.</summary>
        public string SelectedTabPageName { get => SelectedTabPage?.Name; set { foreach (LayoutGroup p in TabPages) if (p.Name == value) { SelectedTabPage = p; return; } } }
    }
}
