// Stands in for DevExpress XtraEditors: a button's painter, made by its CreatePainter when the button is made
// (a derived button keeps the painter it returns and sets options on it).
namespace DevExpress.XtraEditors
{
    public partial class BaseButton
    {
        readonly Drawing.BaseControlPainter painter;
        public Drawing.BaseControlPainter Painter => painter;
    }
}
