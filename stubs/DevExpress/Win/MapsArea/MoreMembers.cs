// Members of existing DevExpress WinForms stand-in classes that the map, pivot, scheduler and property-grid designers set
// (they keep what is set, or hand on to the member that does the work).
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public partial class BarCheckItem
    {
        /// <summary>The checked state as the designer binds it: the same as Checked.</summary>
        public bool BindableChecked { get => Checked; set => Checked = value; }
    }
}

namespace DevExpress.XtraEditors
{
    public partial class CheckedListBoxControl { public bool ShowFocusRect { get; set; } = true; }
    public partial class SeparatorControl { public AutoSizeMode AutoSizeMode { get; set; } }
    public partial class RepositoryItemSearchControl { public object Client { get; set; } }
}

namespace DevExpress.Utils.Layout
{
    public partial class StackPanel
    {
        /// <summary>Makes the control fill the panel across its flow.</summary>
        public void SetStretched(Control control, bool stretched) { if (control != null && stretched) control.Dock = FlowDirection == FlowDirection.TopDown || FlowDirection == FlowDirection.BottomUp ? DockStyle.Top : DockStyle.Left; }
    }
}

namespace DevExpress.XtraLayout
{
    public partial class SplitterItem { public bool Inverted { get; set; } }
}

namespace DevExpress.XtraBars
{
    // The designers bracket popup menus with BeginInit/EndInit; nothing to defer here.
    public partial class PopupMenu : System.ComponentModel.ISupportInitialize
    {
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }
    }
}

namespace DevExpress.XtraEditors
{
    // The designers bracket list boxes with BeginInit/EndInit; nothing to defer here.
    public partial class BaseListBoxControl : System.ComponentModel.ISupportInitialize
    {
        void System.ComponentModel.ISupportInitialize.BeginInit() { }
        void System.ComponentModel.ISupportInitialize.EndInit() { }
    }
}
