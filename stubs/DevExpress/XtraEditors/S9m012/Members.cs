// m012: stand-ins the 012 Pu/Ju windows need: the toggle-switch repository item (a check editor shown as a switch;
// uPanelGridPokladnicnyDoklad, uPanelGridPenaznyDennikDoklad) and SplashScreenManager.CloseDefaultWaitForm (closes
// the wait form ShowDefaultWaitForm opened).
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemToggleSwitch : RepositoryItemCheckEdit { }
}
namespace DevExpress.XtraSplashScreen
{
    public partial class SplashScreenManager
    {
        public static void CloseDefaultWaitForm() => CloseForm(false);
    }
}
