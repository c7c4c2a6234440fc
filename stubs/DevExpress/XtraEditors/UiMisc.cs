// Stands in for small DevExpress UI pieces the data framework touches: the active skin's colours,
// global editor settings, the rich-edit font switch, a zip archive (handed on to System.IO.Compression)
// and the QR bar-code control (handed on to QRCoder, which draws the code).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using System.IO.Compression;
using System.Linq;

namespace DevExpress.LookAndFeel
{
    public class UserLookAndFeel
    {
        public static UserLookAndFeel Default { get; } = new UserLookAndFeel();
        public UserLookAndFeel ActiveLookAndFeel => this;
        public string SkinName { get; set; } = "DevExpress Style";
        public string ActiveSkinName => SkinName;
        public void SetSkinStyle(string skinName) { SkinName = skinName; }
    }
}
namespace DevExpress.Skins
{
    /// <summary>A skin's named colours; the stand-in's one skin uses the system colours.</summary>
    public class Skin
    {
        public string Name { get; set; }
        public SkinColors Colors { get; } = new SkinColors();
    }
    public class SkinColors
    {
        public Color this[string name]
        {
            get
            {
                switch (name)
                {
                    case "Control": return SystemColors.Control;
                    case "ControlText": return SystemColors.ControlText;
                    case "Window": return SystemColors.Window;
                    case "WindowText": return SystemColors.WindowText;
                    case "Highlight": return SystemColors.Highlight;
                }
                return Color.Empty;
            }
        }
    }
    public static class CommonSkins
    {
        public static Skin GetSkin(LookAndFeel.UserLookAndFeel lookAndFeel) => new Skin { Name = lookAndFeel?.SkinName };
    }
}
namespace DevExpress.XtraEditors
{
    public enum FilterCriteriaDisplayStyle { Default, Text, Visual }
    public static class WindowsFormsSettings
    {
        public static FilterCriteriaDisplayStyle FilterCriteriaDisplayStyle { get; set; }
        public static Utils.DefaultBoolean CompactUIMode { get; set; } = Utils.DefaultBoolean.Default;
    }
    /// <summary>A bar-code control; QR symbology is drawn by QRCoder.</summary>
    public class BarCodeControl : System.Windows.Forms.Control
    {
        public bool AutoModule { get; set; }
        public bool ShowText { get; set; } = true;
        public XtraPrinting.BarCode.BarCodeGeneratorBase Symbology { get; set; }
        public Image ExportToImage(ImageFormat format, int dpi)
        {
            using (var gen = new QRCoder.QRCodeGenerator())
            using (var data = gen.CreateQrCode(Text ?? "", QRCoder.QRCodeGenerator.ECCLevel.M))
            {
                var modules = data.ModuleMatrix;
                int n = modules.Count;
                var w = Math.Max(Size.Width, n); var h = Math.Max(Size.Height, n);
                var bmp = new Bitmap(w, h);
                using (var g = Graphics.FromImage(bmp))
                {
                    g.Clear(BackColor.IsEmpty ? Color.White : BackColor);
                    float cell = Math.Min(w, h) / (float)n;
                    for (int y = 0; y < n; y++)
                        for (int x = 0; x < n; x++)
                            if (modules[y][x]) g.FillRectangle(Brushes.Black, x * cell, y * cell, cell, cell);
                }
                bmp.SetResolution(dpi, dpi);
                return bmp;
            }
        }
    }
}
namespace DevExpress.XtraPrinting.BarCode
{
    public enum QRCodeVersion { AutoVersion = 0 }
    public abstract class BarCodeGeneratorBase { }
    public class QRCodeGenerator : BarCodeGeneratorBase { public QRCodeVersion Version { get; set; } }
}
namespace DevExpress.XtraRichEdit
{
    public static class RichEditControlCompatibility { public static bool UseThemeFonts { get; set; } = true; }
}
namespace DevExpress.Compression
{
    public class ZipItem { public string Name { get; set; } internal string Source; }
    /// <summary>A zip archive built from folders and files, written and read through System.IO.Compression.</summary>
    public class ZipArchive : IDisposable
    {
        readonly List<ZipItem> items = new List<ZipItem>();
        public int Count => items.Count;
        public ZipItem this[int index] => items[index];
        public void AddDirectory(string sourceDirectory) => AddDirectory(sourceDirectory, Path.GetFileName(sourceDirectory.TrimEnd('\\', '/')));
        public void AddDirectory(string sourceDirectory, string pathInArchive)
        {
            var prefix = (pathInArchive ?? "").Trim('/', '\\');
            foreach (var f in Directory.GetFiles(sourceDirectory, "*", SearchOption.AllDirectories))
            {
                var rel = f.Substring(sourceDirectory.TrimEnd('\\', '/').Length).TrimStart('\\', '/').Replace('\\', '/');
                items.Add(new ZipItem { Name = prefix.Length == 0 ? rel : prefix + "/" + rel, Source = f });
            }
        }
        public void AddFile(string fileName, string pathInArchive) => items.Add(new ZipItem { Name = ((pathInArchive ?? "").Trim('/', '\\') + "/" + Path.GetFileName(fileName)).TrimStart('/'), Source = fileName });
        public void Save(string fileName)
        {
            if (File.Exists(fileName)) File.Delete(fileName);
            using (var z = System.IO.Compression.ZipFile.Open(fileName, ZipArchiveMode.Create))
                foreach (var i in items) z.CreateEntryFromFile(i.Source, i.Name);
        }
        public static ZipArchive Read(string fileName)
        {
            var a = new ZipArchive();
            using (var z = System.IO.Compression.ZipFile.OpenRead(fileName))
                foreach (var e in z.Entries) a.items.Add(new ZipItem { Name = e.FullName });
            a.readFrom = fileName;
            return a;
        }
        string readFrom;
        public void Extract(string targetDirectory) { if (readFrom != null) System.IO.Compression.ZipFile.ExtractToDirectory(readFrom, targetDirectory); }
        public void Dispose() { }
    }
}
