// Stand-in for the DevExpress.XtraMap map control and its layers: a Windows Forms Control that keeps its layers and
// their items (pushpins, custom elements, polylines), places them with the Web Mercator projection around CenterPoint
// at ZoomLevel, draws them, finds the item under the mouse (MapItemClick, MapItemDoubleClick, CalcHitInfo) and
// exports what it draws to an image. It fetches no map tiles.
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraMap
{
    public partial class MapItemCollection : Collection<MapItem> { }

    public partial class MapItemStorage
    {
        public MapItemCollection Items { get; } = new MapItemCollection();
    }

    public abstract partial class LayerBase
    {
        public string Name { get; set; }
        public bool Visible { get; set; } = true;
        internal virtual IEnumerable<MapItem> MapItems => Enumerable.Empty<MapItem>();
    }
    public partial class ImageLayer : LayerBase { public MapDataProviderBase DataProvider { get; set; } }
    public partial class InformationLayer : LayerBase { public InformationDataProviderBase DataProvider { get; set; } }
    public partial class VectorItemsLayer : LayerBase
    {
        public MapItemStorage Data { get; set; }
        internal override IEnumerable<MapItem> MapItems => Data?.Items ?? Enumerable.Empty<MapItem>();
    }

    public partial class LayerCollection : Collection<LayerBase>
    {
        public LayerBase this[string name] => this.FirstOrDefault(l => l.Name == name);
    }

    public abstract partial class MapShape : MapItem
    {
        public Color Stroke { get; set; } = Color.Black;
        public int StrokeWidth { get; set; } = 1;
        public int SelectedStrokeWidth { get; set; } = 1;
        /// <summary>
        /// Fill and SelectedStrokeWidth are kept but never used in drawing, and no item is ever
        /// shown as selected, unlike DevExpress.
        /// </summary>
        public Color Fill { get; set; }
    }
    public partial class MapPolyline : MapShape
    {
        public List<GeoPoint> Points { get; } = new List<GeoPoint>();
    }

    public partial class MapItemClickEventArgs : EventArgs
    {
        public MapItemClickEventArgs(MapItem item, MouseEventArgs mouseArgs) { Item = item; MouseArgs = mouseArgs; }
        public MapItem Item { get; }
        public MouseEventArgs MouseArgs { get; }
        /// <summary>
        /// Handled is never read in this stub, so setting it changes nothing, unlike DevExpress,
        /// where it suppresses the control's default handling of the click.
        /// </summary>
        public bool Handled { get; set; }
    }
    public delegate void MapItemClickEventHandler(object sender, MapItemClickEventArgs e);

    public partial class MapHitInfo
    {
        internal MapHitInfo(Point p, List<object> hit) { HitPoint = p; HitObjects = hit.ToArray(); }
        public Point HitPoint { get; }
        public object[] HitObjects { get; }
        public bool InMapPushpin => HitObjects.OfType<MapPushpin>().Any();
        public bool InMapPointer => HitObjects.OfType<MapPointer>().Any();
        public bool InMapPolyline => HitObjects.OfType<MapPolyline>().Any();
    }

    public partial class NavigationPanelOptions
    {
        public int Height { get; set; }
        public bool Visible { get; set; } = true;
        public bool ShowScrollButtons { get; set; } = true;
        public bool ShowMilesScale { get; set; } = true;
        public bool ShowKilometersScale { get; set; } = true;
        public bool ShowCoordinates { get; set; } = true;
        public bool ShowZoomTrackbar { get; set; } = true;
    }
    public enum MapPrintSizeMode { Normal, Zoom, Stretch }
    public partial class MapPrintOptions { public MapPrintSizeMode SizeMode { get; set; } }

    public partial class MapControl : Control, ISupportInitialize
    {
        public MapControl() { DoubleBuffered = true; }
        public LayerCollection Layers { get; } = new LayerCollection();
        /// <summary>
        /// Setting CenterPoint does not repaint the control here, unlike DevExpress. Only ZoomLevel
        /// changes, mouse wheel steps and dragging lead to a redraw.
        /// </summary>
        public GeoPoint CenterPoint { get; set; } = new GeoPoint(0, 0);
        double zoom = 1;
        public double ZoomLevel { get => zoom; set { zoom = Math.Max(MinZoomLevel, Math.Min(MaxZoomLevel, value)); Invalidate(); } }
        public double MinZoomLevel { get; set; } = 1;
        public double MaxZoomLevel { get; set; } = 20;
        public bool ShowSearchPanel { get; set; }
        public bool EnableScrolling { get; set; } = true;
        public bool EnableZooming { get; set; } = true;
        /// <summary>
        /// No navigation panel or search panel is ever drawn here, so these options and
        /// ShowSearchPanel have no effect, unlike DevExpress, which shows the navigation panel by
        /// default.
        /// </summary>
        public NavigationPanelOptions NavigationPanelOptions { get; } = new NavigationPanelOptions();
        public MapPrintOptions PrintOptions { get; } = new MapPrintOptions();
        public event MapItemClickEventHandler MapItemClick;
        public event MapItemClickEventHandler MapItemDoubleClick;
        public void BeginInit() { }
        public void EndInit() { }

        IEnumerable<MapItem> AllItems => Layers.Where(l => l.Visible).SelectMany(l => l.MapItems);

        // Web Mercator: world size 256 * 2^zoom pixels
        double Scale => 256 * Math.Pow(2, ZoomLevel);
        static PointF World(GeoPoint g)
        {
            var lat = Math.Max(-85.05112878, Math.Min(85.05112878, g.Latitude)) * Math.PI / 180;
            return new PointF((float)((g.Longitude + 180) / 360), (float)((1 - Math.Log(Math.Tan(lat) + 1 / Math.Cos(lat)) / Math.PI) / 2));
        }
        public Point CoordPointToScreenPoint(GeoPoint g)
        {
            var w = World(g); var c = World(CenterPoint);
            return new Point((int)Math.Round((w.X - c.X) * Scale + Width / 2.0), (int)Math.Round((w.Y - c.Y) * Scale + Height / 2.0));
        }
        public GeoPoint ScreenPointToCoordPoint(Point p)
        {
            var c = World(CenterPoint);
            double x = c.X + (p.X - Width / 2.0) / Scale, y = c.Y + (p.Y - Height / 2.0) / Scale;
            double lon = x * 360 - 180, lat = Math.Atan(Math.Sinh(Math.PI * (1 - 2 * y))) * 180 / Math.PI;
            return new GeoPoint(lat, lon);
        }

        /// <summary>Centres the map on all items of the vector layers and takes the largest zoom that shows them, leaving the given share of the view as margin.</summary>
        public void ZoomToFitLayerItems(double paddingFactor = 0.15)
        {
            var pts = AllItems.SelectMany(ItemPoints).ToList();
            if (pts.Count == 0) return;
            var ws = pts.Select(World).ToList();
            float minX = ws.Min(w => w.X), maxX = ws.Max(w => w.X), minY = ws.Min(w => w.Y), maxY = ws.Max(w => w.Y);
            var y = (minY + maxY) / 2.0; var x = (minX + maxX) / 2.0;
            CenterPoint = new GeoPoint(Math.Atan(Math.Sinh(Math.PI * (1 - 2 * y))) * 180 / Math.PI, x * 360 - 180);
            double span = Math.Max(maxX - minX, maxY - minY);
            double view = Math.Max(1, Math.Min(Width, Height)) * (1 - Math.Max(0, Math.Min(0.9, paddingFactor)));
            ZoomLevel = span <= 0 ? MaxZoomLevel : Math.Floor(Math.Log(view / (256 * span), 2));
        }

        static IEnumerable<GeoPoint> ItemPoints(MapItem i)
        {
            if (i is MapPointer p && p.Location != null) return new[] { p.Location };
            if (i is MapPolyline l) return l.Points;
            return Enumerable.Empty<GeoPoint>();
        }

        Rectangle PointerBounds(MapPointer p)
        {
            var s = CoordPointToScreenPoint(p.Location);
            var size = p.Image?.Size ?? new Size(16, 16);
            return new Rectangle(s.X - size.Width / 2, s.Y - size.Height, size.Width, size.Height);
        }

        static double SegDist(Point p, Point a, Point b)
        {
            double dx = b.X - a.X, dy = b.Y - a.Y, len = dx * dx + dy * dy;
            double t = len == 0 ? 0 : Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / len));
            double x = a.X + t * dx - p.X, y = a.Y + t * dy - p.Y;
            return Math.Sqrt(x * x + y * y);
        }

        public MapHitInfo CalcHitInfo(Point p)
        {
            var hit = new List<object>();
            foreach (var i in AllItems.Reverse())
            {
                if (i is MapPointer ptr && ptr.Location != null && PointerBounds(ptr).Contains(p)) hit.Add(i);
                else if (i is MapPolyline l)
                {
                    var s = l.Points.Select(CoordPointToScreenPoint).ToList();
                    for (int k = 1; k < s.Count; k++) if (SegDist(p, s[k - 1], s[k]) <= Math.Max(3, l.StrokeWidth)) { hit.Add(i); break; }
                }
            }
            return new MapHitInfo(p, hit);
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            var item = CalcHitInfo(e.Location).HitObjects.OfType<MapItem>().FirstOrDefault();
            if (item != null) MapItemClick?.Invoke(this, new MapItemClickEventArgs(item, e));
        }
        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            var item = CalcHitInfo(e.Location).HitObjects.OfType<MapItem>().FirstOrDefault();
            if (item != null) MapItemDoubleClick?.Invoke(this, new MapItemClickEventArgs(item, e));
        }

        Point? drag;
        protected override void OnMouseDown(MouseEventArgs e) { base.OnMouseDown(e); if (EnableScrolling && e.Button == MouseButtons.Left) drag = e.Location; }
        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (drag.HasValue && EnableScrolling && e.Button == MouseButtons.Left)
            {
                var c = CoordPointToScreenPoint(CenterPoint);
                CenterPoint = ScreenPointToCoordPoint(new Point(c.X - (e.X - drag.Value.X), c.Y - (e.Y - drag.Value.Y)));
                drag = e.Location; Invalidate();
            }
        }
        protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); drag = null; }
        protected override void OnMouseWheel(MouseEventArgs e) { base.OnMouseWheel(e); if (EnableZooming) ZoomLevel += Math.Sign(e.Delta); }

        void Draw(Graphics g, Rectangle r)
        {
            g.Clear(Color.FromArgb(242, 239, 233));
            foreach (var i in AllItems)
            {
                if (i is MapPolyline l && l.Points.Count > 1)
                    using (var pen = new Pen(l.Stroke, Math.Max(1, l.StrokeWidth))) g.DrawLines(pen, l.Points.Select(CoordPointToScreenPoint).ToArray());
            }
            foreach (var p in AllItems.OfType<MapPointer>().Where(x => x.Location != null))
            {
                var b = PointerBounds(p);
                // A pushpin without an image is drawn as a red dot, unlike DevExpress, which draws
                // its default pushpin glyph.
                if (p.Image != null) g.DrawImage(p.Image, b); else g.FillEllipse(Brushes.Red, b);
                if (!string.IsNullOrEmpty(p.Text))
                    using (var br = new SolidBrush(p.TextColor.IsEmpty ? Color.Black : p.TextColor)) g.DrawString(p.Text, Font, br, b.Right, b.Top);
            }
        }
        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); Draw(e.Graphics, ClientRectangle); }

        public void ExportToImage(Stream stream, ImageFormat format)
        {
            using (var bmp = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
            {
                using (var g = Graphics.FromImage(bmp)) Draw(g, new Rectangle(0, 0, bmp.Width, bmp.Height));
                bmp.Save(stream, format);
            }
        }
        public void ExportToImage(string fileName, ImageFormat format) { using (var f = File.Create(fileName)) ExportToImage(f, format); }

        public void ShowPrintPreview()
        {
            using (var doc = new System.Drawing.Printing.PrintDocument())
            using (var dlg = new PrintPreviewDialog { Document = doc })
            {
                doc.PrintPage += (s, e) =>
                {
                    using (var bmp = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
                    {
                        using (var g = Graphics.FromImage(bmp)) Draw(g, new Rectangle(0, 0, bmp.Width, bmp.Height));
                        var m = e.MarginBounds;
                        if (PrintOptions.SizeMode == MapPrintSizeMode.Normal) e.Graphics.DrawImage(bmp, m.Location);
                        else if (PrintOptions.SizeMode == MapPrintSizeMode.Stretch) e.Graphics.DrawImage(bmp, m);
                        else { var k = Math.Min((double)m.Width / bmp.Width, (double)m.Height / bmp.Height); e.Graphics.DrawImage(bmp, m.X, m.Y, (float)(bmp.Width * k), (float)(bmp.Height * k)); }
                    }
                };
                dlg.ShowDialog(FindForm());
            }
        }
    }
}
