// Stand-in for DevExpress.Web.ASPxEditors (text box, label, button, hyperlink, combo box, date/spin edit, check box,
// memo, image) on the nearest System.Web controls.
using System;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxEditors
{
    public enum ErrorDisplayMode { None, Text, ImageWithText, ImageWithTooltip }
    public enum IncrementalFilteringMode { None, StartsWith, Contains }
    public class EditButton { }
    public class ListEditItem
    {
        public ListEditItem() { }
        public ListEditItem(string text, object value) { Text = text; Value = value; }
        public string Text { get; set; }
        public object Value { get; set; }
    }
    public class ASPxTextBox : TextBox { }
    public class ASPxMemo : TextBox { }
    public class ASPxDateEdit : TextBox { }
    public class ASPxSpinEdit : TextBox { }
    public class ASPxLabel : Label { }
    public class ASPxButton : Button { }
    public class ASPxHyperLink : HyperLink { }
    public class ASPxImage : Image { }
    public class ASPxCheckBox : CheckBox { }
    public class ASPxComboBox : DropDownList { }
}
