<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelXMLTree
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelXMLTree))
        Me.bTreeList1 = New ObneDor.Fw.Win.bTreeList()
        Me.nazov = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.popis = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeTyp = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeFormat = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.TreeDefault = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.Funkcia = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemTextEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemTextEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemCalcEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit()
        Me.RepositoryItemButtonEditFormat = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEditDefault = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEditFunkcia = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEditTyp = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.RepositoryItemButtonEditZosit = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BarStaticItemText = New DevExpress.XtraBars.BarStaticItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditFunkcia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditTyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditZosit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BBarManager1
        '
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItemText})
        Me.BBarManager1.MaxItemId = 11
        '
        'Bar2
        '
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
        Me.Bar3.Visible = False
        '
        'BarButtonItemRefresh
        '
        Me.BarButtonItemRefresh.ImageOptions.Image = CType(resources.GetObject("BarButtonItemRefresh.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemPrint
        '
        Me.BarButtonItemPrint.ImageOptions.Image = CType(resources.GetObject("BarButtonItemPrint.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemKoniec
        '
        Me.BarButtonItemKoniec.ImageOptions.Image = CType(resources.GetObject("BarButtonItemKoniec.ImageOptions.Image"), System.Drawing.Image)
        '
        'bTreeList1
        '
        Me.bTreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.nazov, Me.popis, Me.TreeTyp, Me.TreeFormat, Me.TreeDefault, Me.Funkcia})
        Me.bTreeList1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.bTreeList1, "bTreeList1")
        Me.bTreeList1.Name = "bTreeList1"
        Me.bTreeList1.OptionsView.ShowRoot = False
        Me.bTreeList1.Podfarbenie = False
        Me.bTreeList1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit2, Me.RepositoryItemProgressBar2, Me.RepositoryItemTextEdit3, Me.RepositoryItemCalcEdit1, Me.RepositoryItemButtonEditFormat, Me.RepositoryItemButtonEdit1, Me.RepositoryItemButtonEditDefault, Me.RepositoryItemButtonEditFunkcia, Me.RepositoryItemButtonEditTyp, Me.RepositoryItemButtonEditZosit})
        Me.bTreeList1.StlpcePostFix = Nothing
        '
        'nazov
        '
        resources.ApplyResources(Me.nazov, "nazov")
        Me.nazov.FieldName = "Nazov"
        Me.nazov.Name = "nazov"
        Me.nazov.OptionsColumn.AllowEdit = False
        Me.nazov.OptionsColumn.ReadOnly = True
        Me.nazov.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        '
        'popis
        '
        resources.ApplyResources(Me.popis, "popis")
        Me.popis.FieldName = "Popis"
        Me.popis.Name = "popis"
        '
        'TreeTyp
        '
        resources.ApplyResources(Me.TreeTyp, "TreeTyp")
        Me.TreeTyp.FieldName = "Typ"
        Me.TreeTyp.Name = "TreeTyp"
        '
        'TreeFormat
        '
        resources.ApplyResources(Me.TreeFormat, "TreeFormat")
        Me.TreeFormat.FieldName = "Format"
        Me.TreeFormat.Name = "TreeFormat"
        '
        'TreeDefault
        '
        resources.ApplyResources(Me.TreeDefault, "TreeDefault")
        Me.TreeDefault.FieldName = "Default"
        Me.TreeDefault.Name = "TreeDefault"
        '
        'Funkcia
        '
        resources.ApplyResources(Me.Funkcia, "Funkcia")
        Me.Funkcia.FieldName = "Funkcia"
        Me.Funkcia.Name = "Funkcia"
        '
        'RepositoryItemTextEdit2
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit2, "RepositoryItemTextEdit2")
        Me.RepositoryItemTextEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemTextEdit2.Name = "RepositoryItemTextEdit2"
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        '
        'RepositoryItemTextEdit3
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit3, "RepositoryItemTextEdit3")
        Me.RepositoryItemTextEdit3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemTextEdit3.Mask.EditMask = resources.GetString("RepositoryItemTextEdit3.Mask.EditMask")
        Me.RepositoryItemTextEdit3.Mask.MaskType = CType(resources.GetObject("RepositoryItemTextEdit3.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.RepositoryItemTextEdit3.Name = "RepositoryItemTextEdit3"
        '
        'RepositoryItemCalcEdit1
        '
        resources.ApplyResources(Me.RepositoryItemCalcEdit1, "RepositoryItemCalcEdit1")
        Me.RepositoryItemCalcEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemCalcEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemCalcEdit1.Mask.EditMask = resources.GetString("RepositoryItemCalcEdit1.Mask.EditMask")
        Me.RepositoryItemCalcEdit1.Name = "RepositoryItemCalcEdit1"
        '
        'RepositoryItemButtonEditFormat
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditFormat, "RepositoryItemButtonEditFormat")
        Me.RepositoryItemButtonEditFormat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditFormat.Name = "RepositoryItemButtonEditFormat"
        '
        'RepositoryItemButtonEdit1
        '
        resources.ApplyResources(Me.RepositoryItemButtonEdit1, "RepositoryItemButtonEdit1")
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        Me.RepositoryItemButtonEdit1.ReadOnly = True
        '
        'RepositoryItemButtonEditDefault
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditDefault, "RepositoryItemButtonEditDefault")
        Me.RepositoryItemButtonEditDefault.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditDefault.Name = "RepositoryItemButtonEditDefault"
        Me.RepositoryItemButtonEditDefault.ReadOnly = True
        '
        'RepositoryItemButtonEditFunkcia
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditFunkcia, "RepositoryItemButtonEditFunkcia")
        Me.RepositoryItemButtonEditFunkcia.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditFunkcia.Name = "RepositoryItemButtonEditFunkcia"
        Me.RepositoryItemButtonEditFunkcia.ReadOnly = True
        '
        'RepositoryItemButtonEditTyp
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditTyp, "RepositoryItemButtonEditTyp")
        Me.RepositoryItemButtonEditTyp.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditTyp.Name = "RepositoryItemButtonEditTyp"
        Me.RepositoryItemButtonEditTyp.ReadOnly = True
        '
        'RepositoryItemButtonEditZosit
        '
        resources.ApplyResources(Me.RepositoryItemButtonEditZosit, "RepositoryItemButtonEditZosit")
        Me.RepositoryItemButtonEditZosit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemButtonEditZosit.Name = "RepositoryItemButtonEditZosit"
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
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        'uPanelXMLTree
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.bTreeList1)
        Me.Name = "uPanelXMLTree"
        Me.Controls.SetChildIndex(Me.bTreeList1, 0)
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCalcEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditFunkcia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditTyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditZosit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents nazov As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents popis As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItemText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bTreeList1 As Fw.Win.bTreeList
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemTextEdit3 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents Funkcia As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeDefault As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeFormat As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeTyp As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents RepositoryItemButtonEditFormat As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEditDefault As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEditFunkcia As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEditTyp As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemButtonEditZosit As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit

End Class
