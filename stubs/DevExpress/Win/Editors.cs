// Stands in for the DevExpress.XtraEditors controls. Each editor is a control that hosts the nearest Windows
// Forms control and does its work through it (TextEdit/ButtonEdit/MemoEdit -> TextBox, LookUpEdit/ComboBoxEdit ->
// ComboBox, DateEdit -> DateTimePicker, SpinEdit -> NumericUpDown, CheckEdit -> CheckBox, PictureEdit ->
// PictureBox, RadioGroup -> RadioButtons); EditValue, EditValueChanging/EditValueChanged and validation are real.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum ImageLocation { Default, TopCenter, TopLeft, TopRight, MiddleCenter, MiddleLeft, MiddleRight, BottomCenter, BottomLeft, BottomRight }
    public enum ImageAlignToText { None, LeftTop, LeftCenter, LeftBottom, RightTop, RightCenter, RightBottom, TopLeft, TopCenter, TopRight, BottomLeft, BottomCenter, BottomRight }
    public enum LabelAutoSizeMode { Default, None, Horizontal, Vertical }
    public enum PopupCloseMode { Normal, Cancel, Immediate, ButtonClick, CloseUpKey }
    public enum PopupFilterMode { Default, StartsWith, Contains }
    public enum FindMode { Default, Always, FindClick }
    public enum FormBorderEffect { Default, None, Shadow, Glow }
    public enum SettingsCompatibilityMode { Latest, v13_1, v13_2, v14_1, v14_2, v15_1, v16_1, v18_1 }
    public enum SplitFixedPanel { None, Panel1, Panel2 }
    public enum SplitCollapsePanel { None, Panel1, Panel2 }
    public enum SplitPanelVisibility { Both, Panel1, Panel2 }
    public enum NavigatorButtonsTextLocation { None, Begin, Center, End, Default }
    public enum StatusBarMode { underGrid }
    public enum ErrorIconAlignment2 { }
    public enum FilterControlAllowAggregateEditing { No, Aggregate, AggregateWithCondition }
    /// <summary>A date choice of a column's filter popup: its caption and the criteria it applies.</summary>
    public partial class FilterDateElement { public FilterDateElement(string caption, string tooltip, Data.Filtering.CriteriaOperator criteria) { Caption = caption; Tooltip = tooltip; Criteria = criteria; } public string Caption { get; set; } public string Tooltip { get; set; } public Data.Filtering.CriteriaOperator Criteria { get; set; } public bool Checked { get; set; } }
    public enum PopupAnimation2 { }
    public enum ButtonStyle2 { }

    /// <summary>Base of the suite's controls: look-and-feel, style controller and tool tips kept as set.</summary>
    public partial class BaseControl : Control
    {
        public BaseControl() { LookAndFeel = new LookAndFeel.UserLookAndFeel(this); }
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; }
        /// <summary>
        /// The style controller is only stored. Its appearance, look-and-feel and border style are
        /// not applied to this control, while DevExpress applies them as soon as the controller is
        /// assigned.
        /// </summary>
        public virtual IStyleController StyleController { get; set; }
        /// <summary>
        /// The tool tip settings (ToolTip through AllowHtmlTextInToolTip) are only kept. Nothing
        /// here shows a tip on hover, while DevExpress displays them through its tool tip
        /// controller.
        /// </summary>
        public string ToolTip { get; set; }
        public string ToolTipTitle { get; set; }
        public ToolTipIconType ToolTipIconType { get; set; }
        public SuperToolTip SuperTip { get; set; }
        public ToolTipController ToolTipController { get; set; }
        public DefaultBoolean AllowHtmlTextInToolTip { get; set; }
        public virtual BorderStyles BorderStyle { get; set; }
        /// <summary>
        /// Fixed at false in this stub. In DevExpress it is true while the control is still being
        /// initialized, so code that checks it to skip work during loading always goes ahead here.
        /// </summary>
        public bool IsLoading => false;
        public virtual AppearanceObject Appearance { get; } = new AppearanceObject();
        /// <summary>
        /// Empty in this stub, so a change of style controller or look-and-feel causes no repaint
        /// or restyling as it does in DevExpress.
        /// </summary>
        protected virtual void OnStyleChanged() { }
    }
    public interface IStyleController
    {
        AppearanceObject Appearance { get; }
        LookAndFeel.UserLookAndFeel LookAndFeel { get; }
    }
    public partial class StyleController : Component, IStyleController
    {
        public StyleController() { }
        public StyleController(IContainer c) { c?.Add(this); }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDisabled { get; } = new AppearanceObject();
        public AppearanceObject AppearanceFocused { get; } = new AppearanceObject();
        public AppearanceObject AppearanceDropDown { get; } = new AppearanceObject();
        public AppearanceObject AppearanceReadOnly { get; } = new AppearanceObject();
        public LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new LookAndFeel.UserLookAndFeel(null);
        public BorderStyles BorderStyle { get; set; }
    }

    /// <summary>An editor: hosts a Windows Forms control, keeps EditValue and raises its events.</summary>
    [DefaultBindingProperty("EditValue")]
    public partial class BaseEdit : BaseControl
    {
        readonly RepositoryItem properties;
        protected Control inner;
        bool updating;
        object editValue;
        public BaseEdit()
        {
            properties = MakeRepositoryItem();
            properties.OwnerEdit = this;
            inner = CreateInnerControl();
            if (inner != null)
            {
                inner.Dock = DockStyle.Fill;
                Controls.Add(inner);
                inner.KeyDown += (s, e) => OnKeyDown(e);
                inner.KeyPress += (s, e) => OnKeyPress(e);
                inner.KeyUp += (s, e) => OnKeyUp(e);
                inner.Click += (s, e) => { OnClick(e); };
                inner.DoubleClick += (s, e) => OnDoubleClick(e);
                inner.MouseDown += (s, e) => OnMouseDown(e);
                inner.MouseUp += (s, e) => OnMouseUp(e);
                inner.GotFocus += (s, e) => OnGotFocus(e);
                inner.LostFocus += (s, e) => OnLostFocus(e);
            }
            Size = DefaultEditSize;
        }
        protected virtual Size DefaultEditSize => new Size(100, 20);
        /// <summary>The settings object of this editor: the one registered under its type name, else its own kind.</summary>
        protected virtual RepositoryItem CreateRepositoryItem() => new RepositoryItem();
        RepositoryItem MakeRepositoryItem()
        {
            var own = CreateRepositoryItem();
            var reg = Registrator.EditorRegistrationInfo.Default.Editors.FirstOrDefault(e => e.Name == EditorTypeName && e.RepositoryType != null);
            if (reg != null && own.GetType().IsAssignableFrom(reg.RepositoryType)) return (RepositoryItem)Activator.CreateInstance(reg.RepositoryType);
            return own;
        }
        protected virtual Control CreateInnerControl() => null;
        public Control InnerControl => inner;
        public RepositoryItem Properties => properties;
        public virtual string EditorTypeName => GetType().Name;
        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;
        public event CustomDisplayTextEventHandler CustomDisplayText;
        public event EventHandler Modified;
        public event InvalidValueExceptionEventHandler InvalidValue;
        public bool IsModified { get; set; }
        public bool EnterMoveNextControl { get; set; }
        public bool InplaceType { get; set; }
        public string ErrorText { get => errorText; set { errorText = value; ErrorChanged(); } }
        string errorText = "";
        /// <summary>
        /// Stored but never passed to the ErrorProvider in ErrorChanged. The icon therefore appears
        /// wherever that provider places it by default, while in DevExpress this value chooses
        /// where the error icon is drawn.
        /// </summary>
        public ErrorIconAlignment ErrorIconAlignment { get; set; } = ErrorIconAlignment.MiddleRight;
        /// <summary>
        /// Only stored. The shared ErrorProvider draws its own standard icon, whereas DevExpress
        /// draws this image as the editor's error icon.
        /// </summary>
        public Image ErrorIcon { get; set; }
        /// <summary>
        /// One ErrorProvider serves every editor in this stub, instead of the error icon DevExpress
        /// draws inside each editor. ErrorChanged sets or clears the text for this control only,
        /// and an empty string removes the icon.
        /// </summary>
        static readonly ErrorProvider errors = new ErrorProvider();
        void ErrorChanged() { try { errors.SetError(this, errorText ?? ""); } catch { } }
        public bool ReadOnly { get => Properties.ReadOnly; set => Properties.ReadOnly = value; }
        /// <summary>The value being edited.</summary>
        [Bindable(true)]
        public virtual object EditValue
        {
            get => editValue;
            set
            {
                if (Equals(editValue, value) && !(value is DBNull && !(editValue is DBNull))) { SyncInner(); return; }
                var a = new ChangingEventArgs(editValue, value);
                OnEditValueChanging(a);
                if (a.Cancel) { SyncInner(); return; }
                editValue = a.NewValue;
                SyncInner();
                OnEditValueChanged();
            }
        }
        public object OldEditValue { get; private set; }
        protected void SetEditValueSilently(object v) { editValue = v; }
        protected virtual void OnEditValueChanging(ChangingEventArgs e)
        {
            OldEditValue = e.OldValue;
            Properties.RaiseEditValueChanging(this, e);
            EditValueChanging?.Invoke(this, e);
        }
        protected virtual void OnEditValueChanged() { IsModified = true; RaiseEditValueChanged(); }
        protected virtual void RaiseEditValueChanged()
        {
            Properties.RaiseEditValueChanged(this, EventArgs.Empty);
            // Mono's ControlBindingsCollection does not let go of a binding it removes (Clear/Remove), which
            // still wrote the editor's new value into its old data source; as in .NET a removed binding hears no more.
            var h = EditValueChanged;
            if (h == null) return;
            var bolo = meniSamo; meniSamo = true;
            try
            {
                foreach (EventHandler d in h.GetInvocationList())
                    if (!(d.Target is Binding b) || DataBindings.Cast<Binding>().Contains(b)) d(this, EventArgs.Empty);
            }
            finally { meniSamo = bolo; }
        }
        bool loaded;
        protected override void OnCreateControl() { base.OnCreateControl(); if (!loaded) { loaded = true; OnLoaded(); } }
        protected virtual void OnLoaded() { }
        /// <summary>Puts EditValue's shown form into the hosted control.</summary>
        protected void SyncInner() { if (updating || inner == null) return; updating = true; try { UpdateInner(); } finally { updating = false; } }
        protected virtual void UpdateInner() { if (inner != null) inner.Text = DisplayText; }
        /// <summary>The hosted control changed from the user: the new value goes to EditValue.</summary>
        protected void InnerChanged(object newValue) { if (updating) return; updating = true; try { EditValue = newValue; } finally { updating = false; } }
        public virtual string DisplayText
        {
            get
            {
                var t = Properties.GetDisplayText(Properties.DisplayFormat, editValue);
                if (CustomDisplayText != null) { var e = new CustomDisplayTextEventArgs(editValue, t); CustomDisplayText(this, e); t = e.DisplayText; }
                return t;
            }
        }
        public override string Text { get => inner != null ? inner.Text : base.Text; set { if (inner != null) inner.Text = value; else base.Text = value; } }
        public virtual void OnPropertiesChanged() { SyncInner(); ApplyReadOnly(); }
        protected virtual void ApplyReadOnly() { }
        protected override void OnEnter(EventArgs e) { base.OnEnter(e); Properties.RaiseEnter(this); }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); Properties.RaiseLeave(this); }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            Properties.RaiseKeyDown(this, e);
            base.OnKeyDown(e);
            if (!e.Handled && EnterMoveNextControl && e.KeyCode == Keys.Enter && !e.Control && !e.Alt) { FindForm()?.SelectNextControl(this, !e.Shift, true, true, true); e.Handled = true; }
        }
        protected override void OnKeyPress(KeyPressEventArgs e) { Properties.RaiseKeyPress(this, e); base.OnKeyPress(e); }
        protected override void OnKeyUp(KeyEventArgs e) { Properties.RaiseKeyUp(this, e); base.OnKeyUp(e); }
        protected override void OnClick(EventArgs e) { Properties.RaiseClick(this); base.OnClick(e); }
        protected override void OnDoubleClick(EventArgs e) { Properties.RaiseDoubleClick(this); base.OnDoubleClick(e); }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); if (inner != null && !inner.Focused) inner.Focus(); }
        public virtual bool DoValidate() { var e = new CancelEventArgs(); OnValidating(e); if (!e.Cancel) OnValidated(EventArgs.Empty); return !e.Cancel; }
        public virtual bool DoValidate(PopupCloseMode mode) => DoValidate();
        public virtual void SelectAll() { }
        public virtual void Reset() { EditValue = null; }
        /// <summary>
        /// SendKey and SendMouse do nothing in this stub. In DevExpress they pass the key or mouse
        /// event on to the editor as if the user had produced it.
        /// </summary>
        public void SendKey(object message, KeyEventArgs e) { }
        public void SendMouse(MouseEventArgs e) { }
        public void RefreshEditValue() => SyncInner();
        public virtual void ClosePopup() { }
        public virtual void CancelPopup() { }
        public virtual void ShowPopup() { }
        public bool IsEditorActive => Focused || (inner?.Focused ?? false);
        public bool EditorContainsFocus => ContainsFocus;
        /// <summary>
        /// Does nothing here. In DevExpress it finishes the editor's initialization at once, so its
        /// properties and view info can be used before the control is shown.
        /// </summary>
        public virtual void ForceInitialize() { }
        public BorderStyles BorderStyleEdit { get; set; }
        protected virtual void OnInvalidValue(InvalidValueExceptionEventArgs e) => InvalidValue?.Invoke(this, e);
        protected void RaiseModified() { IsModified = true; Properties.RaiseModified(this); Modified?.Invoke(this, EventArgs.Empty); }
        protected static object ConvertTo(object v, Type t)
        {
            if (v == null || v is DBNull || t == null) return v;
            t = Nullable.GetUnderlyingType(t) ?? t;
            if (t.IsInstanceOfType(v)) return v;
            try { return Convert.ChangeType(v, t); } catch { return v; }
        }
    }
    public partial class InvalidValueExceptionEventArgs : EventArgs
    {
        public InvalidValueExceptionEventArgs(string errorText, object value) { ErrorText = errorText; Value = value; }
        public string ErrorText { get; set; }
        public object Value { get; }
        public ExceptionMode ExceptionMode { get; set; }
        public Exception Exception { get; set; }
        public string WindowCaption { get; set; }
    }
    public enum ExceptionMode { Default, DisplayError, ThrowException, NoAction, Ignore }
    public delegate void InvalidValueExceptionEventHandler(object sender, InvalidValueExceptionEventArgs e);

    /// <summary>A text editor on a TextBox; a numeric or date mask parses the typed text back to its type.</summary>
    public partial class TextEdit : BaseEdit
    {
        protected TextBox Box => inner as TextBox;
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemTextEdit();
        protected override Control CreateInnerControl()
        {
            var t = new TextBox();
            t.TextChanged += (s, e) => OnBoxTextChanged();
            return t;
        }
        public new RepositoryItemTextEdit Properties => (RepositoryItemTextEdit)((BaseEdit)this).Properties;
        /// <summary>
        /// Always null in this stub. In DevExpress it is the TextBoxMaskBox in which the text is
        /// actually edited. Here the typed text lives in the hosted TextBox, reached through Box.
        /// </summary>
        public TextBoxMaskBox MaskBox => null;
        protected virtual void UpdateMaskBoxProperties(bool always) { if (Box != null) { Box.AcceptsReturn = AcceptsReturn; Box.AcceptsTab = AcceptsTab; } }
        protected virtual bool AcceptsReturn => false;
        protected virtual bool AcceptsTab => false;
        bool boxUpdating;
        void OnBoxTextChanged()
        {
            if (boxUpdating || Box == null) return;
            RaiseModified();
            InnerChanged(ParseText(Box.Text));
        }
        protected virtual object ParseText(string text)
        {
            object v = text;
            var p = Properties;
            if (text.Length == 0 && !(EditValue is string)) v = null;
            else if (p.Mask.MaskType == Mask.MaskType.Numeric || (EditValue != null && IsNumber(EditValue)))
            { if (decimal.TryParse(text, out var d)) v = EditValue != null && IsNumber(EditValue) ? ConvertTo(d, EditValue.GetType()) : d; }
            else if (p.Mask.MaskType == Mask.MaskType.DateTime || p.Mask.MaskType == Mask.MaskType.DateTimeAdvancingCaret || EditValue is DateTime)
            { if (DateTime.TryParse(text, out var dt)) v = dt; }
            return p.RaiseParseEditValue(this, v);
        }
        static bool IsNumber(object o) => o is decimal || o is double || o is float || o is int || o is long || o is short || o is byte;
        protected override void UpdateInner()
        {
            if (Box == null) return;
            boxUpdating = true;
            try
            {
                var v = Properties.RaiseFormatEditValue(this, EditValue);
                var t = Focused || ContainsFocus ? Properties.GetDisplayText(Properties.EditFormat.IsEmpty ? Properties.DisplayFormat : Properties.EditFormat, v) : DisplayText;
                if (v == null || v is DBNull) t = "";
                if (Box.Text != t) Box.Text = t;
            }
            finally { boxUpdating = false; }
        }
        public override void OnPropertiesChanged() { base.OnPropertiesChanged(); ApplyBox(); }
        protected override void ApplyReadOnly() { if (Box != null) Box.ReadOnly = Properties.ReadOnly || Properties.TextEditStyleIsDisabled(); }
        void ApplyBox()
        {
            if (Box == null) return;
            var p = Properties;
            if (p.PasswordChar != '\0') Box.PasswordChar = p.PasswordChar;
            Box.UseSystemPasswordChar = p.UseSystemPasswordChar;
            if (p.MaxLength > 0) Box.MaxLength = p.MaxLength;
            Box.CharacterCasing = p.CharacterCasing;
        }
        protected override void OnCreateControl() { base.OnCreateControl(); ApplyBox(); ApplyReadOnly(); UpdateMaskBoxProperties(true); SyncInner(); }
        public override void SelectAll() => Box?.SelectAll();
        public int SelectionStart { get => Box?.SelectionStart ?? 0; set { if (Box != null) Box.SelectionStart = value; } }
        public int SelectionLength { get => Box?.SelectionLength ?? 0; set { if (Box != null) Box.SelectionLength = value; } }
        public string SelectedText { get => Box?.SelectedText ?? ""; set { if (Box != null) Box.SelectedText = value; } }
        public void Select(int start, int length) => Box?.Select(start, length);
        public void DeselectAll() => Box?.DeselectAll();
        public void ScrollToCaret() => Box?.ScrollToCaret();
        public void Copy() => Box?.Copy();
        public void Cut() => Box?.Cut();
        public void Paste() => Box?.Paste();
        public void Undo() => Box?.Undo();
        public bool CanUndo => Box?.CanUndo ?? false;
        public void ClearUndo() => Box?.ClearUndo();
        public int CaretPosition => SelectionStart;
        public override string Text
        {
            get => Box != null ? Box.Text : base.Text;
            set { if (Box != null) { Box.Text = value; } else base.Text = value; }
        }
        protected override void OnLostFocus(EventArgs e) { base.OnLostFocus(e); }
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); SyncInner(); }
    }
    internal static partial class RepositoryItemTextEditX
    {
        public static bool TextEditStyleIsDisabled(this RepositoryItemTextEdit p) => p is RepositoryItemButtonEdit b && b.TextEditStyle != TextEditStyles.Standard;
    }
    public partial class TextBoxMaskBox : TextBox { }
    public partial class MemoEdit : TextEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemMemoEdit();
        protected override Control CreateInnerControl() { var t = (TextBox)base.CreateInnerControl(); t.Multiline = true; t.AcceptsReturn = true; t.ScrollBars = ScrollBars.Vertical; return t; }
        public new RepositoryItemMemoEdit Properties => (RepositoryItemMemoEdit)((BaseEdit)this).Properties;
        public string[] Lines { get => Box.Lines; set => Box.Lines = value; }
        protected override Size DefaultEditSize => new Size(100, 96);
    }
    /// <summary>A text editor with buttons (Windows Forms Buttons beside the TextBox) that raise ButtonClick/ButtonPressed.</summary>
    public partial class ButtonEdit : TextEdit
    {
        readonly FlowLayoutPanel buttonPanel = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, WrapContents = false, Padding = Padding.Empty, Margin = Padding.Empty };
        public ButtonEdit()
        {
            Controls.Add(buttonPanel);
            Properties.Buttons.CollectionChanged += (s, e) => BuildButtons();
            BuildButtons();
        }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemButtonEdit();
        public new RepositoryItemButtonEdit Properties => (RepositoryItemButtonEdit)((BaseEdit)this).Properties;
        public event ButtonPressedEventHandler ButtonClick;
        public event ButtonPressedEventHandler ButtonPressed;
        void BuildButtons()
        {
            if (buttonPanel == null) return;
            buttonPanel.Controls.Clear();
            foreach (EditorButton b in Properties.Buttons)
            {
                var eb = b;
                var btn = new Button { Text = eb.ShownText, Image = eb.Image, Width = eb.Width > 0 ? eb.Width : 24, Height = 20, Margin = Padding.Empty, Padding = Padding.Empty, Visible = eb.Visible, Enabled = eb.Enabled, Tag = eb, FlatStyle = FlatStyle.System, TextAlign = ContentAlignment.MiddleCenter, Font = new Font(SystemFonts.DefaultFont.FontFamily, 7f) };
                btn.Click += (s, e) => PerformClick(eb);
                eb.Changed += (s, e) => { btn.Text = eb.ShownText; btn.Visible = eb.Visible; btn.Enabled = eb.Enabled; btn.Image = eb.Image; };
                buttonPanel.Controls.Add(btn);
            }
        }
        /// <summary>Acts as if the user pressed and released the button.</summary>
        public void PerformClick(EditorButton button)
        {
            if (button == null || !button.Enabled) return;
            var e = new ButtonPressedEventArgs(button);
            OnPressButton(e);
            OnClickButton(e);
        }
        protected virtual void OnPressButton(ButtonPressedEventArgs e) { Properties.RaiseButtonPressed(this, e); ButtonPressed?.Invoke(this, e); }
        protected virtual void OnClickButton(ButtonPressedEventArgs e) { Properties.RaiseButtonClick(this, e); ButtonClick?.Invoke(this, e); }
        public override void OnPropertiesChanged() { base.OnPropertiesChanged(); BuildButtons(); }
    }
    public partial class HyperLinkEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemHyperLinkEdit();
        public new RepositoryItemHyperLinkEdit Properties => (RepositoryItemHyperLinkEdit)((BaseEdit)this).Properties;
        public event OpenLinkEventHandler OpenLink;
        public void ShowBrowser() { var e = new OpenLinkEventArgs(EditValue); OpenLink?.Invoke(this, e); if (!Properties.RaiseOpenLink(this, e) && !e.Handled && e.EditValue != null) try { System.Diagnostics.Process.Start(Convert.ToString(e.EditValue)); } catch { } }
    }
    /// <summary>An editor with a drop-down.</summary>
    public partial class PopupBaseEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemPopupBase();
        public new RepositoryItemPopupBase Properties => (RepositoryItemPopupBase)((BaseEdit)this).Properties;
        public event EventHandler Popup;
        public event CancelEventHandler QueryPopUp;
        public event CancelEventHandler QueryCloseUp;
        public event CloseUpEventHandler CloseUp;
        public event ClosedEventHandler Closed;
        public bool IsPopupOpen { get; private set; }
        public override void ShowPopup()
        {
            var q = new CancelEventArgs(); QueryPopUp?.Invoke(this, q);
            if (q.Cancel || !Properties.RaiseQueryPopUp(this)) return;
            IsPopupOpen = true; DoShowPopup(); Properties.RaisePopup(this); Popup?.Invoke(this, EventArgs.Empty); OnPopupShown();
        }
        /// <summary>
        /// Empty in this base class. An editor that keeps this version still gets IsPopupOpen set
        /// and the QueryPopUp/Popup events from ShowPopup, but no drop-down window appears.
        /// DevExpress instead opens the editor's popup form.
        /// </summary>
        protected virtual void DoShowPopup() { }
        /// <summary>
        /// Empty here too. ClosePopup still runs the CloseUp/Closed sequence and may write e.Value
        /// back into EditValue, with no window to hide.
        /// </summary>
        protected virtual void DoHidePopup() { }
        public override void ClosePopup() => ClosePopup(PopupCloseMode.Normal);
        public override void CancelPopup() => ClosePopup(PopupCloseMode.Cancel);
        public void ClosePopup(PopupCloseMode mode)
        {
            if (!IsPopupOpen) return;
            IsPopupOpen = false; DoHidePopup();
            var e = new CloseUpEventArgs(EditValue, mode != PopupCloseMode.Cancel, mode);
            OnPopupClosing(e);
            Properties.RaiseCloseUp(this, e); CloseUp?.Invoke(this, e);
            if (e.AcceptValue) EditValue = e.Value;
            var c = new ClosedEventArgs(mode); Properties.RaiseClosed(this, c); Closed?.Invoke(this, c);
            OnPopupClosed(mode);
        }
        protected virtual void OnPopupShown() { }
        protected virtual void OnPopupClosing(CloseUpEventArgs e) { }
        /// <summary>
        /// Builds a PopupBaseForm, but ShowPopup above never calls this method, so no popup form is
        /// created on that path.
        /// </summary>
        protected virtual PopupBaseForm CreatePopupForm() => new PopupBaseForm { OwnerEdit = this };
        protected virtual void FindClick(string text, bool isButtonClick) { }
        protected virtual void OnPopupClosed(PopupCloseMode closeMode) { }
        protected virtual void RaiseQueryCloseUp(CancelEventArgs e) => QueryCloseUp?.Invoke(this, e);
        protected override void OnClickButton(ButtonPressedEventArgs e)
        {
            if (e.Button.Kind == ButtonPredefines.Combo || e.Button.Kind == ButtonPredefines.DropDown) { if (IsPopupOpen) ClosePopup(); else ShowPopup(); }
            base.OnClickButton(e);
        }
        /// <summary>
        /// Always null in this stub. In DevExpress it gives the editor's popup window once that
        /// window has been created.
        /// </summary>
        public object PopupForm => null;
    }
    /// <summary>A combo editor on a ComboBox: the list is the Properties' items (or the lookup's rows).</summary>
    public partial class ComboBoxEdit : PopupBaseEdit
    {
        protected ComboBox Combo => inner as ComboBox;
        bool comboUpdating;
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemComboBox();
        protected override Control CreateInnerControl()
        {
            var c = new ComboBox { DropDownStyle = ComboBoxStyle.DropDown, IntegralHeight = false };
            c.SelectedIndexChanged += (s, e) => { if (!comboUpdating) { RaiseModified(); InnerChanged(ValueOfListItem(c.SelectedItem)); OnSelectedIndexChanged(); } };
            c.TextUpdate += (s, e) => { if (!comboUpdating && c.DropDownStyle == ComboBoxStyle.DropDown) { RaiseModified(); InnerChanged(TextToValue(c.Text)); } };
            c.DropDown += (s, e) => { FillList(); if (!IsPopupOpen) ShowPopup(); };
            c.DropDownClosed += (s, e) => { if (IsPopupOpen) ClosePopup(); };
            return c;
        }
        /// <summary>
        /// Removes the buttons, so no drop-down button sits beside the text as DevExpress shows by
        /// default. The list is opened by the hosted ComboBox's own arrow, whose DropDown event
        /// fills the list and calls ShowPopup.
        /// </summary>
        public ComboBoxEdit() { BProps.Buttons.Clear(); }
        RepositoryItemButtonEdit BProps => (RepositoryItemButtonEdit)((BaseEdit)this).Properties;
        public new RepositoryItemComboBox Properties => (RepositoryItemComboBox)((BaseEdit)this).Properties;
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;
        public event ListBoxDrawItemEventHandler DrawItem;
        protected void RaiseDrawItem(ListBoxDrawItemEventArgs e) => DrawItem?.Invoke(this, e);
        protected virtual void OnSelectedIndexChanged() { SelectedIndexChanged?.Invoke(this, EventArgs.Empty); SelectedValueChanged?.Invoke(this, EventArgs.Empty); }
        protected virtual IList ListItems() => ((BaseEdit)this).Properties is RepositoryItemComboBox c ? c.Items.Cast<object>().ToList() : new List<object>();
        protected virtual object ValueOfListItem(object item) => item;
        protected virtual object TextToValue(string text) => text;
        protected virtual int IndexOfValue(object value) { var l = ListItems(); for (int i = 0; i < l.Count; i++) if (Repository.LookUpData.Same(ValueOfListItem(l[i]), value)) return i; return -1; }
        protected void FillList()
        {
            if (Combo == null) return;
            comboUpdating = true;
            try
            {
                var items = ListItems();
                Combo.BeginUpdate();
                Combo.Items.Clear();
                foreach (var i in items) Combo.Items.Add(new ListEntry(i, ItemText(i)));
                Combo.EndUpdate();
                SelectCurrent();
            }
            finally { comboUpdating = false; }
        }
        protected virtual string ItemText(object item) => Convert.ToString(item);
        class ListEntry
        {
            public ListEntry(object item, string text) { Item = item; Text = text; }
            public object Item; public string Text;
            public override string ToString() => Text;
        }
        void SelectCurrent()
        {
            var idx = IndexOfValue(EditValue);
            if (idx >= 0 && idx < Combo.Items.Count) Combo.SelectedIndex = idx;
            else { Combo.SelectedIndex = -1; Combo.Text = EditValue == null ? "" : DisplayText; }
        }
        protected override void UpdateInner()
        {
            if (Combo == null) return;
            comboUpdating = true;
            try { if (Combo.Items.Count != ListItems().Count) { Combo.Items.Clear(); foreach (var i in ListItems()) Combo.Items.Add(new ListEntry(i, ItemText(i))); } SelectCurrent(); }
            finally { comboUpdating = false; }
        }
        protected override void ApplyReadOnly()
        {
            if (Combo == null) return;
            var p = BProps;
            Combo.DropDownStyle = p.TextEditStyle == TextEditStyles.Standard ? ComboBoxStyle.DropDown : ComboBoxStyle.DropDownList;
            // This expression is always true, and DropDownStyle depends only on TextEditStyle.
            // ReadOnly therefore neither disables the ComboBox nor stops the user from picking an
            // item or typing. In DevExpress a read-only combo editor keeps its value.
            Combo.Enabled = !p.ReadOnly || true;
        }
        protected override void OnCreateControl() { base.OnCreateControl(); ApplyReadOnly(); FillList(); }
        public override void OnPropertiesChanged() { base.OnPropertiesChanged(); ApplyReadOnly(); FillList(); }
        internal object ListItemAt(int index) { var l = ListItems(); return index >= 0 && index < l.Count ? l[index] : null; }
        public virtual int SelectedIndex
        {
            get => IndexOfValue(EditValue);
            set { var l = ListItems(); EditValue = value >= 0 && value < l.Count ? ValueOfListItem(l[value]) : null; }
        }
        public object SelectedItem { get { var i = SelectedIndex; return i >= 0 ? ListItems()[i] : null; } set => EditValue = ValueOfListItem(value); }
        protected override void DoShowPopup() { if (Combo != null && !Combo.DroppedDown && Combo.IsHandleCreated) try { Combo.DroppedDown = true; } catch { } }
        protected override void DoHidePopup() { if (Combo != null && Combo.DroppedDown) try { Combo.DroppedDown = false; } catch { } }
        public override void SelectAll() { Combo?.SelectAll(); }
        public override string Text { get => Combo != null ? Combo.Text : base.Text; set { if (Combo != null) Combo.Text = value; else base.Text = value; } }
    }
    public partial class ImageComboBoxEdit : ComboBoxEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemImageComboBox();
        public new RepositoryItemImageComboBox Properties => (RepositoryItemImageComboBox)((BaseEdit)this).Properties;
        protected override object ValueOfListItem(object item) => (item as ImageComboBoxItem)?.Value;
        protected override string ItemText(object item) => (item as ImageComboBoxItem)?.Description ?? Convert.ToString(item);
        public ImageComboBoxEdit() { Properties.TextEditStyle = TextEditStyles.DisableTextEditor; }
    }
    public partial class MRUEdit : ComboBoxEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemMRUEdit();
        public new RepositoryItemMRUEdit Properties => (RepositoryItemMRUEdit)((BaseEdit)this).Properties;
        public event AddingMRUItemEventHandler AddingMRUItem;
        protected override void OnLeave(EventArgs e)
        {
            base.OnLeave(e);
            var v = EditValue;
            if (v != null && Convert.ToString(v).Length > 0 && !Properties.Items.Contains(v))
            {
                var a = new AddingMRUItemEventArgs(v) { AddReason = AddingItemReason.Validating };
                Properties.RaiseAddingMRUItem(this, a); AddingMRUItem?.Invoke(this, a);
                if (!a.Cancel) { Properties.Items.Insert(0, a.Item); while (Properties.Items.Count > Properties.MaxItemCount) Properties.Items.RemoveAt(Properties.Items.Count - 1); }
            }
        }
    }
    public partial class FontEdit : ComboBoxEdit { }
    /// <summary>A lookup: a ComboBox over the data source's rows showing DisplayMember; EditValue is the ValueMember of the chosen row.</summary>
    public partial class LookUpEditBase : ComboBoxEdit
    {
        public LookUpEditBase() { Properties.Buttons.Clear(); Properties.TextEditStyle = TextEditStyles.Standard; }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemLookUpEditBase();
        public new RepositoryItemLookUpEditBase Properties => (RepositoryItemLookUpEditBase)((BaseEdit)this).Properties;
        protected override IList ListItems() => Properties.GetRows();
        protected override object ValueOfListItem(object item) => Repository.LookUpData.GetValue(item, Properties.ValueMember);
        protected override string ItemText(object item) => Convert.ToString(Repository.LookUpData.GetValue(item, Properties.DisplayMember));
        protected override object TextToValue(string text)
        {
            var row = Properties.GetDataSourceRowByDisplayValue(text);
            if (row != null) return ValueOfListItem(row);
            var e = new ProcessNewValueEventArgs(text);
            if (text.Length > 0) { ProcessNewValue?.Invoke(this, e); if (e.Handled || Properties.RaiseProcessNewValue(this, e)) return e.DisplayValue; }
            return Properties.AcceptEditorTextAsNewValue && text.Length > 0 ? text : EditValue;
        }
        public event ProcessNewValueEventHandler ProcessNewValue;
        public object GetSelectedDataRow() => Properties.GetDataSourceRowByKeyValue(EditValue);
        public int ItemIndex { get => SelectedIndex; set => SelectedIndex = value; }
        public object GetColumnValue(string fieldName) => Repository.LookUpData.GetValue(GetSelectedDataRow(), fieldName);
        public object GetColumnValue(LookUpColumnInfo column) => GetColumnValue(column?.FieldName);
        public void RefreshEditValue2() => FillList();
    }
    public partial class LookUpEdit : LookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemLookUpEdit();
        public new RepositoryItemLookUpEdit Properties => (RepositoryItemLookUpEdit)((BaseEdit)this).Properties;
    }
    public partial class GridLookUpEditBase : LookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemGridLookUpEditBase();
        public new RepositoryItemGridLookUpEditBase Properties => (RepositoryItemGridLookUpEditBase)((BaseEdit)this).Properties;
    }
    public partial class GridLookUpEdit : GridLookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemGridLookUpEdit();
        public new RepositoryItemGridLookUpEdit Properties => (RepositoryItemGridLookUpEdit)((BaseEdit)this).Properties;
    }
    public partial class SearchLookUpEdit : GridLookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemSearchLookUpEdit();
        public new RepositoryItemSearchLookUpEdit Properties => (RepositoryItemSearchLookUpEdit)((BaseEdit)this).Properties;
    }
    public partial class TreeListLookUpEdit : LookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemTreeListLookUpEdit();
        public new RepositoryItemTreeListLookUpEdit Properties => (RepositoryItemTreeListLookUpEdit)((BaseEdit)this).Properties;
    }
    /// <summary>A date editor on a DateTimePicker; EditValue is the date or Nothing.</summary>
    public partial class DateEdit : PopupBaseEdit
    {
        DateTimePicker Picker => inner as DateTimePicker;
        bool pickUpdating;
        /// <summary>
        /// The DevExpress DateEdit shows a drop-down button for its calendar. Here the buttons are
        /// cleared and the DateTimePicker's own calendar arrow takes its place.
        /// </summary>
        public DateEdit() { Properties.Buttons.Clear(); }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemDateEdit();
        protected override Control CreateInnerControl()
        {
            var p = new DateTimePicker { Format = DateTimePickerFormat.Short, ShowCheckBox = false };
            p.ValueChanged += (s, e) => { if (!pickUpdating) { RaiseModified(); InnerChanged(p.Value); } };
            return p;
        }
        public new RepositoryItemDateEdit Properties => (RepositoryItemDateEdit)((BaseEdit)this).Properties;
        public DateTime DateTime { get => EditValue is DateTime d ? d : DateTime.MinValue; set => EditValue = value; }
        public DateTime? DateTimeOffsetValue => EditValue as DateTime?;
        public event EventHandler DateTimeChanged { add => EditValueChanged += value; remove => EditValueChanged -= value; }
        protected override void UpdateInner()
        {
            if (Picker == null) return;
            pickUpdating = true;
            try
            {
                // When EditValue is null, DBNull or outside the picker's range, the picker keeps
                // its last date and still shows it. DevExpress DateEdit shows an empty editor (its
                // NullText) for a null value. Text below still returns "" in that case.
                if (EditValue is DateTime d && d >= Picker.MinDate && d <= Picker.MaxDate) Picker.Value = d;
                if (!string.IsNullOrEmpty(Properties.DisplayFormat.FormatString) && Properties.DisplayFormat.FormatString.Length > 1) { Picker.Format = DateTimePickerFormat.Custom; Picker.CustomFormat = Properties.DisplayFormat.FormatString; }
            }
            finally { pickUpdating = false; }
        }
        protected override void ApplyReadOnly() { if (Picker != null) Picker.Enabled = !Properties.ReadOnly; }
        public override string Text { get => EditValue is DateTime d ? DisplayText : ""; set { if (DateTime.TryParse(value, out var d)) EditValue = d; else if (string.IsNullOrEmpty(value)) EditValue = null; } }
    }
    public partial class TimeEdit : ButtonEdit
    {
        DateTimePicker Picker => inner as DateTimePicker;
        bool pickUpdating;
        public TimeEdit() { Properties.Buttons.Clear(); }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemTimeEdit();
        protected override Control CreateInnerControl()
        {
            var p = new DateTimePicker { Format = DateTimePickerFormat.Time, ShowUpDown = true };
            p.ValueChanged += (s, e) => { if (!pickUpdating) { RaiseModified(); InnerChanged(p.Value); } };
            return p;
        }
        public new RepositoryItemTimeEdit Properties => (RepositoryItemTimeEdit)((BaseEdit)this).Properties;
        public DateTime Time { get => EditValue is DateTime d ? d : DateTime.MinValue; set => EditValue = value; }
        public event CloseUpEventHandler CloseUp;
        protected override void OnLeave(EventArgs e) { base.OnLeave(e); CloseUp?.Invoke(this, new CloseUpEventArgs(EditValue)); }
        protected override void UpdateInner() { if (Picker == null) return; pickUpdating = true; try { if (EditValue is DateTime d && d >= Picker.MinDate) Picker.Value = d; else if (EditValue is TimeSpan ts) Picker.Value = DateTime.Today + ts; } finally { pickUpdating = false; } }
    }
    public partial class TimeSpanEdit : TimeEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemTimeSpanEdit();
        public new RepositoryItemTimeSpanEdit Properties => (RepositoryItemTimeSpanEdit)((BaseEdit)this).Properties;
        public TimeSpan TimeSpan { get => EditValue is TimeSpan t ? t : EditValue is DateTime d ? d.TimeOfDay : TimeSpan.Zero; set => EditValue = value; }
    }
    /// <summary>A number editor on a NumericUpDown; EditValue and Value are decimal.</summary>
    public partial class BaseSpinEdit : ButtonEdit
    {
        public BaseSpinEdit() { Properties.Buttons.Clear(); }
    }
    public partial class SpinEdit : BaseSpinEdit
    {
        NumericUpDown Num => inner as NumericUpDown;
        bool numUpdating;
        // s20b: a new spin editor holds 0 (as the designer's written EditValue = 0 shows), so setting 0 changes nothing.
        public SpinEdit() { SetEditValueSilently(0m); }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemSpinEdit();
        protected override Control CreateInnerControl()
        {
            var n = new NumericUpDown { Minimum = decimal.MinValue, Maximum = decimal.MaxValue, DecimalPlaces = 0 };
            n.ValueChanged += (s, e) => { if (!numUpdating) { RaiseModified(); InnerChanged(n.Value); } };
            n.TextChanged += (s, e) => { if (!numUpdating && decimal.TryParse(n.Text, out var d) && d != Value) { RaiseModified(); InnerChanged(d); } };
            return n;
        }
        public new RepositoryItemSpinEdit Properties => (RepositoryItemSpinEdit)((BaseEdit)this).Properties;
        public decimal Value { get { try { return EditValue == null || EditValue is DBNull ? 0m : Convert.ToDecimal(EditValue); } catch { return 0m; } } set => EditValue = value; }
        protected override void UpdateInner()
        {
            if (Num == null) return;
            numUpdating = true;
            try
            {
                var p = Properties;
                if (p.MinValue != 0 || p.MaxValue != 0) { Num.Minimum = p.MinValue; Num.Maximum = p.MaxValue; }
                Num.Increment = p.Increment;
                var f = p.DisplayFormat.FormatString ?? "";
                var dot = f.IndexOf('.');
                var frac = decimal.GetBits(Value)[3] >> 16 & 0xFF;
                Num.DecimalPlaces = p.IsFloatValue ? (dot >= 0 ? f.Length - dot - 1 : (f.StartsWith("n") || f.StartsWith("N") || f.StartsWith("f") || f.StartsWith("F")) && f.Length > 1 && char.IsDigit(f[1]) ? f[1] - '0' : Math.Min(frac, 6)) : 0;
                var v = Value;
                if (v < Num.Minimum) v = Num.Minimum; if (v > Num.Maximum) v = Num.Maximum;
                Num.Value = v;
            }
            finally { numUpdating = false; }
        }
        protected override void ApplyReadOnly() { if (Num != null) Num.ReadOnly = Properties.ReadOnly; }
    }
    /// <summary>A calculator editor: a TextBox holding a decimal Value.</summary>
    public partial class CalcEdit : PopupBaseEdit
    {
        /// <summary>
        /// The buttons are cleared, and this class overrides neither DoShowPopup nor the hosted
        /// control. The user therefore works in the inherited TextBox with no calculator drop-down,
        /// unlike the DevExpress CalcEdit. Typed text goes through ParseText below.
        /// </summary>
        public CalcEdit() { Properties.Buttons.Clear(); }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemCalcEdit();
        public new RepositoryItemCalcEdit Properties => (RepositoryItemCalcEdit)((BaseEdit)this).Properties;
        public decimal Value { get { try { return EditValue == null || EditValue is DBNull ? 0m : Convert.ToDecimal(EditValue); } catch { return 0m; } } set => EditValue = value; }
        protected override object ParseText(string text) => text.Length == 0 ? null : decimal.TryParse(text, out var d) ? (object)d : EditValue;
    }
    public partial class ColorEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemColorEdit();
        public Color Color { get => EditValue is Color c ? c : EditValue is int i ? Color.FromArgb(i) : Color.Empty; set => EditValue = value; }
        /// <summary>
        /// ColorEdit keeps the base DoShowPopup, so no color palette appears as it does in
        /// DevExpress. A color is entered as text, read by ColorTranslator.FromHtml. Text it cannot
        /// read leaves EditValue unchanged.
        /// </summary>
        protected override object ParseText(string text) { try { return ColorTranslator.FromHtml(text); } catch { return EditValue; } }
        public override string DisplayText => EditValue is Color c ? (c.IsNamedColor ? c.Name : ColorTranslator.ToHtml(c)) : base.DisplayText;
    }
    public partial class ColorPickEdit : ColorEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemColorPickEdit();
        public new RepositoryItemColorPickEdit Properties => (RepositoryItemColorPickEdit)((BaseEdit)this).Properties;
    }
    /// <summary>A check box editor on a CheckBox; EditValue is ValueChecked/ValueUnchecked.</summary>
    public partial class CheckEdit : BaseEdit
    {
        CheckBox Box => inner as CheckBox;
        bool boxUpdating;
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemCheckEdit();
        protected override Control CreateInnerControl()
        {
            var c = new CheckBox { AutoCheck = true };
            c.CheckStateChanged += (s, e) =>
            {
                if (boxUpdating) return;
                if (Properties.ReadOnly) { SyncInner(); return; }
                RaiseModified();
                InnerChanged(c.CheckState == CheckState.Checked ? Properties.ValueChecked : c.CheckState == CheckState.Unchecked ? Properties.ValueUnchecked : Properties.ValueGrayed);
            };
            return c;
        }
        public CheckEdit() { SetEditValueSilently(false); }
        public new RepositoryItemCheckEdit Properties => (RepositoryItemCheckEdit)((BaseEdit)this).Properties;
        public event EventHandler CheckedChanged;
        public event EventHandler CheckStateChanged;
        public bool Checked { get => CheckState == CheckState.Checked; set => EditValue = value ? Properties.ValueChecked : Properties.ValueUnchecked; }
        public CheckState CheckState
        {
            get
            {
                var v = EditValue;
                if (Repository.LookUpData.Same(v, Properties.ValueChecked)) return CheckState.Checked;
                if (Repository.LookUpData.Same(v, Properties.ValueUnchecked)) return CheckState.Unchecked;
                if (v is bool b) return b ? CheckState.Checked : CheckState.Unchecked;
                return Properties.AllowGrayed ? CheckState.Indeterminate : CheckState.Unchecked;
            }
            set => EditValue = value == CheckState.Checked ? Properties.ValueChecked : value == CheckState.Unchecked ? Properties.ValueUnchecked : Properties.ValueGrayed;
        }
        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            Properties.RaiseCheckedChanged(this);
            CheckedChanged?.Invoke(this, EventArgs.Empty);
            CheckStateChanged?.Invoke(this, EventArgs.Empty);
        }
        protected override void UpdateInner()
        {
            if (Box == null) return;
            boxUpdating = true;
            try { Box.ThreeState = Properties.AllowGrayed; Box.CheckState = CheckState; Box.Text = Properties.Caption; }
            finally { boxUpdating = false; }
        }
        public override string Text { get => Properties.Caption ?? string.Empty; set => Properties.Caption = value; }
        public override void OnPropertiesChanged() { base.OnPropertiesChanged(); SyncInner(); }
        public void Toggle() => Checked = !Checked;
    }
    /// <summary>A picture editor on a PictureBox; EditValue is the image (or its bytes).</summary>
    public partial class PictureEdit : BaseEdit
    {
        PictureBox Box => inner as PictureBox;
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemPictureEdit();
        protected override Control CreateInnerControl() => new PictureBox { SizeMode = PictureBoxSizeMode.Zoom };
        public new RepositoryItemPictureEdit Properties => (RepositoryItemPictureEdit)((BaseEdit)this).Properties;
        public Image Image { get => EditValue as Image ?? (EditValue is byte[] b && b.Length > 0 ? ImageFromBytes(b) : null); set => EditValue = value; }
        public Image SvgImage { get; set; }
        public event EventHandler ZoomPercentChanged;
        public event EventHandler<ContextItemClickEventArgs> ContextButtonClick;
        /// <summary>
        /// Only records the percent and raises ZoomPercentChanged. UpdateInner below never reads
        /// ZoomPercent, so the shown image is not zoomed to it as in DevExpress.
        /// </summary>
        public void SetZoom(int percent) { Properties.ZoomPercent = percent; ZoomPercentChanged?.Invoke(this, EventArgs.Empty); }
        static Image ImageFromBytes(byte[] b) { try { return Image.FromStream(new System.IO.MemoryStream(b)); } catch { return null; } }
        protected override void UpdateInner()
        {
            if (Box == null) return;
            Box.Image = Image;
            // Only Clip and Stretch are mapped; every other size mode falls back to Zoom, the
            // PictureBox's closest fit-inside mode.
            switch (Properties.SizeMode)
            {
                case PictureSizeMode.Clip: Box.SizeMode = PictureBoxSizeMode.Normal; break;
                case PictureSizeMode.Stretch: Box.SizeMode = PictureBoxSizeMode.StretchImage; break;
                default: Box.SizeMode = PictureBoxSizeMode.Zoom; break;
            }
        }
        public void LoadImage() { using (var d = new OpenFileDialog()) if (d.ShowDialog() == DialogResult.OK) EditValue = Image.FromFile(d.FileName); }
        public void CopyImage() { if (Image != null) Clipboard.SetImage(Image); }
        public void PasteImage() { if (Clipboard.ContainsImage()) EditValue = Clipboard.GetImage(); }
        public void CutImage() { CopyImage(); EditValue = null; }
        /// <summary>
        /// Empty in this stub. In DevExpress it opens a save dialog and writes the image to the
        /// chosen file.
        /// </summary>
        public void SaveImage() { }
    }
    /// <summary>A radio group: one RadioButton per item; EditValue is the chosen item's value.</summary>
    public partial class RadioGroup : BaseEdit
    {
        Panel Pnl => inner as Panel;
        bool radioUpdating;
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemRadioGroup();
        protected override Control CreateInnerControl() => new Panel();
        public RadioGroup() { Properties.Items.CollectionChanged += (s, e) => BuildRadios(); }
        public new RepositoryItemRadioGroup Properties => (RepositoryItemRadioGroup)((BaseEdit)this).Properties;
        public event EventHandler SelectedIndexChanged;
        public int SelectedIndex { get => Properties.Items.GetItemIndexByValue(EditValue); set => EditValue = value >= 0 && value < Properties.Items.Count ? Properties.Items[value].Value : null; }
        protected override void OnEditValueChanged() { base.OnEditValueChanged(); SelectedIndexChanged?.Invoke(this, EventArgs.Empty); }
        void BuildRadios()
        {
            if (Pnl == null) return;
            Pnl.Controls.Clear();
            int n = Properties.Items.Count; if (n == 0) return;
            int cols = Properties.Columns > 0 ? Properties.Columns : n;
            int rows = (n + cols - 1) / cols;
            int w = Math.Max(1, Width / cols), h = Math.Max(18, Height / Math.Max(1, rows));
            for (int i = 0; i < n; i++)
            {
                var it = Properties.Items[i];
                var rb = new RadioButton { Text = it.Description, Enabled = it.Enabled, Visible = it.Visible, Tag = it, Left = (i % cols) * w, Top = (i / cols) * h, Width = w, Height = h, AutoCheck = false };
                rb.Click += (s, e) => { if (!Properties.ReadOnly) { RaiseModified(); InnerChanged(it.Value); } };
                Pnl.Controls.Add(rb);
            }
            SyncInner();
        }
        protected override void OnResize(EventArgs e) { base.OnResize(e); BuildRadios(); }
        protected override void UpdateInner() { if (Pnl == null) return; radioUpdating = true; try { foreach (RadioButton rb in Pnl.Controls) rb.Checked = Repository.LookUpData.Same(((RadioGroupItem)rb.Tag).Value, EditValue); } finally { radioUpdating = false; } }
    }
    /// <summary>A checked combo: the chosen values are joined by SeparatorChar in EditValue.</summary>
    public partial class CheckedComboBoxEdit : PopupBaseEdit
    {
        public CheckedComboBoxEdit() { Properties.TextEditStyle = TextEditStyles.DisableTextEditor; }
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemCheckedComboBoxEdit();
        public new RepositoryItemCheckedComboBoxEdit Properties => (RepositoryItemCheckedComboBoxEdit)((BaseEdit)this).Properties;
        public void SetEditValue(object value) => EditValue = value;
        public void CheckAll() { foreach (CheckedListBoxItem i in Properties.Items) i.CheckState = CheckState.Checked; RefreshEditValueFromItems(); }
        public void UnCheckAll() { foreach (CheckedListBoxItem i in Properties.Items) i.CheckState = CheckState.Unchecked; RefreshEditValueFromItems(); }
        public void RefreshEditValueFromItems() => EditValue = Properties.GetCheckedItems();
        public void RefreshEditValue3() => RefreshEditValueFromItems();
        protected override void OnEditValueChanged() { Properties.SetItemsCheckState(EditValue); base.OnEditValueChanged(); }
        protected override object ParseText(string text) => EditValue;
        protected override void DoShowPopup()
        {
            // The drop-down is an ordinary Windows Forms CheckedListBox in a ToolStripDropDown,
            // sized to at least 150 pixels wide. Its height is 18 pixels per item plus 6, capped
            // at 300: five items give 96 pixels, and twenty items give the 300 cap.
            var list = new CheckedListBox { CheckOnClick = true, Width = Math.Max(Width, 150), Height = Math.Min(300, 18 * Math.Max(1, Properties.Items.Count) + 6) };
            foreach (CheckedListBoxItem i in Properties.Items) list.Items.Add(i, i.CheckState == CheckState.Checked);
            var host = new ToolStripControlHost(list);
            var dd = new ToolStripDropDown(); dd.Items.Add(host);
            // Check states are copied back to the items, and EditValue is rebuilt, only when the
            // drop-down closes. Ticks made while it is open change nothing until then. If
            // IsPopupOpen is still true, ClosePopup then runs the CloseUp/Closed events.
            dd.Closed += (s, e) => { for (int k = 0; k < list.Items.Count; k++) ((CheckedListBoxItem)list.Items[k]).CheckState = list.GetItemCheckState(k); RefreshEditValueFromItems(); if (IsPopupOpen) ClosePopup(); };
            dd.Show(this, new Point(0, Height));
        }
    }
    public partial class PopupContainerEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemPopupContainerEdit();
        public new RepositoryItemPopupContainerEdit Properties => (RepositoryItemPopupContainerEdit)((BaseEdit)this).Properties;
    }
    public partial class PopupContainerControl : PanelControl { public PopupContainerEdit OwnerEdit { get; set; } }
}
