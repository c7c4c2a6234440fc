// Stands in for the suite's report document builder and layout file format (.repx): ReportLayouter lays a
// report's bands out onto pages row by row; RepxSerializer writes and reads the bands and controls as XML.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Text.RegularExpressions;
using System.Xml.Linq;
using DevExpress.Drawing;
using DevExpress.Utils;
using DevExpress.XtraPrinting;

namespace DevExpress.XtraReports.UI
{
    internal sealed class ReportLayouter
    {
        readonly XtraReport report;
        readonly float k;
        readonly List<Page> pages = new List<Page>();
        readonly List<(TextBrick brick, XRPageInfo info, Page page)> pageInfos = new List<(TextBrick, XRPageInfo, Page)>();
        Page page; float y; SizeF size;

        public ReportLayouter(XtraReport report) { this.report = report; k = report.UnitFactor; }

        float Bottom => size.Height - report.Margins.Bottom * k - Height<PageFooterBand>();
        float Height<T>() where T : Band => report.Bands.OfType<T>().Where(b => b.Visible).Sum(b => b.HeightF) * k;

        public List<Page> Layout(Func<bool> stop)
        {
            size = new SizeF(report.PageWidth * k, report.PageHeight * k);
            var rows = report.Rows().ToList();
            object first = rows.FirstOrDefault();
            report.currentRow = first;
            NewPage(first);
            foreach (var b in report.Bands.OfType<ReportHeaderBand>()) Place(b, first);
            // Only the first DetailBand is laid out, and only once per row. Group header and
            // footer bands and detail report bands are never placed here, unlike the suite, which
            // prints them around and within the detail rows.
            var detail = report.Bands.OfType<DetailBand>().FirstOrDefault();
            if (detail != null)
            {
                var list = rows.Count > 0 ? rows : Enumerable.Repeat<object>(null, Math.Max(0, report.DetailCountOnEmptyDataSource)).ToList();
                bool firstRow = true;
                report.RowCount = rows.Count; report.CurrentRowIndex = -1;
                foreach (var row in list)
                {
                    if (stop()) break;
                    report.currentRow = row; report.CurrentRowIndex++;
                    if (!firstRow && detail.PageBreak == PageBreak.BeforeBand) NewPage(row);
                    Place(detail, row);
                    if (detail.PageBreak == PageBreak.AfterBand) NewPage(row);
                    firstRow = false;
                }
            }
            foreach (var b in report.Bands.OfType<ReportFooterBand>()) Place(b, rows.LastOrDefault());
            FinishPage(rows.LastOrDefault());
            foreach (var (brick, info, p) in pageInfos)
            {
                int n = pages.IndexOf(p) + info.StartPageNumber, total = pages.Count;
                switch (info.PageInfo)
                {
                    case PageInfo.Number: brick.Text = string.IsNullOrEmpty(info.Format) ? n.ToString() : string.Format(info.Format, n, total); break;
                    case PageInfo.NumberOfTotal: brick.Text = string.Format(string.IsNullOrEmpty(info.Format) ? "{0} / {1}" : info.Format, n, total); break;
                    case PageInfo.DateTime: brick.Text = string.IsNullOrEmpty(info.Format) ? DateTime.Now.ToString() : string.Format(info.Format, DateTime.Now); break;
                    case PageInfo.UserName: brick.Text = Environment.UserName; break;
                }
            }
            return pages;
        }

        void NewPage(object row)
        {
            if (page != null) FinishPage(row);
            page = new XtraPrinting.Native.PSPage(size);
            pages.Add(page);
            foreach (var b in report.Bands.OfType<TopMarginBand>().Where(b => b.Visible)) Render(b, row, report.Margins.Left * k, 0);
            y = report.Margins.Top * k;
            foreach (var b in report.Bands.OfType<PageHeaderBand>().Where(b => b.Visible)) { Render(b, row, report.Margins.Left * k, y); y += b.HeightF * k; }
        }

