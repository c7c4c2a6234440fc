<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class upanelfreeListOfTables
    Inherits uPanelFreeTree

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'Poznámka: nasledujúca procedúra je potrebná pre Návrhár formulárov systému Windows
    'Dá sa upraviť pomocou Návrhára formulárov systému Windows.  
    'Neupravujte ju pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(upanelfreeListOfTables))
        Me.BTreeList1 = New ObneDor.Fw.Win.bTreeList()
        Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn3 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn5 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn4 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeListColumn6 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.BarStaticItemPocet = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItemStlpce1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemData1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarSubItemMenu1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemDXDName = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemNovaSDF = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemKontrolaDC = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemRunRowCount = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVycistitOasis = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemVycistitPu = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemSQL = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemRoky = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BBarManager1
        '
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItemPocet, Me.BarButtonItemStlpce1, Me.BarButtonItemData1, Me.BarSubItemMenu1, Me.BarButtonItemDXDName, Me.BarButtonItemNovaSDF, Me.BarButtonItemSQL, Me.BarButtonItemKontrolaDC, Me.BarButtonItemRunRowCount, Me.BarEditItemRoky, Me.BarButtonItemVycistitOasis, Me.BarButtonItemVycistitPu})
        Me.BBarManager1.MaxItemId = 18
        Me.BBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        '
        'Bar2
        '
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemStlpce1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemData1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemSQL), New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItemMenu1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemRoky, "", False, True, True, 73)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        '
        'Bar3
        '
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemPocet)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPrint
        '
        Me.BarButtonItemPrint.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrint.ImageOptions.Image"), System.Drawing.Image)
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
        'BTreeList1
        '
        Me.BTreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1, Me.TreeListColumn3, Me.TreeListColumn5, Me.TreeListColumn4, Me.TreeListColumn2, Me.TreeListColumn6})
        Me.BTreeList1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.BTreeList1, "BTreeList1")
        Me.BTreeList1.Name = "BTreeList1"
        Me.BTreeList1.Podfarbenie = False
        Me.BTreeList1.StlpcePostFix = Nothing
        '
        'TreeListColumn1
        '
        resources.ApplyResources(Me.TreeListColumn1, "TreeListColumn1")
        Me.TreeListColumn1.FieldName = "Nazov"
        Me.TreeListColumn1.Name = "TreeListColumn1"
        Me.TreeListColumn1.OptionsColumn.AllowEdit = False
        '
        'TreeListColumn3
        '
        resources.ApplyResources(Me.TreeListColumn3, "TreeListColumn3")
        Me.TreeListColumn3.FieldName = "Tabulka"
        Me.TreeListColumn3.Name = "TreeListColumn3"
        '
        'TreeListColumn5
        '
        resources.ApplyResources(Me.TreeListColumn5, "TreeListColumn5")
        Me.TreeListColumn5.FieldName = "Aplikacia"
        Me.TreeListColumn5.Name = "TreeListColumn5"
        '
        'TreeListColumn4
        '
        resources.ApplyResources(Me.TreeListColumn4, "TreeListColumn4")
        Me.TreeListColumn4.FieldName = "JeRocna"
        Me.TreeListColumn4.Name = "TreeListColumn4"
        '
        'TreeListColumn2
        '
        resources.ApplyResources(Me.TreeListColumn2, "TreeListColumn2")
        Me.TreeListColumn2.FieldName = "PocetZaznamov"
        Me.TreeListColumn2.Format.FormatString = "n0"
        Me.TreeListColumn2.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TreeListColumn2.Name = "TreeListColumn2"
        Me.TreeListColumn2.OptionsColumn.AllowEdit = False
        '
        'TreeListColumn6
        '
        resources.ApplyResources(Me.TreeListColumn6, "TreeListColumn6")
        Me.TreeListColumn6.FieldName = "ZachovatPriCisteni"
        Me.TreeListColumn6.Name = "TreeListColumn6"
        '
        'BarStaticItemPocet
        '
        resources.ApplyResources(Me.BarStaticItemPocet, "BarStaticItemPocet")
        Me.BarStaticItemPocet.Id = 6
        Me.BarStaticItemPocet.Name = "BarStaticItemPocet"
        '
        'BarButtonItemStlpce1
        '
        Me.BarButtonItemStlpce1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        resources.ApplyResources(Me.BarButtonItemStlpce1, "BarButtonItemStlpce1")
        Me.BarButtonItemStlpce1.Id = 7
        Me.BarButtonItemStlpce1.ImageOptions.Image = My.Resources.Resources.View_16x16
        Me.BarButtonItemStlpce1.Name = "BarButtonItemStlpce1"
        '
        'BarButtonItemData1
        '
        Me.BarButtonItemData1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        resources.ApplyResources(Me.BarButtonItemData1, "BarButtonItemData1")
        Me.BarButtonItemData1.Id = 8
        Me.BarButtonItemData1.ImageOptions.Image = My.Resources.Resources.dbTable
        Me.BarButtonItemData1.Name = "BarButtonItemData1"
        '
        'BarSubItemMenu1
        '
        resources.ApplyResources(Me.BarSubItemMenu1, "BarSubItemMenu1")
        Me.BarSubItemMenu1.Id = 9
        Me.BarSubItemMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemDXDName), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovaSDF), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemKontrolaDC), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemRunRowCount), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVycistitOasis, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemVycistitPu)})
        Me.BarSubItemMenu1.Name = "BarSubItemMenu1"
        '
        'BarButtonItemDXDName
        '
        resources.ApplyResources(Me.BarButtonItemDXDName, "BarButtonItemDXDName")
        Me.BarButtonItemDXDName.Id = 10
        Me.BarButtonItemDXDName.Name = "BarButtonItemDXDName"
        '
        'BarButtonItemNovaSDF
        '
        resources.ApplyResources(Me.BarButtonItemNovaSDF, "BarButtonItemNovaSDF")
        Me.BarButtonItemNovaSDF.Id = 11
        Me.BarButtonItemNovaSDF.Name = "BarButtonItemNovaSDF"
        '
        'BarButtonItemKontrolaDC
        '
        resources.ApplyResources(Me.BarButtonItemKontrolaDC, "BarButtonItemKontrolaDC")
        Me.BarButtonItemKontrolaDC.Id = 13
        Me.BarButtonItemKontrolaDC.Name = "BarButtonItemKontrolaDC"
        '
        'BarButtonItemRunRowCount
        '
        resources.ApplyResources(Me.BarButtonItemRunRowCount, "BarButtonItemRunRowCount")
        Me.BarButtonItemRunRowCount.Id = 14
        Me.BarButtonItemRunRowCount.Name = "BarButtonItemRunRowCount"
        '
        'BarButtonItemVycistitOasis
        '
        resources.ApplyResources(Me.BarButtonItemVycistitOasis, "BarButtonItemVycistitOasis")
        Me.BarButtonItemVycistitOasis.Id = 16
        Me.BarButtonItemVycistitOasis.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVycistitOasis.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVycistitOasis.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVycistitOasis.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVycistitOasis.Name = "BarButtonItemVycistitOasis"
        '
        'BarButtonItemVycistitPu
        '
        resources.ApplyResources(Me.BarButtonItemVycistitPu, "BarButtonItemVycistitPu")
        Me.BarButtonItemVycistitPu.Id = 17
        Me.BarButtonItemVycistitPu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemVycistitPu.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItemVycistitPu.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItemVycistitPu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItemVycistitPu.Name = "BarButtonItemVycistitPu"
        '
        'BarButtonItemSQL
        '
        resources.ApplyResources(Me.BarButtonItemSQL, "BarButtonItemSQL")
        Me.BarButtonItemSQL.Id = 12
        Me.BarButtonItemSQL.ImageOptions.Image = My.Resources.Resources.SQL_analyza
        Me.BarButtonItemSQL.Name = "BarButtonItemSQL"
        '
        'BarEditItemRoky
        '
        resources.ApplyResources(Me.BarEditItemRoky, "BarEditItemRoky")
        Me.BarEditItemRoky.Edit = Me.RepositoryItemLookUpEdit1
        Me.BarEditItemRoky.Id = 15
        Me.BarEditItemRoky.Name = "BarEditItemRoky"
        '
        'RepositoryItemLookUpEdit1
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEdit1, "RepositoryItemLookUpEdit1")
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.ReadOnly = True
        '
        'upanelfreeListOfTables
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BTreeList1)
        Me.JeChildpanel = True
        Me.Name = "upanelfreeListOfTables"
        Me.Controls.SetChildIndex(Me.BTreeList1, 0)
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BTreeList1 As bTreeList
    Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarStaticItemPocet As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItemStlpce1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemData1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItemMenu1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItemDXDName As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemNovaSDF As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemSQL As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemKontrolaDC As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemRunRowCount As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn4 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarEditItemRoky As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TreeListColumn5 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarButtonItemVycistitOasis As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemVycistitPu As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents TreeListColumn6 As DevExpress.XtraTreeList.Columns.TreeListColumn
End Class
