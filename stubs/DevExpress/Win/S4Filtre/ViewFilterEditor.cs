// Stands in for the DevExpress column view's filter editor (ShowFilterEditor): the view announces the editor
// (FilterEditorCreated, whose handler may show its own and suppress it), else a dialog with the filter editor
// control over the view's data; OK applies its criteria to the view.
using System.Windows.Forms;
using DevExpress.XtraEditors;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        void UkazEditorFiltra(GridColumn column)
        {
            var e = new FilterControlEventArgs();
            FilterEditorCreated?.Invoke(this, e);
            if (!e.ShowFilterEditor) return;
            using (var f = new Form { Text = "Filter", Width = 500, Height = 300, StartPosition = FormStartPosition.CenterParent })
            {
                var editor = new FilterEditorControl { Dock = DockStyle.Fill, SourceControl = DataSource, FilterString = ActiveFilterString };
                var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
                f.Controls.Add(editor); f.Controls.Add(ok); f.AcceptButton = ok;
                if (f.ShowDialog(GridControl?.FindForm()) == DialogResult.OK) { editor.FilterControl2.ApplyFilter(); ActiveFilterCriteria = editor.FilterCriteria; }
            }
        }
    }
}
