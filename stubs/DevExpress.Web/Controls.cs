// Stand-in for the DevExpress ASP.NET containers and small controls (form layout, callback, menu, nav bar, panels,
// popup, page control, splitter, loading panel, timer, hidden field, upload, HTML editor, grid lookup, tree list)
// on the nearest System.Web controls.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxFormLayout
{
    public class ASPxFormLayout : Panel { }
    public class LayoutItemNestedControlContainer : Control { }
}
namespace DevExpress.Web.ASPxCallback
{
    public class CallbackEventArgs : EventArgs
    {
        public CallbackEventArgs(string parameter) { Parameter = parameter; }
        public string Parameter { get; private set; }
        public string Result { get; set; }
    }
    public delegate void CallbackEventHandler(object source, CallbackEventArgs e);
    public class ASPxCallback : Control { }
}
namespace DevExpress.Web.ASPxMenu
{
    public class MenuItem { }
    public class ASPxMenu : Menu { }
    public class ASPxPopupMenu : ASPxMenu { }
}
namespace DevExpress.Web.ASPxNavBar
{
    public class ASPxNavBar : Menu { }
}
namespace DevExpress.Web.ASPxRoundPanel
{
    public class ASPxRoundPanel : Panel { }
}
namespace DevExpress.Web.ASPxLoadingPanel
{
    public class ASPxLoadingPanel : Panel { }
}
namespace DevExpress.Web.ASPxPanel
{
    public class PanelContent : Control { }
    public class ASPxPanel : Panel { }
}
namespace DevExpress.Web.ASPxPopupControl
{
    public class ASPxPopupControl : Panel { }
}
namespace DevExpress.Web.ASPxTabControl
{
    public class ASPxPageControl : MultiView { }
}
namespace DevExpress.Web.ASPxSplitter
{
    public class ASPxSplitter : Panel { }
}
namespace DevExpress.Web.ASPxTimer
{
    public class ASPxTimer : Control { }
}
namespace DevExpress.Web.ASPxHiddenField
{
    public class ASPxHiddenField : HiddenField { }
}
namespace DevExpress.Web.ASPxUploadControl
{
    public class ASPxUploadControl : FileUpload { }
}
namespace DevExpress.Web.ASPxHtmlEditor
{
    public class ASPxHtmlEditor : TextBox { }
}
namespace DevExpress.Web.ASPxGridLookup
{
    public class ASPxGridLookup : DropDownList { }
}
namespace DevExpress.Web.ASPxTreeList
{
    public class ASPxTreeList : TreeView { }
}
