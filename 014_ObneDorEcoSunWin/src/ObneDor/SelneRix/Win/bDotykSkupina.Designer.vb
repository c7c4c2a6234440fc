Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bDotykSkupina
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(bDotykSkupina))
        Dim TileViewItemElement1 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement2 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement3 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Dim TileViewItemElement4 As DevExpress.XtraGrid.Views.Tile.TileViewItemElement = New DevExpress.XtraGrid.Views.Tile.TileViewItemElement()
        Me.TileViewColumnNazov = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnObrazok = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.GridControlSkupina = New DevExpress.XtraGrid.GridControl()
        Me.TileViewSkupina = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.TileViewColumnFarba = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.TileViewColumnPodklad = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.BarCheckItemEditMod = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemPridat = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemUlozit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManagerSkupina = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemUpravit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVymazat = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenuVsetko = New ObneDor.Fw.Win.bPopupMenu()
        CType(Me.GridControlSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileViewSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenuVsetko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileViewColumnNazov
        '
        resources.ApplyResources(Me.TileViewColumnNazov, "TileViewColumnNazov")
        Me.TileViewColumnNazov.FieldName = "Nazov"
        Me.TileViewColumnNazov.Name = "TileViewColumnNazov"
        '
        'TileViewColumnObrazok
        '
        resources.ApplyResources(Me.TileViewColumnObrazok, "TileViewColumnObrazok")
        Me.TileViewColumnObrazok.FieldName = "Obrazok"
        Me.TileViewColumnObrazok.Name = "TileViewColumnObrazok"
        '
        'GridControlSkupina
        '
        resources.ApplyResources(Me.GridControlSkupina, "GridControlSkupina")
        Me.GridControlSkupina.MainView = Me.TileViewSkupina
        Me.GridControlSkupina.Name = "GridControlSkupina"
        Me.GridControlSkupina.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TileViewSkupina})
        '
        'TileViewSkupina
        '
        Me.TileViewSkupina.Appearance.ItemNormal.BorderColor = System.Drawing.Color.Transparent
        Me.TileViewSkupina.Appearance.ItemNormal.Options.UseBorderColor = True
        Me.TileViewSkupina.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.TileViewColumnNazov, Me.TileViewColumnFarba, Me.TileViewColumnPodklad, Me.TileViewColumnObrazok})
        Me.TileViewSkupina.GridControl = Me.GridControlSkupina
        Me.TileViewSkupina.Name = "TileViewSkupina"
        Me.TileViewSkupina.OptionsBehavior.AllowSmoothScrolling = True
        Me.TileViewSkupina.OptionsDragDrop.AllowDrag = True
        Me.TileViewSkupina.OptionsTiles.HorizontalContentAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.TileViewSkupina.OptionsTiles.IndentBetweenItems = 5
        Me.TileViewSkupina.OptionsTiles.ItemBorderVisibility = DevExpress.XtraEditors.TileItemBorderVisibility.Never
        Me.TileViewSkupina.OptionsTiles.ItemSize = New System.Drawing.Size(150, 70)
        Me.TileViewSkupina.OptionsTiles.Padding = New System.Windows.Forms.Padding(5)
        Me.TileViewSkupina.OptionsTiles.RowCount = 0
        Me.TileViewSkupina.OptionsTiles.ScrollMode = DevExpress.XtraEditors.TileControlScrollMode.ScrollBar
        Me.TileViewSkupina.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Top
        TileViewItemElement1.Name = "elPanelLavy"
        TileViewItemElement1.StretchVertical = True
        resources.ApplyResources(TileViewItemElement1, "TileViewItemElement1")
        TileViewItemElement1.TextLocation = New System.Drawing.Point(-11, 0)
        TileViewItemElement1.Width = 75
        TileViewItemElement2.Column = Me.TileViewColumnNazov
        TileViewItemElement2.Name = "elNazov"
        resources.ApplyResources(TileViewItemElement2, "TileViewItemElement2")
        TileViewItemElement2.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopLeft
        TileViewItemElement3.Appearance.Normal.BackColor = System.Drawing.Color.White
        TileViewItemElement3.Appearance.Normal.Options.UseBackColor = True
        TileViewItemElement3.Name = "elPanelStred"
        TileViewItemElement3.StretchVertical = True
        resources.ApplyResources(TileViewItemElement3, "TileViewItemElement3")
        TileViewItemElement3.TextAlignment = DevExpress.XtraEditors.TileItemContentAlignment.Manual
        TileViewItemElement3.TextLocation = New System.Drawing.Point(64, 0)
        TileViewItemElement3.Width = 2
        TileViewItemElement4.Column = Me.TileViewColumnObrazok
        TileViewItemElement4.ImageOptions.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
        TileViewItemElement4.ImageOptions.ImageLocation = New System.Drawing.Point(15, 1)
        TileViewItemElement4.ImageOptions.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
        TileViewItemElement4.ImageOptions.ImageSize = New System.Drawing.Size(75, 75)
        TileViewItemElement4.Name = "elObrazok"
        resources.ApplyResources(TileViewItemElement4, "TileViewItemElement4")
        Me.TileViewSkupina.TileTemplate.Add(TileViewItemElement1)
        Me.TileViewSkupina.TileTemplate.Add(TileViewItemElement2)
        Me.TileViewSkupina.TileTemplate.Add(TileViewItemElement3)
        Me.TileViewSkupina.TileTemplate.Add(TileViewItemElement4)
        '
        'TileViewColumnFarba
        '
        resources.ApplyResources(Me.TileViewColumnFarba, "TileViewColumnFarba")
        Me.TileViewColumnFarba.FieldName = "Farba"
        Me.TileViewColumnFarba.Name = "TileViewColumnFarba"
        '
        'TileViewColumnPodklad
        '
        resources.ApplyResources(Me.TileViewColumnPodklad, "TileViewColumnPodklad")
        Me.TileViewColumnPodklad.FieldName = "Podklad"
        Me.TileViewColumnPodklad.Name = "TileViewColumnPodklad"
        '
        'BarCheckItemEditMod
        '
        resources.ApplyResources(Me.BarCheckItemEditMod, "BarCheckItemEditMod")
        Me.BarCheckItemEditMod.Id = 2
        Me.BarCheckItemEditMod.ImageOptions.Image = CType(resources.GetObject("BarCheckItemEditMod.ImageOptions.Image"), System.Drawing.Image)
        Me.BarCheckItemEditMod.ImageOptions.LargeImage = CType(resources.GetObject("BarCheckItemEditMod.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarCheckItemEditMod.Name = "BarCheckItemEditMod"
        '
        'BarButtonItemPridat
        '
        resources.ApplyResources(Me.BarButtonItemPridat, "BarButtonItemPridat")
        Me.BarButtonItemPridat.Id = 3
        Me.BarButtonItemPridat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPridat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPridat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemPridat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemPridat.Name = "BarButtonItemPridat"
        '
        'BarButtonItemUlozit
        '
        resources.ApplyResources(Me.BarButtonItemUlozit, "BarButtonItemUlozit")
        Me.BarButtonItemUlozit.Id = 1
        Me.BarButtonItemUlozit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUlozit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUlozit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemUlozit.Name = "BarButtonItemUlozit"
        '
        'BarManagerSkupina
        '
        Me.BarManagerSkupina.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerSkupina.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerSkupina.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerSkupina.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerSkupina.Form = Me
        Me.BarManagerSkupina.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemUlozit, Me.BarCheckItemEditMod, Me.BarButtonItemPridat, Me.BarButtonItemUpravit, Me.BarButtonItemVymazat})
        Me.BarManagerSkupina.MaxItemId = 6
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManagerSkupina
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManagerSkupina
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManagerSkupina
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManagerSkupina
        '
        'BarButtonItemUpravit
        '
        resources.ApplyResources(Me.BarButtonItemUpravit, "BarButtonItemUpravit")
        Me.BarButtonItemUpravit.Id = 4
        Me.BarButtonItemUpravit.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUpravit.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemUpravit.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemUpravit.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemUpravit.Name = "BarButtonItemUpravit"
        '
        'BarButtonItemVymazat
        '
        resources.ApplyResources(Me.BarButtonItemVymazat, "BarButtonItemVymazat")
        Me.BarButtonItemVymazat.Id = 5
        Me.BarButtonItemVymazat.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVymazat.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVymazat.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVymazat.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVymazat.Name = "BarButtonItemVymazat"
        '
        'PopupMenuVsetko
        '
        Me.PopupMenuVsetko.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPridat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUpravit), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVymazat), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemEditMod, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemUlozit)})
        Me.PopupMenuVsetko.Manager = Me.BarManagerSkupina
        Me.PopupMenuVsetko.Name = "PopupMenuVsetko"
        '
        'bDotykSkupina
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GridControlSkupina)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "bDotykSkupina"
        CType(Me.GridControlSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileViewSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenuVsetko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents GridControlSkupina As DevExpress.XtraGrid.GridControl
    Public WithEvents TileViewSkupina As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents TileViewColumnNazov As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents BarManagerSkupina As Fw.Win.bBarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItemUlozit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemEditMod As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemPridat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemUpravit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVymazat As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PopupMenuVsetko As Fw.Win.bPopupMenu
    Friend WithEvents TileViewColumnFarba As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnPodklad As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TileViewColumnObrazok As DevExpress.XtraGrid.Columns.TileViewColumn
End Class
End Namespace