        void FinishPage(object row)
        {
            if (page == null) return;
            float fy = size.Height - report.Margins.Bottom * k - Height<PageFooterBand>();
            foreach (var b in report.Bands.OfType<PageFooterBand>().Where(b => b.Visible)) { Render(b, row, report.Margins.Left * k, fy); fy += b.HeightF * k; }
            foreach (var b in report.Bands.OfType<BottomMarginBand>().Where(b => b.Visible)) Render(b, row, report.Margins.Left * k, size.Height - report.Margins.Bottom * k);
            page = null;
        }

        void Place(Band band, object row)
        {
            if (!band.Visible) return;
            var e = new CancelEventArgs(); band.RaiseBeforePrint(e);
            if (e.Cancel) return;
            // A band keeps its HeightF here: its controls never grow or shrink to fit their text,
            // and a band is moved whole to a new page instead of being split. In the suite,
            // CanGrow and CanShrink change control and band heights, and bands can break across
            // pages.
            float h = band.HeightF * k;
            if (page == null) NewPage(row);
            if (y + h > Bottom && y > report.Margins.Top * k + Height<PageHeaderBand>()) NewPage(row);
            Render(band, row, report.Margins.Left * k, y);
            y += h;
            band.RaiseAfterPrint();
        }

        void Render(XRControl container, object row, float ox, float oy)
        {
            foreach (var c in container.Controls.ToList())
            {
                if (!c.Visible) continue;
                var e = new CancelEventArgs(); c.RaiseBeforePrint(e);
                if (e.Cancel || !c.Visible) continue;
                var r = new RectangleF(ox + c.LocationFloat.X * k, oy + c.LocationFloat.Y * k, c.SizeF.Width * k, c.SizeF.Height * k);
                switch (c)
                {
                    case XRTable t: RenderTable(t, row, r); break;
                    case XRPanel p: AddBox(p, r); Render(p, row, r.X, r.Y); break;
                    case XRLine l: page.Bricks.Add(new LineBrick { Rect = r, LineDirection = l.LineDirection, LineStyle = l.LineStyle, LineWidth = l.LineWidth, ForeColor = l.EffectiveForeColor }); break;
                    case XRPictureBox pb: RenderPicture(pb, row, r); break;
                    case XRBarCode bc: RenderBarCode(bc, row, r); break;
                    default: page.Bricks.Add(TextOf(c, row, r)); break;
                }
                c.RaiseAfterPrint();
            }
        }

        void AddBox(XRControl c, RectangleF r)
        {
            if (c.Borders != BorderSide.None || (!c.BackColor.IsEmpty && c.BackColor != Color.Transparent))
                page.Bricks.Add(new VisualBrick { Rect = r, Sides = c.Borders, BorderWidth = c.BorderWidth, BorderColor = c.BorderColor.IsEmpty ? Color.Black : c.BorderColor, BackColor = c.BackColor.IsEmpty ? Color.Transparent : c.BackColor });
        }

        TextBrick TextOf(XRControl c, object row, RectangleF r)
        {
            var font = c.EffectiveFont ?? new DXFont("Arial", 9.75f);
            var pad = c.Padding;
            var tr = new RectangleF(r.X + pad.Left * 100f / Math.Max(1, pad.Dpi == 0 ? 100 : pad.Dpi), r.Y, Math.Max(0, r.Width - (pad.Left + pad.Right) * 100f / (pad.Dpi == 0 ? 100 : pad.Dpi)), r.Height);
            var t = new TextBrick
            {
                Text = c is XRPageInfo ? "" : ValueText(c, row),
                Rect = r,
                Font = font.ToFont(),
                ForeColor = c.EffectiveForeColor,
                BackColor = !c.BackColor.IsEmpty ? c.BackColor : c.Style != null && !c.Style.BackColor.IsEmpty ? c.Style.BackColor : Color.Transparent,
                Sides = c.Borders,
                BorderWidth = c.BorderWidth,
                BorderColor = c.BorderColor.IsEmpty ? Color.Black : c.BorderColor,
                Alignment = c.TextAlignment == TextAlignment.TopLeft && c.Style?.TextAlignment != null ? c.Style.TextAlignment.Value : c.TextAlignment,
                WordWrap = c.WordWrap
            };
            if (c is XRPageInfo pi) pageInfos.Add((t, pi, page));
            return t;
        }

