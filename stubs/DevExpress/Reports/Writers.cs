// Stands in for the suite's document exporters (DevExpress.XtraPrinting.Export): small writers of PDF
// (text in the base Helvetica fonts, lines, borders, JPEG pictures), HTML, RTF and XLSX from the pages.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Globalization;
using System.IO;
using System.IO.Compression;
using System.Linq;
using System.Text;

namespace DevExpress.XtraPrinting.Export
{
    internal static class PdfWriter
    {
        static string F(float v) => v.ToString("0.###", CultureInfo.InvariantCulture);
        static readonly Encoding Ansi = GetAnsi();
        static Encoding GetAnsi() { try { return Encoding.GetEncoding(1252, EncoderFallback.ReplacementFallback, DecoderFallback.ReplacementFallback); } catch { return Encoding.ASCII; } }

        /// <summary>Text to WinAnsi bytes; letters outside it lose their accents.</summary>
        internal static byte[] ToAnsi(string s)
        {
            var sb = new StringBuilder();
            foreach (var ch in s)
            {
                var one = ch.ToString();
                if (Ansi.GetString(Ansi.GetBytes(one)) == one) sb.Append(ch);
                else
                {
                    var d = one.Normalize(NormalizationForm.FormD).Where(c => CharUnicodeInfo.GetUnicodeCategory(c) != UnicodeCategory.NonSpacingMark).ToArray();
                    sb.Append(d.Length > 0 && d[0] < 128 ? d[0] : '?');
                }
            }
            return Ansi.GetBytes(sb.ToString());
        }
        static string Esc(byte[] b)
        {
            var sb = new StringBuilder();
            foreach (var x in b)
            {
                if (x == '(' || x == ')' || x == '\\') sb.Append('\\').Append((char)x);
                else if (x < 32 || x > 126) sb.Append('\\').Append(Convert.ToString(x, 8).PadLeft(3, '0'));
                else sb.Append((char)x);
            }
            return sb.ToString();
        }

