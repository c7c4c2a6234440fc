// Stands in for more of the suite (DevExpress WinForms) that 014's organization, contract and import screens use:
// a spreadsheet sheet's Cells(row, column) and a cell's ColumnWidth in the workbook's unit (EditImportXLS2 writes a
// template workbook through the new-workbook API of S6editT/SpreadsheetNovy.cs); the layout item's image options as
// the image options of an image collection (a designer casts them); and the arguments of the grid's filter popups
// (checked list and Excel style) that uPanelGridOrganizacia's handlers fill and rewrite.
using System;
using System.Collections.Generic;
using DevExpress.Data.Filtering;

namespace DevExpress.Spreadsheet
{
    public partial class Worksheet
    {
        /// <summary>The cells of the sheet by 0-based row and column: Cells(0, 1) is B1.</summary>
        public CellCollection Cells => new CellCollection(this);
    }

    public partial class CellCollection
    {
        readonly Worksheet harok;
        internal CellCollection(Worksheet sheet) { harok = sheet; }
        public Cell this[int row, int column] => harok[row, column];
        public CellRange this[string reference] => harok.Range(reference);
    }

    public partial class CellRange
    {
        /// <summary>Width of the range's columns in the workbook's unit (ClosedXML keeps it in characters of 7 pixels).</summary>
        public double ColumnWidth
        {
            get => r == null ? 0 : r.FirstColumn().WorksheetColumn().Width * 7 / (harok.kniha.Pixely(1000f) / 1000.0);
            set { if (r == null) throw new InvalidOperationException("Cells are written in a new workbook only."); foreach (var c in r.Columns()) c.WorksheetColumn().Width = harok.kniha.Pixely((float)value) / 7.0; }
        }
    }
}

namespace DevExpress.XtraLayout
{
    /// <summary>In the suite the layout item's image options are image-collection image options (Image comes from there).</summary>
    public partial class BaseLayoutItemImageOptions : DevExpress.Utils.ImageCollectionImageOptions { }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    /// <summary>A value of a column's checked-list filter popup and the text it shows.</summary>
    public partial class FilterItem : XtraEditors.Controls.CheckedListBoxItem
    {
        public FilterItem(string text, object value) : base(value, text) { Text = text; }
        public string Text { get; set; }
        public override string ToString() => Text;
    }

    /// <summary>Arguments of ShowFilterPopupCheckedListBox: the column and the checked combo whose items the popup lists.</summary>
    public partial class FilterPopupCheckedListBoxEventArgs : EventArgs
    {
        public FilterPopupCheckedListBoxEventArgs(Columns.GridColumn column, XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit checkedComboBox)
        { Column = column; CheckedComboBox = checkedComboBox; }
        public Columns.GridColumn Column { get; }
        public XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit CheckedComboBox { get; }
    }

    /// <summary>One value of an Excel-style filter popup and the text it shows.</summary>
    public partial class FilterDataItem
    {
        public FilterDataItem(object value, string text) { Value = value; Text = text; }
        public object Value { get; }
        public string Text { get; }
        public override string ToString() => Text;
    }

    /// <summary>Arguments of FilterPopupExcelData: the values the popup offers for the column.</summary>
    public partial class FilterPopupExcelDataEventArgs : EventArgs
    {
        public FilterPopupExcelDataEventArgs(Columns.GridColumn column) { Column = column; }
        public Columns.GridColumn Column { get; }
        public List<FilterDataItem> DataItems { get; } = new List<FilterDataItem>();
        public void AddData(object value, string displayText) => DataItems.Add(new FilterDataItem(value, displayText));
    }

    /// <summary>Arguments of FilterPopupExcelQueryFilterCriteria: the criteria the popup's choice makes, which a handler may replace.</summary>
    public partial class FilterPopupExcelQueryFilterCriteriaEventArgs : EventArgs
    {
        public FilterPopupExcelQueryFilterCriteriaEventArgs(Columns.GridColumn column, CriteriaOperator filterCriteria) { Column = column; FilterCriteria = filterCriteria; }
        public Columns.GridColumn Column { get; }
        public CriteriaOperator FilterCriteria { get; set; }
    }
}
