<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelResourceTree
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelResourceTree))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BResourceTree1 = New ObneDor.Fw.Win.bResourcesTree()
        Me.bBarManager1 = New DevExpress.XtraBars.BarManager()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarEditItemPohlad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditPrehlad = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BarButtonItemHladaj = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BResourceTree1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BResourceTree1)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(498, 201, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BResourceTree1
        '
        resources.ApplyResources(Me.BResourceTree1, "BResourceTree1")
        Me.BResourceTree1.MenuManager = Me.bBarManager1
        Me.BResourceTree1.Name = "BResourceTree1"
        '
        'bBarManager1
        '
        Me.bBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.bBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.bBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.bBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.bBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.bBarManager1.Form = Me
        Me.bBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemPohlad, Me.BarButtonItemHladaj})
        Me.bBarManager1.MaxItemId = 24
        Me.bBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1})
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom 4"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemPohlad), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemHladaj)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar2, "Bar2")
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
        Me.RepositoryItemLookUpEditPrehlad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons2"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons3"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons6"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons7"), DevExpress.XtraEditors.ImageLocation), My.Resources.Resources.Export_16x16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons8"), resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons9"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons10"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons11"), Boolean))})
        Me.RepositoryItemLookUpEditPrehlad.Name = "RepositoryItemLookUpEditPrehlad"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        '
        'RepositoryItemSpinEdit1
        '
        resources.ApplyResources(Me.RepositoryItemSpinEdit1, "RepositoryItemSpinEdit1")
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.RepositoryItemSpinEdit1.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Default
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {200, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.True
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(782, 349)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BResourceTree1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(782, 349)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BarButtonItemHladaj
        '
        resources.ApplyResources(Me.BarButtonItemHladaj, "BarButtonItemHladaj")
        Me.BarButtonItemHladaj.Glyph = My.Resources.Resources.Search
        Me.BarButtonItemHladaj.Id = 23
        Me.BarButtonItemHladaj.Name = "BarButtonItemHladaj"
        '
        'uPanelResourceTree
        '
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelResourceTree"
        resources.ApplyResources(Me, "$this")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BResourceTree1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents BarEditItemPohlad As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditPrehlad As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Public WithEvents BResourceTree1 As bResourcesTree
    Public WithEvents LayoutControlItem1 As bLayoutControlItem
    Public WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Public WithEvents bBarManager1 As DevExpress.XtraBars.BarManager
    Public WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItemHladaj As DevExpress.XtraBars.BarButtonItem
End Class
