<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class uPanelTreeFullTextFind
  Inherits uPanelFreeTree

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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelTreeFullTextFind))
    Me.bTreeList1 = New ObneDor.Fw.Win.bTreeList()
    Me.TreeListColumn1 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
    Me.TreeListColumn2 = New DevExpress.XtraTreeList.Columns.TreeListColumn()
    Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
    Me.BarStaticItemText = New DevExpress.XtraBars.BarStaticItem()
    Me.BarEditItemProgres = New DevExpress.XtraBars.BarEditItem()
    Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
    Me.BarStaticItemST = New DevExpress.XtraBars.BarStaticItem()
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.CheckedComboBoxEditTableList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
    Me.BSimpleButtonFind = New ObneDor.Fw.Win.bSimpleButton()
    Me.BTextEditHladany = New ObneDor.Fw.Win.bTextEdit()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker()
    CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.CheckedComboBoxEditTableList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BTextEditHladany.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BBarManager1
    '
    Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItemText, Me.BarEditItemProgres, Me.BarStaticItemST})
    Me.BBarManager1.MaxItemId = 13
    Me.BBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1})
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
    Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemText), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItemST), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemProgres)})
    Me.Bar3.OptionsBar.AllowQuickCustomization = False
    Me.Bar3.OptionsBar.DrawDragBorder = False
    Me.Bar3.OptionsBar.UseWholeRow = True
    '
    'bTreeList1
    '
    Me.bTreeList1.Columns.AddRange(New DevExpress.XtraTreeList.Columns.TreeListColumn() {Me.TreeListColumn1, Me.TreeListColumn2})
    resources.ApplyResources(Me.bTreeList1, "bTreeList1")
    Me.bTreeList1.LookAndFeel.UseDefaultLookAndFeel = False
    Me.bTreeList1.LookAndFeel.UseWindowsXPTheme = True
    Me.bTreeList1.Name = "bTreeList1"
    '
    'TreeListColumn1
    '
    resources.ApplyResources(Me.TreeListColumn1, "TreeListColumn1")
    Me.TreeListColumn1.FieldName = "Najdene"
    Me.TreeListColumn1.Name = "TreeListColumn1"
    Me.TreeListColumn1.OptionsColumn.AllowEdit = False
    '
    'TreeListColumn2
    '
    resources.ApplyResources(Me.TreeListColumn2, "TreeListColumn2")
    Me.TreeListColumn2.FieldName = "Text"
    Me.TreeListColumn2.Name = "TreeListColumn2"
    Me.TreeListColumn2.OptionsColumn.AllowEdit = False
    '
    'ImageList1
    '
    Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
    resources.ApplyResources(Me.ImageList1, "ImageList1")
    Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
    '
    'BarStaticItemText
    '
    Me.BarStaticItemText.Id = 10
    Me.BarStaticItemText.Name = "BarStaticItemText"
    Me.BarStaticItemText.TextAlignment = System.Drawing.StringAlignment.Near
    '
    'BarEditItemProgres
    '
    Me.BarEditItemProgres.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
    resources.ApplyResources(Me.BarEditItemProgres, "BarEditItemProgres")
    Me.BarEditItemProgres.Edit = Me.RepositoryItemProgressBar1
    Me.BarEditItemProgres.Id = 11
    Me.BarEditItemProgres.Name = "BarEditItemProgres"
    Me.BarEditItemProgres.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'RepositoryItemProgressBar1
    '
    Me.RepositoryItemProgressBar1.Maximum = 1000
    Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
    '
    'BarStaticItemST
    '
    Me.BarStaticItemST.Id = 12
    Me.BarStaticItemST.Name = "BarStaticItemST"
    Me.BarStaticItemST.TextAlignment = System.Drawing.StringAlignment.Near
    Me.BarStaticItemST.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.CheckedComboBoxEditTableList)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonFind)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditHladany)
    Me.BLayoutControl1.Controls.Add(Me.bTreeList1)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'CheckedComboBoxEditTableList
    '
    resources.ApplyResources(Me.CheckedComboBoxEditTableList, "CheckedComboBoxEditTableList")
    Me.CheckedComboBoxEditTableList.Name = "CheckedComboBoxEditTableList"
    Me.CheckedComboBoxEditTableList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("CheckedComboBoxEditTableList.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    Me.CheckedComboBoxEditTableList.StyleController = Me.BLayoutControl1
    '
    'BSimpleButtonFind
    '
    Me.BSimpleButtonFind.Image = My.Resources.Resources.application_find
    resources.ApplyResources(Me.BSimpleButtonFind, "BSimpleButtonFind")
    Me.BSimpleButtonFind.Name = "BSimpleButtonFind"
    Me.BSimpleButtonFind.StyleController = Me.BLayoutControl1
    '
    'BTextEditHladany
    '
    Me.BTextEditHladany.EnterMoveNextControl = True
    Me.BTextEditHladany.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditHladany, "BTextEditHladany")
    Me.BTextEditHladany.Name = "BTextEditHladany"
    Me.BTextEditHladany.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditHladany.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
    Me.BTextEditHladany.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditHladany.StyleController = Me.BLayoutControl1
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(669, 360)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.bTreeList1
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 32)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(669, 328)
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem1.TextToControlDistance = 0
    Me.LayoutControlItem1.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BTextEditHladany
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(245, 32)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
    Me.LayoutControlItem2.TextToControlDistance = 5
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BSimpleButtonFind
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(245, 0)
    Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(92, 32)
    Me.LayoutControlItem3.MinSize = New System.Drawing.Size(92, 32)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(92, 32)
    Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextToControlDistance = 0
    Me.LayoutControlItem3.TextVisible = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.CheckedComboBoxEditTableList
    resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    Me.LayoutControlItem4.Location = New System.Drawing.Point(337, 0)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(332, 32)
    Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(42, 13)
    Me.LayoutControlItem4.TextToControlDistance = 5
    '
    'BackgroundWorker2
    '
    Me.BackgroundWorker2.WorkerReportsProgress = True
    Me.BackgroundWorker2.WorkerSupportsCancellation = True
    '
    'uPanelTreeFullTextFind
    '
    resources.ApplyResources(Me, "$this")
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "uPanelTreeFullTextFind"
    Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
    CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.bTreeList1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.CheckedComboBoxEditTableList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BTextEditHladany.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
  Friend WithEvents BarStaticItemText As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents bTreeList1 As bTreeList
  Public WithEvents BarEditItemProgres As DevExpress.XtraBars.BarEditItem
  Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
  Public WithEvents BarStaticItemST As DevExpress.XtraBars.BarStaticItem
  Friend WithEvents BLayoutControl1 As bLayoutControl
  Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
  Friend WithEvents LayoutControlItem1 As bLayoutControlItem
  Friend WithEvents BTextEditHladany As bTextEdit
  Friend WithEvents LayoutControlItem2 As bLayoutControlItem
  Friend WithEvents BSimpleButtonFind As bSimpleButton
  Friend WithEvents LayoutControlItem3 As bLayoutControlItem
  Friend WithEvents CheckedComboBoxEditTableList As DevExpress.XtraEditors.CheckedComboBoxEdit
  Friend WithEvents LayoutControlItem4 As bLayoutControlItem
  Friend WithEvents BackgroundWorker2 As System.ComponentModel.BackgroundWorker
  Friend WithEvents TreeListColumn1 As DevExpress.XtraTreeList.Columns.TreeListColumn
  Friend WithEvents TreeListColumn2 As DevExpress.XtraTreeList.Columns.TreeListColumn
End Class