        /// <summary>The text a control shows for a row: its Text binding, else its Text with [Field] and [?Parameter] filled in.</summary>
        internal string ValueText(XRControl c, object row)
        {
            var b = c.DataBindings["Text"];
            if (b != null)
            {
                object v = b.DataSource is Parameters.Parameter p ? p.Value : DataValue(row, b.DataMember);
                var fmt = !string.IsNullOrEmpty(b.FormatString) ? b.FormatString : c.TextFormatString;
                return Format(v, fmt);
            }
            var text = c.Text ?? "";
            if (text.IndexOf('[') < 0) return text;
            return Regex.Replace(text, @"\[(\?)?([^\[\]]+)\]", m =>
            {
                if (m.Groups[1].Success) { var prm = report.Parameters[m.Groups[2].Value]; return prm == null ? m.Value : Format(prm.Value, c.TextFormatString); }
                return row != null && HasMember(row, m.Groups[2].Value) ? Format(DataValue(row, m.Groups[2].Value), c.TextFormatString) : m.Value;
            });
        }

        static string Format(object v, string fmt)
        {
            if (v == null || v is DBNull) return "";
            if (!string.IsNullOrEmpty(fmt)) try { return fmt.Contains("{") ? string.Format(fmt, v) : v is IFormattable f ? f.ToString(fmt, null) : v.ToString(); } catch (FormatException) { }
            return Convert.ToString(v);
        }

        internal static bool HasMember(object row, string path)
        {
            var first = path.Split('.')[0];
            return TypeDescriptor.GetProperties(row).Find(first, true) != null;
        }

        /// <summary>A value at a member path ("Organizacia.Nazov") of a row object, DataRowView or plain value.</summary>
        internal static object DataValue(object row, string path)
        {
            if (row == null) return null;
            if (string.IsNullOrEmpty(path)) return row;
            object cur = row;
            foreach (var part in path.Split('.'))
            {
                if (cur == null || cur is DBNull) return null;
                var pd = TypeDescriptor.GetProperties(cur).Find(part, true);
                if (pd != null) { cur = pd.GetValue(cur); continue; }
                var f = cur.GetType().GetField(part, BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);
                if (f != null) { cur = f.GetValue(cur); continue; }
                return null;
            }
            return cur;
        }

        void RenderTable(XRTable t, object row, RectangleF r)
        {
            if (t.Rows.Count == 0) return;
            double totalW = t.Rows.Sum(x => x.Weight);
            float ry = r.Y;
            foreach (var tr in t.Rows)
            {
                float rh = (float)(r.Height * tr.Weight / (totalW == 0 ? 1 : totalW));
                double cw = tr.Cells.Sum(x => x.Weight);
                float cx = r.X;
                foreach (var cell in tr.Cells)
                {
                    float w = (float)(r.Width * cell.Weight / (cw == 0 ? 1 : cw));
                    var cr = new RectangleF(cx, ry, w, rh);
                    var e = new CancelEventArgs(); cell.RaiseBeforePrint(e);
                    if (!e.Cancel && cell.Visible)
                    {
                        var tb = TextOf(cell, row, cr);
                        if (cell.Borders == BorderSide.None && t.Borders != BorderSide.None) tb.Sides = t.Borders;
                        page.Bricks.Add(tb);
                        Render(cell, row, cr.X, cr.Y);
                    }
                    cx += w;
                }
                ry += rh;
            }
        }

