// Stands in for the suite's pivot grid (DevExpress.XtraPivotGrid): the field list a pivot keeps
// (name, caption, area and its order, format, summary, date grouping) and its layout saved to and
// restored from XML. It draws nothing of its own: the control is a plain Windows Forms Control.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using System.Xml.Linq;
using DevExpress.Utils;

namespace DevExpress.Data.PivotGrid
{
    public enum PivotSummaryType { Count, Sum, Min, Max, Average, StdDev, StdDevp, Var, Varp, Custom }
}

namespace DevExpress.XtraPivotGrid
{
    public enum PivotArea { RowArea, ColumnArea, FilterArea, DataArea }
    public enum PivotGroupInterval { Default, Date, DateDay, DateDayOfWeek, DateDayOfYear, DateWeekOfMonth, DateWeekOfYear, DateMonth, DateQuarter, DateYear, YearAge, MonthAge, WeekAge, DayAge, Alphabetical, Numeric, Hour, Custom }

    public partial class PivotGridField
    {
        public PivotGridField() { }
        public PivotGridField(string fieldName, PivotArea area) { FieldName = fieldName; Area = area; }
        public string Name { get; set; } = "";
        public string FieldName { get; set; } = "";
        public string Caption { get; set; } = "";
        public PivotArea Area { get; set; }
        public int AreaIndex { get; set; } = -1;
        public bool Visible { get; set; } = true;
        public object Tag { get; set; }
        public FormatInfo CellFormat { get; } = new FormatInfo();
        public Data.PivotGrid.PivotSummaryType SummaryType { get; set; } = Data.PivotGrid.PivotSummaryType.Sum;
        public PivotGroupInterval GroupInterval { get; set; }
        public string UnboundExpression { get; set; } = "";
        public Data.UnboundColumnType UnboundType { get; set; }
        public Type DataType { get; set; } = typeof(object);
        internal PivotGridControl Owner;
        public int Index { get => Owner == null ? -1 : Owner.Fields.IndexOf(this); set { if (Owner == null || value < 0) return; var f = Owner.Fields; f.Remove(this); f.Insert(Math.Min(value, f.Count), this); } }
    }

    public partial class PivotGridFieldCollection : System.Collections.ObjectModel.Collection<PivotGridField>
    {
        readonly PivotGridControl owner;
        public PivotGridFieldCollection(PivotGridControl owner) { this.owner = owner; }
        protected override void InsertItem(int index, PivotGridField item) { item.Owner = owner; if (item.AreaIndex < 0) item.AreaIndex = this.Count(f => f.Area == item.Area); base.InsertItem(index, item); }
        protected override void RemoveItem(int index) { this[index].Owner = null; base.RemoveItem(index); }
        public new void Add(PivotGridField f) => base.Add(f);
        public PivotGridField Add(string fieldName, PivotArea area) { var f = new PivotGridField(fieldName, area); Add(f); return f; }
        public PivotGridField this[string fieldName] => this.FirstOrDefault(f => f.FieldName == fieldName);
    }

    public partial class PivotGridOptionsBehavior { public bool UseAsyncMode { get; set; } }
    public partial class PivotGridCells { readonly PivotGridControl owner; public PivotGridCells(PivotGridControl o) { owner = o; } public int RowCount => owner.DataSource == null ? 0 : (owner.DataSource as System.Collections.IList)?.Count ?? 0; }

    public partial class PivotGridControl : Control
    {
        public PivotGridControl() { Fields = new PivotGridFieldCollection(this); Cells = new PivotGridCells(this); }
        public PivotGridFieldCollection Fields { get; }
        public PivotGridOptionsBehavior OptionsBehavior { get; } = new PivotGridOptionsBehavior();
        public PivotGridCells Cells { get; }
        public object DataSource { get; set; }
        public List<PivotGridField> GetFieldsByArea(PivotArea area) => Fields.Where(f => f.Area == area).OrderBy(f => f.AreaIndex).ToList();

        public void SaveLayoutToXml(string xmlFile) => new XElement("PivotGrid", Fields.Select(f => new XElement("Field",
            new XAttribute("Name", f.Name ?? ""), new XAttribute("FieldName", f.FieldName ?? ""), new XAttribute("Area", f.Area),
            new XAttribute("AreaIndex", f.AreaIndex), new XAttribute("Visible", f.Visible)))).Save(xmlFile);
        public void SaveLayoutToXml(string xmlFile, OptionsLayoutBase options) => SaveLayoutToXml(xmlFile);
        public void RestoreLayoutFromXml(string xmlFile)
        {
            if (!File.Exists(xmlFile)) return;
            foreach (var e in XElement.Load(xmlFile).Elements("Field"))
            {
                var f = Fields.FirstOrDefault(x => x.Name == (string)e.Attribute("Name") && x.FieldName == (string)e.Attribute("FieldName"));
                if (f == null) continue;
                f.Area = (PivotArea)Enum.Parse(typeof(PivotArea), (string)e.Attribute("Area"));
                f.AreaIndex = (int)e.Attribute("AreaIndex");
                f.Visible = (bool)e.Attribute("Visible");
            }
        }
        public void RestoreLayoutFromXml(string xmlFile, OptionsLayoutBase options) => RestoreLayoutFromXml(xmlFile);
    }
}