        public static void Write(Stream output, List<Page> pages, PdfExportOptions options)
        {
            if (pages.Count == 0) pages = new List<Page> { new Page() };
            var objs = new List<byte[]>();
            int Add(string s) { objs.Add(Encoding.ASCII.GetBytes(s)); return objs.Count; }
            int AddBytes(byte[] b) { objs.Add(b); return objs.Count; }
            var streams = new Dictionary<int, (string dict, byte[] data)>();
            int AddStream(string dict, byte[] data) { objs.Add(null); streams[objs.Count] = (dict, data); return objs.Count; }
            // 1 catalog, 2 pages, 3-6 fonts; pages follow
            Add("<< /Type /Catalog /Pages 2 0 R >>");
            Add(""); // pages, filled later
            string[] fonts = { "Helvetica", "Helvetica-Bold", "Helvetica-Oblique", "Helvetica-BoldOblique" };
            foreach (var f in fonts) Add($"<< /Type /Font /Subtype /Type1 /BaseFont /{f} /Encoding /WinAnsiEncoding >>");
            var kids = new List<int>();
            using (var measureBmp = new Bitmap(1, 1))
            using (var mg = Graphics.FromImage(measureBmp))
            {
                foreach (var page in pages)
                {
                    float pw = page.PageSize.Width * 0.72f, ph = page.PageSize.Height * 0.72f;
                    var sb = new StringBuilder();
                    var images = new List<(string name, int obj)>();
                    foreach (var b in page.AllBricks())
                    {
                        float x = b.Rect.X * 0.72f, w = b.Rect.Width * 0.72f, h = b.Rect.Height * 0.72f, y = ph - b.Rect.Y * 0.72f - h;
                        if (b.BackColor.A > 0 && b.BackColor != Color.White && !(b is PanelBrick))
                            sb.Append($"q {Rgb(b.BackColor)} rg {F(x)} {F(y)} {F(w)} {F(h)} re f Q\n");
                        if (b is TextBrick t && !string.IsNullOrEmpty(t.Text)) WriteText(sb, mg, t, x, y, w, h);
                        else if (b is LineBrick l)
                        {
                            sb.Append($"q {Rgb(l.ForeColor)} RG {F(Math.Max(0.5f, l.LineWidth * 0.72f))} w ");
                            // Only the Dash style gets a dash pattern in this stub; every other
                            // line style is drawn solid. DevExpress PDF export also draws dotted
                            // and dash-dot lines.
                            if (l.LineStyle == Drawing.DXDashStyle.Dash) sb.Append("[3 2] 0 d ");
                            switch (l.LineDirection)
                            {
                                case XtraReports.UI.LineDirection.Vertical: sb.Append($"{F(x + w / 2)} {F(y)} m {F(x + w / 2)} {F(y + h)} l S Q\n"); break;
                                case XtraReports.UI.LineDirection.Slant: sb.Append($"{F(x)} {F(y)} m {F(x + w)} {F(y + h)} l S Q\n"); break;
                                case XtraReports.UI.LineDirection.BackSlant: sb.Append($"{F(x)} {F(y + h)} m {F(x + w)} {F(y)} l S Q\n"); break;
                                default: sb.Append($"{F(x)} {F(y + h / 2)} m {F(x + w)} {F(y + h / 2)} l S Q\n"); break;
                            }
                        }
                        else if (b is ImageBrick im && im.Image != null)
                        {
                            byte[] jpg; using (var ms = new MemoryStream()) { using (var bmp = new Bitmap(im.Image)) bmp.Save(ms, ImageFormat.Jpeg); jpg = ms.ToArray(); }
                            int io = AddStream($"/Type /XObject /Subtype /Image /Width {im.Image.Width} /Height {im.Image.Height} /ColorSpace /DeviceRGB /BitsPerComponent 8 /Filter /DCTDecode", jpg);
                            string nm = "Im" + images.Count; images.Add((nm, io));
                            var fr = PageRenderer.Fit(im.Image, new RectangleF(x, y, w, h), im.SizeMode);
                            sb.Append($"q {F(fr.Width)} 0 0 {F(fr.Height)} {F(fr.X)} {F(fr.Y)} cm /{nm} Do Q\n");
                        }
                        if (b.Sides != BorderSide.None && b.BorderWidth > 0)
                        {
                            sb.Append($"q {Rgb(b.BorderColor)} RG {F(Math.Max(0.5f, b.BorderWidth * 0.72f))} w ");
                            if ((b.Sides & BorderSide.Left) != 0) sb.Append($"{F(x)} {F(y)} m {F(x)} {F(y + h)} l S ");
                            if ((b.Sides & BorderSide.Top) != 0) sb.Append($"{F(x)} {F(y + h)} m {F(x + w)} {F(y + h)} l S ");
                            if ((b.Sides & BorderSide.Right) != 0) sb.Append($"{F(x + w)} {F(y)} m {F(x + w)} {F(y + h)} l S ");
                            if ((b.Sides & BorderSide.Bottom) != 0) sb.Append($"{F(x)} {F(y)} m {F(x + w)} {F(y)} l S ");
                            sb.Append("Q\n");
                        }
                    }
                    var content = Encoding.GetEncoding("iso-8859-1").GetBytes(sb.ToString());
                    int co = AddStream("", content);
                    string xo = images.Count == 0 ? "" : " /XObject << " + string.Join(" ", images.Select(i => $"/{i.name} {i.obj} 0 R")) + " >>";
                    kids.Add(Add($"<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {F(pw)} {F(ph)}] /Resources << /Font << /F1 3 0 R /F2 4 0 R /F3 5 0 R /F4 6 0 R >>{xo} >> /Contents {co} 0 R >>"));
                }
            }
            objs[1] = Encoding.ASCII.GetBytes($"<< /Type /Pages /Kids [{string.Join(" ", kids.Select(k => k + " 0 R"))}] /Count {kids.Count} >>");
            var title = options?.DocumentOptions?.Title;
            var sec = PdfSecurity.Create(options?.PasswordSecurityOptions);
            int infoNum = objs.Count + 1;
            string Str(string text) => sec == null ? "(" + Esc(ToAnsi(text)) + ")" : "<" + BitConverter.ToString(sec.Encrypt(infoNum, ToAnsi(text))).Replace("-", "") + ">";
            int info = Add($"<< /Producer {Str("ObneDor report stand-in")}{(string.IsNullOrEmpty(title) ? "" : " /Title " + Str(title))} >>");
            int encrypt = sec == null ? 0 : Add(sec.Dictionary());
            foreach (var kv in streams)
            {
                var data = sec == null ? kv.Value.data : sec.Encrypt(kv.Key, kv.Value.data);
                objs[kv.Key - 1] = Encoding.ASCII.GetBytes($"<< {kv.Value.dict} /Length {data.Length} >>\nstream\n").Concat(data).Concat(Encoding.ASCII.GetBytes("\nendstream")).ToArray();
            }

            var offsets = new List<long>();
            void W(byte[] b) => output.Write(b, 0, b.Length);
            long pos = 0;
            void WS(string s) { var b = Encoding.ASCII.GetBytes(s); W(b); pos += b.Length; }
            WS("%PDF-1.4\n%\u00e2\u00e3\n");
            for (int i = 0; i < objs.Count; i++)
            {
                offsets.Add(pos);
                WS($"{i + 1} 0 obj\n"); W(objs[i]); pos += objs[i].Length; WS("\nendobj\n");
            }
            long xref = pos;
            WS($"xref\n0 {objs.Count + 1}\n0000000000 65535 f \n");
            foreach (var o in offsets) WS(o.ToString("0000000000") + " 00000 n \n");
            var enc = sec == null ? "" : $" /Encrypt {encrypt} 0 R /ID [<{sec.IdHex}> <{sec.IdHex}>]";
            WS($"trailer\n<< /Size {objs.Count + 1} /Root 1 0 R /Info {info} 0 R{enc} >>\nstartxref\n{xref}\n%%EOF\n");
        }

