// Stands in for DXErrorProvider's ISupportInitialize (designer code wraps its set-up in BeginInit/EndInit).
using System.ComponentModel;

namespace DevExpress.XtraEditors.DXErrorProvider
{
    public partial class DXErrorProvider : ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
