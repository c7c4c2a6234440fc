// Stand-in for DevExpress.XtraMap map items (pushpins, custom elements, their attributes), not served by any registry.
// Items only keep what is set on them; the map control that draws them is not part of this file.
using System.Collections.Generic;
using System.Drawing;

namespace DevExpress.XtraMap
{
    public enum TextAlignment { TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight }

    public partial class MapItemAttribute
    {
        public string Name { get; set; }
        public object Value { get; set; }
    }

    public partial class MapItemAttributeCollection : List<MapItemAttribute>
    {
        public MapItemAttribute this[string name] => Find(a => a.Name == name);
    }

    public abstract partial class MapItem
    {
        public MapItemAttributeCollection Attributes { get; } = new MapItemAttributeCollection();
        public string ToolTipPattern { get; set; }
        public object Information { get; set; }
        public DevExpress.Utils.DefaultBoolean EnableHighlighting { get; set; }
    }

    public abstract partial class MapPointer : MapItem
    {
        public GeoPoint Location { get; set; }
        public string Text { get; set; }
        public Color TextColor { get; set; }
        public Image Image { get; set; }
    }

    public partial class MapPushpin : MapPointer { }

    public partial class MapCustomElement : MapPointer
    {
        public TextAlignment TextAlignment { get; set; }
    }
}