        static string Rgb(Color c) => $"{F(c.R / 255f)} {F(c.G / 255f)} {F(c.B / 255f)}";

        /// <summary>
        /// The font family is ignored here: only the size, bold and italic of the brick's font are
        /// kept, and they pick one of the four standard Helvetica faces. DevExpress PDF export
        /// instead writes text in the report's own fonts.
        /// </summary>
        static void WriteText(StringBuilder sb, Graphics mg, TextBrick t, float x, float y, float w, float h)
        {
            var font = t.Font ?? SystemFonts.DefaultFont;
            float size = font.SizeInPoints;
            int fi = 1 + (font.Bold ? 1 : 0) + (font.Italic ? 2 : 0);
            using (var mf = new Font(FontFamily.GenericSansSerif, size, font.Style, GraphicsUnit.Point))
            {
                float Width(string s) => mg.MeasureString(s, mf, PointF.Empty, StringFormat.GenericTypographic).Width * 72f / mg.DpiX;
                var lines = new List<string>();
                foreach (var raw in t.Text.Replace("\r\n", "\n").Split('\n'))
                {
                    if (!t.WordWrap || Width(raw) <= w) { lines.Add(raw); continue; }
                    var cur = "";
                    foreach (var word in raw.Split(' '))
                    {
                        var tryS = cur.Length == 0 ? word : cur + " " + word;
                        if (Width(tryS) > w && cur.Length > 0) { lines.Add(cur); cur = word; } else cur = tryS;
                    }
                    lines.Add(cur);
                }
                float lh = size * 1.15f, total = lines.Count * lh;
                string n = t.Alignment.ToString();
                float top = n.StartsWith("Middle") ? y + h / 2 + total / 2 : n.StartsWith("Bottom") ? y + total : y + h;
                sb.Append($"BT {Rgb(t.ForeColor)} rg /F{fi} {F(size)} Tf\n");
                for (int i = 0; i < lines.Count; i++)
                {
                    float lw = Width(lines[i]);
                    float lx = n.EndsWith("Center") ? x + (w - lw) / 2 : n.EndsWith("Right") ? x + w - lw : x;
                    float ly = top - (i + 1) * lh + (lh - size) / 2 + size * 0.2f;
                    sb.Append($"1 0 0 1 {F(lx)} {F(ly)} Tm ({Esc(ToAnsi(lines[i]))}) Tj\n");
                }
                sb.Append("ET\n");
            }
        }
    }

