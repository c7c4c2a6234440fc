// Stands in for DevExpress XtraBars: the skin drop-down button. Its drop-down lists the registered skins
// (filled as it opens, so skins registered later are offered); choosing one makes it the application's skin.
namespace DevExpress.XtraBars
{
    public partial class SkinDropDownButtonItem
    {
        readonly PopupMenu skiny = new PopupMenu { Name = "SkinGallery" };

        public SkinDropDownButtonItem()
        {
            ActAsDropDown = true;
            DropDownControl = skiny;
            skiny.BeforePopup += (s, e) => NaplnSkiny();
        }

        void NaplnSkiny()
        {
            skiny.Manager = Manager;
            skiny.ClearLinks();
            foreach (var s in Skins.SkinManager.Default.Skins)
            {
                var meno = s.SkinName;
                var polozka = new BarButtonItem { Caption = meno, Name = "Skin_" + meno };
                polozka.ItemClick += (o, e) => LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(meno);
                skiny.AddItem(polozka);
            }
        }
    }
}
