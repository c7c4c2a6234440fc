// Stands in for DevExpress XtraEditors' CheckedListBoxControl: an item whose check state is set in code
// raises the list's ItemCheck, as when the user checks it (the map panels draw a found place on that event).
namespace DevExpress.XtraEditors
{
    public partial class CheckedListBoxControl
    {
        bool stavNastavujem;

        internal void ItemCheckStateSet(Controls.CheckedListBoxItem polozka)
        {
            if (stavNastavujem) return;
            var i = Items.IndexOf(polozka);
            if (i < 0) return;
            Invalidate();
            ItemCheck?.Invoke(this, new Controls.ItemCheckEventArgs(i, polozka.CheckState));
        }
    }
}
