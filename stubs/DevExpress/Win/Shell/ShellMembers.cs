// Stands in for members of DevExpress WinForms controls that the window framework's shell (main MDI window,
// menus, login, users and rights screens) calls: menu managers, merged menus, navigation bar links,
// tabbed-document footers, popup hiding and editor context images. Looks keep what is set.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class BaseEdit { public object MenuManager { get; set; } }
    public partial class ProgressBarControl { public IStyleController StyleController { get; set; } }
    public partial class CheckedListBoxControl { public string CheckMember { get; set; } }
    public enum PopupAnimation { Default, None, Fade, Slide, SystemDefault }
    public static partial class WindowsFormsSettings
    {
        public static Utils.DefaultBoolean AllowHoverAnimation { get; set; } = Utils.DefaultBoolean.Default;
        public static PopupAnimation PopupAnimation { get; set; } = PopupAnimation.Default;
    }
}
namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTextEdit { public Image ContextImage { get; set; } }
}
namespace DevExpress.XtraEditors.ViewInfo
{
    public partial class TextEditViewInfo { public Image ContextImage { get; set; } }
}
namespace DevExpress.XtraBars
{
    public partial class BarItem { public BarItemEventFireMode ItemClickFireMode { get; set; } }
    public partial class Bar
    {
        /// <summary>Takes back what merging brought in: the links to items of other bar managers.</summary>
        public void UnMerge()
        {
            foreach (var l in ItemLinks.Where(l => l.Item.Manager != null && Manager != null && l.Item.Manager != Manager).ToList()) ItemLinks.Remove(l);
        }
    }
}
namespace DevExpress.XtraBars.Docking2010.Views
{
    public partial class BaseDocument { public string Footer { get; set; } }
    public partial class BaseViewController
    {
        public BaseView View => view;
        /// <summary>Documents never float here, so all are docked already.</summary>
        public void DockAll() { }
        /// <summary>Moves the document to the given position in the view's tab order.</summary>
        public bool Move(BaseDocument d, int position)
        {
            if (d == null || !view.Documents.Remove(d)) return false;
            view.Documents.Insert(Math.Max(0, Math.Min(position, view.Documents.Count)), d);
            return true;
        }
    }
}
namespace DevExpress.XtraBars.Docking2010.Views.Tabbed
{
    public partial class TabbedView { public BaseDocument ActiveFloatDocument => null; }
}
namespace DevExpress.Utils.Menu
{
    public partial class DXPopupMenu
    {
        internal ContextMenuStrip shown;
        public void HidePopup() { shown?.Close(); shown = null; }
        public void Show(Control owner, Point location) { shown = ToContextMenuStrip(); shown.Show(owner, location); }
    }
}
namespace DevExpress.Utils
{
    public partial class ImageCollection { public void Clear() => Images.Clear(); }
}
namespace DevExpress.XtraTreeList
{
    public partial class TreeList { public XtraEditors.Controls.BorderStyles BorderStyle { get; set; } }
}
namespace DevExpress.XtraNavBar
{
    public partial class NavBarHitInfo { public bool InGroupButton { get; set; } }
    public partial class NavBarItem
    {
        /// <summary>The links that show this item in the nav bar's groups.</summary>
        public List<NavBarItemLink> Links => NavBar == null ? new List<NavBarItemLink>() : NavBar.Groups.SelectMany(g => g.ItemLinks).Where(l => l.Item == this).ToList();
    }
    public partial class NavLinkCollection
    {
        /// <summary>Removes the links that show the item.</summary>
        public void Remove(NavBarItem item) { RemoveAll(l => l.Item == item); owner?.NavBar?.Rebuild(); }
        public void Move(int from, int to)
        {
            if (from < 0 || from >= Count) return;
            var l = this[from]; RemoveAt(from); Insert(Math.Max(0, Math.Min(to, Count)), l);
            owner?.NavBar?.Rebuild();
        }
    }
    public partial class NavBarControl
    {
        public event EventHandler NavPaneStateChanged;
        internal void RaiseNavPaneStateChanged() => NavPaneStateChanged?.Invoke(this, EventArgs.Empty);
    }
}
namespace DevExpress.Xpo.Metadata
{
    public sealed partial class ReflectionClassInfo { public static bool SuppressSuspiciousMemberInheritanceCheck { get; set; } }
}
namespace DevExpress.Data.Helpers
{
    public static partial class ServerModeCore
    {
        /// <summary>Server-mode filters compare text without regard to case for every source.</summary>
        public static bool DefaultForceCaseInsensitiveForAnySource { get; set; }
    }
}
namespace DevExpress.LookAndFeel
{
    /// <summary>The style in effect, numbered as LookAndFeelStyle so the two compare.</summary>
    public enum ActiveLookAndFeelStyle { Flat, UltraFlat, Style3D, Office2003, Skin, WindowsXP }
}
namespace DevExpress.Skins
{
    public enum SkinCategory { Default, Bonus, Office, Theme, Custom }
    /// <summary>Skin categories: the vector (SVG) skins the program names are in Default, others in Bonus.</summary>
    public static partial class SkinCollectionHelper
    {
        static readonly string[] vektorove = { "Basic", "The Bezier", "Office 2019 Colorful", "Office 2019 Black", "Office 2019 White", "Office 2019 Dark Gray", "WXI", "Office 2016 Colorful" };
        public static SkinCategory GetSkinCategory(string skinName) => Array.IndexOf(vektorove, skinName) >= 0 ? SkinCategory.Default : SkinCategory.Bonus;
    }
    public partial class SvgPaletteKey
    {
        public SvgPaletteKey(string name) { Name = name; }
        public string Name { get; }
    }
    /// <summary>The palettes by key, as a skin lists its custom palettes.</summary>
    public partial class SvgPalettes : IEnumerable<KeyValuePair<SvgPaletteKey, Utils.Svg.SvgPalette>>
    {
        public IEnumerator<KeyValuePair<SvgPaletteKey, Utils.Svg.SvgPalette>> GetEnumerator() =>
            map.Select(p => new KeyValuePair<SvgPaletteKey, Utils.Svg.SvgPalette>(new SvgPaletteKey(p.Key), p.Value)).ToList().GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => GetEnumerator();
    }
    public partial class SkinSvgPalette
    {
        public void SetCustomPalette(Utils.Svg.SvgPalette palette, bool raiseChanged) { CustomPalette = palette; }
    }
}
namespace DevExpress.Utils.Menu
{
    /// <summary>A menu header: a caption line that does nothing when clicked.</summary>
    public partial class DXMenuHeaderItem : DXMenuItem
    {
        public DXMenuHeaderItem() { }
        public DXMenuHeaderItem(string caption) : base(caption) { }
        internal override ToolStripItem ToToolStrip() => new ToolStripLabel(Caption, ImageOptions.Image ?? Image) { Font = new Font(SystemFonts.MenuFont, FontStyle.Bold), Visible = Visible, Tag = this };
    }
    /// <summary>A menu item hosting an editor (its repository item makes a text box in the menu).</summary>
    public partial class DXEditMenuItem : DXMenuItem
    {
        public DXEditMenuItem(string caption, XtraEditors.Repository.RepositoryItem edit, EventHandler click, Image image, Image imageDisabled, int width, int height) : base(caption, click, image)
        {
            Edit = edit; Width = width; Height = height;
        }
        public XtraEditors.Repository.RepositoryItem Edit { get; }
        public object EditValue { get; set; }
        public int Width { get; set; }
        public int Height { get; set; }
        internal override ToolStripItem ToToolStrip()
        {
            // The editor's tag carries the entry it stands for; its Caption is what the box shows.
            var entry = Edit?.Tag;
            var cap = entry?.GetType().GetField("Caption")?.GetValue(entry) ?? entry?.GetType().GetProperty("Caption")?.GetValue(entry);
            var t = new ToolStripTextBox { Text = Convert.ToString(EditValue ?? cap ?? Caption), Width = Width, ReadOnly = true, Tag = this };
            t.Click += (s, e) => GenerateClickEvent();
            return t;
        }
    }
}
namespace DevExpress.XtraTreeList
{
    public partial class TreeList
    {
        public Nodes.TreeListNode AppendNode(object nodeData, int parentNodeId, object tag) => AppendNode(nodeData, FindNodeByID(parentNodeId), tag);
    }
}
namespace DevExpress.XtraLayout
{
    public partial class LayoutControl
    {
        /// <summary>Adds a control with its label next to an item already in the layout.</summary>
        public LayoutControlItem AddItem(string text, Control control, BaseLayoutItem baseItem, Utils.InsertType insertType)
        {
            var i = new LayoutControlItem { Text = text, Control = control };
            Root.AddItem(i, baseItem, insertType);
            if (control != null && control.Parent != this) Controls.Add(control);
            return i;
        }
    }
}
namespace DevExpress.XtraEditors.Controls
{
    public partial class ComboBoxItemCollection
    {
        public void AddRange(System.Collections.ICollection items) { foreach (var i in items) List.Add(i); }
    }
}
namespace DevExpress.XtraBars.Helpers
{
    public static partial class SkinHelper
    {
        /// <summary>Fills the sub-menu with one item per registered skin; choosing one makes it the application's skin.</summary>
        public static void InitSkinPopupMenu(BarSubItem menu)
        {
            foreach (var s in Skins.SkinManager.Default.Skins)
            {
                var item = new BarButtonItem { Caption = s.SkinName, Name = "Skin_" + s.SkinName, Manager = menu.Manager };
                var meno = s.SkinName;
                item.ItemClick += (o, e) => LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(meno);
                menu.ItemLinks.Add(item);
            }
        }
    }
}
namespace DevExpress.XtraNavBar
{
    public partial class NavBarControl { public string PaintStyleName { get; set; } = "Default"; }
}
namespace DevExpress.Skins
{
    /// <summary>A skin element's image strip (ImageCount states stacked vertically); it can be saved and put back.</summary>
    public partial class SkinImage
    {
        public Image ImageCore { get; set; } = new Bitmap(16, 16);
        public int ImageCount { get; set; } = 1;
        public SkinImageState SaveImage() => new SkinImageState { Image = (Image)ImageCore.Clone(), ImageCount = ImageCount };
        public void RestoreImage(SkinImageState state) { if (state == null) return; ImageCore = (Image)state.Image.Clone(); ImageCount = state.ImageCount; }
    }
    /// <summary>A saved copy of a skin image.</summary>
    public partial class SkinImageState
    {
        public Image Image { get; set; }
        public int ImageCount { get; set; }
    }
}
namespace DevExpress.XtraEditors.Controls
{
    public partial class EditorButton
    {
        public EditorButton(EditorButtonImageOptions imageOptions, ButtonPredefines kind, Utils.SuperToolTip superTip) : this(kind)
        {
            if (imageOptions != null) Image = imageOptions.Image;
            SuperTip = superTip;
        }
    }
}
namespace DevExpress.Customization
{
    /// <summary>Picks a palette of the current skin; the choice becomes the application's palette.</summary>
    public partial class SvgSkinPaletteSelector : Form
    {
        readonly ListBox palety = new ListBox { Dock = DockStyle.Fill, Name = "Palety" };
        public SvgSkinPaletteSelector(Control owner)
        {
            Text = "Palette"; StartPosition = FormStartPosition.CenterParent; ClientSize = new Size(260, 300);
            var skin = Skins.CommonSkins.GetSkin(LookAndFeel.UserLookAndFeel.Default);
            foreach (var k in skin.CustomSvgPalettes) palety.Items.Add(k.Key.Name);
            foreach (var n in skin.SvgPalettes.Keys) if (!palety.Items.Contains(n)) palety.Items.Add(n);
            var ok = new Button { Text = "OK", DialogResult = DialogResult.OK, Dock = DockStyle.Bottom };
            Controls.Add(palety); Controls.Add(ok); AcceptButton = ok;
            ok.Click += (s, e) => { if (palety.SelectedItem is string p) LookAndFeel.UserLookAndFeel.Default.SetSkinStyle(LookAndFeel.UserLookAndFeel.Default.SkinName, p); };
        }
    }
}
namespace DevExpress.XtraGrid.Columns
{
}
namespace DevExpress.XtraBars
{
    public partial class LinkPersistInfo
    {
        public LinkPersistInfo(BarLinkUserDefines userDefine, BarItem item, string caption, bool beginGroup, bool mostRecentlyUsed, bool visible, int width)
            : this(userDefine, item, caption, beginGroup, mostRecentlyUsed, visible, width, null, BarItemPaintStyle.Standard) { }
    }
}
