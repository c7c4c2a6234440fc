// Stand-in for DevExpress.Web.ASPxGridView (the grid and its columns) on System.Web's GridView.
using System;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxGridView
{
    public enum GridViewStatusBarMode { Auto, Hidden, Visible }
    public enum GridViewRowType { Data, Group, Preview, Detail, InlineEdit, EditForm, EditingErrorRow, EmptyDataRow, Filter, Footer, Header }
    public enum GridViewNewItemRowPosition { Top, Bottom }
    public enum GridViewEditingMode { Inline, EditForm, EditFormAndDisplayRow, PopupEditForm }
    public enum AutoFilterCondition { Default, BeginsWith, EndsWith, Contains, DoesNotContain, Equals, Less, LessOrEqual, Greater, GreaterOrEqual, NotEqual, Like }
    public class GridViewColumn { }
    public class GridViewDataColumn : GridViewColumn { }
    public class GridViewDataTextColumn : GridViewDataColumn { }
    public class GridViewDataCheckColumn : GridViewDataColumn { }
    public class GridViewDataHyperLinkColumn : GridViewDataColumn { }
    public class GridViewBandColumn : GridViewColumn { }
    public class GridViewEditFormTemplateContainer : Control { }
    public class ASPxGridViewCustomCallbackEventArgs : EventArgs
    {
        public ASPxGridViewCustomCallbackEventArgs(string parameters) { Parameters = parameters; }
        public string Parameters { get; private set; }
    }
    public class ASPxGridViewTableRowEventArgs : EventArgs { }
    public class ASPxGridView : GridView { }
}
