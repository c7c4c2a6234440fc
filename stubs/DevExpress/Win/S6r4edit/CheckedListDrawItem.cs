// Stands in for CheckedListBoxControl.DrawItem (DevExpress.XtraEditors): raised for each item the list draws, with the
// item's appearance that the handler may change (EditEmailListBox, EditKontaktUdajeListBox set the item's font).
namespace DevExpress.XtraEditors
{
    public partial class CheckedListBoxControl
    {
        public new event ListBoxDrawItemEventHandler DrawItem;
    }
}
