<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridMailingZoznam
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridMailingZoznam))
        Me.BarButtonPridatAdresatov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarMailingZoznam = New DevExpress.XtraBars.Bar()
        Me.BarButtonPridatAdresátov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPridatZdistZoznamu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOdobratAdresatov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonVsetkym = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOznacenym = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonPrehladSablony = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarMailingZoznam})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonPridatAdresatov, Me.BarButtonPridatAdresátov, Me.BarButtonItemPridatZdistZoznamu, Me.BarButtonOdobratAdresatov, Me.BarButtonVsetkym, Me.BarButtonOznacenym, Me.BarButtonPrehladSablony})
        Me.BarManagerGrid.MaxItemId = 50
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarStatic
        '
        Me.BarStatic.OptionsBar.AllowQuickCustomization = False
        Me.BarStatic.OptionsBar.DrawDragBorder = False
        Me.BarStatic.OptionsBar.UseWholeRow = True
        '
        'GridControl
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.TextLocation = CType(resources.GetObject("GridControl.EmbeddedNavigator.TextLocation"), DevExpress.XtraEditors.NavigatorButtonsTextLocation)
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = CType(resources.GetObject("GridControl.EmbeddedNavigator.ToolTipIconType"), DevExpress.Utils.ToolTipIconType)
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItemVymaz
        '
        Me.BarButtonItemVymaz.Enabled = False
        '
        'BarButtonItemOprava
        '
        Me.BarButtonItemOprava.Enabled = False
        '
        'BarButtonPridatAdresatov
        '
        resources.ApplyResources(Me.BarButtonPridatAdresatov, "BarButtonPridatAdresatov")
        Me.BarButtonPridatAdresatov.Id = 34
        Me.BarButtonPridatAdresatov.Name = "BarButtonPridatAdresatov"
        '
        'BarMailingZoznam
        '
        Me.BarMailingZoznam.BarName = "Custom 7"
        Me.BarMailingZoznam.DockCol = 0
        Me.BarMailingZoznam.DockRow = 2
        Me.BarMailingZoznam.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BarMailingZoznam.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPridatAdresátov, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridatZdistZoznamu), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonOdobratAdresatov), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonVsetkym, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonOznacenym, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonPrehladSablony)})
        resources.ApplyResources(Me.BarMailingZoznam, "BarMailingZoznam")
        Me.BarMailingZoznam.Visible = False
        '
        'BarButtonPridatAdresátov
        '
        resources.ApplyResources(Me.BarButtonPridatAdresátov, "BarButtonPridatAdresátov")
        Me.BarButtonPridatAdresátov.Glyph = CType(resources.GetObject("BarButtonPridatAdresátov.Glyph"), System.Drawing.Image)
        Me.BarButtonPridatAdresátov.Id = 40
        Me.BarButtonPridatAdresátov.Name = "BarButtonPridatAdresátov"
        '
        'BarButtonItemPridatZdistZoznamu
        '
        resources.ApplyResources(Me.BarButtonItemPridatZdistZoznamu, "BarButtonItemPridatZdistZoznamu")
        Me.BarButtonItemPridatZdistZoznamu.Glyph = CType(resources.GetObject("BarButtonItemPridatZdistZoznamu.Glyph"), System.Drawing.Image)
        Me.BarButtonItemPridatZdistZoznamu.Id = 41
        Me.BarButtonItemPridatZdistZoznamu.Name = "BarButtonItemPridatZdistZoznamu"
        '
        'BarButtonOdobratAdresatov
        '
        resources.ApplyResources(Me.BarButtonOdobratAdresatov, "BarButtonOdobratAdresatov")
        Me.BarButtonOdobratAdresatov.Glyph = CType(resources.GetObject("BarButtonOdobratAdresatov.Glyph"), System.Drawing.Image)
        Me.BarButtonOdobratAdresatov.Id = 42
        Me.BarButtonOdobratAdresatov.Name = "BarButtonOdobratAdresatov"
        '
        'BarButtonVsetkym
        '
        resources.ApplyResources(Me.BarButtonVsetkym, "BarButtonVsetkym")
        Me.BarButtonVsetkym.Glyph = CType(resources.GetObject("BarButtonVsetkym.Glyph"), System.Drawing.Image)
        Me.BarButtonVsetkym.Id = 43
        Me.BarButtonVsetkym.Name = "BarButtonVsetkym"
        '
        'BarButtonOznacenym
        '
        resources.ApplyResources(Me.BarButtonOznacenym, "BarButtonOznacenym")
        Me.BarButtonOznacenym.Glyph = CType(resources.GetObject("BarButtonOznacenym.Glyph"), System.Drawing.Image)
        Me.BarButtonOznacenym.Id = 44
        Me.BarButtonOznacenym.Name = "BarButtonOznacenym"
        '
        'BarButtonPrehladSablony
        '
        resources.ApplyResources(Me.BarButtonPrehladSablony, "BarButtonPrehladSablony")
        Me.BarButtonPrehladSablony.Glyph = CType(resources.GetObject("BarButtonPrehladSablony.Glyph"), System.Drawing.Image)
        Me.BarButtonPrehladSablony.Id = 47
        Me.BarButtonPrehladSablony.Name = "BarButtonPrehladSablony"
        '
        'uPanelGridMailingZoznam
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridMailingZoznam"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarButtonPridatAdresatov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarMailingZoznam As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonPridatAdresátov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPridatZdistZoznamu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonOdobratAdresatov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonVsetkym As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonOznacenym As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonPrehladSablony As DevExpress.XtraBars.BarButtonItem
End Class
