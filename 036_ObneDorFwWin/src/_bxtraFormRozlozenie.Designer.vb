<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _bxtraFormRozlozenie
    Inherits bXtraForm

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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_bxtraFormRozlozenie))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BarManagerEdit = New ObneDor.Fw.Win.bBarManager()
        Me.BarHlavny = New DevExpress.XtraBars.Bar()
        Me.BarSubItemFnc = New DevExpress.XtraBars.BarSubItem()
        Me.BarButtonItemZavri = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.BarEditItemPohlad = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemLookUpEditPrehlad = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarButtonItemUloz = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.AllowCustomization = False
        Me.BarManagerEdit.AllowQuickCustomization = False
        Me.BarManagerEdit.AllowShowToolbarsPopup = False
        Me.BarManagerEdit.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.BarHlavny})
        Me.BarManagerEdit.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerEdit.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerEdit.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerEdit.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerEdit.Form = Me
        Me.BarManagerEdit.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemUloz, Me.BarButtonItemZavri, Me.BarEditItemPohlad, Me.BarButtonItem1, Me.BarSubItemFnc})
        Me.BarManagerEdit.MaxItemId = 13
        Me.BarManagerEdit.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditPrehlad, Me.RepositoryItemTextEdit1})
        '
        'BarHlavny
        '
        Me.BarHlavny.BarName = "Hlavný"
        Me.BarHlavny.DockCol = 0
        Me.BarHlavny.DockRow = 0
        Me.BarHlavny.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarHlavny.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(DevExpress.XtraBars.BarLinkUserDefines.PaintStyle, Me.BarSubItemFnc, DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItemZavri), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItemPohlad)})
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        resources.ApplyResources(Me.BarHlavny, "BarHlavny")
        '
        'BarSubItemFnc
        '
        resources.ApplyResources(Me.BarSubItemFnc, "BarSubItemFnc")
        Me.BarSubItemFnc.Glyph = My.Resources.Resources.ide_16x16
        Me.BarSubItemFnc.Id = 12
        Me.BarSubItemFnc.Name = "BarSubItemFnc"
        Me.BarSubItemFnc.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItemZavri
        '
        resources.ApplyResources(Me.BarButtonItemZavri, "BarButtonItemZavri")
        Me.BarButtonItemZavri.Glyph = My.Resources.Resources.Action_Close
        Me.BarButtonItemZavri.Id = 3
        Me.BarButtonItemZavri.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys))
        Me.BarButtonItemZavri.Name = "BarButtonItemZavri"
        '
        'RepositoryItemTextEdit1
        '
        resources.ApplyResources(Me.RepositoryItemTextEdit1, "RepositoryItemTextEdit1")
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        Me.RepositoryItemTextEdit1.ReadOnly = True
        '
        'BarEditItemPohlad
        '
        Me.BarEditItemPohlad.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        resources.ApplyResources(Me.BarEditItemPohlad, "BarEditItemPohlad")
        Me.BarEditItemPohlad.Edit = Me.RepositoryItemLookUpEditPrehlad
        Me.BarEditItemPohlad.Id = 6
        Me.BarEditItemPohlad.Name = "BarEditItemPohlad"
        '
        'RepositoryItemLookUpEditPrehlad
        '
        resources.ApplyResources(Me.RepositoryItemLookUpEditPrehlad, "RepositoryItemLookUpEditPrehlad")
        Me.RepositoryItemLookUpEditPrehlad.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons2"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons3"), Integer), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons4"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons5"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons6"), Boolean), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons7"), DevExpress.XtraEditors.ImageLocation), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons8"), System.Drawing.Image), New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, resources.GetString("RepositoryItemLookUpEditPrehlad.Buttons9"), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons10"), Object), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons11"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("RepositoryItemLookUpEditPrehlad.Buttons12"), Boolean))})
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
        'BarButtonItemUloz
        '
        resources.ApplyResources(Me.BarButtonItemUloz, "BarButtonItemUloz")
        Me.BarButtonItemUloz.Glyph = My.Resources.Resources.Action_Save
        Me.BarButtonItemUloz.Id = 1
        Me.BarButtonItemUloz.ItemShortcut = New DevExpress.XtraBars.BarShortcut(CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys))
        Me.BarButtonItemUloz.Name = "BarButtonItemUloz"
        '
        'BarButtonItem1
        '
        resources.ApplyResources(Me.BarButtonItem1, "BarButtonItem1")
        Me.BarButtonItem1.Id = 11
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        '_bxtraFormRozlozenie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "_bxtraFormRozlozenie"
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditPrehlad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Public WithEvents BarButtonItemUloz As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItemZavri As DevExpress.XtraBars.BarButtonItem
    Public WithEvents BarManagerEdit As bBarManager
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Public WithEvents BarEditItemPohlad As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemLookUpEditPrehlad As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Public WithEvents BarHlavny As DevExpress.XtraBars.Bar
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Public WithEvents BarSubItemFnc As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