        void RenderPicture(XRPictureBox pb, object row, RectangleF r)
        {
            Image img = pb.Image;
            var url = pb.DataBindings["ImageUrl"] != null ? Convert.ToString(DataValue(row, pb.DataBindings["ImageUrl"].DataMember)) : pb.ImageUrl;
            if (img == null && !string.IsNullOrEmpty(url) && File.Exists(url))
                using (var fs = File.OpenRead(url)) img = new Bitmap(Image.FromStream(fs));
            var bImg = pb.DataBindings["Image"];
            if (img == null && bImg != null) { var v = DataValue(row, bImg.DataMember); img = v as Image ?? (v is byte[] bytes && bytes.Length > 0 ? Image.FromStream(new MemoryStream(bytes)) : null); }
            page.Bricks.Add(new ImageBrick { Rect = r, Image = img, SizeMode = pb.Sizing, Sides = pb.Borders, BorderWidth = pb.BorderWidth });
        }

        void RenderBarCode(XRBarCode bc, object row, RectangleF r)
        {
            var text = ValueText(bc, row);
            float textH = bc.ShowText && !string.IsNullOrEmpty(text) ? Math.Min(r.Height / 4, 20) : 0;
            var img = bc.Symbology?.Draw(text);
            page.Bricks.Add(new ImageBrick { Rect = new RectangleF(r.X, r.Y, r.Width, r.Height - textH), Image = img, SizeMode = ImageSizeMode.ZoomImage, Sides = bc.Borders });
            if (textH > 0) page.Bricks.Add(new TextBrick { Text = text, Rect = new RectangleF(r.X, r.Bottom - textH, r.Width, textH), Font = (bc.EffectiveFont ?? new DXFont("Arial", 8f)).ToFont(), Alignment = TextAlignment.MiddleCenter, WordWrap = false });
        }
    }

    /// <summary>The .repx layout file: the report, its bands and controls and their settings as XML in the suite's
    /// shape (numbered Item elements, ControlType, "x,y" pairs, "Arial, 9.75pt, style=Bold" fonts), written and read back.</summary>
    public static class RepxSerializer
    {
        static readonly string[] ReportProps = { "Name", "DisplayName", "DataMember", "PageWidth", "PageHeight", "PaperKind", "Landscape", "ReportUnit", "Dpi", "Version", "PrinterName", "FilterString", "Font", "Margins", "ScriptLanguage", "ScriptsSource", "DetailCountOnEmptyDataSource" };
        static readonly HashSet<string> Skip = new HashSet<string> { "Parent", "RootReport", "Report", "Controls", "DataBindings", "StylePriority", "Site", "Container", "Tag", "BoundsF", "HeightF", "WidthF", "LeftF", "TopF", "Cells", "Rows", "Bands", "DataSource", "Parameters", "PrintingSystem", "Pages", "DataAdapter", "Image", "Symbology", "MultiColumn", "HierarchyPrintOptions", "ScriptReferences", "BinaryData", "Summary", "StyleSheet", "Scripts", "ReportPrintOptions", "ExportOptions", "CurrentRowIndex", "RowCount" };
        static readonly CultureInfo Inv = CultureInfo.InvariantCulture;

        static XElement Items(string name, IEnumerable<XElement> items)
        {
            var x = new XElement(name); int i = 0;
            foreach (var it in items) { it.Name = "Item" + (++i); x.Add(it); }
            return x;
        }
        static IEnumerable<XElement> ItemsOf(XElement x, string name) => x?.Element(name)?.Elements().Where(e => e.Name.LocalName.StartsWith("Item")) ?? Enumerable.Empty<XElement>();

