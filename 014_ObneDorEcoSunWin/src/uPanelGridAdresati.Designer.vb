<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelGridAdresati
    Inherits Fw.Win.uPanelGrid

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelGridAdresati))
        Me.BarAdresati = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemPridatAdresatov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonOdobratAdresatov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMailVsetkym = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonMailOznacenym = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenuOznacenym = New Fw.Win.bPopupMenu()
        Me.BarButtonBccOznacenym = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenuVsetkym = New Fw.Win.bPopupMenu()
        Me.BarButtonBccVsetkym = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuOznacenym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVsetkym, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerGrid
        '
        Me.BarManagerGrid.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarAdresati})
        Me.BarManagerGrid.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemPridatAdresatov, Me.BarButtonOdobratAdresatov, Me.BarButtonMailVsetkym, Me.BarButtonMailOznacenym, Me.BarButtonBccOznacenym, Me.BarButtonBccVsetkym})
        Me.BarManagerGrid.MaxItemId = 41
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DisableClose = True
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
        resources.ApplyResources(Me.GridControl, "GridControl")
        '
        'GridView
        '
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
        'BarAdresati
        '
        Me.BarAdresati.BarName = "Custom 6"
        Me.BarAdresati.DockCol = 0
        Me.BarAdresati.DockRow = 2
        Me.BarAdresati.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarAdresati.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridatAdresatov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonOdobratAdresatov), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonMailVsetkym, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonMailOznacenym, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        resources.ApplyResources(Me.BarAdresati, "BarAdresati")
        Me.BarAdresati.Visible = False
        '
        'BarButtonItemPridatAdresatov
        '
        resources.ApplyResources(Me.BarButtonItemPridatAdresatov, "BarButtonItemPridatAdresatov")
        Me.BarButtonItemPridatAdresatov.Glyph = CType(resources.GetObject("BarButtonItemPridatAdresatov.Glyph"), System.Drawing.Image)
        Me.BarButtonItemPridatAdresatov.Id = 34
        Me.BarButtonItemPridatAdresatov.Name = "BarButtonItemPridatAdresatov"
        '
        'BarButtonOdobratAdresatov
        '
        resources.ApplyResources(Me.BarButtonOdobratAdresatov, "BarButtonOdobratAdresatov")
        Me.BarButtonOdobratAdresatov.Glyph = CType(resources.GetObject("BarButtonOdobratAdresatov.Glyph"), System.Drawing.Image)
        Me.BarButtonOdobratAdresatov.Id = 35
        Me.BarButtonOdobratAdresatov.Name = "BarButtonOdobratAdresatov"
        '
        'BarButtonMailVsetkym
        '
        resources.ApplyResources(Me.BarButtonMailVsetkym, "BarButtonMailVsetkym")
        Me.BarButtonMailVsetkym.Glyph = CType(resources.GetObject("BarButtonMailVsetkym.Glyph"), System.Drawing.Image)
        Me.BarButtonMailVsetkym.Id = 36
        Me.BarButtonMailVsetkym.Name = "BarButtonMailVsetkym"
        '
        'BarButtonMailOznacenym
        '
        resources.ApplyResources(Me.BarButtonMailOznacenym, "BarButtonMailOznacenym")
        Me.BarButtonMailOznacenym.Glyph = CType(resources.GetObject("BarButtonMailOznacenym.Glyph"), System.Drawing.Image)
        Me.BarButtonMailOznacenym.Id = 37
        Me.BarButtonMailOznacenym.Name = "BarButtonMailOznacenym"
        '
        'PopupMenuOznacenym
        '
        Me.PopupMenuOznacenym.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonBccOznacenym)})
        Me.PopupMenuOznacenym.Manager = Me.BarManagerGrid
        Me.PopupMenuOznacenym.Name = "PopupMenuOznacenym"
        '
        'BarButtonBccOznacenym
        '
        resources.ApplyResources(Me.BarButtonBccOznacenym, "BarButtonBccOznacenym")
        Me.BarButtonBccOznacenym.Id = 39
        Me.BarButtonBccOznacenym.Name = "BarButtonBccOznacenym"
        '
        'PopupMenuVsetkym
        '
        Me.PopupMenuVsetkym.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonBccVsetkym)})
        Me.PopupMenuVsetkym.Manager = Me.BarManagerGrid
        Me.PopupMenuVsetkym.Name = "PopupMenuVsetkym"
        '
        'BarButtonBccVsetkym
        '
        resources.ApplyResources(Me.BarButtonBccVsetkym, "BarButtonBccVsetkym")
        Me.BarButtonBccVsetkym.Id = 40
        Me.BarButtonBccVsetkym.Name = "BarButtonBccVsetkym"
        '
        'uPanelGridAdresati
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "uPanelGridAdresati"
        CType(Me.BarManagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BPopupMenuMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuOznacenym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVsetkym, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarAdresati As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemPridatAdresatov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonOdobratAdresatov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMailVsetkym As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonMailOznacenym As DevExpress.XtraBars.BarButtonItem
    Public WithEvents PopupMenuOznacenym As Fw.Win.bPopupMenu
    Public WithEvents PopupMenuVsetkym As Fw.Win.bPopupMenu
    Friend WithEvents BarButtonBccOznacenym As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonBccVsetkym As DevExpress.XtraBars.BarButtonItem

End Class
