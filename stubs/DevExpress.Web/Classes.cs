// Stand-in for DevExpress.Web.ASPxClasses (the base of the DevExpress ASP.NET controls and their option enums).
using System;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxClasses
{
    public class ASPxWebControl : WebControl { }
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
}
