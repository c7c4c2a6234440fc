Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridRekapitulaciaCelkom
    Inherits Fw.Win.uPanelGrid

    'Prepisuje metodu dispose formuláru s cielom uvoľnenia
    'zoznamu komponent.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadované súčasťou návrhára formulárov systému Windows.
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná návrhárom formuláru systému Windows
    'Môže sa upraviť v návrhári formulárov.  
    'Neupravujte ju v editore zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridRekapitulaciaCelkom))
        Me.BarButtonItemTlacFA = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemOpravSumar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRekapitulacia = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemTlacFA, Me.BarButtonItemOpravSumar, Me.BarButtonItemRekapitulacia})
        Me.BarManagerGrid.MaxItemId = 36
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
        '
        'GridControl.EmbeddedNavigator
        '
        Me.GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip = CType(resources.GetObject("GridControl.EmbeddedNavigator.AllowHtmlTextInToolTip"), DevExpress.Utils.DefaultBoolean)
        Me.GridControl.EmbeddedNavigator.Anchor = CType(resources.GetObject("GridControl.EmbeddedNavigator.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.GridControl.EmbeddedNavigator.BackgroundImageLayout = CType(resources.GetObject("GridControl.EmbeddedNavigator.BackgroundImageLayout"), System.Windows.Forms.ImageLayout)
        Me.GridControl.EmbeddedNavigator.ImeMode = CType(resources.GetObject("GridControl.EmbeddedNavigator.ImeMode"), System.Windows.Forms.ImeMode)
        Me.GridControl.EmbeddedNavigator.Margin = CType(resources.GetObject("GridControl.EmbeddedNavigator.Margin"), System.Windows.Forms.Padding)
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
        'BarSubItemFunkcieBase
        '
        Me.BarSubItemFunkcieBase.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemOpravSumar), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRekapitulacia)})
        '
        'BarButtonItemTlacFA
        '
        resources.ApplyResources(Me.BarButtonItemTlacFA, "BarButtonItemTlacFA")
        Me.BarButtonItemTlacFA.Id = 32
        Me.BarButtonItemTlacFA.Name = "BarButtonItemTlacFA"
        '
        'BarButtonItemOpravSumar
        '
        resources.ApplyResources(Me.BarButtonItemOpravSumar, "BarButtonItemOpravSumar")
        Me.BarButtonItemOpravSumar.Glyph = CType(resources.GetObject("BarButtonItemOpravSumar.Glyph"), System.Drawing.Image)
        Me.BarButtonItemOpravSumar.Id = 34
        Me.BarButtonItemOpravSumar.LargeGlyph = CType(resources.GetObject("BarButtonItemOpravSumar.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItemOpravSumar.Name = "BarButtonItemOpravSumar"
        '
        'BarButtonItemRekapitulacia
        '
        resources.ApplyResources(Me.BarButtonItemRekapitulacia, "BarButtonItemRekapitulacia")
        Me.BarButtonItemRekapitulacia.Id = 35
        Me.BarButtonItemRekapitulacia.Name = "BarButtonItemRekapitulacia"
        '
        'uPanelGridRekapitulaciaCelkom
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridRekapitulaciaCelkom"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuNovyCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemTlacFA As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemOpravSumar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRekapitulacia As DevExpress.XtraBars.BarButtonItem
End Class
End Namespace
