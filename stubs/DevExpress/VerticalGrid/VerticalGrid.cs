// Stand-in for DevExpress.XtraVerticalGrid, property grid part (the vertical grid itself is Win/Tools/VerticalGrid.cs):
// the property grid's options, default editors, row categories and rows added by hand, and the description control.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraVerticalGrid.Rows;

namespace DevExpress.XtraVerticalGrid.Rows
{
    public partial class RowProperties
    {
        public FormatInfo Format { get; } = new FormatInfo();
    }
    public partial class BaseRow
    {
        public bool Expanded { get; set; } = true;
        public object Tag { get; set; }
        public int Height { get; set; }
        /// <summary>Rows under this one (a category's rows).</summary>
        public VGridControl.RowCollection ChildRows { get; } = new VGridControl.RowCollection();
        public bool HasChildren => ChildRows.Count > 0;
    }
    public partial class CategoryRow
    {
        public CategoryRow() { }
        public CategoryRow(string caption) { Properties.Caption = caption; }
    }
}

namespace DevExpress.XtraVerticalGrid
{
    public enum PropertySort { NoSort, Alphabetical, Categorized, CategorizedAlphabetical }
    public enum FindPanelVisibility { Default, Never, Always }

    public partial class VGridOptionsBehavior { public PropertySort PropertySort { get; set; } = PropertySort.Categorized; public bool Editable { get; set; } = true; public bool ResizeRowHeaders { get; set; } = true; }
    public partial class VGridOptionsView
    {
        public DefaultBoolean AllowReadOnlyRowAppearance { get; set; }
        public int FixedLineWidth { get; set; }
        public int MinRowAutoHeight { get; set; }
        public bool ShowRootCategories { get; set; } = true;
        public bool ShowButtons { get; set; } = true;
    }
    public partial class VGridOptionsFind { public string FindFilterColumns { get; set; } public FindPanelVisibility Visibility { get; set; } }
    public partial class DefaultEditorsRepository : Dictionary<Type, RepositoryItem> { }

    public partial class VGridControl
    {
        public VGridOptionsBehavior OptionsBehavior { get; } = new VGridOptionsBehavior();
        public VGridOptionsView OptionsView { get; } = new VGridOptionsView();
        public VGridOptionsFind OptionsFind { get; } = new VGridOptionsFind();
        public int BandsInterval { get; set; }
        public int RowHeaderWidth { get; set; } = 100;
        public XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public object MenuManager { get; set; }
        public void ExpandAllRows() { foreach (var r in Rows) r.Expanded = true; }
        public void CollapseAllRows() { foreach (var r in Rows) r.Expanded = false; }
    }

    public partial class PropertyGridControl
    {
        public bool AutoGenerateRows { get; set; } = true;
        public DefaultEditorsRepository DefaultEditors { get; } = new DefaultEditorsRepository();
    }

    /// <summary>Shows the description of the row focused in its property grid.</summary>
    public partial class PropertyDescriptionControl : Label
    {
        PropertyGridControl grid;
        public PropertyGridControl PropertyGrid
        {
            get => grid;
            set { grid = value; if (grid != null) grid.CellValueChanged += (s, e) => Text = e.Row?.Properties.Caption ?? ""; }
        }
        public new XtraEditors.Controls.BorderStyles BorderStyle { get; set; }
        public bool AutoHeight { get; set; }
    }
}
