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
    public enum LookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, Skin }
    /// <summary>A control's look and feel; one that uses the default follows UserLookAndFeel.Default.</summary>
    public partial class UserLookAndFeel
    {
        public static UserLookAndFeel Default { get; } = new UserLookAndFeel(null) { UseDefaultLookAndFeel = false };
        public UserLookAndFeel() : this(null) { }
        public UserLookAndFeel(object owner) { Owner = owner; }
        public object Owner { get; }
        public event System.EventHandler StyleChanged;
        string skinName = "DevExpress Style";
        public bool UseDefaultLookAndFeel { get; set; } = true;
        public bool UseWindowsXPTheme { get; set; }
        public LookAndFeelStyle Style { get; set; } = LookAndFeelStyle.Skin;
        public UserLookAndFeel ActiveLookAndFeel => UseDefaultLookAndFeel && this != Default ? Default : this;
        public string SkinName { get => skinName; set { skinName = value; OnStyleChanged(); } }
        public string ActiveSkinName => ActiveLookAndFeel.skinName;
        public LookAndFeelStyle ActiveStyle => ActiveLookAndFeel.Style;
        public string ActiveSvgPaletteName => ActiveLookAndFeel.SkinPaletteName;
        public string SkinPaletteName { get; set; } = "";
        public System.Drawing.Color SkinMaskColor { get; set; }
        public System.Drawing.Color SkinMaskColor2 { get; set; }
        public void SetSkinStyle(string skinName) { Style = LookAndFeelStyle.Skin; SkinName = skinName; UseDefaultLookAndFeel = false; }
        public void SetSkinStyle(string skinName, string palette) { SkinPaletteName = palette ?? ""; SetSkinStyle(skinName); }
        public void SetSkinStyle(object skinSvgPalette) { SetSkinStyle(System.Convert.ToString(skinSvgPalette)); }
        public void SetStyle(LookAndFeelStyle style, bool useWindowsXPTheme, bool useDefaultLookAndFeel) { Style = style; UseWindowsXPTheme = useWindowsXPTheme; UseDefaultLookAndFeel = useDefaultLookAndFeel; OnStyleChanged(); }
        public void SetStyle(LookAndFeelStyle style, bool useWindowsXPTheme, bool useDefaultLookAndFeel, string skinName) { skinName = skinName ?? this.skinName; this.skinName = skinName; SetStyle(style, useWindowsXPTheme, useDefaultLookAndFeel); }
        public void SetDefaultStyle() { UseDefaultLookAndFeel = true; OnStyleChanged(); }
        public void SetFlatStyle() => SetStyle(LookAndFeelStyle.Flat, false, false);
        public void SetUltraFlatStyle() => SetStyle(LookAndFeelStyle.UltraFlat, false, false);
        public void SetStyle3D() => SetStyle(LookAndFeelStyle.Style3D, false, false);
        public void SetOffice2003Style() => SetStyle(LookAndFeelStyle.Office2003, false, false);
        public void SetWindowsXPStyle() => SetStyle(LookAndFeelStyle.Flat, true, false);
        public void Assign(UserLookAndFeel o) { if (o == null) return; skinName = o.skinName; Style = o.Style; UseDefaultLookAndFeel = o.UseDefaultLookAndFeel; UseWindowsXPTheme = o.UseWindowsXPTheme; OnStyleChanged(); }
        public void Reset() { UseDefaultLookAndFeel = true; }
        public void UpdateStyleSettings() => OnStyleChanged();
        public bool ShouldSerialize() => !UseDefaultLookAndFeel;
        public void Dispose() { }
        protected virtual void OnStyleChanged() { StyleChanged?.Invoke(this, System.EventArgs.Empty); }
        /// <summary>
        /// Fixed values in this stub: the touch scale factor is always 1 and touch UI is always
        /// off, whereas DevExpress reports the scale and touch mode that the application has set.
        /// </summary>
        public string GetTouchScaleFactor2() => "1";
        public float GetTouchScaleFactor() => 1f;
        public bool GetTouchUI() => false;
        public bool CompactUIModeForced { get; set; }
    }
    public partial class DefaultLookAndFeel : System.ComponentModel.Component
    {
        public DefaultLookAndFeel() { }
        public DefaultLookAndFeel(System.ComponentModel.IContainer c) { c?.Add(this); }
        public UserLookAndFeel LookAndFeel => UserLookAndFeel.Default;
        public void EnableBonusSkins() { }
    }
    public static partial class LookAndFeelHelper
    {
        /// <summary>
        /// This stub hands the colour back unchanged, whatever the look and feel; DevExpress maps a
        /// system colour to the matching colour of the active skin.
        /// </summary>
        public static System.Drawing.Color GetSystemColor(UserLookAndFeel lookAndFeel, System.Drawing.Color color) => color;
        public static System.Drawing.Color GetSystemColorEx(UserLookAndFeel lookAndFeel, System.Drawing.Color color) => color;
        public static void ForceDefaultLookAndFeelChanged() => UserLookAndFeel.Default.UpdateStyleSettings();
    }
}
namespace DevExpress.Skins
{
    /// <summary>A skin's named colours and elements; the stand-in's skins use the system colours.</summary>
    public partial class Skin
    {
        public static string DefaultSkinPaletteName = "DefaultSkinPalette";
        public string Name { get; set; }
        public SkinColors Colors { get; } = new SkinColors();
        public SkinProperties Properties { get; } = new SkinProperties();
        readonly System.Collections.Generic.Dictionary<string, SkinElement> elements = new System.Collections.Generic.Dictionary<string, SkinElement>();
        public SkinElement this[string elementName] { get { if (!elements.TryGetValue(elementName ?? "", out var e)) elements[elementName ?? ""] = e = new SkinElement { ElementName = elementName }; return e; } }
        public SkinElement GetElement(string name) => this[name];
        public SvgPalettes CustomSvgPalettes { get; } = new SvgPalettes();
        public SvgPalettes SvgPalettes { get; } = new SvgPalettes();
    }
    public partial class SkinSvgPalette : Utils.Svg.SvgPalette { public Utils.Svg.SvgPalette CustomPalette { get; set; } }
    /// <summary>A skin's palettes by name, made on first use.</summary>
    public partial class SvgPalettes
    {
        readonly System.Collections.Generic.Dictionary<string, SkinSvgPalette> map = new System.Collections.Generic.Dictionary<string, SkinSvgPalette>();
        public SkinSvgPalette this[string name] { get { name = name ?? ""; if (!map.TryGetValue(name, out var p)) map[name] = p = new SkinSvgPalette { Name = name }; return p; } }
        public System.Collections.Generic.IEnumerable<string> Keys => map.Keys;
        public int Count => map.Count;
    }
    public partial class SkinProperties : System.Collections.Generic.Dictionary<string, object> { public object GetProperty(string n) => TryGetValue(n, out var v) ? v : null; public bool GetBoolean(string n) => GetProperty(n) is bool b && b; public int GetInteger(string n) => GetProperty(n) is int i ? i : 0; }
    public partial class SkinColors
    {
        readonly System.Collections.Generic.Dictionary<string, Color> set = new System.Collections.Generic.Dictionary<string, Color>();
        public Color this[string name]
        {
            get
            {
                if (set.TryGetValue(name ?? "", out var c)) return c;
                // A colour that was never set falls back here to a Windows system colour or a
                // fixed colour, and any other name gives Color.Empty; DevExpress reads these
                // colours from the active skin's data.
                switch (name)
                {
                    case "Control": return SystemColors.Control;
                    case "ControlText": return SystemColors.ControlText;
                    case "Window": return SystemColors.Window;
                    case "WindowText": return SystemColors.WindowText;
                    case "Highlight": return SystemColors.Highlight;
                    case "HighlightText": return SystemColors.HighlightText;
                    case "DisabledText": return SystemColors.GrayText;
                    case "Critical": return Color.Red;
                    case "Warning": return Color.Orange;
                    case "Information": return Color.SteelBlue;
                    case "Question": return Color.SteelBlue;
                }
                return Color.Empty;
            }
            set => set[name ?? ""] = value;
        }
        public Color GetColor(string name) => this[name];
        public Color GetColor(string name, Color defaultColor) { var c = this[name]; return c.IsEmpty ? defaultColor : c; }
    }
    public partial class SkinColor
    {
        public Color BackColor { get; set; }
        public Color BackColor2 { get; set; }
        public Color ForeColor { get; set; }
        public Color SolidImageCenterColor { get; set; }
        public Color SolidImageCenterColor2 { get; set; }
        public Color BorderColor { get; set; }
        public Color GetBackColor() => BackColor;
        public Color GetForeColor() => ForeColor;
    }
    public enum SkinProductId { Common, Editors, Grid, Bars, Ribbon, Docking, Tab, Navigation, Layout, Form }
    public partial class SkinElement
    {
        public string ElementName { get; set; }
        public SkinColor Color { get; } = new SkinColor();
        public SkinProperties Properties { get; } = new SkinProperties();
        public object Image { get; set; } = new SkinImage();
        public object Glyph { get; set; }
        public System.Drawing.Size Size { get; set; }
    }
    public partial class SkinContainer { public SkinContainer(string name) { SkinName = name; } public string SkinName { get; } public string SkinNameCore => SkinName; public bool IsBonus { get; set; } public string ToolTip { get; set; } }
    public partial class SkinContainerCollection : System.Collections.Generic.List<SkinContainer>
    {
        public SkinContainer this[string name] => Find(s => string.Equals(s.SkinName, name, System.StringComparison.OrdinalIgnoreCase));
        public bool Contains(string name) => this[name] != null;
    }
    /// <summary>The registered skins: the built-in names plus those of assemblies registered with RegisterAssembly
    /// (each public class's string[] SkinInfo* properties name one skin).</summary>
    public partial class SkinManager
    {
        public static SkinManager Default { get; } = new SkinManager();
        public SkinManager() { foreach (var n in new[] { "DevExpress Style", "DevExpress Dark Style", "Office 2019 Colorful", "Basic", "The Bezier", "Office 2016 Colorful", "Office 2013", "VS2010", "Seven Classic", "Visual Studio 2013 Blue" }) Skins.Add(new SkinContainer(n)); }
        public SkinContainerCollection Skins { get; } = new SkinContainerCollection();
        public static bool AllowFormSkins { get; private set; } = true;
        public static bool AllowMdiFormSkins { get; private set; } = true;
        public static void EnableFormSkins() { AllowFormSkins = true; }
        public static void DisableFormSkins() { AllowFormSkins = false; }
        public static void EnableMdiFormSkins() { AllowMdiFormSkins = true; }
        public static void DisableMdiFormSkins() { AllowMdiFormSkins = false; }
        /// <summary>
        /// This stub always enables form skins, while DevExpress enables them only when the program
        /// is not running on Windows Vista.
        /// </summary>
        public static void EnableFormSkinsIfNotVista() { AllowFormSkins = true; }
        public static SkinElement GetSkinElement(SkinProductId product, LookAndFeel.UserLookAndFeel lookAndFeel, string elementName) => CommonSkins.GetSkin(lookAndFeel)[elementName];
        public Skin GetSkin(SkinProductId product, LookAndFeel.UserLookAndFeel lookAndFeel) => CommonSkins.GetSkin(lookAndFeel);
        public Skin GetSkin(SkinProductId product, string skinName) => CommonSkins.GetSkinByName(skinName);
        public Skin GetValidSkin(SkinProductId product, LookAndFeel.UserLookAndFeel lookAndFeel) => CommonSkins.GetSkin(lookAndFeel);
        public bool RegisterAssembly(System.Reflection.Assembly asm)
        {
            bool any = false;
            foreach (var t in asm.GetExportedTypes())
                foreach (var p in t.GetProperties())
                    if (p.Name.StartsWith("SkinInfo") && p.PropertyType == typeof(string[]) && !t.IsAbstract && t.GetConstructor(System.Type.EmptyTypes) != null)
                    {
                        var info = (string[])p.GetValue(System.Activator.CreateInstance(t));
                        if (info != null && info.Length > 0 && !Skins.Contains(info[0])) { Skins.Add(new SkinContainer(info[0])); any = true; }
                    }
            return any;
        }
        /// <summary>
        /// Empty in this stub, so a creator passed here adds no skin, unlike DevExpress, which
        /// registers the skin with the manager.
        /// </summary>
        public void RegisterSkin(object creator) { }
        public static void RegisterSkins(System.Reflection.Assembly asm) => Default.RegisterAssembly(asm);
    }
    public static partial class CommonSkins
    {
        static readonly System.Collections.Generic.Dictionary<string, Skin> skins = new System.Collections.Generic.Dictionary<string, Skin>();
        internal static Skin GetSkinByName(string name) { name = name ?? ""; if (!skins.TryGetValue(name, out var s)) skins[name] = s = new Skin { Name = name }; return s; }
        public static Skin GetSkin(LookAndFeel.UserLookAndFeel lookAndFeel) => GetSkinByName((lookAndFeel ?? LookAndFeel.UserLookAndFeel.Default).ActiveSkinName);
        public static Skin GetSkin(object provider) => GetSkin(provider as LookAndFeel.UserLookAndFeel);
        public const string SkinForm = "Form", SkinLabel = "Label", SkinGroupPanel = "GroupPanel", SkinTextBorder = "TextBorder", SkinButton = "Button", SkinToolTipWindow = "ToolTipWindow";
    }
    public static partial class GridSkins
    {
        public static Skin GetSkin(LookAndFeel.UserLookAndFeel lookAndFeel) => CommonSkins.GetSkin(lookAndFeel);
        public static Skin GetSkin(object provider) => CommonSkins.GetSkin(provider as LookAndFeel.UserLookAndFeel);
        public const string SkinGridEvenRow = "GridEvenRow", SkinGridOddRow = "GridOddRow", SkinGridGroupPanel = "GridGroupPanel", SkinGridRow = "GridRow", SkinHeader = "Header", SkinGridLine = "GridLine";
    }
    public static partial class TabSkins
    {
        public static Skin GetSkin(LookAndFeel.UserLookAndFeel lookAndFeel) => CommonSkins.GetSkin(lookAndFeel);
        public const string SkinTabPane = "TabPane", SkinTabHeader = "TabHeader";
    }
    public static partial class EditorsSkins { public static Skin GetSkin(LookAndFeel.UserLookAndFeel l) => CommonSkins.GetSkin(l); public const string SkinTextBox = "TextBox"; }
    public static partial class BarSkins { public static Skin GetSkin(LookAndFeel.UserLookAndFeel l) => CommonSkins.GetSkin(l); }
    public static partial class RibbonSkins { public static Skin GetSkin(LookAndFeel.UserLookAndFeel l) => CommonSkins.GetSkin(l); }
    public static partial class DockingSkins { public static Skin GetSkin(LookAndFeel.UserLookAndFeel l) => CommonSkins.GetSkin(l); }
    public static partial class NavBarSkins { public static Skin GetSkin(LookAndFeel.UserLookAndFeel l) => CommonSkins.GetSkin(l); }
}
namespace DevExpress.UserSkins
{
    /// <summary>The bonus skins: registering adds their names to the skin manager.</summary>
    public static partial class BonusSkins
    {
        public static void Register() { foreach (var n in new[] { "Coffee", "Liquid Sky", "London Liquid Sky", "Glass Oceans", "Stardust", "Xmas 2008 Blue", "Valentine", "McSkin", "Summer 2008", "Pumpkin", "Dark Side", "Springtime", "Darkroom", "Foggy", "High Contrast", "Seven", "Sharp", "Sharp Plus", "Caramel", "Money Twins", "Lilian", "iMaginary", "Black", "Blue" }) if (!Skins.SkinManager.Default.Skins.Contains(n)) Skins.SkinManager.Default.Skins.Add(new Skins.SkinContainer(n) { IsBonus = true }); }
    }
}
namespace DevExpress.XtraEditors
{
    public enum FilterCriteriaDisplayStyle { Default, Text, Visual }
    public static partial class WindowsFormsSettings
    {
        public static FilterCriteriaDisplayStyle FilterCriteriaDisplayStyle { get; set; }
        public static Utils.DefaultBoolean CompactUIMode { get; set; } = Utils.DefaultBoolean.Default;
    }
    /// <summary>A bar-code control; QR symbology is drawn by QRCoder.</summary>
    public partial class BarCodeControl : System.Windows.Forms.Control
    {
        public bool AutoModule { get; set; }
        public bool ShowText { get; set; } = true;
        public XtraPrinting.BarCode.BarCodeGeneratorBase Symbology { get; set; }
        /// <summary>
        /// This stub always draws a QR code of Text at error-correction level M, whatever Symbology
        /// holds, and it ignores ShowText and AutoModule; DevExpress renders the chosen symbology
        /// with its own options.
        /// </summary>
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
    public enum QRCodeVersion { AutoVersion = 0, Version1 = 1 }
    public abstract partial class BarCodeGeneratorBase { }
    public partial class QRCodeGenerator : BarCodeGeneratorBase { public QRCodeVersion Version { get; set; } }
}
namespace DevExpress.XtraRichEdit
{
    public static partial class RichEditControlCompatibility { public static bool UseThemeFonts { get; set; } = true; }
}
namespace DevExpress.Compression
{
    public partial class ZipItem { public string Name { get; set; } internal string Source; }
    /// <summary>A zip archive built from folders and files, written and read through System.IO.Compression.</summary>
    public partial class ZipArchive : IDisposable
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
            if (SaveSun(fileName)) return;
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
