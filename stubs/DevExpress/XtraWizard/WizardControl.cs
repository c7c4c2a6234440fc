// Stands in for DevExpress.XtraWizard (WizardControl and its pages): a Windows Forms control that shows one page
// at a time with a header (interior pages) or a side image (welcome/completion pages) and Back / Next-Finish /
// Cancel buttons. Next and Back step through Pages in order unless a NextClick/PrevClick handler sets Handled;
// Finish and Cancel raise FinishClick/CancelClick and close the form when the handler does not cancel.
using System;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.XtraWizard
{
    /// <summary>
    /// Shows a wizard as a Windows Forms control. Each page is a Panel child that is visible while
    /// it is selected, with a header drawn for interior pages, a side picture for welcome and
    /// completion pages, and Back, Next/Finish, Cancel and Help buttons laid out right to left
    /// along the bottom. Pages added to Pages become child controls of the wizard. Changes to the
    /// pages, or to a page's Allow flags or Text, rerun UpdateButtons, which enables the buttons
    /// and turns Next into Finish on a completion page or the last page. Next raises NextClick,
    /// then the page's PageValidating and PageCommit, before it selects the following page; a
    /// handler that sets Handled, or that moves the selection itself, stops the step. Between
    /// BeginInit and EndInit no changing, changed or PageInit events are raised, and EndInit
    /// selects the first page when none has been chosen.
    /// </summary>
    public enum Direction { Forward, Backward }

    public partial class WizardImageOptions
    {
        internal Action Changed;
        Image image;
        public Image Image { get => image; set { image = value; Changed?.Invoke(); } }
        public object SvgImage { get; set; }
    }

    /// <summary>A page of the wizard: a Windows Forms Panel that the control shows while it is selected.</summary>
    public partial class BaseWizardPage : Panel
    {
        bool allowNext = true, allowBack = true, allowCancel = true, allowFinish = true;
        internal bool Initialized;
        public BaseWizardPage() { BackColor = SystemColors.Window; }

        [Browsable(true)]
        public override string Text { get => base.Text; set { base.Text = value; OwnerChanged(); } }
        public bool AllowNext { get => allowNext; set { allowNext = value; OwnerChanged(); } }
        public bool AllowBack { get => allowBack; set { allowBack = value; OwnerChanged(); } }
        public bool AllowCancel { get => allowCancel; set { allowCancel = value; OwnerChanged(); } }
        public bool AllowFinish { get => allowFinish; set { allowFinish = value; OwnerChanged(); } }
        public WizardControl Owner => Parent as WizardControl;

        public event EventHandler PageInit;
        public event CancelEventHandler PageValidating;
        public event EventHandler PageCommit;
        protected internal virtual void RaisePageInit() { Initialized = true; PageInit?.Invoke(this, EventArgs.Empty); }
        protected internal virtual bool RaisePageValidating() { var e = new CancelEventArgs(); PageValidating?.Invoke(this, e); return !e.Cancel; }
        protected internal virtual void RaisePageCommit() { PageCommit?.Invoke(this, EventArgs.Empty); }

        protected void OwnerChanged() { Invalidate(); Owner?.UpdateButtons(); }
        /// <summary>Title and texts the page draws above its own controls (welcome/completion pages).</summary>
        protected void DrawTexts(Graphics g, string intro, string proceed)
        {
            using (var title = new Font(Font.FontFamily, 14f, FontStyle.Bold))
            {
                var titleSize = TextRenderer.MeasureText(g, Text ?? "", title, new Size(Width - 24, 0), TextFormatFlags.WordBreak);
                TextRenderer.DrawText(g, Text ?? "", title, new Rectangle(12, 12, Width - 24, titleSize.Height), ForeColor, TextFormatFlags.WordBreak);
                TextRenderer.DrawText(g, intro ?? "", Font, new Rectangle(12, 24 + titleSize.Height, Width - 24, Height - 60 - titleSize.Height), ForeColor, TextFormatFlags.WordBreak);
            }
            TextRenderer.DrawText(g, proceed ?? "", Font, new Rectangle(12, Height - 28, Width - 24, 20), ForeColor, TextFormatFlags.WordBreak);
        }
    }

    /// <summary>An interior page: its Text and DescriptionText show in the control's header.</summary>
    public partial class WizardPage : BaseWizardPage
    {
        string descriptionText;
        public string DescriptionText { get => descriptionText; set { descriptionText = value; OwnerChanged(); Owner?.Invalidate(); } }
    }

    public partial class WelcomeWizardPage : BaseWizardPage
    {
        string introductionText, proceedText = "To continue, click Next.";
        public string IntroductionText { get => introductionText; set { introductionText = value; Invalidate(); } }
        public string ProceedText { get => proceedText; set { proceedText = value; Invalidate(); } }
        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); DrawTexts(e.Graphics, IntroductionText, ProceedText); }
    }

    public partial class CompletionWizardPage : BaseWizardPage
    {
        string finishText, proceedText = "To close this wizard, click Finish.";
        public string FinishText { get => finishText; set { finishText = value; Invalidate(); } }
        public string ProceedText { get => proceedText; set { proceedText = value; Invalidate(); } }
        protected override void OnPaint(PaintEventArgs e) { base.OnPaint(e); DrawTexts(e.Graphics, FinishText, ProceedText); }
    }

    public partial class WizardPageCollection : Collection<BaseWizardPage>
    {
        readonly WizardControl owner;
        public WizardPageCollection(WizardControl owner) { this.owner = owner; }
        public void AddRange(BaseWizardPage[] pages) { foreach (var p in pages) Add(p); }
        protected override void InsertItem(int index, BaseWizardPage item)
        {
            base.InsertItem(index, item);
            if (item.Parent != owner) owner.Controls.Add(item);
            owner.PagesChanged();
        }
        protected override void RemoveItem(int index) { base.RemoveItem(index); owner.PagesChanged(); }
    }

    public partial class WizardCommandButtonClickEventArgs : EventArgs
    {
        public WizardCommandButtonClickEventArgs(BaseWizardPage page) { Page = page; }
        public BaseWizardPage Page { get; }
        public bool Handled { get; set; }
    }
    public delegate void WizardCommandButtonClickEventHandler(object sender, WizardCommandButtonClickEventArgs e);

    public partial class WizardPageChangedEventArgs : EventArgs
    {
        public WizardPageChangedEventArgs(BaseWizardPage prevPage, BaseWizardPage page, Direction direction) { PrevPage = prevPage; Page = page; Direction = direction; }
        public BaseWizardPage PrevPage { get; }
        public BaseWizardPage Page { get; }
        public Direction Direction { get; }
    }
    public delegate void WizardPageChangedEventHandler(object sender, WizardPageChangedEventArgs e);

    public partial class WizardPageChangingEventArgs : WizardPageChangedEventArgs
    {
        public WizardPageChangingEventArgs(BaseWizardPage prevPage, BaseWizardPage page, Direction direction) : base(prevPage, page, direction) { }
        public bool Cancel { get; set; }
    }
    public delegate void WizardPageChangingEventHandler(object sender, WizardPageChangingEventArgs e);

    /// <summary>The wizard: pages in Pages, one shown at a time, with the command buttons at the bottom.</summary>
    public partial class WizardControl : Control, ISupportInitialize
    {
        const int ButtonBarHeight = 48, HeaderHeight = 64;
        readonly Button back = new Button(), next = new Button(), cancel = new Button(), help = new Button();
        readonly PictureBox sideImage = new PictureBox(), headerImage = new PictureBox();
        BaseWizardPage selectedPage;
        bool initializing, useCancelButton = true, showHelp;
        string nextText = "&Next >", finishText = "&Finish";
        int imageWidth = 164;

        public WizardControl()
        {
            Pages = new WizardPageCollection(this);
            ImageOptions.Changed = () => { sideImage.Image = ImageOptions.Image; };
            HeaderImageOptions.Changed = () => { headerImage.Image = HeaderImageOptions.Image; };
            back.Text = "< &Back"; cancel.Text = "Cancel"; help.Text = "&Help"; help.Visible = false;
            sideImage.SizeMode = PictureBoxSizeMode.Zoom; headerImage.SizeMode = PictureBoxSizeMode.Zoom;
            back.Click += (s, e) => OnPrevious();
            next.Click += (s, e) => OnNext();
            cancel.Click += (s, e) => OnCancel();
            help.Click += (s, e) => HelpClick?.Invoke(this, new WizardButtonClickEventArgs(SelectedPage));
            Controls.AddRange(new Control[] { back, next, cancel, help, sideImage, headerImage });
            Size = new Size(500, 350);
            UpdateButtons();
        }

        public WizardPageCollection Pages { get; }
        public WizardImageOptions ImageOptions { get; } = new WizardImageOptions();
        public WizardImageOptions HeaderImageOptions { get; } = new WizardImageOptions();
        public Image Image { get => ImageOptions.Image; set => ImageOptions.Image = value; }
        public Image HeaderImage { get => HeaderImageOptions.Image; set => HeaderImageOptions.Image = value; }
        public int ImageWidth { get => imageWidth; set { imageWidth = value; PerformLayout(); } }
        public ImageLayout ImageLayout
        {
            get => sideImage.SizeMode == PictureBoxSizeMode.Zoom ? ImageLayout.Zoom : sideImage.SizeMode == PictureBoxSizeMode.StretchImage ? ImageLayout.Stretch
                 : sideImage.SizeMode == PictureBoxSizeMode.CenterImage ? ImageLayout.Center : ImageLayout.None;
            set => sideImage.SizeMode = value == ImageLayout.Zoom ? PictureBoxSizeMode.Zoom : value == ImageLayout.Stretch ? PictureBoxSizeMode.StretchImage
                 : value == ImageLayout.Center ? PictureBoxSizeMode.CenterImage : PictureBoxSizeMode.Normal;
        }
        public string NextText { get => nextText; set { nextText = value; UpdateButtons(); } }
        public string FinishText { get => finishText; set { finishText = value; UpdateButtons(); } }
        public string PreviousText { get => back.Text; set => back.Text = value; }
        public string CancelText { get => cancel.Text; set => cancel.Text = value; }
        public string HelpText { get => help.Text; set => help.Text = value; }
        public bool UseCancelButton { get => useCancelButton; set { useCancelButton = value; UpdateButtons(); } }
        public bool ShowHelpButton { get => showHelp; set { showHelp = value; help.Visible = value; PerformLayout(); } }

        public BaseWizardPage SelectedPage { get => selectedPage; set => SelectPage(value, Direction.Forward); }
        public int SelectedPageIndex { get => selectedPage == null ? -1 : Pages.IndexOf(selectedPage); set => SelectedPage = value >= 0 && value < Pages.Count ? Pages[value] : null; }

        public event WizardCommandButtonClickEventHandler NextClick;
        public event WizardCommandButtonClickEventHandler PrevClick;
        public event CancelEventHandler CancelClick;
        public event CancelEventHandler FinishClick;
        public event WizardButtonClickEventHandler HelpClick;
        public event WizardPageChangedEventHandler SelectedPageChanged;
        public event WizardPageChangingEventHandler SelectedPageChanging;

        public void BeginInit() { initializing = true; }
        public void EndInit()
        {
            initializing = false;
            if (selectedPage == null && Pages.Count > 0) SelectedPage = Pages[0];
            else { ShowSelected(); UpdateButtons(); }
        }

        bool IsLastPage => selectedPage != null && (selectedPage is CompletionWizardPage || Pages.IndexOf(selectedPage) == Pages.Count - 1);

        void SelectPage(BaseWizardPage page, Direction direction)
        {
            if (page == selectedPage) return;
            var prev = selectedPage;
            if (!initializing && prev != null)
            {
                var changing = new WizardPageChangingEventArgs(prev, page, direction);
                SelectedPageChanging?.Invoke(this, changing);
                if (changing.Cancel) return;
            }
            selectedPage = page;
            ShowSelected();
            UpdateButtons();
            if (initializing) return;
            if (page != null && !page.Initialized) page.RaisePageInit();
            SelectedPageChanged?.Invoke(this, new WizardPageChangedEventArgs(prev, page, direction));
        }

        void OnNext()
        {
            var page = selectedPage;
            if (page == null) return;
            if (IsLastPage) { OnFinish(); return; }
            var e = new WizardCommandButtonClickEventArgs(page);
            NextClick?.Invoke(this, e);
            if (e.Handled || selectedPage != page) return;
            if (!page.RaisePageValidating()) return;
            page.RaisePageCommit();
            int i = Pages.IndexOf(page);
            if (i >= 0 && i + 1 < Pages.Count) SelectPage(Pages[i + 1], Direction.Forward);
        }

        void OnPrevious()
        {
            var page = selectedPage;
            if (page == null) return;
            var e = new WizardCommandButtonClickEventArgs(page);
            PrevClick?.Invoke(this, e);
            if (e.Handled || selectedPage != page) return;
            int i = Pages.IndexOf(page);
            if (i > 0) SelectPage(Pages[i - 1], Direction.Backward);
        }

        void OnFinish()
        {
            var e = new CancelEventArgs();
            FinishClick?.Invoke(this, e);
            if (!e.Cancel) FindForm()?.Close();
        }

        void OnCancel()
        {
            var e = new CancelEventArgs();
            CancelClick?.Invoke(this, e);
            if (!e.Cancel) FindForm()?.Close();
        }

        internal void PagesChanged()
        {
            if (!initializing && selectedPage == null && Pages.Count > 0) SelectedPage = Pages[0];
            else ShowSelected();
            UpdateButtons();
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is BaseWizardPage p) { p.Visible = p == selectedPage; PerformLayout(); }
        }

        void ShowSelected()
        {
            foreach (Control c in Controls)
                if (c is BaseWizardPage p) p.Visible = p == selectedPage;
            bool exterior = selectedPage is WelcomeWizardPage || selectedPage is CompletionWizardPage;
            sideImage.Visible = exterior;
            headerImage.Visible = !exterior && selectedPage != null;
            PerformLayout();
            Invalidate();
        }

        internal void UpdateButtons()
        {
            var page = selectedPage;
            int i = page == null ? -1 : Pages.IndexOf(page);
            bool last = IsLastPage;
            back.Enabled = page != null && i > 0 && page.AllowBack;
            next.Text = last ? finishText : nextText;
            next.Enabled = page != null && (last ? page.AllowFinish : page.AllowNext);
            cancel.Visible = useCancelButton || !last;
            cancel.Enabled = page == null || page.AllowCancel;
            PerformLayout();
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            int w = ClientSize.Width, h = ClientSize.Height, y = h - ButtonBarHeight + 12, x = w - 12;
            foreach (var b in new[] { help, cancel, next, back })
            {
                if (!b.Visible) continue;
                b.Size = new Size(80, 24); x -= 80; b.Location = new Point(x, y); x -= b == next ? 2 : 8;
            }
            bool exterior = selectedPage is WelcomeWizardPage || selectedPage is CompletionWizardPage;
            int side = exterior && sideImage.Image != null ? Math.Min(imageWidth, w / 2) : 0;
            sideImage.Bounds = new Rectangle(0, 0, side, Math.Max(0, h - ButtonBarHeight));
            int top = exterior ? 0 : HeaderHeight;
            headerImage.Bounds = new Rectangle(Math.Max(0, w - HeaderHeight), 4, HeaderHeight - 8, HeaderHeight - 8);
            if (selectedPage != null) selectedPage.Bounds = new Rectangle(side, top, Math.Max(0, w - side), Math.Max(0, h - ButtonBarHeight - top));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics;
            g.DrawLine(SystemPens.ControlDark, 0, Height - ButtonBarHeight, Width, Height - ButtonBarHeight);
            if (selectedPage is WizardPage wp)
            {
                using (var bold = new Font(Font, FontStyle.Bold))
                    TextRenderer.DrawText(g, wp.Text ?? "", bold, new Rectangle(12, 8, Width - HeaderHeight - 24, 20), ForeColor, TextFormatFlags.EndEllipsis);
                TextRenderer.DrawText(g, wp.DescriptionText ?? "", Font, new Rectangle(24, 30, Width - HeaderHeight - 36, HeaderHeight - 32), ForeColor, TextFormatFlags.WordBreak);
                g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight - 1, Width, HeaderHeight - 1);
            }
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); Invalidate(); }
    }

    public partial class WizardButtonClickEventArgs : EventArgs
    {
        public WizardButtonClickEventArgs(BaseWizardPage page) { Page = page; }
        public BaseWizardPage Page { get; }
        public bool Handled { get; set; }
    }
    public delegate void WizardButtonClickEventHandler(object sender, WizardButtonClickEventArgs e);
}

namespace DevExpress.XtraWizard.ViewInfo
{
    /// <summary>Where the wizard's parts lie: the selected page's area and the command buttons' row.</summary>
    public partial class WizardViewInfo
    {
        public WizardViewInfo(WizardControl owner) { Owner = owner; }
        public WizardControl Owner { get; }
        public Rectangle PageBounds => Owner.SelectedPage?.Bounds ?? Rectangle.Empty;
    }
}
