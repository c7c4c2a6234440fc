// Stand-in for DevExpress.XtraRichEdit.Commands and DevExpress.XtraRichEdit.UI (the editor's commands, ribbon pages and
// bar items), not served by any registry. Each bar item runs its command on the control of its RichEditBarController.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils.Commands;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;

namespace DevExpress.XtraRichEdit.Commands
{
    public enum RichEditCommandId
    {
        None, FileNew, FileOpen, FileSave, FileSaveAs, Undo, Redo, Cut, Copy, Paste, PasteSpecial,
        ToggleFontBold, ToggleFontItalic, ToggleFontUnderline, InsertPageBreak, ToggleViewMergedData, ShowAllFieldCodes,
        InsertMergeField, QuickPrint, Print, PrintPreview
    }

    public abstract partial class RichEditCommand
    {
        protected RichEditCommand(IRichEditControl control) { Control = control; }
        public IRichEditControl Control { get; }
        protected RichEditControl Editor => Control as RichEditControl;
        public virtual RichEditCommandId Id => RichEditCommandId.None;
        protected abstract void ExecuteCore();
        /// <summary>
        /// In this stub a command can run whenever a control is set, so Undo stays enabled even
        /// with nothing to undo. In DevExpress a command's availability follows the document and
        /// the editor state.
        /// </summary>
        public virtual bool CanExecute() => Control != null;
        public virtual void Execute() { if (CanExecute()) ExecuteCore(); }
        public virtual void ForceExecute(ICommandUIState state) => ExecuteCore();
        public virtual ICommandUIState CreateDefaultCommandUIState() => new DefaultCommandUIState();
        public virtual void UpdateUIState(ICommandUIState state) { state.Enabled = CanExecute(); }
    }
    sealed class ActionCommand : RichEditCommand
    {
        readonly Action<RichEditControl> action; readonly RichEditCommandId id;
        public ActionCommand(IRichEditControl c, RichEditCommandId id, Action<RichEditControl> a) : base(c) { this.id = id; action = a; }
        public override RichEditCommandId Id => id;
        protected override void ExecuteCore() { if (Editor != null) action(Editor); }
    }
    public partial class SaveDocumentAsCommand : RichEditCommand
    {
        public SaveDocumentAsCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id => RichEditCommandId.FileSaveAs;
        protected override void ExecuteCore() => Control.SaveDocumentAs();
    }
    public partial class SaveDocumentCommand : RichEditCommand
    {
        public SaveDocumentCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id => RichEditCommandId.FileSave;
        protected override void ExecuteCore() => Control.SaveDocument();
    }
    /// <summary>Switches between the template and the document filled with the data source's values.</summary>
    public partial class ToggleViewMergedDataCommand : RichEditCommand
    {
        public ToggleViewMergedDataCommand(IRichEditControl control) : base(control) { }
        public override RichEditCommandId Id => RichEditCommandId.ToggleViewMergedData;
        protected override void ExecuteCore() => Control.Options.MailMerge.ViewMergedData = !Control.Options.MailMerge.ViewMergedData;
    }

