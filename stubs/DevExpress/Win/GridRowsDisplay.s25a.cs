// Stands in for the grid's own row display (GridControl): the DataGridView that shows the view's rows in virtual mode.
// Without a DataSource it has nothing to rebind when the form's BindingContext comes or changes, as .NET's DataGridView;
// Mono's moved then to its first row, and the grid's focused row with it.
using System;
using System.Windows.Forms;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        sealed class RowsDisplay : DataGridView
        {
            protected override void OnBindingContextChanged(EventArgs e) { if (DataSource != null) base.OnBindingContextChanged(e); }
        }
    }
}