        public static void Save(XtraReport report, Stream stream)
        {
            var root = new XElement("XtraReportsLayoutSerializer", new XAttribute("SerializerVersion", "21.2"), new XAttribute("ControlType", report.GetType().FullName));
            foreach (var p in ReportProps) Put(root, report, p);
            root.Add(Items("Bands", report.Bands.Select(Control)));
            root.Add(Items("StyleSheet", report.StyleSheet.Select(st =>
            {
                var sx = new XElement("Item");
                foreach (var n in new[] { "Name", "Font", "ForeColor", "BackColor", "BorderColor", "Borders", "BorderWidth", "TextAlignment" }) Put(sx, st, n);
                return sx;
            })));
            root.Add(Items("Parameters", report.Parameters.Select(p => new XElement("Item", new XAttribute("Name", p.Name), new XAttribute("Type", p.Type?.FullName ?? "System.String"), new XAttribute("Visible", p.Visible), new XAttribute("Description", p.Description ?? ""), p.Value == null ? null : new XAttribute("ValueInfo", Convert.ToString(p.Value, Inv))))));
            new XDocument(root).Save(stream);
        }

        static XElement Control(XRControl c)
        {
            var x = new XElement("Item", new XAttribute("ControlType", c.GetType().Name));
            foreach (var p in c.GetType().GetProperties(BindingFlags.Public | BindingFlags.Instance))
                if (p.CanRead && p.CanWrite && !Skip.Contains(p.Name) && p.GetIndexParameters().Length == 0 && p.DeclaringType.Namespace != null && p.DeclaringType.Namespace.StartsWith("DevExpress"))
                    Put(x, c, p.Name);
            if (c is XRBarCode bc && bc.Symbology != null) x.Add(new XElement("Symbology", new XAttribute("Name", bc.Symbology.GetType().Name)));
            if (c.DataBindings.Count > 0)
                x.Add(Items("DataBindings", c.DataBindings.Select(b => new XElement("Item", new XAttribute("PropertyName", b.PropertyName), new XAttribute("DataMember", b.DataMember ?? ""), new XAttribute("FormatString", b.FormatString ?? ""), b.DataSource is Parameters.Parameter prm ? new XAttribute("Parameter", prm.Name) : null))));
            if (c is XRTable t) x.Add(Items("Rows", t.Rows.Select(Control)));
            else if (c is XRTableRow r) x.Add(Items("Cells", r.Cells.Select(Control)));
            if (c.Controls.Count > 0) x.Add(Items("Controls", c.Controls.Select(Control)));
            return x;
        }

        static string F(float v) => v.ToString(Inv);
        static void Put(XElement x, object o, string name)
        {
            var p = o.GetType().GetProperty(name);
            if (p == null) return;
            var v = p.GetValue(o);
            if (v == null) return;
            string s;
            switch (v)
            {
                case DXFont f: s = f.Name + ", " + F(f.Size) + (f.Unit == DXGraphicsUnit.Pixel ? "px" : "pt") + (f.Style != DXFontStyle.Regular ? ", style=" + f.Style.ToString().Replace(" ", "") : ""); break;
                case DXMargins m: s = string.Join(", ", new[] { m.Left, m.Right, m.Top, m.Bottom }.Select(F)); break;
                case PointFloat pf: s = F(pf.X) + "," + F(pf.Y); break;
                case SizeF sf: s = F(sf.Width) + "," + F(sf.Height); break;
                case PaddingInfo pi: s = string.Join(",", pi.Left, pi.Right, pi.Top, pi.Bottom, F(pi.Dpi)); break;
                case Color col: if (col.IsEmpty) return; s = ColorTranslator.ToHtml(col); break;
                case IConvertible conv: s = conv.ToString(Inv); break;
                default: return;
            }
            x.Add(new XAttribute(name, s));
        }

