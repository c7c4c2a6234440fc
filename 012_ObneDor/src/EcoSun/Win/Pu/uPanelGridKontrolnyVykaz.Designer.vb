Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class uPanelGridKontrolnyVykaz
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridKontrolnyVykaz))
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarButtonNapocetDPH = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUzavriet = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaldo = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonNapocetDPH, Me.BarButtonItemUzavriet, Me.BarButtonItemSaldo})
        Me.BarManagerGrid.MaxItemId = 60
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
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridControl.EmbeddedNavigator.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GridControl.EmbeddedNavigator.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.GridControl.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.Center
        Me.GridControl.EmbeddedNavigator.ToolTipIconType = DevExpress.Utils.ToolTipIconType.None
        Me.GridControl.Location = New System.Drawing.Point(0, 62)
        Me.GridControl.Size = New System.Drawing.Size(948, 326)
        '
        'GridView
        '
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSaldo)})
        '
        'BarActions
        '
        Me.BarActions.BarName = "Custom 6"
        Me.BarActions.DockCol = 1
        Me.BarActions.DockRow = 1
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonNapocetDPH, True), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemUzavriet, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.BarActions.Offset = 139
        Me.BarActions.Text = "Custom 6"
        Me.BarActions.Visible = False
        '
        'BarButtonNapocetDPH
        '
        Me.BarButtonNapocetDPH.Caption = "Nápočet KV DPH"
        Me.BarButtonNapocetDPH.Glyph = Global.ObneDor.My.Resources.Resources.autosum_16x16
        Me.BarButtonNapocetDPH.Id = 56
        Me.BarButtonNapocetDPH.LargeGlyph = Global.ObneDor.My.Resources.Resources.autosum_32x32
        Me.BarButtonNapocetDPH.Name = "BarButtonNapocetDPH"
        Me.BarButtonNapocetDPH.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.BarButtonNapocetDPH.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemUzavriet
        '
        Me.BarButtonItemUzavriet.Caption = "Uzavrieť výkaz"
        Me.BarButtonItemUzavriet.Glyph = CType(resources.GetObject("BarButtonItemUzavriet.Glyph"), System.Drawing.Image)
        Me.BarButtonItemUzavriet.Id = 58
        Me.BarButtonItemUzavriet.LargeGlyph = CType(resources.GetObject("BarButtonItemUzavriet.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItemUzavriet.Name = "BarButtonItemUzavriet"
        '
        'BarButtonItemSaldo
        '
        Me.BarButtonItemSaldo.Caption = "Saldo výkazu DPH"
        Me.BarButtonItemSaldo.Id = 59
        Me.BarButtonItemSaldo.Name = "BarButtonItemSaldo"
        '
        'uPanelGridKontrolnyVykaz
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "uPanelGridKontrolnyVykaz"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonNapocetDPH As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUzavriet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSaldo As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
