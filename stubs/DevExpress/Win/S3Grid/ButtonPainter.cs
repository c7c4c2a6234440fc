// Stands in for DevExpress.XtraEditors.BaseButton's painter: the button makes it (CreatePainter, which the
// program's buttons override) when it is built, as the suite does, and keeps it.
namespace DevExpress.XtraEditors
{
    public partial class BaseButton
    {
        readonly Drawing.BaseControlPainter painter;
        public Drawing.BaseControlPainter Painter => painter;
    }
}