    /// <summary>The control's own command factory: one command per id.</summary>
    public partial class RichEditCommandFactoryService : Services.IRichEditCommandFactoryService
    {
        readonly RichEditControl control;
        public RichEditCommandFactoryService(RichEditControl control) { this.control = control; }
        public RichEditCommand CreateCommand(RichEditCommandId id)
        {
            switch (id)
            {
                case RichEditCommandId.FileSaveAs: return new SaveDocumentAsCommand(control);
                case RichEditCommandId.FileSave: return new SaveDocumentCommand(control);
                case RichEditCommandId.ToggleViewMergedData: return new ToggleViewMergedDataCommand(control);
                case RichEditCommandId.FileNew: return new ActionCommand(control, id, c => c.CreateNewDocument(true));
                case RichEditCommandId.FileOpen: return new ActionCommand(control, id, c => c.LoadDocument());
                case RichEditCommandId.Undo: return new ActionCommand(control, id, c => c.Undo());
                case RichEditCommandId.Redo: return new ActionCommand(control, id, c => c.Redo());
                case RichEditCommandId.Cut: return new ActionCommand(control, id, c => c.Cut());
                case RichEditCommandId.Copy: return new ActionCommand(control, id, c => c.Copy());
                // In this stub Paste Special does a plain paste. DevExpress opens a dialog first,
                // in which the user picks the format to paste.
                case RichEditCommandId.Paste: case RichEditCommandId.PasteSpecial: return new ActionCommand(control, id, c => c.Paste());
                case RichEditCommandId.ToggleFontBold: return new ActionCommand(control, id, c => Toggle(c, FontStyle.Bold));
                case RichEditCommandId.ToggleFontItalic: return new ActionCommand(control, id, c => Toggle(c, FontStyle.Italic));
                case RichEditCommandId.ToggleFontUnderline: return new ActionCommand(control, id, c => Toggle(c, FontStyle.Underline));
                case RichEditCommandId.InsertPageBreak: return new ActionCommand(control, id, c => c.SelectedRtf = @"{\rtf1\ansi \page }");
                // Every id without its own case gets a command that does nothing in this stub:
                // QuickPrint, Print, PrintPreview, ShowAllFieldCodes, InsertMergeField and None.
                // Their buttons click without effect, whereas in DevExpress they print, show the
                // print preview, show field codes or insert a field.
                default: return new ActionCommand(control, id, c => { });
            }
        }
        static void Toggle(RichEditControl c, FontStyle s)
        {
            var f = c.SelectionFont ?? c.Font;
            c.SelectionFont = new Font(f, f.Style ^ s);
        }
    }
}

namespace DevExpress.XtraRichEdit.UI
{
    using DevExpress.XtraRichEdit.Commands;

    /// <summary>Joins the rich text bar items to the control they act on.</summary>
    public partial class RichEditBarController : Component, ISupportInitialize
    {
        public RichEditBarController() { BarItems = new RichEditBarItems(this); }
        public RichEditBarController(IContainer container) : this() { container?.Add(this); }
        public RichEditControl Control { get; set; }
        public RichEditBarItems BarItems { get; }
        public void BeginInit() { }
        public void EndInit() { }
    }
    public partial class RichEditBarItems : List<BarItem>
    {
        readonly RichEditBarController owner;
        public RichEditBarItems(RichEditBarController o) { owner = o; }
        public new void Add(BarItem i) { RichEditItems.SetController(i, owner); base.Add(i); }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
    }

    /// <summary>Which controller each rich edit bar item belongs to; a click runs the item's command on that controller's control.</summary>
    public static partial class RichEditItems
    {
        static readonly System.Runtime.CompilerServices.ConditionalWeakTable<BarItem, RichEditBarController> controllers = new System.Runtime.CompilerServices.ConditionalWeakTable<BarItem, RichEditBarController>();
        public static void SetController(BarItem item, RichEditBarController c) { controllers.Remove(item); controllers.Add(item, c); }
        public static RichEditControl Target(BarItem item) => controllers.TryGetValue(item, out var c) ? c.Control : null;
        public static void Run(BarItem item, RichEditCommandId id) => Target(item)?.CreateCommand(id)?.Execute();
    }

