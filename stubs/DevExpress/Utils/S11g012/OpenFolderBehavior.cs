// Stands in for DevExpress.Utils.Behaviors.Common.OpenFolderBehavior (a button editor's folder picker behaviour) and the
// types its Create names, which 012's EditAgendaPenaznyDennik designer attaches to its folder editor; the behaviour keeps
// its settings (the editor's text stays typed by hand).
using System;

namespace DevExpress.Utils.Behaviors.Common
{
    public enum FileIconSize { Small, Medium, Large, ExtraLarge }
    public enum CompletionMode { None, Suggest, Append, SuggestAppend }

    public partial class OpenFolderBehavior : Behavior
    {
        public Type SourceType { get; set; }
        public bool ShowIcon { get; set; }
        public FileIconSize IconSize { get; set; }
        public CompletionMode Mode { get; set; }
        public CommonDialogs.FolderBrowserStyle Style { get; set; }
        public static OpenFolderBehavior Create(Type behaviorSourceType, bool showIcon, FileIconSize iconSize, object a, object b, CompletionMode mode, object c, CommonDialogs.FolderBrowserStyle style)
            => new OpenFolderBehavior { SourceType = behaviorSourceType, ShowIcon = showIcon, IconSize = iconSize, Mode = mode, Style = style };
    }
}

namespace DevExpress.Utils.CommonDialogs
{
    public enum FolderBrowserStyle { Default, Wide, Classic }
}

namespace DevExpress.XtraEditors.Behaviors
{
    public partial class OpenFolderBehaviorSourceForButtonEdit { }
}
