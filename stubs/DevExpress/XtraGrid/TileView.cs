// Stand-in for DevExpress XtraGrid's TileView (rows shown as tiles built from a template of elements) and the
// XtraEditors tile enums it uses. The view draws the tiles of its rows on a panel laid over the grid's
// DataGridView; ItemCustomize lets the caller style each tile, a click focuses the row and raises ItemClick.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraEditors
{
    public enum TileItemContentAlignment { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Manual }
    public enum TileItemImageScaleMode { Default, NoScale, Stretch, StretchHorizontal, StretchVertical, ZoomInside, ZoomOutside, Squeeze }
    public enum TileItemBorderVisibility { Auto, Always, Never }
    public enum TileControlScrollMode { Default, None, ScrollBar, ScrollButtons, Buttons }

    /// <summary>Appearance of a tile element in its states.</summary>
    public partial class TileItemElementAppearances
    {
        public AppearanceObject Normal { get; } = new AppearanceObject();
        public AppearanceObject Hovered { get; } = new AppearanceObject();
        public AppearanceObject Pressed { get; } = new AppearanceObject();
        public AppearanceObject Selected { get; } = new AppearanceObject();
    }
    public partial class TileItemElementImageOptions
    {
        public TileItemContentAlignment ImageAlignment { get; set; }
        public Point ImageLocation { get; set; }
        public TileItemImageScaleMode ImageScaleMode { get; set; }
        public Size ImageSize { get; set; }
        public Image Image { get; set; }
    }
    /// <summary>One text/image part of a tile.</summary>
    public partial class TileItemElement
    {
        public string Name { get; set; }
        public string Text { get; set; }
        public TileItemElementAppearances Appearance { get; private set; } = new TileItemElementAppearances();
        public TileItemElementImageOptions ImageOptions { get; private set; } = new TileItemElementImageOptions();
        public Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public TileItemContentAlignment TextAlignment { get; set; }
        public Point TextLocation { get; set; }
        public bool StretchVertical { get; set; }
        public bool StretchHorizontal { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        public bool Visible { get; set; } = true;
        internal void CopyTo(TileItemElement e)
        {
            e.Name = Name; e.Text = Text; e.TextAlignment = TextAlignment; e.TextLocation = TextLocation;
            e.StretchVertical = StretchVertical; e.StretchHorizontal = StretchHorizontal; e.Width = Width; e.Height = Height; e.Visible = Visible;
            e.Appearance = new TileItemElementAppearances();
            e.Appearance.Normal.Assign(Appearance.Normal); e.Appearance.Hovered.Assign(Appearance.Hovered);
            e.Appearance.Pressed.Assign(Appearance.Pressed); e.Appearance.Selected.Assign(Appearance.Selected);
            e.ImageOptions = new TileItemElementImageOptions { ImageAlignment = ImageOptions.ImageAlignment, ImageLocation = ImageOptions.ImageLocation, ImageScaleMode = ImageOptions.ImageScaleMode, ImageSize = ImageOptions.ImageSize, Image = ImageOptions.Image };
        }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public partial class TileViewColumn : GridColumn { }
}

namespace DevExpress.XtraGrid.Views.Tile
{
    using DevExpress.XtraEditors;

    /// <summary>A template element; Column names the field whose value the element shows (text, or an image for pictures/bytes).</summary>
    public partial class TileViewItemElement : TileItemElement
    {
        public GridColumn Column { get; set; }
        internal TileViewItemElement Copy() { var e = new TileViewItemElement { Column = Column }; CopyTo(e); return e; }
    }
    public partial class TileViewElementCollection : List<TileViewItemElement>
    {
        public TileViewItemElement this[string name] => this.FirstOrDefault(e => e.Name == name);
    }

    /// <summary>The tile of one row: copies of the template elements, filled from the row.</summary>
    public partial class TileViewItem : TileItem
    {
        internal TileViewItem(int rowHandle, IEnumerable<TileViewItemElement> elements) { RowHandle = rowHandle; Elements.AddRange(elements); }
        public int RowHandle { get; }
        public Rectangle Bounds { get; internal set; }
        public bool Checked { get; set; }
        public TileViewItemElement GetElementByName(string name) => Elements.OfType<TileViewItemElement>().FirstOrDefault(e => e.Name == name);
    }

    public partial class TileViewItemCustomizeEventArgs : EventArgs
    {
        public TileViewItemCustomizeEventArgs(TileViewItem item) { Item = item; }
        public TileViewItem Item { get; }
        public int RowHandle => Item.RowHandle;
    }
    public partial class TileViewItemClickEventArgs : EventArgs
    {
        public TileViewItemClickEventArgs(TileViewItem item) { Item = item; }
        public TileViewItem Item { get; }
    }
    public delegate void TileViewItemCustomizeEventHandler(object sender, TileViewItemCustomizeEventArgs e);
    public delegate void TileViewItemClickEventHandler(object sender, TileViewItemClickEventArgs e);

    public partial class TileViewOptionsTiles
    {
        public Size ItemSize { get; set; } = new Size(248, 120);
        public int IndentBetweenItems { get; set; } = 16;
        public Padding Padding { get; set; } = new Padding(8);
        public int RowCount { get; set; }
        public int ColumnCount { get; set; }
        public Orientation Orientation { get; set; } = Orientation.Horizontal;
        public HorzAlignment HorizontalContentAlignment { get; set; }
        public VertAlignment VerticalContentAlignment { get; set; }
        public TileItemBorderVisibility ItemBorderVisibility { get; set; }
        public TileControlScrollMode ScrollMode { get; set; }
    }
    public partial class TileViewOptionsDragDrop { public bool AllowDrag { get; set; } }
    public partial class TileViewOptionsBehavior : ColumnViewOptionsBehavior { public bool AllowSmoothScrolling { get; set; } }
    public partial class TileViewAppearances
    {
        public AppearanceObject ItemNormal { get; } = new AppearanceObject();
        public AppearanceObject ItemFocused { get; } = new AppearanceObject();
        public AppearanceObject ItemHovered { get; } = new AppearanceObject();
        public AppearanceObject ItemPressed { get; } = new AppearanceObject();
        public AppearanceObject ItemSelected { get; } = new AppearanceObject();
    }

    public partial class TileView : ColumnView
    {
        public TileView() { }
        public TileView(GridControl grid) : base(grid) { }
        protected internal override string ViewName => "TileView";
        protected override GridColumn CreateColumn() => new TileViewColumn();
        public TileViewElementCollection TileTemplate { get; } = new TileViewElementCollection();
        public TileViewOptionsTiles OptionsTiles { get; } = new TileViewOptionsTiles();
        /// <summary>
        /// AllowDrag is stored but never read here, so tiles cannot be dragged and no drop events
        /// follow, unlike DevExpress, where drag-and-drop between tiles and Kanban groups is
        /// supported.
        /// </summary>
        public TileViewOptionsDragDrop OptionsDragDrop { get; } = new TileViewOptionsDragDrop();
        public new TileViewOptionsBehavior OptionsBehavior { get; } = new TileViewOptionsBehavior();
        public TileViewAppearances Appearance { get; } = new TileViewAppearances();
        public event TileViewItemCustomizeEventHandler ItemCustomize;
        public event TileViewItemClickEventHandler ItemClick;
        public event TileViewItemClickEventHandler ItemDoubleClick;

        TilePanel panel;
        readonly List<TileViewItem> items = new List<TileViewItem>();

        /// <summary>Rebuilds the tiles of the shown rows (each through ItemCustomize) and repaints.</summary>
        protected override void UpdateDisplay()
        {
            base.UpdateDisplay();
            var g = GridControl;
            if (g == null || g.MainView != this) return;
            if (panel == null || panel.Parent != g)
            {
                panel = new TilePanel(this) { Dock = DockStyle.Fill };
                g.Controls.Add(panel);
                panel.BringToFront();
                g.Dgv.Visible = false;
            }
            items.Clear();
            for (int h = 0; h < RowCount; h++)
            {
                var item = new TileViewItem(h, TileTemplate.Select(e => e.Copy()));
                foreach (var e in item.Elements.OfType<TileViewItemElement>().Where(e => e.Column != null))
                {
                    var v = GetRowCellValue(h, e.Column);
                    if (v is Image img) e.Image = img;
                    else if (v is byte[] bytes) { try { e.Image = Image.FromStream(new System.IO.MemoryStream(bytes)); } catch (ArgumentException) { } }
                    else e.Text = v?.ToString();
                }
                ItemCustomize?.Invoke(this, new TileViewItemCustomizeEventArgs(item));
                items.Add(item);
            }
            panel.Arrange();
        }

        /// <summary>The tile under a point of the grid control (Item is Nothing outside the tiles).</summary>
        public ViewInfo.TileViewHitInfo CalcHitInfo(Point p)
        {
            var hit = new ViewInfo.TileViewHitInfo { HitPoint = p };
            if (panel != null)
            {
                var q = new Point(p.X - panel.AutoScrollPosition.X, p.Y - panel.AutoScrollPosition.Y);
                hit.Item = items.FirstOrDefault(i => i.Bounds.Contains(q));
            }
            return hit;
        }

        sealed class TilePanel : Panel
        {
            readonly TileView view;
            public TilePanel(TileView v)
            {
                view = v; AutoScroll = true; BackColor = Color.White;
                SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.UserPaint, true);
            }
            public void Arrange()
            {
                var o = view.OptionsTiles; var size = o.ItemSize; int gap = o.IndentBetweenItems;
                int width = Math.Max(size.Width, ClientSize.Width - o.Padding.Horizontal);
                // Tiles always fill rows from left to right and scroll vertically. Orientation,
                // RowCount and the Kanban layout mode are never read here, whereas DevExpress
                // arranges tiles by them.
                int perRow = o.ColumnCount > 0 ? o.ColumnCount : Math.Max(1, (width + gap) / (size.Width + gap));
                int bottom = 0;
                for (int i = 0; i < view.items.Count; i++)
                {
                    int col = i % perRow, row = i / perRow;
                    var r = new Rectangle(o.Padding.Left + col * (size.Width + gap), o.Padding.Top + row * (size.Height + gap), size.Width, size.Height);
                    view.items[i].Bounds = r; bottom = r.Bottom;
                }
                AutoScrollMinSize = new Size(0, bottom + o.Padding.Bottom);
                Invalidate();
            }
            protected override void OnResize(EventArgs e) { base.OnResize(e); Arrange(); }
            Point GridPoint(Point p) => view.GridControl.PointToClient(PointToScreen(p));
            protected override void OnMouseDown(MouseEventArgs e)
            {
                base.OnMouseDown(e);
                view.RaiseMouseDown(new MouseEventArgs(e.Button, e.Clicks, GridPoint(e.Location).X, GridPoint(e.Location).Y, e.Delta));
            }
            protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); view.RaiseMouseUp(new MouseEventArgs(e.Button, e.Clicks, GridPoint(e.Location).X, GridPoint(e.Location).Y, e.Delta)); }
            protected override void OnMouseClick(MouseEventArgs e)
            {
                base.OnMouseClick(e);
                var item = view.CalcHitInfo(GridPoint(e.Location)).Item;
                view.RaiseClick();
                if (item == null || e.Button != MouseButtons.Left) return;
                view.FocusedRowHandle = item.RowHandle;
                view.ItemClick?.Invoke(view, new TileViewItemClickEventArgs(item));
                Invalidate();
            }
            protected override void OnMouseDoubleClick(MouseEventArgs e)
            {
                base.OnMouseDoubleClick(e);
                var item = view.CalcHitInfo(GridPoint(e.Location)).Item;
                view.RaiseDoubleClick();
                if (item != null) view.ItemDoubleClick?.Invoke(view, new TileViewItemClickEventArgs(item));
            }
            protected override void OnPaint(PaintEventArgs e)
            {
                base.OnPaint(e);
                var g = e.Graphics;
                g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y);
                foreach (var item in view.items) DrawTile(g, item);
            }
            void DrawTile(Graphics g, TileViewItem item)
            {
                var r = item.Bounds;
                // the tile's own appearance (AppearanceItem, focused state when focused) before the view's
                var own = item.RowHandle == view.FocusedRowHandle && item.AppearanceItem.Focused.Options.UseBackColor ? item.AppearanceItem.Focused : item.AppearanceItem.Normal;
                // Only the tile's Normal and Focused appearances and the view's ItemNormal are
                // read, and elements use only their Normal appearance. Hovered, pressed and
                // selected looks are never drawn, unlike DevExpress, which switches to them as a
                // tile changes state.
                var normal = own.Options.UseBackColor ? own : view.Appearance.ItemNormal;
                using (var b = new SolidBrush(normal.Options.UseBackColor && !normal.BackColor.IsEmpty ? normal.BackColor : Color.FromArgb(240, 240, 240))) g.FillRectangle(b, r);
                int x = r.X;
                foreach (var el in item.Elements.Where(el => el.Visible))
                {
                    var er = ElementBounds(el, r, ref x);
                    var ap = el.Appearance.Normal;
                    if (!ap.BackColor.IsEmpty && ap.BackColor != Color.Transparent) using (var b = new SolidBrush(ap.BackColor)) g.FillRectangle(b, er);
                    if (el.Image != null) DrawImage(g, el, r);
                    if (!string.IsNullOrEmpty(el.Text))
                        using (var b = new SolidBrush(ap.ForeColor.IsEmpty ? Color.Black : ap.ForeColor))
                            g.DrawString(el.Text, ap.Font ?? view.GridControl.Font, b, er);
                }
                bool border = view.OptionsTiles.ItemBorderVisibility != TileItemBorderVisibility.Never;
                var bc = normal.Options.UseBorderColor ? normal.BorderColor : Color.Gray;
                if (item.RowHandle == view.FocusedRowHandle) bc = SystemColors.Highlight;
                if ((border || item.RowHandle == view.FocusedRowHandle) && bc != Color.Transparent)
                    using (var p = new Pen(bc, item.RowHandle == view.FocusedRowHandle ? 2 : 1)) g.DrawRectangle(p, r.X, r.Y, r.Width - 1, r.Height - 1);
            }
            /// <summary>
            /// Only a Manual TextAlignment places an element, at TextLocation; any other alignment
            /// puts it in a running strip from the left. The tile's table layout (TileColumns,
            /// TileRows, TileSpans), an element's row and column index and its anchor are ignored,
            /// whereas DevExpress positions elements by them.
            /// </summary>
            static Rectangle ElementBounds(TileItemElement el, Rectangle tile, ref int x)
            {
                if (el.StretchVertical && el.Width > 0) { var s = new Rectangle(x, tile.Y, el.Width, tile.Height); x += el.Width; return s; }
                var loc = el.TextAlignment == TileItemContentAlignment.Manual ? new Point(tile.X + el.TextLocation.X, tile.Y + el.TextLocation.Y) : new Point(Math.Max(x, tile.X) + 4, tile.Y + 4);
                return Rectangle.Intersect(tile, new Rectangle(loc, new Size(tile.Right - loc.X, tile.Bottom - loc.Y)));
            }
            static void DrawImage(Graphics g, TileItemElement el, Rectangle tile)
            {
                var o = el.ImageOptions; var img = el.Image;
                var size = o.ImageSize.IsEmpty ? img.Size : o.ImageSize;
                // ZoomOutside is scaled like ZoomInside here, so the image fits inside the size,
                // whereas DevExpress enlarges it to cover the area and crops the overflow.
                if (o.ImageScaleMode == TileItemImageScaleMode.ZoomInside || o.ImageScaleMode == TileItemImageScaleMode.ZoomOutside || o.ImageScaleMode == TileItemImageScaleMode.Squeeze)
                {
                    double f = Math.Min((double)size.Width / img.Width, (double)size.Height / img.Height);
                    if (o.ImageScaleMode == TileItemImageScaleMode.Squeeze && f > 1) f = 1;
                    size = new Size(Math.Max(1, (int)(img.Width * f)), Math.Max(1, (int)(img.Height * f)));
                }
                int x, y;
                // Only the three Middle alignments and Manual are handled. Every other alignment,
                // TopRight or BottomCenter included, draws at the top left, unlike DevExpress,
                // which honours each alignment.
                switch (o.ImageAlignment)
                {
                    case TileItemContentAlignment.MiddleRight: x = tile.Right - size.Width - 2; y = tile.Y + (tile.Height - size.Height) / 2; break;
                    case TileItemContentAlignment.MiddleLeft: x = tile.X + 2; y = tile.Y + (tile.Height - size.Height) / 2; break;
                    case TileItemContentAlignment.MiddleCenter: x = tile.X + (tile.Width - size.Width) / 2; y = tile.Y + (tile.Height - size.Height) / 2; break;
                    case TileItemContentAlignment.Manual: x = tile.X; y = tile.Y; break;
                    default: x = tile.X + 2; y = tile.Y + 2; break;
                }
                var state = g.Save();
                g.SetClip(tile);
                g.DrawImage(img, new Rectangle(x + o.ImageLocation.X, y + o.ImageLocation.Y, size.Width, size.Height));
                g.Restore(state);
            }
        }
    }
}

namespace DevExpress.XtraGrid.Views.Tile.ViewInfo
{
    public partial class TileViewHitInfo
    {
        public TileViewItem Item { get; internal set; }
        public Point HitPoint { get; internal set; }
        public bool InItem => Item != null;
        public int RowHandle => Item?.RowHandle ?? GridControl.InvalidRowHandle;
    }
}
