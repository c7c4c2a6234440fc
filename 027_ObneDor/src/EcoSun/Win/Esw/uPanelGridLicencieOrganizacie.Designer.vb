Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridLicencieOrganizacie
    Inherits ObneDor.Fw.Win.uPanelGrid

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridLicencieOrganizacie))
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemGenLic = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMapaDx = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTrasaDx = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMapaGoogle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonTrasaGoogle = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemGenLic, Me.BarButtonMapaDx, Me.BarButtonTrasaDx, Me.BarButtonMapaGoogle, Me.BarButtonTrasaGoogle})
        Me.BarManagerGrid.MaxItemId = 46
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
        'Bar1
        '
        Me.Bar1.BarName = "Custom 6"
        Me.Bar1.DockCol = 1
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemGenLic, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar1.Offset = 164
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'BarButtonItemGenLic
        '
        resources.ApplyResources(Me.BarButtonItemGenLic, "BarButtonItemGenLic")
        Me.BarButtonItemGenLic.Glyph = CType(resources.GetObject("BarButtonItemGenLic.Glyph"), System.Drawing.Image)
        Me.BarButtonItemGenLic.Id = 40
        Me.BarButtonItemGenLic.LargeGlyph = CType(resources.GetObject("BarButtonItemGenLic.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItemGenLic.Name = "BarButtonItemGenLic"
        '
        'BarButtonMapaDx
        '
        resources.ApplyResources(Me.BarButtonMapaDx, "BarButtonMapaDx")
        Me.BarButtonMapaDx.Id = 44
        Me.BarButtonMapaDx.Name = "BarButtonMapaDx"
        '
        'BarButtonTrasaDx
        '
        resources.ApplyResources(Me.BarButtonTrasaDx, "BarButtonTrasaDx")
        Me.BarButtonTrasaDx.Id = 45
        Me.BarButtonTrasaDx.Name = "BarButtonTrasaDx"
        '
        'BarButtonMapaGoogle
        '
        resources.ApplyResources(Me.BarButtonMapaGoogle, "BarButtonMapaGoogle")
        Me.BarButtonMapaGoogle.Id = 42
        Me.BarButtonMapaGoogle.Name = "BarButtonMapaGoogle"
        '
        'BarButtonTrasaGoogle
        '
        resources.ApplyResources(Me.BarButtonTrasaGoogle, "BarButtonTrasaGoogle")
        Me.BarButtonTrasaGoogle.Id = 43
        Me.BarButtonTrasaGoogle.Name = "BarButtonTrasaGoogle"
        '
        'uPanelGridLicencieOrganizacie
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridLicencieOrganizacie"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemGenLic As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMapaGoogle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTrasaGoogle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMapaDx As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonTrasaDx As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
