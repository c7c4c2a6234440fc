// Stands in for DevExpress.XtraEditors.PanelControl's ISupportInitialize (designer code of a GroupControl calls
// BeginInit/EndInit through the interface, as 014's SynchronizaciaGoogle does); initialisation needs no work here.
using System.ComponentModel;

namespace DevExpress.XtraEditors
{
    public partial class PanelControl : ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
    }
}
