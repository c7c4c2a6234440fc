// Stand-in members 035's bulk-inspection list (uPanelGridHromadnePrehliadky; s11 group g035b) uses: one side's border of
// a range and the font's underline, written through ClosedXML.
using System;
using ClosedXML.Excel;

namespace DevExpress.Spreadsheet
{
    public enum UnderlineType { None, Single, Double, SingleAccounting, DoubleAccounting }

    /// <summary>One side of a range's borders.</summary>
    public partial class Border
    {
        readonly IXLRange r; readonly string side;
        internal Border(IXLRange range, string side) { r = range; this.side = side; }
        public BorderLineStyle LineStyle
        {
            get => (BorderLineStyle)Enum.Parse(typeof(BorderLineStyle), Get().ToString());
            set
            {
                var s = (XLBorderStyleValues)Enum.Parse(typeof(XLBorderStyleValues), value.ToString());
                var b = r.Style.Border;
                if (side == "Left") b.LeftBorder = s; else if (side == "Right") b.RightBorder = s; else if (side == "Top") b.TopBorder = s; else b.BottomBorder = s;
            }
        }
        XLBorderStyleValues Get() { var b = r.Style.Border; return side == "Left" ? b.LeftBorder : side == "Right" ? b.RightBorder : side == "Top" ? b.TopBorder : b.BottomBorder; }
    }

    public partial class Borders
    {
        public Border LeftBorder => new Border(r, "Left");
        public Border RightBorder => new Border(r, "Right");
        public Border TopBorder => new Border(r, "Top");
        public Border BottomBorder => new Border(r, "Bottom");
    }

    public partial class SpreadsheetFont
    {
        public UnderlineType UnderlineType
        {
            get => f.Underline == XLFontUnderlineValues.Single ? UnderlineType.Single : f.Underline == XLFontUnderlineValues.Double ? UnderlineType.Double
                 : f.Underline == XLFontUnderlineValues.SingleAccounting ? UnderlineType.SingleAccounting : f.Underline == XLFontUnderlineValues.DoubleAccounting ? UnderlineType.DoubleAccounting : UnderlineType.None;
            set => f.Underline = (XLFontUnderlineValues)Enum.Parse(typeof(XLFontUnderlineValues), value.ToString());
        }
    }
}
