<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelStromKarty
    Inherits ObneDor.Fw.Win.uPanelFreeTree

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelStromKarty))
        Me.BarButtonItemDXDName = New DevExpress.XtraBars.BarButtonItem()
        Me.TreeList1 = New ObneDor.Fw.Win.bTreeList()
        Me.BarCheckItemEdit = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemNovaKategoria = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemFlter = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItemNovaPodkategoria = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSave = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemZrusit = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemDetailyPreWeb = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSaveSelected = New DevExpress.XtraBars.BarButtonItem()
        Me.behaviorManager = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.DragDropEvents1 = New DevExpress.Utils.DragDrop.DragDropEvents(Me.components)
        Me.BarButtonItemExport = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemIbaVybrateVetvy = New DevExpress.XtraBars.BarCheckItem()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.behaviorManager, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BBarManager1
        '
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemDXDName, Me.BarCheckItemEdit, Me.BarButtonItemNovaKategoria, Me.BarButtonItemDelete, Me.BarCheckItemFlter, Me.BarButtonItemNovaPodkategoria, Me.BarButtonItemSave, Me.BarButtonItemZrusit, Me.BarButtonItemDetailyPreWeb, Me.BarButtonItemSaveSelected, Me.BarButtonItemExport, Me.BarCheckItemIbaVybrateVetvy})
        Me.BBarManager1.MaxItemId = 26
        Me.BBarManager1.StatusBar = Nothing
        '
        'Bar2
        '
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaKategoria), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaPodkategoria), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarCheckItemEdit, DevExpress.XtraBars.BarItemPaintStyle.Standard), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDetailyPreWeb), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.KeyTip, Me.BarButtonItemDelete, "", False, True, True, 0, Nothing, DevExpress.XtraBars.BarItemPaintStyle.Standard, "", ""), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemFlter), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemExport), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemIbaVybrateVetvy)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        '
        'Bar3
        '
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemSaveSelected, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemSave, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonItemZrusit, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemPrint
        '
        Me.BarButtonItemPrint.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrint.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemPrint.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemFind
        '
        Me.BarButtonItemFind.ImageOptions.Image = CType(resources.GetObject("BarButtonItemFind.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemKoniec
        '
        Me.BarButtonItemKoniec.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKoniec.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemDalsie
        '
        Me.BarSubItemDalsie.ImageOptions.Image = CType(resources.GetObject("BarSubItemDalsie.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemDXDName
        '
        resources.ApplyResources(Me.BarButtonItemDXDName, "BarButtonItemDXDName")
        Me.BarButtonItemDXDName.Id = 10
        Me.BarButtonItemDXDName.Name = "BarButtonItemDXDName"
        '
        'TreeList1
        '
        Me.TreeList1.Appearance.FocusedRow.Font = CType(resources.GetObject("TreeList1.Appearance.FocusedRow.Font"), System.Drawing.Font)
        Me.TreeList1.Appearance.FocusedRow.Options.UseFont = True
        Me.TreeList1.Appearance.SelectedRow.Font = CType(resources.GetObject("TreeList1.Appearance.SelectedRow.Font"), System.Drawing.Font)
        Me.TreeList1.Appearance.SelectedRow.Options.UseFont = True
        Me.behaviorManager.SetBehaviors(Me.TreeList1, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraTreeList.TreeListDragDropSource), True, True, True, True, Me.DragDropEvents1)})
        resources.ApplyResources(Me.TreeList1, "TreeList1")
        Me.TreeList1.Name = "TreeList1"
        Me.TreeList1.OptionsFind.AllowIncrementalSearch = True
        Me.TreeList1.OptionsFind.ExpandNodesOnIncrementalSearch = True
        Me.TreeList1.OptionsNavigation.AutoFocusNewNode = True
        Me.TreeList1.OptionsView.ShowColumns = False
        Me.TreeList1.OptionsView.ShowHorzLines = False
        Me.TreeList1.OptionsView.ShowIndicator = False
        Me.TreeList1.OptionsView.ShowVertLines = False
        Me.TreeList1.Podfarbenie = False
        Me.TreeList1.StlpcePostFix = Nothing
        '
        'BarCheckItemEdit
        '
        resources.ApplyResources(Me.BarCheckItemEdit, "BarCheckItemEdit")
        Me.BarCheckItemEdit.Id = 11
        Me.BarCheckItemEdit.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.edit_16x16
        Me.BarCheckItemEdit.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F4)
        Me.BarCheckItemEdit.Name = "BarCheckItemEdit"
        '
        'BarButtonItemNovaKategoria
        '
        resources.ApplyResources(Me.BarButtonItemNovaKategoria, "BarButtonItemNovaKategoria")
        Me.BarButtonItemNovaKategoria.Id = 13
        Me.BarButtonItemNovaKategoria.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.MenuBar_New
        Me.BarButtonItemNovaKategoria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F5)
        Me.BarButtonItemNovaKategoria.Name = "BarButtonItemNovaKategoria"
        '
        'BarButtonItemDelete
        '
        Me.BarButtonItemDelete.ActAsDropDown = True
        resources.ApplyResources(Me.BarButtonItemDelete, "BarButtonItemDelete")
        Me.BarButtonItemDelete.Id = 14
        Me.BarButtonItemDelete.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.MenuBar_Delete
        Me.BarButtonItemDelete.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.Delete)
        Me.BarButtonItemDelete.Name = "BarButtonItemDelete"
        '
        'BarCheckItemFlter
        '
        resources.ApplyResources(Me.BarCheckItemFlter, "BarCheckItemFlter")
        Me.BarCheckItemFlter.Id = 18
        Me.BarCheckItemFlter.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.document_flat_find
        Me.BarCheckItemFlter.Name = "BarCheckItemFlter"
        '
        'BarButtonItemNovaPodkategoria
        '
        resources.ApplyResources(Me.BarButtonItemNovaPodkategoria, "BarButtonItemNovaPodkategoria")
        Me.BarButtonItemNovaPodkategoria.Id = 19
        Me.BarButtonItemNovaPodkategoria.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.add
        Me.BarButtonItemNovaPodkategoria.ItemShortcut = New DevExpress.XtraBars.BarShortcut(System.Windows.Forms.Keys.F6)
        Me.BarButtonItemNovaPodkategoria.Name = "BarButtonItemNovaPodkategoria"
        '
        'BarButtonItemSave
        '
        Me.BarButtonItemSave.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarButtonItemSave, "BarButtonItemSave")
        Me.BarButtonItemSave.Id = 20
        Me.BarButtonItemSave.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Save
        Me.BarButtonItemSave.Name = "BarButtonItemSave"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 4"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        resources.ApplyResources(Me.Bar1, "Bar1")
        '
        'BarButtonItemZrusit
        '
        Me.BarButtonItemZrusit.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarButtonItemZrusit, "BarButtonItemZrusit")
        Me.BarButtonItemZrusit.Id = 21
        Me.BarButtonItemZrusit.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Action_Close
        Me.BarButtonItemZrusit.Name = "BarButtonItemZrusit"
        '
        'BarButtonItemDetailyPreWeb
        '
        resources.ApplyResources(Me.BarButtonItemDetailyPreWeb, "BarButtonItemDetailyPreWeb")
        Me.BarButtonItemDetailyPreWeb.Id = 22
        Me.BarButtonItemDetailyPreWeb.ImageOptions.Image = CType(resources.GetObject("BarButtonItemDetailyPreWeb.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemDetailyPreWeb.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemDetailyPreWeb.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemDetailyPreWeb.Name = "BarButtonItemDetailyPreWeb"
        '
        'BarButtonItemSaveSelected
        '
        Me.BarButtonItemSaveSelected.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarButtonItemSaveSelected, "BarButtonItemSaveSelected")
        Me.BarButtonItemSaveSelected.Id = 23
        Me.BarButtonItemSaveSelected.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.Task_Mark_Completed
        Me.BarButtonItemSaveSelected.Name = "BarButtonItemSaveSelected"
        '
        'BarButtonItemExport
        '
        resources.ApplyResources(Me.BarButtonItemExport, "BarButtonItemExport")
        Me.BarButtonItemExport.Id = 24
        Me.BarButtonItemExport.ImageOptions.Image = Global.ObneDor.EcoSun.Win.My.Resources.Resources.export_16x16
        Me.BarButtonItemExport.Name = "BarButtonItemExport"
        '
        'BarCheckItemIbaVybrateVetvy
        '
        resources.ApplyResources(Me.BarCheckItemIbaVybrateVetvy, "BarCheckItemIbaVybrateVetvy")
        Me.BarCheckItemIbaVybrateVetvy.CheckBoxVisibility = DevExpress.XtraBars.CheckBoxVisibility.BeforeText
        Me.BarCheckItemIbaVybrateVetvy.Id = 25
        Me.BarCheckItemIbaVybrateVetvy.Name = "BarCheckItemIbaVybrateVetvy"
        '
        'uPanelStromKarty
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.TreeList1)
        Me.Name = "uPanelStromKarty"
        Me.Controls.SetChildIndex(Me.TreeList1, 0)
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.behaviorManager, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BarButtonItemDXDName As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeList1 As ObneDor.Fw.Win.bTreeList
    Friend WithEvents BarCheckItemEdit As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemNovaKategoria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemFlter As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItemNovaPodkategoria As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZrusit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemDetailyPreWeb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSaveSelected As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents behaviorManager As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DragDropEvents1 As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents BarButtonItemExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItemIbaVybrateVetvy As DevExpress.XtraBars.BarCheckItem
End Class
