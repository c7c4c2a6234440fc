// Stands in for the XtraPivotGrid style format conditions (PivotGridStyleFormatCondition and
// PivotGridControl.FormatConditions): a condition on a data field (operator, values, the cells it applies to) and the
// appearance for the cells that meet it. The stand-in keeps the conditions; Matches tells whether a value meets one.
using System;
using System.Collections.Generic;
using DevExpress.Utils;
using DevExpress.XtraGrid;

namespace DevExpress.XtraPivotGrid
{
    public partial class PivotGridStyleFormatCondition
    {
        public PivotGridField Field { get; set; }
        public bool ApplyToCell { get; set; } = true;
        public bool ApplyToCustomTotalCell { get; set; }
        public bool ApplyToGrandTotalCell { get; set; }
        public bool ApplyToTotalCell { get; set; }
        public FormatConditionEnum Condition { get; set; }
        public object Value1 { get; set; }
        public object Value2 { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();

        /// <summary>True when the value meets the condition (numbers compared as decimals).</summary>
        public bool Matches(object value)
        {
            int c1 = Compare(value, Value1), c2 = Compare(value, Value2);
            switch (Condition)
            {
                case FormatConditionEnum.Equal: return c1 == 0;
                case FormatConditionEnum.NotEqual: return c1 != 0;
                case FormatConditionEnum.Less: return c1 < 0;
                case FormatConditionEnum.LessOrEqual: return c1 <= 0;
                case FormatConditionEnum.Greater: return c1 > 0;
                case FormatConditionEnum.GreaterOrEqual: return c1 >= 0;
                case FormatConditionEnum.Between: return c1 >= 0 && c2 <= 0;
                case FormatConditionEnum.NotBetween: return c1 < 0 || c2 > 0;
                default: return false;
            }
        }

        static int Compare(object a, object b)
        {
            if (a == null || a is DBNull || b == null || b is DBNull) return a == b ? 0 : (a == null || a is DBNull ? -1 : 1);
            try { return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b)); }
            catch { return string.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture); }
        }
    }

    public partial class PivotGridFormatConditionCollection : List<PivotGridStyleFormatCondition> { }

    public partial class PivotGridControl
    {
        public PivotGridFormatConditionCollection FormatConditions { get; } = new PivotGridFormatConditionCollection();
    }
}
