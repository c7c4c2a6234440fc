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
                case RichEditCommandId.Paste: case RichEditCommandId.PasteSpecial: return new ActionCommand(control, id, c => c.Paste());
                case RichEditCommandId.ToggleFontBold: return new ActionCommand(control, id, c => Toggle(c, FontStyle.Bold));
                case RichEditCommandId.ToggleFontItalic: return new ActionCommand(control, id, c => Toggle(c, FontStyle.Italic));
                case RichEditCommandId.ToggleFontUnderline: return new ActionCommand(control, id, c => Toggle(c, FontStyle.Underline));
                case RichEditCommandId.InsertPageBreak: return new ActionCommand(control, id, c => c.SelectedRtf = @"{\rtf1\ansi \page }");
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
        public new void Add(BarItem i) { if (i is RichEditCommandBarButtonItem c) c.Controller = owner; if (i is RichEditCommandBarCheckItem k) k.Controller = owner; base.Add(i); }
        public void AddRange(BarItem[] items) { foreach (var i in items) Add(i); }
    }

    /// <summary>A bar button that runs its rich edit command on the controller's control.</summary>
    public abstract partial class RichEditCommandBarButtonItem : BarButtonItem
    {
        public RichEditBarController Controller { get; set; }
        public RichEditControl RichEditControl { get; set; }
        protected abstract RichEditCommandId CommandId { get; }
        protected RichEditControl Target => RichEditControl ?? Controller?.Control;
        protected override void OnClick(BarItemLink link)
        {
            base.OnClick(link);
            var c = Target;
            c?.CreateCommand(CommandId)?.Execute();
        }
    }
    public abstract partial class RichEditCommandBarCheckItem : BarCheckItem
    {
        public RichEditBarController Controller { get; set; }
        public RichEditControl RichEditControl { get; set; }
        protected abstract RichEditCommandId CommandId { get; }
        protected RichEditControl Target => RichEditControl ?? Controller?.Control;
        protected override void OnClick(BarItemLink link)
        {
            Target?.CreateCommand(CommandId)?.Execute();
            base.OnClick(link);
        }
    }
    public partial class FileNewItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.FileNew; }
    public partial class FileOpenItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.FileOpen; }
    public partial class FileSaveItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.FileSave; }
    public partial class FileSaveAsItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.FileSaveAs; }
    public partial class UndoItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.Undo; }
    public partial class RedoItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.Redo; }
    public partial class CutItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.Cut; }
    public partial class CopyItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.Copy; }
    public partial class PasteItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.Paste; }
    public partial class PasteSpecialItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.PasteSpecial; }
    public partial class ToggleFontBoldItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId => RichEditCommandId.ToggleFontBold; }
    public partial class ToggleFontItalicItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId => RichEditCommandId.ToggleFontItalic; }
    public partial class ToggleFontUnderlineItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId => RichEditCommandId.ToggleFontUnderline; }
    public partial class InsertPageBreakItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.InsertPageBreak; }
    public partial class QuickPrintItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.QuickPrint; }
    public partial class PrintItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.Print; }
    public partial class PrintPreviewItem : RichEditCommandBarButtonItem { protected override RichEditCommandId CommandId => RichEditCommandId.PrintPreview; }
    public partial class ToggleViewMergedDataItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId => RichEditCommandId.ToggleViewMergedData; }
    public partial class ShowAllFieldCodesItem : RichEditCommandBarCheckItem { protected override RichEditCommandId CommandId => RichEditCommandId.ShowAllFieldCodes; }
    /// <summary>Lists the merge fields the control offers (CustomizeMergeFields); a click on one inserts it at the caret.</summary>
    public partial class InsertMergeFieldItem : BarSubItem
    {
        public RichEditBarController Controller { get; set; }
        public RichEditControl RichEditControl { get; set; }
        public void InsertField(string name) => (RichEditControl ?? Controller?.Control)?.InsertMergeField(name);
        public MergeFieldName[] Fields => (RichEditControl ?? Controller?.Control)?.GetMergeFieldNames() ?? new MergeFieldName[0];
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
