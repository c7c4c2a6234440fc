Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridZariadeniePHP
    Inherits uPanelGridZariadenieVTZ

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
        Dim StyleFormatCondition2 As DevExpress.XtraGrid.StyleFormatCondition = New DevExpress.XtraGrid.StyleFormatCondition()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridZariadeniePHP))
        Me.BarButtonItemKartaPHP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemZoznamPHP = New DevExpress.XtraBars.BarButtonItem()
        Me.BarActions = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemImportExportTerminal = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHromadnaRS = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemHZmenaUmiest = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemKartaPHP, Me.BarButtonItemZoznamPHP, Me.BarButtonItemImportExportTerminal, Me.BarButtonItemHromadnaRS, Me.BarButtonItemHZmenaUmiest})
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
        'GridControl.EmbeddedNavigator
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
        Me.GridView.Appearance.EvenRow.BackColor = CType(resources.GetObject("GridView.Appearance.EvenRow.BackColor"), System.Drawing.Color)
        Me.GridView.Appearance.EvenRow.Options.UseBackColor = True
        Me.GridView.Appearance.OddRow.BackColor = CType(resources.GetObject("GridView.Appearance.OddRow.BackColor"), System.Drawing.Color)
        Me.GridView.Appearance.OddRow.Options.UseBackColor = True
        Me.GridView.OptionsHint.ShowCellHints = False
        Me.GridView.OptionsHint.ShowFooterHints = False
        Me.GridView.OptionsView.ShowGroupPanel = False
        Me.GridView.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'BarButtonItemKartaPHP
        '
        resources.ApplyResources(Me.BarButtonItemKartaPHP, "BarButtonItemKartaPHP")
        Me.BarButtonItemKartaPHP.Id = 38
        Me.BarButtonItemKartaPHP.Name = "BarButtonItemKartaPHP"
        '
        'BarButtonItemZoznamPHP
        '
        resources.ApplyResources(Me.BarButtonItemZoznamPHP, "BarButtonItemZoznamPHP")
        Me.BarButtonItemZoznamPHP.Id = 39
        Me.BarButtonItemZoznamPHP.Name = "BarButtonItemZoznamPHP"
        '
        'BarActions
        '
        Me.BarActions.BarName = "Custom 6"
        Me.BarActions.DockCol = 0
        Me.BarActions.DockRow = 2
        Me.BarActions.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarActions.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemImportExportTerminal), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHromadnaRS), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHZmenaUmiest)})
        Me.BarActions.Offset = 349
        resources.ApplyResources(Me.BarActions, "BarActions")
        Me.BarActions.Visible = False
        '
        'BarButtonItemImportExportTerminal
        '
        resources.ApplyResources(Me.BarButtonItemImportExportTerminal, "BarButtonItemImportExportTerminal")
        Me.BarButtonItemImportExportTerminal.Glyph = My.Resources.Resources.dbTableImport
        Me.BarButtonItemImportExportTerminal.Id = 43
        Me.BarButtonItemImportExportTerminal.Name = "BarButtonItemImportExportTerminal"
        Me.BarButtonItemImportExportTerminal.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemHromadnaRS
        '
        resources.ApplyResources(Me.BarButtonItemHromadnaRS, "BarButtonItemHromadnaRS")
        Me.BarButtonItemHromadnaRS.Glyph = My.Resources.Resources.contract
        Me.BarButtonItemHromadnaRS.Id = 44
        Me.BarButtonItemHromadnaRS.Name = "BarButtonItemHromadnaRS"
        Me.BarButtonItemHromadnaRS.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemHZmenaUmiest
        '
        resources.ApplyResources(Me.BarButtonItemHZmenaUmiest, "BarButtonItemHZmenaUmiest")
        Me.BarButtonItemHZmenaUmiest.Glyph = My.Resources.Resources.Execute
        Me.BarButtonItemHZmenaUmiest.Id = 45
        Me.BarButtonItemHZmenaUmiest.Name = "BarButtonItemHZmenaUmiest"
        Me.BarButtonItemHZmenaUmiest.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'uPanelGridZariadeniePHP
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridZariadeniePHP"
        Me.SchovavatZalozku = True
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarButtonItemKartaPHP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZoznamPHP As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarActions As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemImportExportTerminal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHromadnaRS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemHZmenaUmiest As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
