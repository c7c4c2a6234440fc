Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelTreePripad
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelTreePripad))
        Me.bTreeList1 = New ObneDor.Fw.Win.bTreeList()
        Me.objekt = New DevExpress.XtraTreeList.Columns.TreeListColumn()
        Me.RepositoryItemHyperLinkEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.RepositoryItemNone = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.RepositoryItemPictureEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BarStaticItemText = New DevExpress.XtraBars.BarStaticItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemNone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.bTreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.objekt})
        Me.bTreeList1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.bTreeList1, "bTreeList1")
        Me.bTreeList1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.bTreeList1.LookAndFeel.UseWindowsXPTheme = True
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
        'uPanelTreePripad
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.bTreeList1)
        Me.Name = "uPanelTreePripad"
        Me.Controls.SetChildIndex(Me.bTreeList1, 0)
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemHyperLinkEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemNone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents objekt As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents RepositoryItemHyperLinkEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemHyperLinkEdit
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents RepositoryItemNone As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemPictureEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarStaticItemText As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents bTreeList1 As ObneDor.Fw.Win.bTreeList

    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
End Class
End Namespace
