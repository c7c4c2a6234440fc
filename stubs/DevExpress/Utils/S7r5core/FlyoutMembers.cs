// Stands in for DevExpress.Utils.FlyoutPanelOptions.CloseOnHidingOwner (DevExpress WinForms), set by
// 014 bFlyoutPanelEmail's designer; the option is kept as set.
namespace DevExpress.Utils
{
    public partial class FlyoutPanelOptions
    {
        public bool CloseOnHidingOwner { get; set; } = true;
    }
}