    /// <summary>The PDF standard security handler (RC4, 128-bit key, revision 3): open and permissions passwords, permissions.</summary>
    internal sealed class PdfSecurity
    {
        static readonly byte[] Pad = { 0x28, 0xBF, 0x4E, 0x5E, 0x4E, 0x75, 0x8A, 0x41, 0x64, 0x00, 0x4E, 0x56, 0xFF, 0xFA, 0x01, 0x08, 0x2E, 0x2E, 0x00, 0xB6, 0xD0, 0x68, 0x3E, 0x80, 0x2F, 0x0C, 0xA9, 0xFE, 0x64, 0x53, 0x69, 0x7A };
        byte[] key, o, u, id; int p;
        public string IdHex => BitConverter.ToString(id).Replace("-", "");

        public static PdfSecurity Create(PdfPasswordSecurityOptions opt)
        {
            if (opt == null || string.IsNullOrEmpty(opt.OpenPassword) && string.IsNullOrEmpty(opt.PermissionsPassword)) return null;
            var s = new PdfSecurity();
            int perm = -4 & ~(4 | 8 | 16 | 32 | 256 | 512 | 1024 | 2048);
            var po = opt.PermissionsOptions;
            if (po.PrintingPermissions != PrintingPermissions.None) perm |= 4;
            if (po.PrintingPermissions == PrintingPermissions.HighResolution) perm |= 2048;
            if (po.EnableCopying) perm |= 16 | 512;
            switch (po.ChangingPermissions)
            {
                case ChangingPermissions.InsertingDeletingRotating: perm |= 1024; break;
                case ChangingPermissions.FillingSigning: perm |= 256; break;
                case ChangingPermissions.CommentingFillingSigning: perm |= 256 | 32; break;
                case ChangingPermissions.AnyExceptExtractingPages: perm |= 8 | 32 | 256 | 1024; break;
            }
            s.p = perm;
            s.id = Guid.NewGuid().ToByteArray();
            byte[] user = Padded(opt.OpenPassword), owner = Padded(string.IsNullOrEmpty(opt.PermissionsPassword) ? opt.OpenPassword : opt.PermissionsPassword);
            using (var md5 = System.Security.Cryptography.MD5.Create())
            {
                var ok = md5.ComputeHash(owner);
                for (int i = 0; i < 50; i++) ok = md5.ComputeHash(ok);
                var o = Rc4(ok, user);
                for (int i = 1; i <= 19; i++) o = Rc4(ok.Select(b => (byte)(b ^ i)).ToArray(), o);
                s.o = o;
                var k = md5.ComputeHash(user.Concat(o).Concat(BitConverter.GetBytes(perm)).Concat(s.id).ToArray());
                for (int i = 0; i < 50; i++) k = md5.ComputeHash(k);
                s.key = k;
                var uu = Rc4(k, md5.ComputeHash(Pad.Concat(s.id).ToArray()));
                for (int i = 1; i <= 19; i++) uu = Rc4(k.Select(b => (byte)(b ^ i)).ToArray(), uu);
                s.u = uu.Concat(new byte[16]).ToArray();
            }
            return s;
        }
        static byte[] Padded(string pw) { var b = PdfWriter.ToAnsi(pw ?? ""); return b.Take(32).Concat(Pad).Take(32).ToArray(); }
        static string Hex(byte[] b) => BitConverter.ToString(b).Replace("-", "");
        public string Dictionary() => $"<< /Filter /Standard /V 2 /R 3 /Length 128 /O <{Hex(o)}> /U <{Hex(u)}> /P {p} >>";
        public byte[] Encrypt(int objNum, byte[] data)
        {
            using (var md5 = System.Security.Cryptography.MD5.Create())
            {
                var k = md5.ComputeHash(key.Concat(new[] { (byte)objNum, (byte)(objNum >> 8), (byte)(objNum >> 16), (byte)0, (byte)0 }).ToArray());
                return Rc4(k, data);
            }
        }
        static byte[] Rc4(byte[] key, byte[] data)
        {
            var S = Enumerable.Range(0, 256).Select(i => (byte)i).ToArray();
            for (int i = 0, j = 0; i < 256; i++) { j = (j + S[i] + key[i % key.Length]) & 255; var t = S[i]; S[i] = S[j]; S[j] = t; }
            var r = new byte[data.Length];
            for (int n = 0, i = 0, j = 0; n < data.Length; n++)
            {
                i = (i + 1) & 255; j = (j + S[i]) & 255; var t = S[i]; S[i] = S[j]; S[j] = t;
                r[n] = (byte)(data[n] ^ S[(S[i] + S[j]) & 255]);
            }
            return r;
        }
    }

