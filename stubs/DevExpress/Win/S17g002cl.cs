// Stand-in for DevExpress WinForms (XtraGrid): members 002's uPanelGridVyrobnyPrikaz calls through GridControl.FocusedView (s17g002cl).
namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView
    {
        /// <summary>Validates and saves the focused row; a view without rows has none to save (ColumnView overrides it).</summary>
        public virtual bool UpdateCurrentRow() => true;
    }
}
namespace DevExpress.XtraEditors
{
    /// <summary>The comparison of a value rule (FormatConditionRuleValue.Condition).</summary>
    public enum FormatCondition { None, Equal, NotEqual, Between, NotBetween, Less, Greater, GreaterOrEqual, LessOrEqual, Expression }

    /// <summary>A grid format rule that compares the cell value with Value1 (and Value2); keeps the appearance it gives (002's GridRallevikPlanVyrobyRozpad).</summary>
    public partial class FormatConditionRuleValue
    {
        public DevExpress.Utils.AppearanceObject Appearance { get; } = new DevExpress.Utils.AppearanceObject();
        public FormatCondition Condition { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public string Expression { get; set; }
    }
}
namespace DevExpress.XtraGrid
{
    public partial class GridFormatRule
    {
        /// <summary>The column the rule's appearance is drawn in (the rule's Column when not set).</summary>
        public DevExpress.XtraGrid.Columns.GridColumn ColumnApplyTo { get; set; }
    }
}

