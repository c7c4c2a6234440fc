// Stands in for the ISupportInitialize of the suite's layout items, tab control, list boxes, menus,
// controllers and XPO collections: designer code wraps their set-up in BeginInit/EndInit (nothing to defer here).
using System.ComponentModel;

namespace DevExpress.XtraLayout
{
    public partial class BaseLayoutItem : ISupportInitialize { void ISupportInitialize.BeginInit() { } void ISupportInitialize.EndInit() { } }
}
namespace DevExpress.XtraTab
{
    // Between BeginInit and EndInit (the designer adding its pages) no page change is raised: the selected page is taken as it stands.
    public partial class XtraTabControl : ISupportInitialize { bool initializing; void ISupportInitialize.BeginInit() { initializing = true; } void ISupportInitialize.EndInit() { initializing = false; lastSelected = SelectedTabPage; } }
}
namespace DevExpress.XtraBars
{
    public partial class BarAndDockingController : ISupportInitialize { void ISupportInitialize.BeginInit() { } void ISupportInitialize.EndInit() { } }
}
namespace DevExpress.XtraBars.Ribbon
{
    public partial class RibbonPage : ISupportInitialize { void ISupportInitialize.BeginInit() { } void ISupportInitialize.EndInit() { } }
}
namespace DevExpress.XtraTabbedMdi
{
    public partial class XtraTabbedMdiManager : ISupportInitialize { void ISupportInitialize.BeginInit() { } void ISupportInitialize.EndInit() { } }
}
namespace DevExpress.XtraPdfViewer.Bars
{
    public partial class PdfBarController : ISupportInitialize { void ISupportInitialize.BeginInit() { } void ISupportInitialize.EndInit() { } }
}
namespace DevExpress.Xpo
{
    public partial class XPBaseCollection : ISupportInitialize { void ISupportInitialize.BeginInit() { } void ISupportInitialize.EndInit() { } }
}
namespace DevExpress.XtraLayout
{
    /// <summary>A layout control is the style controller of the editors it holds (designer code sets it as their StyleController).</summary>
    public partial class LayoutControl : XtraEditors.IStyleController
    {
        readonly global::DevExpress.Utils.AppearanceObject stylAppearance = new global::DevExpress.Utils.AppearanceObject();
        global::DevExpress.Utils.AppearanceObject XtraEditors.IStyleController.Appearance => stylAppearance;
    }
}
