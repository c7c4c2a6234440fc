// Stands in for DevExpress.Utils (appearance objects, text options, format info, tool tips, image collections,
// popup menus, layout options) of the DevExpress WinForms suite: plain objects that keep what is set; menus are
// handed on to Windows Forms context menus.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public enum HorzAlignment { Default, Near, Center, Far }
    public enum VertAlignment { Default, Top, Center, Bottom }
    public enum WordWrap { Default, Wrap, NoWrap }
    public enum Trimming { Default, None, Character, Word, EllipsisCharacter, EllipsisWord, EllipsisPath }
    public enum HKeyPrefix { Default, None, Show, Hide }
    public enum FormatType { None, Numeric, DateTime, Custom }
    public enum Locations { Default, Left, Right, Top, Bottom }
    public enum ToolTipIconType { None, Application, Asterisk, Error, Exclamation, Hand, Information, Question, Warning, WindLogo, WindowsLogo = WindLogo }
    public enum ToolTipType { Default, Standard, SuperTip, Flyout }
    public enum ToolTipLocation { Default, BottomLeft, BottomCenter, BottomRight, TopLeft, TopCenter, TopRight, LeftTop, LeftCenter, LeftBottom, RightTop, RightCenter, RightBottom, Fixed }
    public enum ToolTipAnchor { Default, Object, Cursor }
    public enum EditorShowMode { Default, MouseDown, MouseUp, Click, MouseDownFocused, DoubleClick }
    public enum ContextItemAlignment { TopNear, TopFar, BottomNear, BottomFar, Center, NearTop, NearBottom, FarTop, FarBottom, NearCenter, FarCenter, TopCenter, BottomCenter }
    public enum ContextItemVisibility { Auto, Visible, Hidden }
    public enum ToolTipControllerShowEventArgsType { }

    public partial class TextOptions
    {
        public HorzAlignment HAlignment { get; set; }
        public VertAlignment VAlignment { get; set; }
        public WordWrap WordWrap { get; set; }
        public Trimming Trimming { get; set; }
        public HKeyPrefix HotkeyPrefix { get; set; }
        public void Reset() { HAlignment = 0; VAlignment = 0; WordWrap = 0; Trimming = 0; HotkeyPrefix = 0; }
        public void Assign(TextOptions o) { if (o == null) return; HAlignment = o.HAlignment; VAlignment = o.VAlignment; WordWrap = o.WordWrap; Trimming = o.Trimming; HotkeyPrefix = o.HotkeyPrefix; }
        /// <summary>
        /// Only the horizontal and vertical alignment and the no-wrap flag reach the StringFormat
        /// in this stub; Trimming and HotkeyPrefix are ignored, unlike DevExpress, which also
        /// applies trimming and hotkey-prefix handling.
        /// </summary>
        public StringFormat GetStringFormat()
        {
            var f = new StringFormat();
            f.Alignment = HAlignment == HorzAlignment.Center ? StringAlignment.Center : HAlignment == HorzAlignment.Far ? StringAlignment.Far : StringAlignment.Near;
            f.LineAlignment = VAlignment == VertAlignment.Top ? StringAlignment.Near : VAlignment == VertAlignment.Bottom ? StringAlignment.Far : StringAlignment.Center;
            if (WordWrap == WordWrap.NoWrap) f.FormatFlags |= StringFormatFlags.NoWrap;
            return f;
        }
    }
    public partial class AppearanceOptions
    {
        public bool UseFont { get; set; }
        public bool UseForeColor { get; set; }
        public bool UseBackColor { get; set; }
        public bool UseBorderColor { get; set; }
        public bool UseTextOptions { get; set; }
        public bool UseImage { get; set; }
        public bool HighPriority { get; set; }
        public void Reset() { UseFont = UseForeColor = UseBackColor = UseBorderColor = UseTextOptions = UseImage = HighPriority = false; }
        public void Assign(AppearanceOptions o) { if (o == null) return; UseFont = o.UseFont; UseForeColor = o.UseForeColor; UseBackColor = o.UseBackColor; UseBorderColor = o.UseBorderColor; UseTextOptions = o.UseTextOptions; UseImage = o.UseImage; HighPriority = o.HighPriority; }
    }
    /// <summary>An appearance: colours, font and text options that the owner reads; setting a member marks its Use flag.</summary>
    public partial class AppearanceObject : IDisposable
    {
        public static Font DefaultFont { get; set; } = SystemFonts.DefaultFont;
        public static Font DefaultMenuFont { get; set; } = SystemFonts.MenuFont ?? SystemFonts.DefaultFont;
        public event EventHandler Changed;
        Color foreColor, backColor, backColor2, borderColor; Font font; Image image;
        public AppearanceObject() { }
        public AppearanceObject(string name) { Name = name; }
        public AppearanceObject(AppearanceObject main) { Assign(main); }
        /// <summary>
        /// The parent is copied first and then the main appearance is copied over it whole, empty
        /// values included, so nothing of the parent survives; DevExpress instead takes each value
        /// from main only where main's Use flag is set and from the parent otherwise.
        /// </summary>
        public AppearanceObject(AppearanceObject main, AppearanceObject parent) { Assign(parent); Assign(main); }
        public string Name { get; set; }
        public Color ForeColor { get => foreColor; set { foreColor = value; Options.UseForeColor = true; OnChanged(); } }
        public Color BackColor { get => backColor; set { backColor = value; Options.UseBackColor = true; OnChanged(); } }
        public Color BackColor2 { get => backColor2; set { backColor2 = value; OnChanged(); } }
        public Color BorderColor { get => borderColor; set { borderColor = value; Options.UseBorderColor = true; OnChanged(); } }
        public Font Font { get => font ?? DefaultFont; set { font = value; Options.UseFont = true; OnChanged(); } }
        public Image Image { get => image; set { image = value; Options.UseImage = true; OnChanged(); } }
        public System.Drawing.Drawing2D.LinearGradientMode GradientMode { get; set; }
        public FontStyle FontStyleDelta { get; set; }
        public int FontSizeDelta { get; set; }
        public TextOptions TextOptions { get; } = new TextOptions();
        public AppearanceOptions Options { get; } = new AppearanceOptions();
        public Color GetForeColor() => foreColor.IsEmpty ? SystemColors.ControlText : foreColor;
        public Color GetBackColor() => backColor.IsEmpty ? SystemColors.Window : backColor;
        public Font GetFont() => Font;
        public StringFormat GetStringFormat() => TextOptions.GetStringFormat();
        public StringFormat GetStringFormat(TextOptions o) => (o ?? TextOptions).GetStringFormat();
        public SolidBrush GetForeBrush(object cache = null) => new SolidBrush(GetForeColor());
        public SolidBrush GetBackBrush(object cache = null) => new SolidBrush(GetBackColor());
        public bool ShouldSerialize() => Options.UseFont || Options.UseForeColor || Options.UseBackColor;
        public virtual void Assign(AppearanceObject o)
        {
            if (o == null) return;
            foreColor = o.foreColor; backColor = o.backColor; backColor2 = o.backColor2; borderColor = o.borderColor; font = o.font; image = o.image;
            GradientMode = o.GradientMode; FontStyleDelta = o.FontStyleDelta; FontSizeDelta = o.FontSizeDelta;
            TextOptions.Assign(o.TextOptions); Options.Assign(o.Options); OnChanged();
        }
        public void Combine(AppearanceObject o) { if (o == null) return; if (o.Options.UseFont) Font = o.Font; if (o.Options.UseForeColor) ForeColor = o.ForeColor; if (o.Options.UseBackColor) BackColor = o.BackColor; }
        public virtual void Reset() { foreColor = backColor = backColor2 = borderColor = Color.Empty; font = null; image = null; FontStyleDelta = 0; FontSizeDelta = 0; TextOptions.Reset(); Options.Reset(); OnChanged(); }
        /// <summary>
        /// BeginUpdate, EndUpdate and CancelUpdate do nothing in this stub, so every setter raises
        /// Changed at once; DevExpress holds change notifications back while an update is open and
        /// raises them at EndUpdate.
        /// </summary>
        public void BeginUpdate() { }
        public void EndUpdate() { }
        public void CancelUpdate() { }
        public virtual object Clone() { var a = new AppearanceObject(); a.Assign(this); return a; }
        public void DrawString(object cache, string text, Rectangle bounds) { if (cache is GraphicsCache gc) gc.Graphics.DrawString(text, Font, GetForeBrush(), bounds, GetStringFormat()); }
        public void DrawString(object cache, string text, Rectangle bounds, Brush brush) { if (cache is GraphicsCache gc) gc.Graphics.DrawString(text, Font, brush, bounds, GetStringFormat()); }
        public void DrawBackground(object cache, Rectangle bounds) { if (cache is GraphicsCache gc) gc.Graphics.FillRectangle(GetBackBrush(), bounds); }
        public SizeF CalcTextSize(object cache, string s, int width) => TextRenderer.MeasureText(s ?? "", Font, new Size(width, 0));
        public Size CalcDefaultTextSize() => TextRenderer.MeasureText("Wg", Font);
        public Size CalcDefaultTextSize(Graphics g) => CalcDefaultTextSize();
        protected void OnChanged() => Changed?.Invoke(this, EventArgs.Empty);
        public void Dispose() { }
    }
    public partial class SerializableAppearanceObject : AppearanceObject
    {
        public SerializableAppearanceObject() { }
        public SerializableAppearanceObject(AppearanceObject o) { Assign(o); }
        public override object Clone() { var a = new SerializableAppearanceObject(); a.Assign(this); return a; }
    }
    public partial class AppearanceObjectEx : AppearanceObject { }
    public partial class AppearanceDefault
    {
        public AppearanceDefault() { }
        public AppearanceDefault(Color foreColor, Color backColor) { ForeColor = foreColor; BackColor = backColor; }
        public Color ForeColor { get; set; }
        public Color BackColor { get; set; }
        public Font Font { get; set; }
    }
    /// <summary>A named set of appearances created on first use (Row, FocusedRow, HeaderPanel, ...).</summary>
    public partial class BaseAppearanceCollection
    {
        readonly Dictionary<string, AppearanceObject> items = new Dictionary<string, AppearanceObject>();
        protected AppearanceObject Get(string name) { if (!items.TryGetValue(name, out var a)) items[name] = a = Create(name); return a; }
        protected virtual AppearanceObject Create(string name) => new AppearanceObject(name);
        public AppearanceObject this[string name] => Get(name);
        public void Reset() { foreach (var a in items.Values) a.Reset(); }
        public void Assign(BaseAppearanceCollection o) { foreach (var kv in o.items) Get(kv.Key).Assign(kv.Value); }
        public void BeginUpdate() { }
        public void EndUpdate() { }
    }
    public partial class FormatInfo
    {
        public FormatType FormatType { get; set; }
        public string FormatString { get; set; } = "";
        public IFormatProvider Format { get; set; }
        public string GetDisplayText(object val)
        {
            if (val == null || val is DBNull) return "";
            // A format that cannot be applied (036 bCalcEdit's "{#,##0:#,##0.00 \kg}") shows the plain value, as DevExpress does.
            if (!string.IsNullOrEmpty(FormatString) && val is IFormattable f)
                try { return FormatString.Contains("{") ? string.Format(FormatString, val) : f.ToString(FormatString, Format); } catch (FormatException) { }
            return Convert.ToString(val);
        }
        public void Assign(FormatInfo o) { if (o == null) return; FormatType = o.FormatType; FormatString = o.FormatString; Format = o.Format; }
        public void Reset() { FormatType = FormatType.None; FormatString = ""; }
        public bool IsEmpty => FormatType == FormatType.None && string.IsNullOrEmpty(FormatString);
    }
    public partial class PointFloat
    {
        public PointFloat() { }
        public PointFloat(float x, float y) { X = x; Y = y; }
        public float X { get; set; }
        public float Y { get; set; }
    }
    public partial class KeyShortcut
    {
        public static readonly KeyShortcut Empty = new KeyShortcut(Keys.None);
        public KeyShortcut() { }
        public KeyShortcut(Keys key) { Key = key; }
        public Keys Key { get; set; }
        public bool IsExist => Key != Keys.None;
        public override string ToString() => Key == Keys.None ? "" : new KeysConverter().ConvertToString(Key);
    }
    public partial class ToolTipItemBase { public virtual string Text { get; set; } public virtual void Dispose() { } }
    public partial class ToolTipItem : ToolTipItemBase
    {
        public Image Image { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public bool AllowHtmlText { get; set; }
        public ToolTipItemImageOptions ImageOptions { get; } = new ToolTipItemImageOptions();
        public int LeftIndent { get; set; }
    }
    public partial class ToolTipItemImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } }
    public partial class ToolTipTitleItem : ToolTipItem { }
    public partial class ToolTipSeparatorItem : ToolTipItemBase { }
    public partial class ToolTipItemCollection : List<ToolTipItemBase> { public ToolTipItem Add(string text) { var i = new ToolTipItem { Text = text }; Add(i); return i; } }
    public partial class SuperToolTip
    {
        public void Dispose() { foreach (var i in Items) i.Dispose(); Items.Clear(); }
        public ToolTipItemCollection Items { get; } = new ToolTipItemCollection();
        public bool AllowHtmlText { get; set; }
        public DefaultBoolean AllowHtmlTextProperty { get; set; }
        public int MaxWidth { get; set; }
        public bool FixedTooltipWidth { get; set; }
        public ToolTipItem Add(string text) { var i = new ToolTipItem { Text = text }; Items.Add(i); return i; }
        public ToolTipItemBase AddSeparator() { var s = new ToolTipSeparatorItem(); Items.Add(s); return s; }
        public void Setup(SuperToolTipSetupArgs args)
        {
            Items.Clear();
            if (!string.IsNullOrEmpty(args.Title.Text)) Items.Add(args.Title);
            if (!string.IsNullOrEmpty(args.Contents.Text)) Items.Add(args.Contents);
            if (!string.IsNullOrEmpty(args.Footer.Text)) { Items.Add(new ToolTipSeparatorItem()); Items.Add(args.Footer); }
        }
        public string ToolTipText { get { var s = new List<string>(); foreach (var i in Items) if (i is ToolTipItem t && !string.IsNullOrEmpty(t.Text)) s.Add(t.Text); return string.Join(Environment.NewLine, s); } }
        public bool IsEmpty => Items.Count == 0;
    }
    public partial class SuperToolTipSetupArgs
    {
        public ToolTipTitleItem Title { get; } = new ToolTipTitleItem();
        public ToolTipItem Contents { get; } = new ToolTipItem();
        public ToolTipTitleItem Footer { get; } = new ToolTipTitleItem();
        public bool AllowHtmlText { get; set; }
    }
    public partial class ToolTipControlInfo
    {
        public ToolTipControlInfo() { }
        public ToolTipControlInfo(object obj, string text) { Object = obj; Text = text; }
        public ToolTipControlInfo(object obj, string text, string title) { Object = obj; Text = text; Title = title; }
        public ToolTipControlInfo(object obj, string text, bool immediateToolTip, ToolTipIconType iconType) { Object = obj; Text = text; ImmediateToolTip = immediateToolTip; IconType = iconType; }
        public object Object { get; set; }
        public string Text { get; set; }
        public string Title { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipType ToolTipType { get; set; }
        public bool ImmediateToolTip { get; set; }
        public ToolTipIconType IconType { get; set; }
        public Point ToolTipPosition { get; set; }
        public ToolTipLocation ToolTipLocation { get; set; }
        public bool AllowHtmlText { get; set; }
        public DefaultBoolean AllowHtmlTextProperty { get; set; }
        public int Interval { get; set; }
    }
    public partial class ToolTipControllerGetActiveObjectInfoEventArgs : EventArgs
    {
        public ToolTipControllerGetActiveObjectInfoEventArgs(Control c, object selectedObject, ToolTipControlInfo info, Point controlMousePosition)
        { SelectedControl = c; SelectedObject = selectedObject; Info = info; ControlMousePosition = controlMousePosition; }
        public Control SelectedControl { get; }
        public object SelectedObject { get; set; }
        public ToolTipControlInfo Info { get; set; }
        public Point ControlMousePosition { get; }
    }
    public delegate void ToolTipControllerGetActiveObjectInfoEventHandler(object sender, ToolTipControllerGetActiveObjectInfoEventArgs e);
    public partial class ToolTipControllerShowEventArgs : EventArgs
    {
        public string ToolTip { get; set; }
        public string Title { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipIconType IconType { get; set; }
        public ToolTipLocation ToolTipLocation { get; set; }
        public bool AllowHtmlText { get; set; }
        public DefaultBoolean AllowHtmlTextProperty { get; set; }
        public object SelectedObject { get; set; }
        public Control SelectedControl { get; set; }
        public ToolTipType ToolTipType { get; set; }
    }
    /// <summary>Tool-tip controller: shows its texts through a Windows Forms ToolTip.</summary>
    public partial class ToolTipController : Component
    {
        public static ToolTipController DefaultController { get; } = new ToolTipController();
        readonly ToolTip tip = new ToolTip();
        public ToolTipController() { }
        public ToolTipController(IContainer container) { container?.Add(this); }
        public event ToolTipControllerGetActiveObjectInfoEventHandler GetActiveObjectInfo;
        public event EventHandler<ToolTipControllerShowEventArgs> BeforeShow;
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceTitle { get; } = new AppearanceObject();
        public bool AllowHtmlText { get; set; }
        public int AutoPopDelay { get => tip.AutoPopDelay; set => tip.AutoPopDelay = value; }
        public int InitialDelay { get => tip.InitialDelay; set => tip.InitialDelay = value; }
        public int ReshowDelay { get => tip.ReshowDelay; set => tip.ReshowDelay = value; }
        public bool KeepWhileHovered { get; set; }
        public bool Rounded { get; set; }
        public bool ShowBeak { get; set; }
        public bool ShowShadow { get; set; }
        public bool CloseOnClick { get; set; }
        public bool Active { get => tip.Active; set => tip.Active = value; }
        public ToolTipType ToolTipType { get; set; }
        public ToolTipLocation ToolTipLocation { get; set; }
        public ToolTipIconType IconType { get; set; }
        public int IconSize { get; set; }
        public void SetToolTip(Control c, string text) => tip.SetToolTip(c, text);
        public string GetToolTip(Control c) => tip.GetToolTip(c);
        /// <summary>
        /// The super tip is flattened to the plain texts of its items joined by line breaks and
        /// shown as an ordinary Windows Forms tool tip, so titles, separators, images and HTML
        /// formatting are lost; DevExpress draws the super tip itself.
        /// </summary>
        public void SetSuperTip(Control c, SuperToolTip s) => tip.SetToolTip(c, s?.ToolTipText);
        /// <summary>
        /// SetTitle, SetToolTipIconType and SetAllowHtmlText ignore their arguments in this stub,
        /// while DevExpress keeps these settings for each control's hint.
        /// </summary>
        public void SetTitle(Control c, string title) { }
        public void SetToolTipIconType(Control c, ToolTipIconType t) { }
        public void SetAllowHtmlText(Control c, DefaultBoolean v) { }
        /// <summary>
        /// These four ShowHint overloads and HideHint have empty bodies, so no hint appears or
        /// hides; DevExpress shows the given text, or hides the current hint.
        /// </summary>
        public void ShowHint(string text) { }
        public void ShowHint(string text, Point p) { }
        public void ShowHint(string text, string title) { }
        public void ShowHint(ToolTipControlInfo info) { }
        public void ShowHint(ToolTipControllerShowEventArgs e) { BeforeShow?.Invoke(this, e); if (e.SelectedControl != null) tip.Show(e.ToolTip ?? "", e.SelectedControl); }
        public void ShowHint(ToolTipControllerShowEventArgs e, Point screenPoint) { BeforeShow?.Invoke(this, e); if (e.SelectedControl != null) tip.Show(e.ToolTip ?? "", e.SelectedControl, e.SelectedControl.PointToClient(screenPoint)); }
        public void ShowHint(string text, Control c, ToolTipLocation loc) { if (c != null) tip.Show(text, c); }
        public void HideHint() { }
        public ToolTipControllerShowEventArgs CreateShowArgs() => new ToolTipControllerShowEventArgs();
        protected internal void RaiseGetActiveObjectInfo(ToolTipControllerGetActiveObjectInfoEventArgs e) => GetActiveObjectInfo?.Invoke(this, e);
    }
    public partial class ImageCollectionImageOptions { public Image Image { get; set; } }
    /// <summary>A list of images kept with their names (handed on to a Windows Forms ImageList for controls that want one).</summary>
    public partial class ImageCollection : Component, ISupportInitialize
    {
        public ImageCollection() { }
        public ImageCollection(IContainer container) { container?.Add(this); }
        public ImageCollectionStreamer ImageStream { get; set; }
        public Size ImageSize { get; set; } = new Size(16, 16);
        public Color TransparentColor { get; set; }
        public Images Images => images ?? (images = new Images(list.Images, this));
        Images images;
        readonly ImageList list = new ImageList();
        public ImageList ImageList => list;
        // An absent image (resources without their images) takes a blank one, so image indexes stay in step.
        public void AddImage(Image img) => list.Images.Add(img ?? Blank());
        public void AddImage(Image img, string name) => list.Images.Add(name, img ?? Blank());
        /// <summary>
        /// The type, resource name and index are ignored and the image is appended at the end,
        /// unlike DevExpress, which inserts it at the given index; InsertGalleryImage likewise
        /// ignores its path and index.
        /// </summary>
        public void InsertImage(Image img, string name, Type t, string resourceName, int index) => list.Images.Add(name, img ?? Blank());
        public void InsertGalleryImage(string name, string path, Image img, int index) => list.Images.Add(name, img ?? Blank());
        Image Blank() => new Bitmap(ImageSize.Width, ImageSize.Height);
        public void BeginInit() { }
        public void EndInit() { }
        public static Image GetImageListImage(object images, int index)
        {
            if (images is ImageCollection c && index >= 0 && index < c.Images.Count) return c.Images[index];
            if (images is ImageList l && index >= 0 && index < l.Images.Count) return l.Images[index];
            return null;
        }
    }
    public partial class ImageCollectionStreamer
    {
        public ImageCollectionStreamer() { }
        public ImageCollectionStreamer(object owner) { }
    }
    public partial class LayoutUpgradeEventArgs : EventArgs
    {
        public LayoutUpgradeEventArgs(string previousVersion) { PreviousVersion = previousVersion; }
        public string PreviousVersion { get; }
        public string NewHostVersion { get; set; }
    }
    public delegate void LayoutUpgradeEventHandler(object sender, LayoutUpgradeEventArgs e);
    public partial class OptionsLayoutBase
    {
        public static OptionsLayoutBase FullLayout { get; } = new OptionsLayoutBase();
        public string LayoutVersion { get; set; } = "";
    }
    public partial class OptionsColumnLayout
    {
        public bool StoreAppearance { get; set; }
        public bool StoreAllOptions { get; set; }
        public bool AddNewColumns { get; set; } = true;
        public bool RemoveOldColumns { get; set; } = true;
        public bool StoreLayout { get; set; } = true;
        public bool StoreVisualOptions { get; set; }
    }
    public partial class OptionsLayoutGrid : OptionsLayoutBase
    {
        public OptionsColumnLayout Columns { get; } = new OptionsColumnLayout();
        public bool StoreAllOptions { get; set; }
        public bool StoreAppearance { get; set; }
        public bool StoreDataSettings { get; set; } = true;
        public bool StoreVisualOptions { get; set; } = true;
        public bool StoreFormatRules { get; set; }
    }
    public partial class GraphicsCache : IDisposable
    {
        public GraphicsCache(Graphics g) { Graphics = g; }
        public GraphicsCache(PaintEventArgs e) { Graphics = e.Graphics; }
        public Graphics Graphics { get; }
        public Brush GetSolidBrush(Color c) => new SolidBrush(c);
        public Pen GetPen(Color c) => new Pen(c);
        public Pen GetPen(Color c, int width) => new Pen(c, width);
        public void FillRectangle(Brush b, Rectangle r) => Graphics.FillRectangle(b, r);
        public void FillRectangle(Color c, Rectangle r) => Graphics.FillRectangle(GetSolidBrush(c), r);
        public void DrawRectangle(Pen p, Rectangle r) => Graphics.DrawRectangle(p, r);
        public void DrawString(string s, Font f, Brush b, Rectangle r, StringFormat sf) => Graphics.DrawString(s, f, b, r, sf);
        public void DrawString(string s, Font f, Brush b, RectangleF r, StringFormat sf) => Graphics.DrawString(s, f, b, r, sf);
        public void DrawImage(Image i, Rectangle r) => Graphics.DrawImage(i, r);
        public void DrawImage(Image i, Point p) => Graphics.DrawImage(i, p);
        public void DrawLine(Pen p, Point a, Point b) => Graphics.DrawLine(p, a, b);
        public void Dispose() { }
    }
    public partial class DXMouseEventArgs : MouseEventArgs
    {
        public DXMouseEventArgs(MouseButtons b, int clicks, int x, int y, int delta) : base(b, clicks, x, y, delta) { }
        public bool Handled { get; set; }
        public static DXMouseEventArgs GetMouseArgs(MouseEventArgs e) => e as DXMouseEventArgs ?? new DXMouseEventArgs(e.Button, e.Clicks, e.X, e.Y, e.Delta);
        public static DXMouseEventArgs GetMouseArgs(Control c, EventArgs e) { var p = c.PointToClient(Control.MousePosition); return new DXMouseEventArgs(Control.MouseButtons, 1, p.X, p.Y, 0); }
    }
    public partial class ContextItemClickEventArgs : EventArgs
    {
        public object Item { get; set; }
        public object DataItem { get; set; }
        public Rectangle ScreenBounds { get; set; }
    }
    public static partial class ResourceImageHelper
    {
        /// <summary>
        /// This stub always gives null, whereas DevExpress loads the named image from the
        /// assembly's resources; if that null is passed to ImageCollection.AddImage, it becomes a
        /// blank image.
        /// </summary>
        public static Image CreateImageFromResources(string name, System.Reflection.Assembly asm) => null;
    }
}

namespace DevExpress.Utils.Drawing
{
    public enum ObjectState { Normal = 0, Hot = 1, Pressed = 2, Disabled = 4, Selected = 8 }
    public enum ImageLayoutMode { Default, TopLeft, TopCenter, TopRight, MiddleLeft, MiddleCenter, MiddleRight, BottomLeft, BottomCenter, BottomRight, Stretch, ZoomInside, ZoomOutside, StretchHorizontal, StretchVertical, Squeeze }
    public partial class ObjectInfoArgs
    {
        public Rectangle Bounds { get; set; }
        public ObjectState State { get; set; }
        public GraphicsCache Cache { get; set; }
        public Graphics Graphics => Cache?.Graphics;
    }
    public partial class StyleObjectInfoArgs : ObjectInfoArgs { public AppearanceObject Appearance { get; set; } = new AppearanceObject(); }
    public partial class HeaderObjectInfoArgs : StyleObjectInfoArgs { public string Caption { get; set; } public Rectangle CaptionRect { get; set; } }
    public partial class GraphicsInfoArgs : EventArgs { public GraphicsCache Cache { get; set; } public Graphics Graphics => Cache?.Graphics; public Rectangle Bounds { get; set; } }
    public partial class DrawElementInfo { public ObjectInfoArgs ElementInfo { get; set; } public Rectangle Bounds { get; set; } public bool Visible { get; set; } = true; }
    public partial class ObjectPainter { public virtual void DrawObject(ObjectInfoArgs e) { } public virtual Rectangle CalcObjectMinBounds(ObjectInfoArgs e) => e.Bounds; }
    public static partial class ObjectPainterHelper { public static void DrawObject(GraphicsCache cache, ObjectPainter p, ObjectInfoArgs e) { e.Cache = cache; p?.DrawObject(e); } }
}

namespace DevExpress.Utils.Menu
{
    public enum DXMenuItemPriority { Low, Normal, High }
    /// <summary>A popup-menu item; it is shown as a ToolStripMenuItem of a ContextMenuStrip and raises Click from it.</summary>
    public partial class DXMenuItem
    {
        public DXMenuItem() { }
        public DXMenuItem(string caption) { Caption = caption; }
        public DXMenuItem(string caption, EventHandler click) { Caption = caption; if (click != null) Click += click; }
        public DXMenuItem(string caption, EventHandler click, Image image) : this(caption, click) { Image = image; }
        /// <summary>
        /// The disabled image is dropped here and only Image is set, while DevExpress also keeps it
        /// as ImageDisabled; the overload below drops the large images in the same way.
        /// </summary>
        public DXMenuItem(string caption, EventHandler click, Image image, Image imageDisabled) : this(caption, click) { Image = image; }
        public DXMenuItem(string caption, EventHandler click, Image image, Image imageDisabled, Image largeImage, Image largeImageDisabled) : this(caption, click) { Image = image; }
        public string Caption { get; set; }
        public Image Image { get; set; }
        public Image ImageDisabled { get; set; }
        public DXMenuItemImageOptions ImageOptions { get; } = new DXMenuItemImageOptions();
        public object SvgImage { get; set; }
        public bool Enabled { get; set; } = true;
        public bool Visible { get; set; } = true;
        public bool BeginGroup { get; set; }
        public object Tag { get; set; }
        public Keys Shortcut { get; set; }
        public DXMenuItemPriority MenuItemPriority { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public SuperToolTip SuperTip { get; set; }
        public event EventHandler Click;
        public void GenerateClickEvent() => OnClick();
        protected virtual void OnClick() => Click?.Invoke(this, EventArgs.Empty);
        internal virtual ToolStripItem ToToolStrip()
        {
            var t = new ToolStripMenuItem(Caption, ImageOptions.Image ?? Image) { Enabled = Enabled, Visible = Visible, Tag = this };
            t.Click += (s, e) => OnClick();
            return t;
        }
    }
    public partial class DXMenuItemImageOptions { public Image Image { get; set; } public object SvgImage { get; set; } public Size SvgImageSize { get; set; } }
    public partial class DXMenuCheckItem : DXMenuItem
    {
        public DXMenuCheckItem() { }
        public DXMenuCheckItem(string caption) : base(caption) { }
        public DXMenuCheckItem(string caption, bool check) : base(caption) { Checked = check; }
        public DXMenuCheckItem(string caption, bool check, Image image, EventHandler checkedChanged) : base(caption) { Checked = check; Image = image; if (checkedChanged != null) CheckedChanged += checkedChanged; }
        bool chk;
        public bool Checked { get => chk; set { if (chk == value) return; chk = value; CheckedChanged?.Invoke(this, EventArgs.Empty); } }
        public event EventHandler CheckedChanged;
        protected override void OnClick() { Checked = !Checked; base.OnClick(); }
    }
    public partial class DXMenuItemCollection : List<DXMenuItem>
    {
        public new int Add(DXMenuItem item) { base.Add(item); item.Collection = this; return Count - 1; }
        public void AddRange(DXMenuItem[] items) => base.AddRange(items);
        public new void Remove(DXMenuItem item) => base.Remove(item);
    }
    public partial class DXSubMenuItem : DXMenuItem
    {
        public DXSubMenuItem() { }
        public DXSubMenuItem(string caption) : base(caption) { }
        public DXSubMenuItem(string caption, EventHandler beforePopup) : base(caption) { if (beforePopup != null) BeforePopup += beforePopup; }
        public DXMenuItemCollection Items { get; } = new DXMenuItemCollection();
        public event EventHandler BeforePopup;
        internal override ToolStripItem ToToolStrip()
        {
            var t = new ToolStripMenuItem(Caption, ImageOptions.Image ?? Image) { Enabled = Enabled, Visible = Visible, Tag = this };
            t.DropDownOpening += (s, e) => { BeforePopup?.Invoke(this, EventArgs.Empty); t.DropDownItems.Clear(); foreach (var i in Items) { if (i.BeginGroup) t.DropDownItems.Add(new ToolStripSeparator()); t.DropDownItems.Add(i.ToToolStrip()); } };
            t.DropDownItems.Add(new ToolStripMenuItem(""));
            return t;
        }
    }
    public enum MenuViewType { Menu, RibbonMiniToolbar }
    public partial class DXPopupMenu : DXSubMenuItem
    {
        public DXPopupMenu() { }
        public DXPopupMenu(EventHandler beforePopup) : base("", beforePopup) { }
        public MenuViewType MenuViewType { get; set; }
        public ContextMenuStrip ToContextMenuStrip()
        {
            var m = new ContextMenuStrip();
            foreach (var i in Items) { if (i.BeginGroup && m.Items.Count > 0) m.Items.Add(new ToolStripSeparator()); m.Items.Add(i.ToToolStrip()); }
            return m;
        }
        public void ShowPopup(Control control, Point pos) { if (control != null && Items.Count > 0) (shown = ToContextMenuStrip()).Show(control, pos); }
    }
    public static partial class MenuManagerHelper
    {
        public static IDXMenuManager GetMenuManager(object lookAndFeel, object control = null) => null;
        public static void ShowMenu(DXPopupMenu menu, object lookAndFeel, IDXMenuManager manager, Control control, Point pos) => menu?.ShowPopup(control, pos);
    }
    public interface IDXMenuManager
    {
        void ShowPopupMenu(DXPopupMenu menu, Control control, Point pos);
    }
}
