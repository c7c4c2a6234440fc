// Stands in for DevExpress.XtraEditors.TokenEdit's token side: the token list (Properties.Tokens), the chosen
// tokens as EditValue (a separated string, or a list the editor fills in place), the token events and their
// argument classes. The editor's TextBox shows the chosen tokens' descriptions; text typed there is split at the
// separators when the editor is left, each part matched to a token by its description or, if none, offered to
// ValidateToken (a valid one becomes a new token in Manual mode).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum TokenEditValueType { String, List, BindingList, Enum }
    public enum TokenEditMode { Default, Manual, TokenList }
    public enum TokenEditDropDownShowMode { Default, Regular, Outlook }
    public enum TokenEditPopupPanelShowMode { Default, ShowOnTokenMouseHover, ShowOnTokenClick, OnClick, OnHover }

    /// <summary>A token: its shown text and its value.</summary>
    public partial class TokenEditToken
    {
        public TokenEditToken() { }
        public TokenEditToken(object value) { Value = value; Description = Convert.ToString(value); }
        public TokenEditToken(string description, object value) { Description = description; Value = value; }
        public string Description { get; set; }
        public object Value { get; set; }
        public object Tag { get; set; }
        public override string ToString() => Description;
    }
    public partial class TokenEditTokenCollection : Collection<TokenEditToken>
    {
        public void AddRange(IEnumerable<TokenEditToken> tokens) { foreach (var t in tokens) Add(t); }
        public TokenEditToken GetTokenByValue(object value) => this.FirstOrDefault(t => Equals(t.Value, value));
        public TokenEditToken GetTokenByDescription(string description) => this.FirstOrDefault(t => string.Equals(t.Description, description, StringComparison.CurrentCultureIgnoreCase));
    }
    public partial class TokenEditSeparatorCollection : Collection<string>
    {
        public void AddRange(IEnumerable<string> items) { foreach (var s in items) Add(s); }
    }
    public partial class TokenEditPopupPanelOptions
    {
        public bool ShowPopupPanel { get; set; }
        public TokenEditPopupPanelShowMode ShowMode { get; set; }
        public Point Location { get; set; }
    }

    public partial class TokenEditValidateTokenEventArgs : EventArgs
    {
        public TokenEditValidateTokenEventArgs(string description, object value) { Description = description; Value = value; }
        public string Description { get; set; }
        public object Value { get; set; }
        public bool IsValid { get; set; }
    }
    public partial class TokenEditTokenAddingEventArgs : CancelEventArgs
    {
        public TokenEditTokenAddingEventArgs(TokenEditToken token) { Token = token; }
        public TokenEditToken Token { get; }
        public string Description => Token?.Description;
        public object Value => Token?.Value;
    }
    public partial class TokenEditTokenRemovingEventArgs : CancelEventArgs
    {
        public TokenEditTokenRemovingEventArgs(TokenEditToken token) { Token = token; }
        public TokenEditToken Token { get; }
        public string Description => Token?.Description;
        public object Value => Token?.Value;
    }
    public partial class TokenEditTokenRemovedEventArgs : EventArgs
    {
        public TokenEditTokenRemovedEventArgs(TokenEditToken token) { Token = token; }
        public TokenEditToken Token { get; }
    }
    public partial class TokenEditTokenClickEventArgs : EventArgs
    {
        public TokenEditTokenClickEventArgs(TokenEditToken token) { Token = token; }
        public TokenEditToken Token { get; }
        public string Description => Token?.Description;
        public object Value => Token?.Value;
    }
    public partial class TokenEditBeforeShowPopupPanelEventArgs : CancelEventArgs
    {
        public TokenEditBeforeShowPopupPanelEventArgs(TokenEditToken token) { Token = token; }
        public TokenEditToken Token { get; }
        public string Description => Token?.Description;
        public object Value => Token?.Value;
    }
    public partial class TokenEditCustomDrawTokenGlyphEventArgs : EventArgs
    {
        public TokenEditCustomDrawTokenGlyphEventArgs(GraphicsCache cache, Rectangle glyphBounds, TokenEditToken token) { Cache = cache; GlyphBounds = glyphBounds; Token = token; }
        public GraphicsCache Cache { get; }
        public Graphics Graphics => Cache?.Graphics;
        public Rectangle GlyphBounds { get; }
        public Rectangle Bounds => GlyphBounds;
        public TokenEditToken Token { get; }
        public string Description => Token?.Description;
        public object Value => Token?.Value;
        public bool Handled { get; set; }
        /// <summary>
        /// Empty here, so a handler that calls it gets nothing drawn. In DevExpress it paints the
        /// token's standard glyph.
        /// </summary>
        public void DefaultDraw() { }
    }
    public delegate void TokenEditValidateTokenEventHandler(object sender, TokenEditValidateTokenEventArgs e);
    public delegate void TokenEditTokenAddingEventHandler(object sender, TokenEditTokenAddingEventArgs e);
    public delegate void TokenEditTokenRemovingEventHandler(object sender, TokenEditTokenRemovingEventArgs e);
    public delegate void TokenEditTokenRemovedEventHandler(object sender, TokenEditTokenRemovedEventArgs e);
    public delegate void TokenEditTokenClickEventHandler(object sender, TokenEditTokenClickEventArgs e);
    public delegate void TokenEditBeforeShowPopupPanelEventHandler(object sender, TokenEditBeforeShowPopupPanelEventArgs e);
    public delegate void TokenEditCustomDrawTokenGlyphEventHandler(object sender, TokenEditCustomDrawTokenGlyphEventArgs e);

    public partial class TokenEdit
    {
        [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)] public new RepositoryItemTokenEdit Properties => (RepositoryItemTokenEdit)((BaseEdit)this).Properties;
        public event TokenEditValidateTokenEventHandler ValidateToken { add => Properties.ValidateToken += value; remove => Properties.ValidateToken -= value; }
        public event TokenEditCustomDrawTokenGlyphEventHandler CustomDrawTokenGlyph { add => Properties.CustomDrawTokenGlyph += value; remove => Properties.CustomDrawTokenGlyph -= value; }
        public event TokenEditBeforeShowPopupPanelEventHandler BeforeShowPopupPanel { add => Properties.BeforeShowPopupPanel += value; remove => Properties.BeforeShowPopupPanel -= value; }
        public event TokenEditTokenClickEventHandler TokenClick { add => Properties.TokenClick += value; remove => Properties.TokenClick -= value; }
        IBindingList sledovany;

        /// <summary>The chosen tokens: those whose value is in EditValue (a list, or the string split at EditValueSeparatorChar).</summary>
        public IList<TokenEditToken> SelectedItems
        {
            get
            {
                var r = new List<TokenEditToken>();
                foreach (var v in Hodnoty(EditValue))
                    r.Add(Properties.Tokens.GetTokenByValue(v) ?? Properties.Tokens.GetTokenByDescription(Convert.ToString(v)) ?? new TokenEditToken(Convert.ToString(v), v));
                return r;
            }
        }
        IEnumerable<object> Hodnoty(object v)
        {
            if (v == null || v is DBNull) return Enumerable.Empty<object>();
            if (v is string s) return s.Split(new[] { Properties.EditValueSeparatorChar }, StringSplitOptions.RemoveEmptyEntries).Select(x => (object)x.Trim()).Where(x => ((string)x).Length > 0);
            if (v is IEnumerable e) return e.Cast<object>();
            return new[] { v };
        }
        public override object EditValue
        {
            get => base.EditValue;
            set
            {
                // A list given as the value is followed: what the program adds to it or takes from it shows at once.
                if (sledovany != null) sledovany.ListChanged -= ZoznamZmeneny;
                sledovany = value as IBindingList;
                if (sledovany != null) sledovany.ListChanged += ZoznamZmeneny;
                base.EditValue = value;
            }
        }
        void ZoznamZmeneny(object sender, ListChangedEventArgs e) { SyncInner(); RaiseEditValueChanged(); }
        public override string DisplayText => string.Join(Properties.EditValueSeparatorChar + " ", SelectedItems.Select(t => t.Description));

        protected override void OnLeave(EventArgs e)
        {
            base.OnLeave(e);
            // Here typed text becomes tokens only when the editor is left. DevExpress turns it
            // into tokens as soon as a separator or Enter is typed.
            if (inner != null && inner.Text != DisplayText) PrevezmiText(inner.Text);
        }

        /// <summary>The typed text becomes the chosen tokens: known descriptions give their tokens, other parts are validated.</summary>
        void PrevezmiText(string text)
        {
            var sep = Properties.Separators.Count > 0 ? Properties.Separators.ToArray() : new[] { Properties.EditValueSeparatorChar.ToString() };
            var nove = new List<TokenEditToken>();
            foreach (var cast in text.Split(sep, StringSplitOptions.RemoveEmptyEntries).Select(x => x.Trim()).Where(x => x.Length > 0))
            {
                var t = Properties.Tokens.GetTokenByDescription(cast);
                if (t == null)
                {
                    var a = new TokenEditValidateTokenEventArgs(cast, cast);
                    Properties.RaiseValidateToken(this, a);
                    if (!a.IsValid) continue;
                    t = new TokenEditToken(a.Description, a.Value);
                    var ad = new TokenEditTokenAddingEventArgs(t);
                    Properties.RaiseTokenAdding(this, ad);
                    if (ad.Cancel) continue;
                    if (Properties.EditMode != TokenEditMode.TokenList) Properties.Tokens.Add(t);
                }
                // MaxTokenCount is never checked here, so any number of tokens can be chosen. In
                // DevExpress a positive value caps how many may be selected.
                nove.Add(t);
            }
            var stare = SelectedItems;
            foreach (var s in stare.Where(s => !nove.Any(n => Equals(n.Value, s.Value))).ToList())
            {
                var r = new TokenEditTokenRemovingEventArgs(s);
                Properties.RaiseTokenRemoving(this, r);
                if (r.Cancel) nove.Add(s); else Properties.RaiseTokenRemoved(this, new TokenEditTokenRemovedEventArgs(s));
            }
            if (EditValue is IList zoznam && !zoznam.IsReadOnly && !zoznam.IsFixedSize)
            {
                // The list given as the value is kept and changed in place.
                var bl = zoznam as IBindingList;
                if (bl != null) bl.ListChanged -= ZoznamZmeneny;
                try { zoznam.Clear(); foreach (var t in nove) zoznam.Add(t.Value); }
                finally { if (bl != null) bl.ListChanged += ZoznamZmeneny; }
                SyncInner(); RaiseEditValueChanged();
            }
            else if (Properties.EditValueType == TokenEditValueType.List)
                EditValue = new List<object>(nove.Select(t => t.Value));
            else if (Properties.EditValueType == TokenEditValueType.BindingList)
                EditValue = new BindingList<object>(nove.Select(t => t.Value).ToList());
            else
                EditValue = string.Join(Properties.EditValueSeparatorChar.ToString(), nove.Select(t => Convert.ToString(t.Value)));
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            var t = TokenPodKurzorom();
            if (t != null) Properties.RaiseTokenDoubleClick(this, new TokenEditTokenClickEventArgs(t));
        }
        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            var t = TokenPodKurzorom();
            if (t == null) return;
            Properties.RaiseTokenClick(this, new TokenEditTokenClickEventArgs(t));
            // Only ShowPopupPanel is read here; ShowMode and Location are not. So the panel opens
            // on a click even in the hover modes, unlike DevExpress.
            if (Properties.PopupPanelOptions.ShowPopupPanel && Properties.PopupPanel != null)
            {
                var a = new TokenEditBeforeShowPopupPanelEventArgs(t);
                Properties.RaiseBeforeShowPopupPanel(this, a);
                if (!a.Cancel) { Properties.PopupPanel.Visible = true; Properties.PopupPanel.BringToFront(); }
            }
        }
        /// <summary>The chosen token whose description holds the caret.</summary>
        TokenEditToken TokenPodKurzorom()
        {
            // The token is found from the caret, not from the mouse point. For example, "ab" and
            // "cde" show as "ab, cde": caret positions 0 to 2 give "ab", 4 to 7 give "cde", and 3
            // gives none.
            if (!(inner is TextBox box)) return null;
            int pos = box.SelectionStart, zac = 0;
            var sep = Properties.EditValueSeparatorChar + " ";
            foreach (var t in SelectedItems)
            {
                int kon = zac + (t.Description ?? "").Length;
                if (pos >= zac && pos <= kon) return t;
                zac = kon + sep.Length;
            }
            return null;
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemTokenEdit
    {
        public TokenEditTokenCollection Tokens { get; } = new TokenEditTokenCollection();
        public TokenEditSeparatorCollection Separators { get; } = new TokenEditSeparatorCollection();
        public char EditValueSeparatorChar { get; set; } = ',';
        /// <summary>
        /// The Enum value type is not handled here, so typed text then yields a separated string as
        /// for String. DevExpress gives a flags enumeration value.
        /// </summary>
        public TokenEditValueType EditValueType { get; set; }
        public TokenEditMode EditMode { get; set; }
        /// <summary>
        /// This and the display members below it, down to ShowDropDown, are only stored here. In
        /// DevExpress they shape the editor's drop-down, remove buttons and line count.
        /// </summary>
        public TokenEditDropDownShowMode DropDownShowMode { get; set; }
        public DefaultBoolean DeleteTokenOnGlyphClick { get; set; }
        public DefaultBoolean ShowRemoveTokenButtons { get; set; }
        public int MaxExpandLines { get; set; } = 3;
        public int MaxTokenCount { get; set; } = -1;
        public bool ShowSeparators { get; set; }
        public bool ShowDropDown { get; set; } = true;
        public System.Windows.Forms.Control PopupPanel { get; set; }
        public TokenEditPopupPanelOptions PopupPanelOptions { get; } = new TokenEditPopupPanelOptions();
        public event TokenEditValidateTokenEventHandler ValidateToken;
        public event TokenEditTokenAddingEventHandler TokenAdding;
        public event TokenEditTokenRemovingEventHandler TokenRemoving;
        public event TokenEditTokenRemovedEventHandler TokenRemoved;
        public event TokenEditTokenClickEventHandler TokenClick;
        public event TokenEditTokenClickEventHandler TokenDoubleClick;
        public event TokenEditBeforeShowPopupPanelEventHandler BeforeShowPopupPanel;
        public event TokenEditCustomDrawTokenGlyphEventHandler CustomDrawTokenGlyph;
        public override BaseEdit CreateEditor() => new TokenEdit();
        internal void RaiseValidateToken(object s, TokenEditValidateTokenEventArgs e) => ValidateToken?.Invoke(s, e);
        internal void RaiseTokenAdding(object s, TokenEditTokenAddingEventArgs e) => TokenAdding?.Invoke(s, e);
        internal void RaiseTokenRemoving(object s, TokenEditTokenRemovingEventArgs e) => TokenRemoving?.Invoke(s, e);
        internal void RaiseTokenRemoved(object s, TokenEditTokenRemovedEventArgs e) => TokenRemoved?.Invoke(s, e);
        internal void RaiseTokenClick(object s, TokenEditTokenClickEventArgs e) => TokenClick?.Invoke(s, e);
        internal void RaiseTokenDoubleClick(object s, TokenEditTokenClickEventArgs e) => TokenDoubleClick?.Invoke(s, e);
        internal void RaiseBeforeShowPopupPanel(object s, TokenEditBeforeShowPopupPanelEventArgs e) => BeforeShowPopupPanel?.Invoke(s, e);
        /// <summary>
        /// Nothing here calls this, so CustomDrawTokenGlyph handlers never run. In DevExpress the
        /// event fires as each token glyph is drawn.
        /// </summary>
        internal void RaiseCustomDrawTokenGlyph(object s, TokenEditCustomDrawTokenGlyphEventArgs e) => CustomDrawTokenGlyph?.Invoke(s, e);
    }
}

namespace DevExpress.Utils.Paint
{
    /// <summary>The painter a graphics cache draws through (token glyphs draw their images with it).</summary>
    public partial class XPaint
    {
        public virtual void DrawImage(System.Drawing.Graphics g, System.Drawing.Image image, System.Drawing.Rectangle dest, System.Drawing.Rectangle src, bool enabled)
        {
            if (g == null || image == null) return;
            g.DrawImage(image, dest, src, System.Drawing.GraphicsUnit.Pixel);
        }
    }
}

namespace DevExpress.Utils
{
    public partial class GraphicsCache
    {
        public Paint.XPaint Paint { get; } = new Paint.XPaint();
    }
}
