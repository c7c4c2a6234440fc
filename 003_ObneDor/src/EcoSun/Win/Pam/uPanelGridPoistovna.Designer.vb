Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPoistovna
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Control overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Component Designer
    ' It can be modified using the Component Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPoistovna))
        Me.BarButtonsExt = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemVytvoritZOrganizacie = New DevExpress.XtraBars.BarButtonItem()
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarButtonRegistracneListy = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarButtonsExt, Me.BarActions})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemVytvoritZOrganizacie, Me.BarButtonRegistracneListy})
        Me.BarManagerGrid.MaxItemId = 51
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
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarButtonsExt
        '
        Me.BarButtonsExt.BarName = "Custom 6"
        Me.BarButtonsExt.DockCol = 1
        Me.BarButtonsExt.DockRow = 1
        Me.BarButtonsExt.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarButtonsExt.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVytvoritZOrganizacie)})
        Me.BarButtonsExt.Offset = 148
        resources.ApplyResources(Me.BarButtonsExt, "BarButtonsExt")
        Me.BarButtonsExt.Visible = False
        '
        'BarButtonItemVytvoritZOrganizacie
        '
        resources.ApplyResources(Me.BarButtonItemVytvoritZOrganizacie, "BarButtonItemVytvoritZOrganizacie")
        Me.BarButtonItemVytvoritZOrganizacie.Glyph = My.Resources.Resources.Action_New
        Me.BarButtonItemVytvoritZOrganizacie.Id = 48
        Me.BarButtonItemVytvoritZOrganizacie.Name = "BarButtonItemVytvoritZOrganizacie"
        Me.BarButtonItemVytvoritZOrganizacie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarActions
        '
        Me.BarActions.BarName = "Custom 7"
        Me.BarActions.DockCol = 2
        Me.BarActions.DockRow = 1
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonRegistracneListy, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarActions.Offset = 375
        resources.ApplyResources(Me.BarActions, "BarActions")
        Me.BarActions.Visible = False
        '
        'BarButtonRegistracneListy
        '
        resources.ApplyResources(Me.BarButtonRegistracneListy, "BarButtonRegistracneListy")
        Me.BarButtonRegistracneListy.Glyph = CType(resources.GetObject("BarButtonRegistracneListy.Glyph"), System.Drawing.Image)
        Me.BarButtonRegistracneListy.Id = 50
        Me.BarButtonRegistracneListy.LargeGlyph = CType(resources.GetObject("BarButtonRegistracneListy.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonRegistracneListy.Name = "BarButtonRegistracneListy"
        Me.BarButtonRegistracneListy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'uPanelGridPoistovna
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPoistovna"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButtonsExt As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemVytvoritZOrganizacie As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonRegistracneListy As DevExpress.XtraBars.BarButtonItem

End Class
End Namespace
