<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrehladBIExcel
    Inherits ObneDor.EcoSun.Win.bXtraFormEcoSun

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrehladBIExcel))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnExcelDefault = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnExcelAktualizujBezPrehladu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnBiExcelKT = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BBarManager1 = New ObneDor.Fw.Win.bBarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarEditItemXLSRozlozenie = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditXLSRozlozenie = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditXLSRozlozenie, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnExcelDefault)
        Me.BLayoutControl1.Controls.Add(Me.btnExcelAktualizujBezPrehladu)
        Me.BLayoutControl1.Controls.Add(Me.btnBiExcelKT)
        Me.BLayoutControl1.Controls.Add(Me.btnKoniec)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        '
        'btnExcelDefault
        '
        Me.btnExcelDefault.EnterIndex = 0
        Me.btnExcelDefault.EnterMoveNextControl = False
        Me.btnExcelDefault.EnterStop = False
        Me.btnExcelDefault.ImageOptions.Image = My.Resources.Resources.ExcelKTdf
        resources.ApplyResources(Me.btnExcelDefault, "btnExcelDefault")
        Me.btnExcelDefault.Name = "btnExcelDefault"
        Me.btnExcelDefault.PaintDisabledAsEnabled = False
        Me.btnExcelDefault.StyleController = Me.BLayoutControl1
        '
        'btnExcelAktualizujBezPrehladu
        '
        Me.btnExcelAktualizujBezPrehladu.EnterIndex = 0
        Me.btnExcelAktualizujBezPrehladu.EnterMoveNextControl = False
        Me.btnExcelAktualizujBezPrehladu.EnterStop = False
        Me.btnExcelAktualizujBezPrehladu.ImageOptions.Image = My.Resources.Resources.ExcelKTbg
        resources.ApplyResources(Me.btnExcelAktualizujBezPrehladu, "btnExcelAktualizujBezPrehladu")
        Me.btnExcelAktualizujBezPrehladu.Name = "btnExcelAktualizujBezPrehladu"
        Me.btnExcelAktualizujBezPrehladu.PaintDisabledAsEnabled = False
        Me.btnExcelAktualizujBezPrehladu.StyleController = Me.BLayoutControl1
        '
        'btnBiExcelKT
        '
        Me.btnBiExcelKT.EnterIndex = 0
        Me.btnBiExcelKT.EnterMoveNextControl = False
        Me.btnBiExcelKT.EnterStop = False
        Me.btnBiExcelKT.ImageOptions.Image = My.Resources.Resources.ExcelKT
        resources.ApplyResources(Me.btnBiExcelKT, "btnBiExcelKT")
        Me.btnBiExcelKT.Name = "btnBiExcelKT"
        Me.btnBiExcelKT.PaintDisabledAsEnabled = False
        Me.btnBiExcelKT.StyleController = Me.BLayoutControl1
        '
        'btnKoniec
        '
        Me.btnKoniec.EnterIndex = 0
        Me.btnKoniec.EnterMoveNextControl = False
        Me.btnKoniec.EnterStop = False
        Me.btnKoniec.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnKoniec, "btnKoniec")
        Me.btnKoniec.Name = "btnKoniec"
        Me.btnKoniec.PaintDisabledAsEnabled = False
        Me.btnKoniec.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BEmptySpaceItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(284, 183)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.btnKoniec
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 137)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(264, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 78)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(264, 59)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.btnBiExcelKT
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(264, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.btnExcelAktualizujBezPrehladu
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 26)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(264, 26)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.btnExcelDefault
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 52)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(264, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BBarManager1
        '
        Me.BBarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2})
        Me.BBarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BBarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BBarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BBarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BBarManager1.Form = Me
        Me.BBarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarEditItemXLSRozlozenie})
        Me.BBarManager1.MainMenu = Me.Bar2
        Me.BBarManager1.MaxItemId = 1
        Me.BBarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditXLSRozlozenie})
        '
        'Bar2
        '
        Me.Bar2.BarName = "Main menu"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(CType((DevExpress.XtraBars.BarLinkUserDefines.PaintStyle Or DevExpress.XtraBars.BarLinkUserDefines.Width), DevExpress.XtraBars.BarLinkUserDefines), Me.BarEditItemXLSRozlozenie, "", False, True, True, 248, Nothing, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DisableClose = True
        Me.Bar2.OptionsBar.DisableCustomization = True
        Me.Bar2.OptionsBar.DrawBorder = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MinHeight = 30
        Me.Bar2.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.Bar2, "Bar2")
        '
        'BarEditItemXLSRozlozenie
        '
        Me.BarEditItemXLSRozlozenie.Edit = Me.RepositoryItemLookUpEditXLSRozlozenie
        Me.BarEditItemXLSRozlozenie.Id = 0
        Me.BarEditItemXLSRozlozenie.Name = "BarEditItemXLSRozlozenie"
        '
        'RepositoryItemLookUpEditXLSRozlozenie
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditXLSRozlozenie, "RepositoryItemLookUpEditXLSRozlozenie")
        EditorButtonImageOptions1.Image = CType(resources.GetObject("EditorButtonImageOptions2.Image"), System.Drawing.Image)
        Me.RepositoryItemLookUpEditXLSRozlozenie.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditXLSRozlozenie.Buttons2"), CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons3"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons6"), Boolean), EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("RepositoryItemLookUpEditXLSRozlozenie.Buttons7"), resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons8"), CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditXLSRozlozenie.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        Me.RepositoryItemLookUpEditXLSRozlozenie.Name = "RepositoryItemLookUpEditXLSRozlozenie"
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
        'PrehladExcel
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PrehladExcel"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BBarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditXLSRozlozenie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents btnKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BBarManager1 As ObneDor.Fw.Win.bBarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarEditItemXLSRozlozenie As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditXLSRozlozenie As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnExcelDefault As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnExcelAktualizujBezPrehladu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnBiExcelKT As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
End Class