    /// <summary>Rows of a page: text bricks grouped by their top edge, ordered left to right.</summary>
    internal static class Rows
    {
        public static List<List<TextBrick>> Of(Page p) =>
            p.AllBricks().OfType<TextBrick>().GroupBy(t => (int)Math.Round(t.Rect.Y)).OrderBy(g => g.Key).Select(g => g.OrderBy(t => t.Rect.X).ToList()).ToList();
    }

    internal static class HtmlWriter
    {
        /// <summary>
        /// This stub writes only text bricks and pictures. Lines, borders and back colors are
        /// dropped, and all text is set in Arial with only bold kept. DevExpress HTML export draws
        /// lines, borders and backgrounds, and uses each control's font.
        /// </summary>
        public static string Write(List<Page> pages, string title)
        {
            var sb = new StringBuilder();
            sb.Append("<!DOCTYPE html>\n<html><head><meta charset=\"utf-8\"><title>").Append(System.Net.WebUtility.HtmlEncode(title ?? "")).Append("</title></head><body>\n");
            foreach (var p in pages)
            {
                sb.Append($"<div style=\"position:relative;width:{p.PageSize.Width:0}px;height:{p.PageSize.Height:0}px;border:1px solid #ccc;margin-bottom:8px\">\n");
                foreach (var t in p.AllBricks().OfType<TextBrick>().Where(t => !string.IsNullOrEmpty(t.Text)))
                    sb.Append($"<div style=\"position:absolute;left:{t.Rect.X:0}px;top:{t.Rect.Y:0}px;width:{t.Rect.Width:0}px;height:{t.Rect.Height:0}px;font-family:Arial;font-size:{(t.Font?.SizeInPoints ?? 9):0.#}pt{(t.Font != null && t.Font.Bold ? ";font-weight:bold" : "")}\">")
                      .Append(System.Net.WebUtility.HtmlEncode(t.Text).Replace("\n", "<br>")).Append("</div>\n");
                foreach (var im in p.AllBricks().OfType<ImageBrick>().Where(i => i.Image != null))
                    using (var ms = new MemoryStream())
                    {
                        using (var bmp = new Bitmap(im.Image)) bmp.Save(ms, ImageFormat.Png);
                        var r = PageRenderer.Fit(im.Image, im.Rect, im.SizeMode);
                        sb.Append($"<img style=\"position:absolute;left:{r.X:0}px;top:{r.Y:0}px;width:{r.Width:0}px;height:{r.Height:0}px\" src=\"data:image/png;base64,{Convert.ToBase64String(ms.ToArray())}\">\n");
                    }
                sb.Append("</div>\n");
            }
            return sb.Append("</body></html>\n").ToString();
        }
    }

