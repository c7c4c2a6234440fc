// Stands in for the suite's cross-platform drawing types (DevExpress.Drawing): margins, fonts and dash styles
// that report definitions set; each maps onto its System.Drawing counterpart.
using System;
using System.Drawing;
using System.Drawing.Drawing2D;

namespace DevExpress.Drawing
{
    public enum DXFontStyle { Regular = 0, Bold = 1, Italic = 2, Underline = 4, Strikeout = 8 }
    public enum DXGraphicsUnit { World = 0, Display = 1, Pixel = 2, Point = 3, Inch = 4, Document = 5, Millimeter = 6 }
    public enum DXDashStyle { Solid, Dash, Dot, DashDot, DashDotDot, Custom }

    public partial class DXFontAdditionalProperty
    {
        public DXFontAdditionalProperty(string name, object value) { Name = name; Value = value; }
        public string Name { get; }
        public object Value { get; }
    }

    /// <summary>A font description; ToFont gives the System.Drawing font it stands for.</summary>
    public partial class DXFont
    {
        public DXFont(string name, float size) : this(name, size, DXFontStyle.Regular, DXGraphicsUnit.Point) { }
        public DXFont(string name, float size, DXFontStyle style) : this(name, size, style, DXGraphicsUnit.Point) { }
        public DXFont(string name, float size, DXFontStyle style, DXGraphicsUnit unit, params DXFontAdditionalProperty[] additional)
        { Name = name; Size = size; Style = style; Unit = unit; }
        public string Name { get; }
        public float Size { get; }
        public DXFontStyle Style { get; }
        public DXGraphicsUnit Unit { get; }
        public bool Bold => (Style & DXFontStyle.Bold) != 0;
        public bool Italic => (Style & DXFontStyle.Italic) != 0;
        /// <summary>Size in points.</summary>
        public float SizeInPoints => Unit == DXGraphicsUnit.Pixel ? Size * 0.75f : Unit == DXGraphicsUnit.Inch ? Size * 72f : Unit == DXGraphicsUnit.Millimeter ? Size * 72f / 25.4f : Size;
        public Font ToFont()
        {
            try { return new Font(Name, SizeInPoints, (FontStyle)(int)Style, GraphicsUnit.Point); }
            catch (ArgumentException) { return new Font(FontFamily.GenericSansSerif, SizeInPoints, (FontStyle)(int)Style, GraphicsUnit.Point); }
        }
        public static implicit operator DXFont(Font f) => f == null ? null : new DXFont(f.Name, f.SizeInPoints, (DXFontStyle)(int)f.Style, DXGraphicsUnit.Point);
        public override string ToString() => Name + ", " + Size + "pt" + (Style != DXFontStyle.Regular ? ", " + Style : "");
    }

    /// <summary>Page margins in the report's units.</summary>
    public partial class DXMargins
    {
        public DXMargins() { }
        public DXMargins(float left, float right, float top, float bottom) { Left = left; Right = right; Top = top; Bottom = bottom; }
        public float Left { get; set; }
        public float Right { get; set; }
        public float Top { get; set; }
        public float Bottom { get; set; }
        public static implicit operator DXMargins(System.Drawing.Printing.Margins m) => m == null ? null : new DXMargins(m.Left, m.Right, m.Top, m.Bottom);
        public override string ToString() => $"{Left}, {Right}, {Top}, {Bottom}";
    }

    internal static class DXDash
    {
        internal static DashStyle ToDashStyle(DXDashStyle s) => s == DXDashStyle.Dash ? DashStyle.Dash : s == DXDashStyle.Dot ? DashStyle.Dot : s == DXDashStyle.DashDot ? DashStyle.DashDot : s == DXDashStyle.DashDotDot ? DashStyle.DashDotDot : DashStyle.Solid;
    }
}