        static void Set(object o, XAttribute a)
        {
            var p = o.GetType().GetProperty(a.Name.LocalName);
            if (p == null || !p.CanWrite) return;
            var t = Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType; var s = a.Value;
            var sp = s.Split(new[] { ',', ';' }).Select(z => z.Trim()).ToArray();
            float N(int i) => float.Parse(sp[i], Inv);
            object v;
            try
            {
                if (t == typeof(DXFont))
                {
                    var size = sp.Length > 1 ? sp[1] : "9.75pt";
                    var style = DXFontStyle.Regular;
                    foreach (var st in sp.Skip(2).Where(z => z.StartsWith("style=")).SelectMany(z => z.Substring(6).Split('|', ' ')))
                        if (Enum.TryParse(st, out DXFontStyle one)) style |= one;
                    bool px = size.EndsWith("px");
                    v = new DXFont(sp[0], float.Parse(size.TrimEnd('p', 't', 'x'), Inv), style, px ? DXGraphicsUnit.Pixel : DXGraphicsUnit.Point);
                }
                else if (t == typeof(DXMargins)) v = new DXMargins(N(0), N(1), N(2), N(3));
                else if (t == typeof(PointFloat)) v = new PointFloat(N(0), N(1));
                else if (t == typeof(SizeF)) v = new SizeF(N(0), N(1));
                else if (t == typeof(PaddingInfo)) v = new PaddingInfo(N(0), N(1), N(2), N(3), sp.Length > 4 ? N(4) : 100f);
                else if (t == typeof(Color)) v = ColorTranslator.FromHtml(s.Contains(",") ? "#" + string.Concat(sp.Select(z => int.Parse(z).ToString("X2"))) : s);
                else if (t.IsEnum) v = Enum.Parse(t, s.Replace(" ", "").Replace(",", "|").Split('|').Aggregate((x, y) => x + "," + y));
                else if (t == typeof(string)) v = s;
                else v = Convert.ChangeType(s, t, Inv);
            }
            catch (FormatException) { return; }
            catch (ArgumentException) { return; }
            p.SetValue(o, v);
        }

        public static void Load(XtraReport report, Stream stream)
        {
            var root = XDocument.Load(stream).Root;
            if (root == null) throw new InvalidDataException("Empty layout.");
            foreach (var a in root.Attributes()) if (a.Name != "ControlType" && a.Name != "SerializerVersion" && a.Name != "Ref") Set(report, a);
            var old = report.Bands.ToList();
            report.Bands.Clear();
            foreach (var bx in ItemsOf(root, "Bands"))
            {
                var name = (string)bx.Attribute("Name");
                var type = FindType((string)bx.Attribute("ControlType")) ?? typeof(DetailBand);
                var band = old.FirstOrDefault(b => b.Name == name && b.GetType() == type) ?? (Band)Activator.CreateInstance(type);
                band.Controls.Clear(); band.DataBindings.Clear();
                report.Bands.Add(band);
                Fill(band, bx);
            }
            var styles = root.Element("StyleSheet");
            if (styles != null)
            {
                report.StyleSheet.Clear();
                foreach (var sx in ItemsOf(root, "StyleSheet")) { var st = new XRControlStyle(); foreach (var a in sx.Attributes()) Set(st, a); report.StyleSheet.Add(st); }
            }
            foreach (var px in ItemsOf(root, "Parameters"))
            {
                var p = report.Parameters[(string)px.Attribute("Name")];
                if (p == null) { p = new Parameters.Parameter { Name = (string)px.Attribute("Name") }; report.Parameters.Add(p); }
                p.Type = Type.GetType(((string)px.Attribute("Type") ?? "System.String").Split(',')[0]) ?? typeof(string);
                p.Visible = (bool?)px.Attribute("Visible") ?? true;
                p.Description = (string)px.Attribute("Description") ?? "";
                var val = (string)px.Attribute("ValueInfo");
                if (val != null) try { p.Value = Convert.ChangeType(val, p.Type, Inv); } catch (Exception) { p.Value = val; }
            }
        }

        /// <summary>A control class by the name a layout gives ("XRLabel", a full name, or one with its assembly).</summary>
        static Type FindType(string controlType)
        {
            if (string.IsNullOrEmpty(controlType)) return null;
            var name = controlType.Split(',')[0].Trim();
            var asm = typeof(XRControl).Assembly;
            return asm.GetType(name) ?? asm.GetType("DevExpress.XtraReports.UI." + name.Split('.').Last())
                ?? AppDomain.CurrentDomain.GetAssemblies().Select(a => a.GetType(name)).FirstOrDefault(t => t != null);
        }