    internal static class RtfWriter
    {
        static string Esc(string s)
        {
            var sb = new StringBuilder();
            foreach (var ch in s)
            {
                if (ch == '\\' || ch == '{' || ch == '}') sb.Append('\\').Append(ch);
                else if (ch == '\n') sb.Append("\\line ");
                else if (ch > 127) sb.Append("\\u").Append((int)(short)ch).Append('?');
                else sb.Append(ch);
            }
            return sb.ToString();
        }
        /// <summary>
        /// This stub writes plain text only: each row of text bricks on a page becomes one
        /// paragraph, with its cells joined by tabs, in a single Arial font. Pictures, lines,
        /// borders and positions are dropped. DevExpress RTF export keeps the page layout,
        /// formatting and images.
        /// </summary>
        public static string Write(List<Page> pages)
        {
            var sb = new StringBuilder("{\\rtf1\\ansi\\deff0{\\fonttbl{\\f0 Arial;}}\\f0\\fs18\n");
            for (int i = 0; i < pages.Count; i++)
            {
                if (i > 0) sb.Append("\\page\n");
                foreach (var row in Rows.Of(pages[i])) sb.Append(Esc(string.Join("\t", row.Select(t => t.Text)))).Append("\\par\n");
            }
            return sb.Append("}\n").ToString();
        }
    }

    /// <summary>A workbook of one sheet: each row of bricks becomes a row of cells (numbers stay numbers).</summary>
    internal static class XlsxWriter
    {
        static string X(string s) => System.Security.SecurityElement.Escape(s ?? "");
        static string Col(int i) { var s = ""; i++; while (i > 0) { int m = (i - 1) % 26; s = (char)('A' + m) + s; i = (i - 1) / 26; } return s; }
        /// <summary>
        /// This stub writes only the text of text bricks, so fonts, colors, borders and pictures
        /// are lost. A cell becomes a number only when its text parses as one in the invariant
        /// culture. DevExpress XLSX export keeps the cells' formatting.
        /// </summary>
        public static void Write(Stream output, List<Page> pages, string sheetName)
        {
            var sheet = new StringBuilder("<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?>\n<worksheet xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\"><sheetData>");
            int r = 0;
            foreach (var p in pages)
                foreach (var row in Rows.Of(p))
                {
                    r++; sheet.Append($"<row r=\"{r}\">");
                    for (int c = 0; c < row.Count; c++)
                    {
                        var text = row[c].Text ?? "";
                        if (double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, out var d))
                            sheet.Append($"<c r=\"{Col(c)}{r}\"><v>{d.ToString(CultureInfo.InvariantCulture)}</v></c>");
                        else sheet.Append($"<c r=\"{Col(c)}{r}\" t=\"inlineStr\"><is><t xml:space=\"preserve\">{X(text)}</t></is></c>");
                    }
                    sheet.Append("</row>");
                }
            sheet.Append("</sheetData></worksheet>");
            using (var zip = new ZipArchive(output, ZipArchiveMode.Create, true))
            {
                void E(string name, string body) { using (var w = new StreamWriter(zip.CreateEntry(name).Open(), new UTF8Encoding(false))) w.Write(body); }
                E("[Content_Types].xml", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Types xmlns=\"http://schemas.openxmlformats.org/package/2006/content-types\"><Default Extension=\"rels\" ContentType=\"application/vnd.openxmlformats-package.relationships+xml\"/><Default Extension=\"xml\" ContentType=\"application/xml\"/><Override PartName=\"/xl/workbook.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml\"/><Override PartName=\"/xl/worksheets/sheet1.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml\"/></Types>");
                E("_rels/.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument\" Target=\"xl/workbook.xml\"/></Relationships>");
                E("xl/workbook.xml", $"<?xml version=\"1.0\" encoding=\"UTF-8\"?><workbook xmlns=\"http://schemas.openxmlformats.org/spreadsheetml/2006/main\" xmlns:r=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships\"><sheets><sheet name=\"{X(string.IsNullOrEmpty(sheetName) ? "Sheet1" : sheetName)}\" sheetId=\"1\" r:id=\"rId1\"/></sheets></workbook>");
                E("xl/_rels/workbook.xml.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet\" Target=\"worksheets/sheet1.xml\"/></Relationships>");
                E("xl/worksheets/sheet1.xml", sheet.ToString());
            }
        }
    }
}
