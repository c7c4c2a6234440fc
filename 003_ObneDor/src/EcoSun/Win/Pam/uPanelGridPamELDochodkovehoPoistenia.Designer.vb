Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridPamELDochodkovehoPoistenia
    Inherits ObneDor.Fw.Win.uPanelGrid

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridPamELDochodkovehoPoistenia))
        Me.PrepocitajELDP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemPrepocitajELDPZaAktualnyRok = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrepocitajELDPZaVsetkyRoky = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarActions})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrepocitajELDP, Me.BarButtonItemPrepocitajELDPZaAktualnyRok, Me.BarButtonItemPrepocitajELDPZaVsetkyRoky})
        Me.BarManagerGrid.MaxItemId = 57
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
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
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
        'PrepocitajELDP
        '
        resources.ApplyResources(Me.PrepocitajELDP, "PrepocitajELDP")
        Me.PrepocitajELDP.Glyph = My.Resources.Resources.Query_Add
        Me.PrepocitajELDP.Id = 54
        Me.PrepocitajELDP.Name = "PrepocitajELDP"
        Me.PrepocitajELDP.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarActions
        '
        Me.BarActions.BarName = "Custom 6"
        Me.BarActions.DockCol = 1
        Me.BarActions.DockRow = 1
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocitajELDPZaAktualnyRok), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrepocitajELDPZaVsetkyRoky)})
        Me.BarActions.Offset = 197
        resources.ApplyResources(Me.BarActions, "BarActions")
        Me.BarActions.Visible = False
        '
        'BarButtonItemPrepocitajELDPZaAktualnyRok
        '
        resources.ApplyResources(Me.BarButtonItemPrepocitajELDPZaAktualnyRok, "BarButtonItemPrepocitajELDPZaAktualnyRok")
        Me.BarButtonItemPrepocitajELDPZaAktualnyRok.Glyph = My.Resources.Resources.DbTable_Add
        Me.BarButtonItemPrepocitajELDPZaAktualnyRok.Id = 55
        Me.BarButtonItemPrepocitajELDPZaAktualnyRok.Name = "BarButtonItemPrepocitajELDPZaAktualnyRok"
        Me.BarButtonItemPrepocitajELDPZaAktualnyRok.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemPrepocitajELDPZaVsetkyRoky
        '
        resources.ApplyResources(Me.BarButtonItemPrepocitajELDPZaVsetkyRoky, "BarButtonItemPrepocitajELDPZaVsetkyRoky")
        Me.BarButtonItemPrepocitajELDPZaVsetkyRoky.Glyph = My.Resources.Resources.Query_Add
        Me.BarButtonItemPrepocitajELDPZaVsetkyRoky.Id = 56
        Me.BarButtonItemPrepocitajELDPZaVsetkyRoky.Name = "BarButtonItemPrepocitajELDPZaVsetkyRoky"
        Me.BarButtonItemPrepocitajELDPZaVsetkyRoky.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'uPanelGridPamELDochodkovehoPoistenia
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridPamELDochodkovehoPoistenia"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PrepocitajELDP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemPrepocitajELDPZaAktualnyRok As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemPrepocitajELDPZaVsetkyRoky As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
