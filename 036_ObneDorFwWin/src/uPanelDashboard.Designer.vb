<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uPanelDashboard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(uPanelDashboard))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.DashboardBar1 = New DevExpress.XtraBars.Bar()
        Me.BarEditLookupRepx = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditRepx = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BarButtonNavrhar = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItemAddDS = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.PieLabelsDataLabelsNoneBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsNoneBarItem()
        Me.PieLabelsDataLabelArgumentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelArgumentBarItem()
        Me.PieLabelsDataLabelsValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsValueBarItem()
        Me.PieLabelsDataLabelsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentAndValueBarItem()
        Me.PieLabelsDataLabelsPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsPercentBarItem()
        Me.PieLabelsDataLabelsValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsValueAndPercentBarItem()
        Me.PieLabelsDataLabelsArgumentAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentAndPercentBarItem()
        Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentValueAndPercentBarItem()
        Me.PieLabelsTooltipsNoneBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsNoneBarItem()
        Me.PieLabelsTooltipsArgumentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentBarItem()
        Me.PieLabelsTooltipsValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsValueBarItem()
        Me.PieLabelsTooltipsArgumentAndValueBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentAndValueBarItem()
        Me.PieLabelsTooltipsPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsPercentBarItem()
        Me.PieLabelsTooltipsValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsValueAndPercentBarItem()
        Me.PieLabelsTooltipsArgumentAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentAndPercentBarItem()
        Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1 = New DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentValueAndPercentBarItem()
        Me.PivotAutoExpandColumnBarItem1 = New DevExpress.DashboardWin.Bars.PivotAutoExpandColumnBarItem()
        Me.PivotAutoExpandRowBarItem1 = New DevExpress.DashboardWin.Bars.PivotAutoExpandRowBarItem()
        Me.RepositoryItemSpinEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit()
        Me.DashboardViewer1 = New DevExpress.DashboardWin.DashboardViewer(Me.components)
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditRepx, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DashboardViewer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.DashboardBar1})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PieLabelsDataLabelsNoneBarItem1, Me.PieLabelsDataLabelArgumentBarItem1, Me.PieLabelsDataLabelsValueBarItem1, Me.PieLabelsDataLabelsArgumentAndValueBarItem1, Me.PieLabelsDataLabelsPercentBarItem1, Me.PieLabelsDataLabelsValueAndPercentBarItem1, Me.PieLabelsDataLabelsArgumentAndPercentBarItem1, Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1, Me.PieLabelsTooltipsNoneBarItem1, Me.PieLabelsTooltipsArgumentBarItem1, Me.PieLabelsTooltipsValueBarItem1, Me.PieLabelsTooltipsArgumentAndValueBarItem1, Me.PieLabelsTooltipsPercentBarItem1, Me.PieLabelsTooltipsValueAndPercentBarItem1, Me.PieLabelsTooltipsArgumentAndPercentBarItem1, Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1, Me.PivotAutoExpandColumnBarItem1, Me.PivotAutoExpandRowBarItem1, Me.BarEditLookupRepx, Me.BarButtonNavrhar, Me.BarButtonItemAddDS, Me.BarButtonItem1})
        Me.BarManager1.MaxItemId = 215
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemSpinEdit1, Me.RepositoryItemLookUpEditRepx})
        '
        'DashboardBar1
        '
        Me.DashboardBar1.BarName = "Custom 2"
        Me.DashboardBar1.DockCol = 0
        Me.DashboardBar1.DockRow = 0
        Me.DashboardBar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.DashboardBar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarEditLookupRepx, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarButtonNavrhar, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemAddDS)})
        Me.DashboardBar1.OptionsBar.AllowQuickCustomization = False
        Me.DashboardBar1.OptionsBar.DisableClose = True
        Me.DashboardBar1.OptionsBar.DisableCustomization = True
        Me.DashboardBar1.OptionsBar.DrawDragBorder = False
        Me.DashboardBar1.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.DashboardBar1, "DashboardBar1")
        '
        'BarEditLookupRepx
        '
        Me.BarEditLookupRepx.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditLookupRepx.Edit = Me.RepositoryItemLookUpEditRepx
        resources.ApplyResources(Me.BarEditLookupRepx, "BarEditLookupRepx")
        Me.BarEditLookupRepx.Id = 106
        Me.BarEditLookupRepx.Name = "BarEditLookupRepx"
        '
        'RepositoryItemLookUpEditRepx
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditRepx, "RepositoryItemLookUpEditRepx")
        EditorButtonImageOptions1.Image = My.Resources.Resources.Action_Save
        Me.RepositoryItemLookUpEditRepx.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditRepx.Buttons2"), CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons3"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("RepositoryItemLookUpEditRepx.Buttons7"), resources.GetObject("RepositoryItemLookUpEditRepx.Buttons8"), CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditRepx.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.RepositoryItemLookUpEditRepx.Name = "RepositoryItemLookUpEditRepx"
        '
        'BarButtonNavrhar
        '
        resources.ApplyResources(Me.BarButtonNavrhar, "BarButtonNavrhar")
        Me.BarButtonNavrhar.Id = 211
        Me.BarButtonNavrhar.ImageOptions.Image = My.Resources.Resources.MenuBar_ShowReportDesigner
        Me.BarButtonNavrhar.Name = "BarButtonNavrhar"
        '
        'BarButtonItemAddDS
        '
        resources.ApplyResources(Me.BarButtonItemAddDS, "BarButtonItemAddDS")
        Me.BarButtonItemAddDS.Id = 213
        Me.BarButtonItemAddDS.ImageOptions.Image = My.Resources.Resources.Database_View
        Me.BarButtonItemAddDS.Name = "BarButtonItemAddDS"
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Me.BarManager1
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        resources.ApplyResources(Me.barDockControlBottom, "barDockControlBottom")
        Me.barDockControlBottom.Manager = Me.BarManager1
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        resources.ApplyResources(Me.barDockControlLeft, "barDockControlLeft")
        Me.barDockControlLeft.Manager = Me.BarManager1
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        resources.ApplyResources(Me.barDockControlRight, "barDockControlRight")
        Me.barDockControlRight.Manager = Me.BarManager1
        '
        'PieLabelsDataLabelsNoneBarItem1
        '
        Me.PieLabelsDataLabelsNoneBarItem1.Id = 163
        Me.PieLabelsDataLabelsNoneBarItem1.Name = "PieLabelsDataLabelsNoneBarItem1"
        '
        'PieLabelsDataLabelArgumentBarItem1
        '
        Me.PieLabelsDataLabelArgumentBarItem1.Id = 164
        Me.PieLabelsDataLabelArgumentBarItem1.Name = "PieLabelsDataLabelArgumentBarItem1"
        '
        'PieLabelsDataLabelsValueBarItem1
        '
        Me.PieLabelsDataLabelsValueBarItem1.Id = 165
        Me.PieLabelsDataLabelsValueBarItem1.Name = "PieLabelsDataLabelsValueBarItem1"
        '
        'PieLabelsDataLabelsArgumentAndValueBarItem1
        '
        Me.PieLabelsDataLabelsArgumentAndValueBarItem1.Id = 166
        Me.PieLabelsDataLabelsArgumentAndValueBarItem1.Name = "PieLabelsDataLabelsArgumentAndValueBarItem1"
        '
        'PieLabelsDataLabelsPercentBarItem1
        '
        Me.PieLabelsDataLabelsPercentBarItem1.Id = 167
        Me.PieLabelsDataLabelsPercentBarItem1.Name = "PieLabelsDataLabelsPercentBarItem1"
        '
        'PieLabelsDataLabelsValueAndPercentBarItem1
        '
        Me.PieLabelsDataLabelsValueAndPercentBarItem1.Id = 168
        Me.PieLabelsDataLabelsValueAndPercentBarItem1.Name = "PieLabelsDataLabelsValueAndPercentBarItem1"
        '
        'PieLabelsDataLabelsArgumentAndPercentBarItem1
        '
        Me.PieLabelsDataLabelsArgumentAndPercentBarItem1.Id = 169
        Me.PieLabelsDataLabelsArgumentAndPercentBarItem1.Name = "PieLabelsDataLabelsArgumentAndPercentBarItem1"
        '
        'PieLabelsDataLabelsArgumentValueAndPercentBarItem1
        '
        Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1.Id = 170
        Me.PieLabelsDataLabelsArgumentValueAndPercentBarItem1.Name = "PieLabelsDataLabelsArgumentValueAndPercentBarItem1"
        '
        'PieLabelsTooltipsNoneBarItem1
        '
        Me.PieLabelsTooltipsNoneBarItem1.Id = 172
        Me.PieLabelsTooltipsNoneBarItem1.Name = "PieLabelsTooltipsNoneBarItem1"
        '
        'PieLabelsTooltipsArgumentBarItem1
        '
        Me.PieLabelsTooltipsArgumentBarItem1.Id = 173
        Me.PieLabelsTooltipsArgumentBarItem1.Name = "PieLabelsTooltipsArgumentBarItem1"
        '
        'PieLabelsTooltipsValueBarItem1
        '
        Me.PieLabelsTooltipsValueBarItem1.Id = 174
        Me.PieLabelsTooltipsValueBarItem1.Name = "PieLabelsTooltipsValueBarItem1"
        '
        'PieLabelsTooltipsArgumentAndValueBarItem1
        '
        Me.PieLabelsTooltipsArgumentAndValueBarItem1.Id = 175
        Me.PieLabelsTooltipsArgumentAndValueBarItem1.Name = "PieLabelsTooltipsArgumentAndValueBarItem1"
        '
        'PieLabelsTooltipsPercentBarItem1
        '
        Me.PieLabelsTooltipsPercentBarItem1.Id = 176
        Me.PieLabelsTooltipsPercentBarItem1.Name = "PieLabelsTooltipsPercentBarItem1"
        '
        'PieLabelsTooltipsValueAndPercentBarItem1
        '
        Me.PieLabelsTooltipsValueAndPercentBarItem1.Id = 177
        Me.PieLabelsTooltipsValueAndPercentBarItem1.Name = "PieLabelsTooltipsValueAndPercentBarItem1"
        '
        'PieLabelsTooltipsArgumentAndPercentBarItem1
        '
        Me.PieLabelsTooltipsArgumentAndPercentBarItem1.Id = 178
        Me.PieLabelsTooltipsArgumentAndPercentBarItem1.Name = "PieLabelsTooltipsArgumentAndPercentBarItem1"
        '
        'PieLabelsTooltipsArgumentValueAndPercentBarItem1
        '
        Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1.Id = 179
        Me.PieLabelsTooltipsArgumentValueAndPercentBarItem1.Name = "PieLabelsTooltipsArgumentValueAndPercentBarItem1"
        '
        'PivotAutoExpandColumnBarItem1
        '
        Me.PivotAutoExpandColumnBarItem1.Id = 134
        Me.PivotAutoExpandColumnBarItem1.Name = "PivotAutoExpandColumnBarItem1"
        '
        'PivotAutoExpandRowBarItem1
        '
        Me.PivotAutoExpandRowBarItem1.Id = 135
        Me.PivotAutoExpandRowBarItem1.Name = "PivotAutoExpandRowBarItem1"
        '
        'RepositoryItemSpinEdit1
        '
        resources.ApplyResources(Me.RepositoryItemSpinEdit1, "RepositoryItemSpinEdit1")
        Me.RepositoryItemSpinEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemSpinEdit1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemSpinEdit1.IsFloatValue = False
        Me.RepositoryItemSpinEdit1.Mask.EditMask = resources.GetString("RepositoryItemSpinEdit1.Mask.EditMask")
        Me.RepositoryItemSpinEdit1.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.RepositoryItemSpinEdit1.Name = "RepositoryItemSpinEdit1"
        '
        'DashboardViewer1
        '
        resources.ApplyResources(Me.DashboardViewer1, "DashboardViewer1")
        Me.DashboardViewer1.Name = "DashboardViewer1"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 214
        Me.BarButtonItem1.ImageOptions.Image = My.Resources.Resources.MenuBar_Refresh
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'uPanelDashboard
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DashboardViewer1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "uPanelDashBoard"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditRepx, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemSpinEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DashboardViewer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents DashboardBar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditLookupRepx As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditRepx As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PivotAutoExpandColumnBarItem1 As DevExpress.DashboardWin.Bars.PivotAutoExpandColumnBarItem
    Friend WithEvents PivotAutoExpandRowBarItem1 As DevExpress.DashboardWin.Bars.PivotAutoExpandRowBarItem
    Friend WithEvents RepositoryItemSpinEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemSpinEdit
    Friend WithEvents PieLabelsDataLabelsNoneBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsNoneBarItem
    Friend WithEvents PieLabelsDataLabelArgumentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelArgumentBarItem
    Friend WithEvents PieLabelsDataLabelsValueBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsValueBarItem
    Friend WithEvents PieLabelsDataLabelsArgumentAndValueBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentAndValueBarItem
    Friend WithEvents PieLabelsDataLabelsPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsPercentBarItem
    Friend WithEvents PieLabelsDataLabelsValueAndPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsValueAndPercentBarItem
    Friend WithEvents PieLabelsDataLabelsArgumentAndPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentAndPercentBarItem
    Friend WithEvents PieLabelsDataLabelsArgumentValueAndPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsDataLabelsArgumentValueAndPercentBarItem
    Friend WithEvents PieLabelsTooltipsNoneBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsNoneBarItem
    Friend WithEvents PieLabelsTooltipsArgumentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentBarItem
    Friend WithEvents PieLabelsTooltipsValueBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsValueBarItem
    Friend WithEvents PieLabelsTooltipsArgumentAndValueBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentAndValueBarItem
    Friend WithEvents PieLabelsTooltipsPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsPercentBarItem
    Friend WithEvents PieLabelsTooltipsValueAndPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsValueAndPercentBarItem
    Friend WithEvents PieLabelsTooltipsArgumentAndPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentAndPercentBarItem
    Friend WithEvents PieLabelsTooltipsArgumentValueAndPercentBarItem1 As DevExpress.DashboardWin.Bars.PieLabelsTooltipsArgumentValueAndPercentBarItem
    Friend WithEvents BarButtonNavrhar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DashboardViewer1 As DevExpress.DashboardWin.DashboardViewer
    Friend WithEvents BarButtonItemAddDS As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem

End Class