        static void Fill(XRControl c, XElement x)
        {
            foreach (var a in x.Attributes()) if (a.Name != "ControlType" && a.Name != "Ref") Set(c, a);
            var sym = x.Element("Symbology");
            if (c is XRBarCode bc && sym != null)
            {
                var st = typeof(XtraPrinting.BarCode.BarCodeGeneratorBase).Assembly.GetType("DevExpress.XtraPrinting.BarCode." + ((string)sym.Attribute("Name") ?? "QRCodeGenerator").Split('.').Last());
                if (st != null && !st.IsAbstract) bc.Symbology = (XtraPrinting.BarCode.BarCodeGeneratorBase)Activator.CreateInstance(st);
            }
            foreach (var b in ItemsOf(x, "DataBindings"))
            {
                var prm = (string)b.Attribute("Parameter");
                c.DataBindings.Add(new XRBinding((string)b.Attribute("PropertyName"), prm != null ? (object)(c.RootReport?.Parameters[prm]) : null, (string)b.Attribute("DataMember"), (string)b.Attribute("FormatString")));
            }
            // expression bindings of the form [Field] bind the property to that field
            foreach (var e in ItemsOf(x, "ExpressionBindings"))
            {
                // Only an expression that is a single bracketed field name becomes a binding, and
                // any other expression is dropped. The suite evaluates its full expression
                // language for expression bindings.
                var m = Regex.Match((string)e.Attribute("Expression") ?? "", @"^\[([^\[\]]+)\]$");
                if (m.Success) c.DataBindings.Add(new XRBinding((string)e.Attribute("PropertyName"), null, m.Groups[1].Value));
            }
            foreach (var kx in ItemsOf(x, "Rows").Concat(ItemsOf(x, "Cells")).Concat(ItemsOf(x, "Controls")))
            {
                var kid = (XRControl)Activator.CreateInstance(FindType((string)kx.Attribute("ControlType")) ?? typeof(XRLabel));
                if (c is XRTable t && kid is XRTableRow row) t.Rows.Add(row);
                else if (c is XRTableRow r && kid is XRTableCell cell) r.Cells.Add(cell);
                else c.Controls.Add(kid);
                Fill(kid, kx);
            }
        }
    }
}

namespace DevExpress.XtraPrinting.BarCode
{
    public enum QRCodeCompactionMode { AlphaNumeric, Byte, Numeric, Kanji }
    public enum QRCodeErrorCorrectionLevel { L, M, Q, H }
    /// <summary>A bar code symbology: draws the text it encodes as a picture.</summary>
    public abstract partial class BarCodeGeneratorBase
    {
        public abstract Image Draw(string text);
    }
    /// <summary>QR code, drawn by the QRCoder package.</summary>
    public partial class QRCodeGenerator : BarCodeGeneratorBase
    {
        public QRCodeCompactionMode CompactionMode { get; set; } = QRCodeCompactionMode.AlphaNumeric;
        public QRCodeErrorCorrectionLevel ErrorCorrectionLevel { get; set; } = QRCodeErrorCorrectionLevel.M;
        public override Image Draw(string text)
        {
            if (string.IsNullOrEmpty(text)) return null;
            // Only the error correction level reaches the QRCoder encoder. CompactionMode is not
            // used when drawing here, whereas the suite's QR generator encodes the data in that
            // mode.
            var ecc = (QRCoder.QRCodeGenerator.ECCLevel)Enum.Parse(typeof(QRCoder.QRCodeGenerator.ECCLevel), ErrorCorrectionLevel.ToString());
            using (var gen = new QRCoder.QRCodeGenerator())
            using (var data = gen.CreateQrCode(text, ecc))
            {
                var png = new QRCoder.PngByteQRCode(data).GetGraphic(4);
                return new Bitmap(new MemoryStream(png));
            }
        }
    }
}
