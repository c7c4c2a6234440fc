Imports DevExpress.XtraBars

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelKomponentTree
    Inherits ObneDor.Fw.Win.uPanelFreeTree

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelKomponentTree))
        Me.bTreeList1 = New ObneDor.Fw.Win.bTreeList()
        Me.objekt = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Rozpis = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Cena = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.a = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.CenaSpolu = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.AkaCena = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Material = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemNone = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.ImageList1 = New System.Windows.Forms.ImageList()
        Me.BarStaticItemText = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarButtonItemNovy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItemOptimalnaDavka = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemCheckEditOptimDavka = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemNone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditOptimDavka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BBarManager1
        '
        Me.BBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1})
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItemText, Me.BarButtonItemNovy, Me.BarEditItemOptimalnaDavka})
        Me.BBarManager1.MaxItemId = 13
        Me.BBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditOptimDavka})
        '
        'Bar2
        '
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.Width, Me.BarEditItemOptimalnaDavka, "", False, True, True, 20)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        '
        'Bar3
        '
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemText)})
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
        'bTreeList1
        '
        Me.bTreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.objekt, Me.Rozpis, Me.Cena, Me.a, Me.CenaSpolu, Me.AkaCena, Me.Material})
        Me.bTreeList1.Cursor = System.Windows.Forms.Cursors.Default
        Me.bTreeList1.CustomizationFormBounds = New System.Drawing.Rectangle(528, 364, 250, 200)
        resources.ApplyResources(Me.bTreeList1, "bTreeList1")
        Me.bTreeList1.Name = "bTreeList1"
        Me.bTreeList1.Podfarbenie = False
        Me.bTreeList1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemHyperLinkEdit1, Me.RepositoryItemTextEdit1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemNone, Me.RepositoryItemPictureEdit1})
        Me.bTreeList1.StlpcePostFix = Nothing
        '
        'objekt
        '
        resources.ApplyResources(Me.objekt, "objekt")
        Me.objekt.FieldName = "TreeListColumn1"
        Me.objekt.Name = "objekt"
        Me.objekt.OptionsColumn.AllowEdit = False
        Me.objekt.OptionsColumn.FixedWidth = True
        '
        'Rozpis
        '
        resources.ApplyResources(Me.Rozpis, "Rozpis")
        Me.Rozpis.FieldName = "Rozpis"
        Me.Rozpis.Name = "Rozpis"
        Me.Rozpis.OptionsColumn.AllowEdit = False
        '
        'Cena
        '
        resources.ApplyResources(Me.Cena, "Cena")
        Me.Cena.FieldName = "Cena"
        Me.Cena.Name = "Cena"
        Me.Cena.OptionsColumn.AllowEdit = False
        '
        'a
        '
        resources.ApplyResources(Me.a, "a")
        Me.a.FieldName = "Kusy"
        Me.a.Name = "a"
        '
        'CenaSpolu
        '
        resources.ApplyResources(Me.CenaSpolu, "CenaSpolu")
        Me.CenaSpolu.FieldName = "CenaSpolu"
        Me.CenaSpolu.Name = "CenaSpolu"
        '
        'AkaCena
        '
        resources.ApplyResources(Me.AkaCena, "AkaCena")
        Me.AkaCena.FieldName = "AkaCena"
        Me.AkaCena.Name = "AkaCena"
        '
        'Material
        '
        resources.ApplyResources(Me.Material, "Material")
        Me.Material.FieldName = "Material"
        Me.Material.Format.FormatString = "n5"
        Me.Material.Format.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.Material.Name = "Material"
        '
        'RepositoryItemHyperLinkEdit1
        '
        resources.ApplyResources(Me.RepositoryItemHyperLinkEdit1, "RepositoryItemHyperLinkEdit1")
        Me.RepositoryItemHyperLinkEdit1.Name = "RepositoryItemHyperLinkEdit1"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemCheckEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCheckEdit1, "RepositoryItemCheckEdit1")
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemNone
        '
        Me.RepositoryItemNone.Name = "RepositoryItemNone"
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.ImageList1, "ImageList1")
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'BarStaticItemText
        '
        resources.ApplyResources(Me.BarStaticItemText, "BarStaticItemText")
        Me.BarStaticItemText.Id = 10
        Me.BarStaticItemText.Name = "BarStaticItemText"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 4"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemNovy)})
        resources.ApplyResources(Me.Bar1, "Bar1")
        Me.Bar1.Visible = False
        '
        'BarButtonItemNovy
        '
        resources.ApplyResources(Me.BarButtonItemNovy, "BarButtonItemNovy")
        Me.BarButtonItemNovy.Id = 11
        Me.BarButtonItemNovy.ImageOptions.Image = My.Resources.Resources.Action_New
        Me.BarButtonItemNovy.Name = "BarButtonItemNovy"
        '
        'BarEditItemOptimalnaDavka
        '
        resources.ApplyResources(Me.BarEditItemOptimalnaDavka, "BarEditItemOptimalnaDavka")
        Me.BarEditItemOptimalnaDavka.Edit = Me.RepositoryItemCheckEditOptimDavka
        Me.BarEditItemOptimalnaDavka.EditValue = False
        Me.BarEditItemOptimalnaDavka.Id = 12
        Me.BarEditItemOptimalnaDavka.Name = "BarEditItemOptimalnaDavka"
        Me.BarEditItemOptimalnaDavka.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'RepositoryItemCheckEditOptimDavka
        '
        resources.ApplyResources(Me.RepositoryItemCheckEditOptimDavka, "RepositoryItemCheckEditOptimDavka")
        Me.RepositoryItemCheckEditOptimDavka.Name = "RepositoryItemCheckEditOptimDavka"
        '
        'uPanelKomponentTree
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.bTreeList1)
        Me.Name = "uPanelKomponentTree"
        Me.Controls.SetChildIndex(Me.bTreeList1, 0)
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemNone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditOptimDavka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents objekt As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents Rozpis As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Cena As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemNone As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItemText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bTreeList1 As ObneDor.Fw.Win.bTreeList
    Friend WithEvents CenaSpolu As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents a As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents AkaCena As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents Bar1 As Bar
    Friend WithEvents BarButtonItemNovy As BarButtonItem
    Friend WithEvents Material As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarEditItemOptimalnaDavka As BarEditItem
    Friend WithEvents RepositoryItemCheckEditOptimDavka As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
End Class
End Namespace
