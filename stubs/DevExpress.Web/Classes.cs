// Stand-in for DevExpress.Web.ASPxClasses (the base of the DevExpress ASP.NET controls, their option enums, the
// client-side properties/events that a control keeps and the image properties of buttons and items).
using System;
using System.Collections.Generic;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxClasses
{
    public class ASPxWebControl : WebControl
    {
        // A callback's redirect: here a plain redirect of the current response.
        public static void RedirectOnCallback(string url) { System.Web.HttpContext.Current.Response.Redirect(url, false); }
    }
    public enum ResizingMode { Live, Postponed }
    public enum PopupVerticalAlign { NotSet, Above, TopSides, Middle, BottomSides, Below, WindowCenter }
    public enum PopupHorizontalAlign { NotSet, OutsideLeft, LeftSides, Center, RightSides, OutsideRight, WindowCenter }
    public enum ClientLayoutMode { Saving, Loading }
    public class ASPxClientLayoutArgs : EventArgs
    {
        public ASPxClientLayoutArgs(ClientLayoutMode layoutMode, string layoutData) { LayoutMode = layoutMode; LayoutData = layoutData; }
        public ClientLayoutMode LayoutMode { get; private set; }
        public string LayoutData { get; set; }
    }
    // The client-side properties (cp...) a control hands to its page's script.
    public class JSProperties : Dictionary<string, object> { }
    // The client-side event handlers (script text) by event name.
    public class ClientSideEvents
    {
        readonly Dictionary<string, string> handlers = new Dictionary<string, string>();
        public string this[string eventName] { get { string s; return handlers.TryGetValue(eventName, out s) ? s : ""; } set { handlers[eventName] = value; } }
        public string Init { get { return this["Init"]; } set { this["Init"] = value; } }
        public string ItemClick { get { return this["ItemClick"]; } set { this["ItemClick"] = value; } }
        public string EndCallback { get { return this["EndCallback"]; } set { this["EndCallback"] = value; } }
        public void SetEventHandler(string eventName, string handler) { this[eventName] = handler; }
    }
    public class ImageProperties
    {
        public string Url { get; set; }
        public string UrlDisabled { get; set; }
        public Unit Width { get; set; }
        public Unit Height { get; set; }
    }
}
