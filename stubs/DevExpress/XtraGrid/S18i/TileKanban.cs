// Stand-in for the parts of DevExpress's tile view that 002's Kanban boards (FormSledovanieObjednavok,
// FormSledovanieVyskladnenia) set: the table layout of a tile (columns, rows, spans; elements placed by row and
// column), the Kanban options (groups, group column), the tile's context buttons and their options, the appearance
// of a tile in its states, and TileItem as the base of a tile. Settings are kept as given; a tile's appearance is
// used when it is drawn (TileView.cs).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;

namespace DevExpress.XtraEditors.TableLayout
{
    public enum TableDefinitionLengthType { Pixel, Star }
    public partial class TableDefinitionLength
    {
        public double Value { get; set; } = 1;
        public TableDefinitionLengthType Type { get; set; } = TableDefinitionLengthType.Star;
    }
    public partial class TableColumnDefinition { public TableDefinitionLength Length { get; } = new TableDefinitionLength(); public Padding PaddingLeft { get; set; } }
    public partial class TableRowDefinition { public TableDefinitionLength Length { get; } = new TableDefinitionLength(); }
    public partial class TableSpan
    {
        public int ColumnIndex { get; set; }
        public int RowIndex { get; set; }
        public int ColumnSpan { get; set; } = 1;
        public int RowSpan { get; set; } = 1;
    }
}

namespace DevExpress.Utils
{
    public enum ContextAnimationType { Default, None, OpacityAnimation, OutAnimation }
    public enum ContextItemPanel { Center, Top, Bottom, Left, Right, Text, CustomPanel }
    public enum AnchorAlignment { Default, Near, Center, Far, Top, Bottom, Left, Right }
    public partial class ContextItemAlignmentOptions { public ContextItemPanel Panel { get; set; } }
    /// <summary>The images of a context button in its states.</summary>
    public partial class ContextItemImageOptionsCollection
    {
        public ContextItemImageOptions ItemNormal { get; } = new ContextItemImageOptions();
        public ContextItemImageOptions ItemHovered { get; } = new ContextItemImageOptions();
    }
    public partial class ContextItem
    {
        public ContextItemImageOptionsCollection ImageOptionsCollection { get; } = new ContextItemImageOptionsCollection();
        public object Tag { get; set; }
        public Padding Padding { get; set; }
        public AnchorAlignment AnchorAlignment { get; set; }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class ContextButtonOptions
    {
        public ContextAnimationType AnimationType { get; set; }
        public Color CenterPanelColor { get; set; }
        public float HoverStateOpacity { get; set; } = 1f;
        public Cursor ItemCursor { get; set; }
        public Cursor PanelCursor { get; set; }
    }
}

namespace DevExpress.XtraEditors
{
    /// <summary>The appearance of a tile in its states.</summary>
    public partial class TileItemAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Selected { get; } = new AppearanceObject();
        public AppearanceObject Focused { get; } = new AppearanceObject();
    }
    public partial class TileItemElementCollection : List<TileItemElement> { }
    /// <summary>A tile: its elements (text and image parts) and its appearance.</summary>
    public partial class TileItem
    {
        public TileItemElementCollection Elements { get; } = new TileItemElementCollection();
        public TileItemAppearances AppearanceItem { get; } = new TileItemAppearances();
    }
    public partial class TileItemElement
    {
        public TileItemContentAlignment ImageAlignment { get => ImageOptions.ImageAlignment; set => ImageOptions.ImageAlignment = value; }
        public bool TextVisible { get; set; } = true;
        /// <summary>The element this one is placed beside (AnchorAlignment side, AnchorIndent pixels apart).</summary>
        public TileItemElement AnchorElement { get; set; }
        public AnchorAlignment AnchorAlignment { get; set; }
        public int AnchorIndent { get; set; }
        /// <summary>The cell of the tile's table layout (TileView.TileColumns/TileRows) the element stands in.</summary>
        public int ColumnIndex { get; set; }
        public int RowIndex { get; set; }
    }
}

namespace DevExpress.XtraGrid.Views.Tile
{
    using DevExpress.XtraEditors.TableLayout;
    public enum TileViewLayoutMode { Default, List, Kanban }
    public partial class TileViewOptionsTiles
    {
        public int IndentBetweenGroups { get; set; }
        public Padding ItemPadding { get; set; }
        public TileViewLayoutMode LayoutMode { get; set; }
    }
    /// <summary>A column of a Kanban board: the value of the group column its tiles have.</summary>
    public partial class KanbanGroup
    {
        public object GroupValue { get; set; }
        public string Caption { get; set; }
        public bool Visible { get; set; } = true;
    }
    public partial class KanbanGroupCollection : List<KanbanGroup> { }
    public partial class TileViewOptionsKanban
    {
        public DefaultBoolean ShowGroupBackground { get; set; }
        public KanbanGroupCollection Groups { get; } = new KanbanGroupCollection();
    }
    /// <summary>The view's columns with a role in the tiles: the group column sorts tiles into Kanban groups.</summary>
    public partial class TileViewColumns
    {
        public Columns.GridColumn GroupColumn { get; set; }
        public Columns.GridColumn CheckedColumn { get; set; }
        public Columns.GridColumn BackgroundImageColumn { get; set; }
    }
    public partial class TileView
    {
        public TileViewColumns ColumnSet { get; } = new TileViewColumns();
        public TileViewOptionsKanban OptionsKanban { get; } = new TileViewOptionsKanban();
        public XtraEditors.Repository.ContextButtonOptions ContextButtonOptions { get; } = new XtraEditors.Repository.ContextButtonOptions();
        public XtraEditors.Repository.ContextButtonCollection ContextButtons { get; } = new XtraEditors.Repository.ContextButtonCollection();
        public List<TableColumnDefinition> TileColumns { get; } = new List<TableColumnDefinition>();
        public List<TableRowDefinition> TileRows { get; } = new List<TableRowDefinition>();
        public List<TableSpan> TileSpans { get; } = new List<TableSpan>();
    }
    public partial class BeforeItemDropEventArgs
    {
        /// <summary>The group (column) value the tile is dropped into.</summary>
        public object NewGroupColumnValue => GroupColumnValue;
    }
}
