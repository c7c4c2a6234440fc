<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class uPanelFreeTree
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelFreeTree))
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemFind = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemPrint = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemDalsie = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemVyberStlpcov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNastavenieStlpcov = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKoniec = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemPohlad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditPrehlad = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BBarManager1
        '
        Me.BBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar3})
        Me.BBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BBarManager1.Form = Me
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemKoniec, Me.BarEditItemPohlad, Me.BarButtonItemRefresh, Me.BarButtonItemPrint, Me.BarButtonItemFind, Me.BarSubItemDalsie, Me.BarButtonItemNastavenieStlpcov, Me.BarButtonItemVyberStlpcov})
        Me.BBarManager1.MaxItemId = 7
        Me.BBarManager1.StatusBar = Me.Bar3
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemFind), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemPrint), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemDalsie), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKoniec), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemPohlad)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar2, "Bar2")
        '
        'BarButtonItemRefresh
        '
        resources.ApplyResources(Me.BarButtonItemRefresh, "BarButtonItemRefresh")
        Me.BarButtonItemRefresh.Id = 1
        Me.BarButtonItemRefresh.ImageOptions.Image = My.Resources.MenuBar_Refresh
        Me.BarButtonItemRefresh.Name = "BarButtonItemRefresh"
        '
        'BarButtonItemFind
        '
        resources.ApplyResources(Me.BarButtonItemFind, "BarButtonItemFind")
        Me.BarButtonItemFind.Id = 3
        Me.BarButtonItemFind.ImageOptions.Image = My.Resources.Search
        Me.BarButtonItemFind.Name = "BarButtonItemFind"
        '
        'BarButtonItemPrint
        '
        resources.ApplyResources(Me.BarButtonItemPrint, "BarButtonItemPrint")
        Me.BarButtonItemPrint.Id = 2
        Me.BarButtonItemPrint.ImageOptions.Image = My.Resources.MenuBar_Print
        Me.BarButtonItemPrint.Name = "BarButtonItemPrint"
        '
        'BarSubItemDalsie
        '
        resources.ApplyResources(Me.BarSubItemDalsie, "BarSubItemDalsie")
        Me.BarSubItemDalsie.Id = 4
        Me.BarSubItemDalsie.ImageOptions.Image = My.Resources.Navigation_Item_View
        Me.BarSubItemDalsie.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVyberStlpcov), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNastavenieStlpcov)})
        Me.BarSubItemDalsie.Name = "BarSubItemDalsie"
        Me.BarSubItemDalsie.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemVyberStlpcov
        '
        resources.ApplyResources(Me.BarButtonItemVyberStlpcov, "BarButtonItemVyberStlpcov")
        Me.BarButtonItemVyberStlpcov.Id = 6
        Me.BarButtonItemVyberStlpcov.ImageOptions.Image = My.Resources.GridVyberStlpcov
        Me.BarButtonItemVyberStlpcov.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2))
        Me.BarButtonItemVyberStlpcov.Name = "BarButtonItemVyberStlpcov"
        Me.BarButtonItemVyberStlpcov.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemNastavenieStlpcov
        '
        resources.ApplyResources(Me.BarButtonItemNastavenieStlpcov, "BarButtonItemNastavenieStlpcov")
        Me.BarButtonItemNastavenieStlpcov.Id = 5
        Me.BarButtonItemNastavenieStlpcov.ImageOptions.Image = My.Resources.View_16x16
        Me.BarButtonItemNastavenieStlpcov.ItemShortcut = New DevExpress.XtraBars.BarShortcut((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F2))
        Me.BarButtonItemNastavenieStlpcov.Name = "BarButtonItemNastavenieStlpcov"
        Me.BarButtonItemNastavenieStlpcov.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItemKoniec
        '
        resources.ApplyResources(Me.BarButtonItemKoniec, "BarButtonItemKoniec")
        Me.BarButtonItemKoniec.Id = 0
        Me.BarButtonItemKoniec.ImageOptions.Image = My.Resources.MenuBar_Close
        Me.BarButtonItemKoniec.Name = "BarButtonItemKoniec"
        '
        'BarEditItemPohlad
        '
        Me.BarEditItemPohlad.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarEditItemPohlad, "BarEditItemPohlad")
        Me.BarEditItemPohlad.Edit = Me.RepositoryItemLookUpEditPrehlad
        Me.BarEditItemPohlad.Id = 6
        Me.BarEditItemPohlad.Name = "BarEditItemPohlad"
        Me.BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemLookUpEditPrehlad
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditPrehlad, "RepositoryItemLookUpEditPrehlad")
        EditorButtonImageOptions3.Image = My.Resources.Export_16x16
        Me.RepositoryItemLookUpEditPrehlad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons2"), CInt(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons3")), CBool(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons4")), CBool(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons5")), CBool(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons6")), EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons7"), resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons8"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.RepositoryItemLookUpEditPrehlad.Name = "RepositoryItemLookUpEditPrehlad"
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar3, "Bar3")
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BBarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BBarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BBarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BBarManager1
        '
        'uPanelFreeTree
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelFreeTree"
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemLookUpEditPrehlad As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents BBarManager1 As ObneDor.Fw.Win.bBarManager
    Public WithEvents Bar2 As DevExpress.XtraBars.Bar
    Public WithEvents Bar3 As DevExpress.XtraBars.Bar
    Public WithEvents BarEditItemPohlad As DevExpress.XtraBars.BarEditItem
    Public WithEvents BarButtonItemRefresh As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemPrint As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemFind As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarButtonItemKoniec As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarSubItemDalsie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemNastavenieStlpcov As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVyberStlpcov As DevExpress.XtraBars.BarButtonItem
End Class