    public partial class FileNewItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.FileNew); } }
    public partial class FileOpenItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.FileOpen); } }
    public partial class FileSaveItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.FileSave); } }
    public partial class FileSaveAsItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.FileSaveAs); } }
    public partial class UndoItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.Undo); } }
    public partial class RedoItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.Redo); } }
    public partial class CutItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.Cut); } }
    public partial class CopyItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.Copy); } }
    public partial class PasteItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.Paste); } }
    public partial class PasteSpecialItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.PasteSpecial); } }
    public partial class InsertPageBreakItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.InsertPageBreak); } }
    public partial class QuickPrintItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.QuickPrint); } }
    public partial class PrintItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.Print); } }
    public partial class PrintPreviewItem : BarButtonItem { protected override void OnClick(BarItemLink link) { base.OnClick(link); RichEditItems.Run(this, RichEditCommandId.PrintPreview); } }
    public partial class ToggleFontBoldItem : BarCheckItem { protected override void OnClick(BarItemLink link) { RichEditItems.Run(this, RichEditCommandId.ToggleFontBold); base.OnClick(link); } }
    public partial class ToggleFontItalicItem : BarCheckItem { protected override void OnClick(BarItemLink link) { RichEditItems.Run(this, RichEditCommandId.ToggleFontItalic); base.OnClick(link); } }
    public partial class ToggleFontUnderlineItem : BarCheckItem { protected override void OnClick(BarItemLink link) { RichEditItems.Run(this, RichEditCommandId.ToggleFontUnderline); base.OnClick(link); } }
    public partial class ToggleViewMergedDataItem : BarCheckItem { protected override void OnClick(BarItemLink link) { RichEditItems.Run(this, RichEditCommandId.ToggleViewMergedData); base.OnClick(link); } }
    public partial class ShowAllFieldCodesItem : BarCheckItem { protected override void OnClick(BarItemLink link) { RichEditItems.Run(this, RichEditCommandId.ShowAllFieldCodes); base.OnClick(link); } }
    /// <summary>Lists the merge fields the control offers (CustomizeMergeFields); InsertField puts one at the caret.</summary>
    public partial class InsertMergeFieldItem : BarSubItem
    {
        public RichEditBarController Controller { set => RichEditItems.SetController(this, value); }
        public void InsertField(string name) => RichEditItems.Target(this)?.InsertMergeField(name);
        public MergeFieldName[] Fields => RichEditItems.Target(this)?.GetMergeFieldNames() ?? new MergeFieldName[0];
    }

    public partial class FileRibbonPage : RibbonPage { }
    public partial class HomeRibbonPage : RibbonPage { }
    public partial class InsertRibbonPage : RibbonPage { }
    public partial class PageLayoutRibbonPage : RibbonPage { }
    public partial class ReferencesRibbonPage : RibbonPage { }
    public partial class MailingsRibbonPage : RibbonPage { }
    public partial class ReviewRibbonPage : RibbonPage { }
    public partial class ViewRibbonPage : RibbonPage { }
    public partial class FloatingPictureToolsFormatPage : RibbonPage { }
    public partial class FloatingPictureToolsRibbonPageCategory : RibbonPageCategory { }
    public partial class CommonRibbonPageGroup : RibbonPageGroup { }
    public partial class ClipboardRibbonPageGroup : RibbonPageGroup { }
    public partial class FontRibbonPageGroup : RibbonPageGroup { }
    public partial class ParagraphRibbonPageGroup : RibbonPageGroup { }
    public partial class StylesRibbonPageGroup : RibbonPageGroup { }
    public partial class EditingRibbonPageGroup : RibbonPageGroup { }
    public partial class PagesRibbonPageGroup : RibbonPageGroup { }
    public partial class TablesRibbonPageGroup : RibbonPageGroup { }
    public partial class IllustrationsRibbonPageGroup : RibbonPageGroup { }
    public partial class LinksRibbonPageGroup : RibbonPageGroup { }
    public partial class HeaderFooterRibbonPageGroup : RibbonPageGroup { }
    public partial class TextRibbonPageGroup : RibbonPageGroup { }
    public partial class SymbolsRibbonPageGroup : RibbonPageGroup { }
    public partial class PageSetupRibbonPageGroup : RibbonPageGroup { }
    public partial class PageBackgroundRibbonPageGroup : RibbonPageGroup { }
    public partial class TableOfContentsRibbonPageGroup : RibbonPageGroup { }
    public partial class CaptionsRibbonPageGroup : RibbonPageGroup { }
    public partial class MailMergeRibbonPageGroup : RibbonPageGroup { }
    public partial class DocumentProofingRibbonPageGroup : RibbonPageGroup { }
    public partial class DocumentProtectionRibbonPageGroup : RibbonPageGroup { }
    public partial class DocumentViewsRibbonPageGroup : RibbonPageGroup { }
    public partial class ShowRibbonPageGroup : RibbonPageGroup { }
    public partial class ZoomRibbonPageGroup : RibbonPageGroup { }
    public partial class TableMergeRibbonPageGroup : RibbonPageGroup { }
    public partial class TableCellSizeRibbonPageGroup : RibbonPageGroup { }
    public partial class TableAlignmentRibbonPageGroup : RibbonPageGroup { }
    public partial class FloatingPictureToolsShapeStylesPageGroup : RibbonPageGroup { }
    public partial class FloatingPictureToolsArrangePageGroup : RibbonPageGroup { }
}
