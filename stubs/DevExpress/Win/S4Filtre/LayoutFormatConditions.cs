// Stands in for the DevExpress grid view's layout serialization of its style conditions (FormatConditions):
// a view's saved layout carries its conditions and a restore brings them back.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Xml.Linq;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        /// <summary>The conditions as layout elements (column by field name, values with their types, colours).</summary>
        internal XElement FormatConditionsToXml() => new XElement("FormatConditions", FormatConditions.Select(fc => new XElement("FormatCondition",
            new XAttribute("Condition", fc.Condition), new XAttribute("FieldName", fc.Column?.FieldName ?? ""), new XAttribute("ApplyToRow", fc.ApplyToRow), new XAttribute("Enabled", fc.Enabled),
            new XAttribute("Expression", fc.Expression ?? ""),
            fc.Appearance.Options.UseBackColor ? new XAttribute("BackColor", fc.Appearance.BackColor.ToArgb()) : null,
            fc.Appearance.Options.UseForeColor ? new XAttribute("ForeColor", fc.Appearance.ForeColor.ToArgb()) : null,
            HodnotaXml("Value1", fc.Value1), HodnotaXml("Value2", fc.Value2))));

        static XElement HodnotaXml(string meno, object v) => v == null ? null
            : new XElement(meno, new XAttribute("Type", v.GetType().FullName), TypeDescriptor.GetConverter(v).ConvertToInvariantString(v));

        static object HodnotaZXml(XElement e)
        {
            var t = e == null ? null : Type.GetType((string)e.Attribute("Type"));
            return t == null ? e?.Value : TypeDescriptor.GetConverter(t).ConvertFromInvariantString(e.Value);
        }

        /// <summary>Adds the layout's conditions to the view (the program removes duplicates after a restore);
        /// a column the view lacks at this point is named by its field.</summary>
        internal void FormatConditionsFromXml(XElement x)
        {
            if (x == null) return;
            foreach (var e in x.Elements("FormatCondition"))
            {
                var pole = (string)e.Attribute("FieldName");
                var fc = new StyleFormatCondition(
                    (FormatConditionEnum)Enum.Parse(typeof(FormatConditionEnum), (string)e.Attribute("Condition")),
                    string.IsNullOrEmpty(pole) ? null : Columns.ColumnByFieldName(pole) ?? new GridColumn { FieldName = pole }, null,
                    HodnotaZXml(e.Element("Value1")), HodnotaZXml(e.Element("Value2")), (bool)e.Attribute("ApplyToRow"))
                { Enabled = (bool)e.Attribute("Enabled"), Expression = (string)e.Attribute("Expression") };
                if (e.Attribute("BackColor") != null) fc.Appearance.BackColor = Color.FromArgb((int)e.Attribute("BackColor"));
                if (e.Attribute("ForeColor") != null) fc.Appearance.ForeColor = Color.FromArgb((int)e.Attribute("ForeColor"));
                FormatConditions.Add(fc);
            }
        }
    }
}
