// Stand-in for DevExpress.Web.ASPxEditors (text box, label, button, hyperlink, combo box, date/spin edit, check box,
// memo, image) on the nearest System.Web controls: Value is the control's own text/selection/check state; validation
// settings, error text, client-side properties and buttons keep what is set.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Web.UI.WebControls;

namespace DevExpress.Web.ASPxEditors
{
    public enum ErrorDisplayMode { None, Text, ImageWithText, ImageWithTooltip }
    public enum IncrementalFilteringMode { None, StartsWith, Contains }
    public class RequiredFieldValidationPattern
    {
        public bool IsRequired { get; set; }
        public string ErrorText { get; set; }
    }
    public class ValidationSettings
    {
        public ErrorDisplayMode ErrorDisplayMode { get; set; }
        public string ErrorText { get; set; }
        public RequiredFieldValidationPattern RequiredField { get; } = new RequiredFieldValidationPattern();
    }
    public class EditButton
    {
        public string Text { get; set; }
        public string ToolTip { get; set; }
        public bool Visible { get; set; } = true;
        public ASPxClasses.ImageProperties Image { get; } = new ASPxClasses.ImageProperties();
    }
    public class EditButtonCollection : List<EditButton> { }
    public class ListEditItem
    {
        public ListEditItem() { }
        public ListEditItem(string text, object value) { Text = text; Value = value; }
        public string Text { get; set; }
        public object Value { get; set; }
        public int Index { get; internal set; }
    }
    public class ASPxTextBox : TextBox
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        /// <summary>
        /// A plain flag in this stub: nothing checks ValidationSettings or RequiredField, while the
        /// real editors set IsValid when they validate (false for an empty required field).
        /// </summary>
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        // Whether the editor takes input (the edit form saves only such editors).
        public new bool IsEnabled() { return base.IsEnabled; }
        public virtual object Value { get { return string.IsNullOrEmpty(Text) ? null : Text; } set { Text = value == null ? "" : Convert.ToString(value); } }
    }
    public class ASPxMemo : TextBox
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        // Whether the editor takes input (the edit form saves only such editors).
        public new bool IsEnabled() { return base.IsEnabled; }
        public virtual object Value { get { return string.IsNullOrEmpty(Text) ? null : Text; } set { Text = value == null ? "" : Convert.ToString(value); } }
        public ASPxMemo() { TextMode = TextBoxMode.MultiLine; }
    }
    public class ASPxDateEdit : TextBox
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        // Whether the editor takes input (the edit form saves only such editors).
        public new bool IsEnabled() { return base.IsEnabled; }
        /// <summary>
        /// The setter writes only the short date, so a value with a time of day reads back at
        /// midnight, unlike the real date edit, whose Value keeps the whole DateTime.
        /// </summary>
        public virtual object Value { get { DateTime d; return DateTime.TryParse(Text, CultureInfo.CurrentCulture, DateTimeStyles.None, out d) ? (object)d : null; } set { Text = value == null || value is DBNull ? "" : Convert.ToDateTime(value).ToShortDateString(); } }
        public DateTime Date { get { var v = Value; return v == null ? DateTime.MinValue : (DateTime)v; } set { Value = value; } }
    }
    public class ASPxSpinEdit : TextBox
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        // Whether the editor takes input (the edit form saves only such editors).
        public new bool IsEnabled() { return base.IsEnabled; }
        public virtual object Value { get { decimal d; return decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, out d) ? (object)d : null; } set { Text = value == null || value is DBNull ? "" : Convert.ToDecimal(value).ToString(CultureInfo.CurrentCulture); } }
        public decimal Number { get { var v = Value; return v == null ? 0m : (decimal)v; } set { Value = value; } }
    }
    public class ASPxCheckBox : CheckBox
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        // Whether the editor takes input (the edit form saves only such editors).
        public new bool IsEnabled() { return base.IsEnabled; }
        /// <summary>
        /// Stored only: the box can still be toggled, unlike the real check box, where ReadOnly
        /// stops the user from changing it.
        /// </summary>
        public bool ReadOnly { get; set; }
        public virtual object Value { get { return Checked; } set { Checked = value != null && !(value is DBNull) && Convert.ToBoolean(value); } }
    }
    // Its inner tags are properties (no default Items: the list's own Items is hidden by the combo box's).
    [System.Web.UI.ParseChildren(true), System.Web.UI.PersistChildren(false)]
    public class ASPxComboBox : DropDownList
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        // Whether the editor takes input (the edit form saves only such editors).
        public new bool IsEnabled() { return base.IsEnabled; }
        /// <summary>
        /// Stored only: the selection can still be changed, unlike the real combo box, where
        /// ReadOnly keeps it.
        /// </summary>
        public bool ReadOnly { get; set; }
        /// <summary>
        /// Item values are kept as text, so Value gives a string (an item added with the value 5
        /// reads back as "5"), where the real combo box gives the value in its own type. The setter
        /// also matches by text.
        /// </summary>
        public virtual object Value { get { return SelectedItem == null ? null : SelectedItem.Value; } set { ClearSelection(); var it = value == null ? null : base.Items.FindByValue(Convert.ToString(value)); if (it != null) it.Selected = true; } }
        /// <summary>
        /// Kept only: these buttons are not rendered, unlike the real combo box, which shows them
        /// beside its input.
        /// </summary>
        public EditButtonCollection Buttons { get; } = new EditButtonCollection();
        public Style ButtonStyle { get; } = new Style();
        /// <summary>
        /// Stored only: the list is not filtered as the user types, as the real combo box does.
        /// </summary>
        public IncrementalFilteringMode IncrementalFilteringMode { get; set; }
        /// <summary>
        /// Each read builds a new wrapper, and every item it returns is a copy, so setting an
        /// item's Text or Value leaves the list unchanged, unlike the real collection, whose items
        /// are live.
        /// </summary>
        public new ListEditItemCollection Items { get { return new ListEditItemCollection(base.Items); } }
    }
    // The combo box's items: on the drop-down list's own items (value kept as text).
    public class ListEditItemCollection : IEnumerable<ListEditItem>
    {
        readonly ListItemCollection items;
        internal ListEditItemCollection(ListItemCollection items) { this.items = items; }
        public int Count { get { return items.Count; } }
        public ListEditItem Add(string text) { return Add(text, text); }
        public ListEditItem Add(string text, object value) { items.Add(new ListItem(text, Convert.ToString(value))); return this[items.Count - 1]; }
        public void Clear() { items.Clear(); }
        public ListEditItem this[int index] { get { var i = items[index]; return new ListEditItem(i.Text, i.Value) { Index = index }; } }
        public ListEditItem FindByValue(object value) { var i = items.FindByValue(Convert.ToString(value)); return i == null ? null : this[items.IndexOf(i)]; }
        public ListEditItem FindByText(string text) { var i = items.FindByText(text); return i == null ? null : this[items.IndexOf(i)]; }
        public IEnumerator<ListEditItem> GetEnumerator() { for (int k = 0; k < items.Count; k++) yield return this[k]; }
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }
    public class ASPxLabel : Label
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        public virtual object Value { get { return string.IsNullOrEmpty(Text) ? null : Text; } set { Text = value == null ? "" : Convert.ToString(value); } }
    }
    public class ASPxHyperLink : HyperLink
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        public virtual object Value { get { return string.IsNullOrEmpty(Text) ? null : Text; } set { Text = value == null ? "" : Convert.ToString(value); } }
    }
    public class ASPxImage : Image
    {
        public ValidationSettings ValidationSettings { get; } = new ValidationSettings();
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public void SetClientSideEventHandler(string eventName, string handler) { ClientSideEvents.SetEventHandler(eventName, handler); }
        public string ErrorText { get { return ValidationSettings.ErrorText; } set { ValidationSettings.ErrorText = value; } }
        public bool IsValid { get; set; } = true;
        // Client-side editing on or off: the control is enabled or not.
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        public virtual object Value { get { return ImageUrl; } set { ImageUrl = Convert.ToString(value); } }
    }
    public class ASPxButton : Button
    {
        public ASPxClasses.JSProperties JSProperties { get; } = new ASPxClasses.JSProperties();
        public ASPxClasses.ClientSideEvents ClientSideEvents { get; } = new ASPxClasses.ClientSideEvents();
        public string ClientInstanceName { get; set; }
        public bool ClientEnabled { get { return Enabled; } set { Enabled = value; } }
        public bool AutoPostBack { get; set; } = true;
        public ASPxClasses.ImageProperties Image { get; } = new ASPxClasses.ImageProperties();
    }
}
