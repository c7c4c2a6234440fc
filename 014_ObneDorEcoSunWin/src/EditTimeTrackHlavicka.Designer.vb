Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTimeTrackHlavicka
    Inherits _frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTimeTrackHlavicka))
        Me.BLayoutControl1 = New bLayoutControl()
        Me.BTextEditNazov = New bTextEdit()
        Me.BMemoEditPopis = New bMemoEdit()
        Me.BSearchLookUpEditXnoPripad = New bSearchLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BColorPickEditFarba = New bColorPickEdit()
        Me.BTextEditUziv = New bTextEdit()
        Me.BTextEditDatum = New bTextEdit()
        Me.LayoutControlGroup1 = New bLayoutControlGroup()
        Me.LayoutControlItem1 = New bLayoutControlItem()
        Me.LayoutControlItem2 = New bLayoutControlItem()
        Me.LayoutControlItem35 = New bLayoutControlItem()
        Me.LayoutControlItem5 = New bLayoutControlItem()
        Me.LayoutControlItem3 = New bLayoutControlItem()
        Me.LayoutControlItem4 = New bLayoutControlItem()
        Me.UPanelGridTimeTrakingPolozky = New uPanelGridTimeTrakingHlavicka()
        Me.LayoutControlItem6 = New bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUziv.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridTimeTrakingPolozky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoPripad)
        Me.BLayoutControl1.Controls.Add(Me.BColorPickEditFarba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUziv)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatum)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(54, 238, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BMemoEditPopis
        '
        resources.ApplyResources(Me.BMemoEditPopis, "BMemoEditPopis")
        Me.BMemoEditPopis.MenuManager = Me.BarManagerEdit
        Me.BMemoEditPopis.Name = "BMemoEditPopis"
        Me.BMemoEditPopis.NoUpAndDown = False
        Me.BMemoEditPopis.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditXnoPripad
        '
        Me.BSearchLookUpEditXnoPripad.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoPripad.DetailMember = Nothing
        Me.BSearchLookUpEditXnoPripad.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoPripad.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoPripad.Funkcie = Nothing
        Me.BSearchLookUpEditXnoPripad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoPripad, "BSearchLookUpEditXnoPripad")
        Me.BSearchLookUpEditXnoPripad.Name = "BSearchLookUpEditXnoPripad"
        Me.BSearchLookUpEditXnoPripad.NoUpAndDown = True
        Me.BSearchLookUpEditXnoPripad.ParentObject = Nothing
        Me.BSearchLookUpEditXnoPripad.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoPripad.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BSearchLookUpEditXnoPripad.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BSearchLookUpEditXnoPripad.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoPripad.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoPripad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoPripad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoPripad.Properties.NullText = resources.GetString("BSearchLookUpEditXnoPripad.Properties.NullText")
        Me.BSearchLookUpEditXnoPripad.Properties.View = Me.GridView1
        Me.BSearchLookUpEditXnoPripad.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoPripad.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoPripad.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoPripad.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BColorPickEditFarba
        '
        resources.ApplyResources(Me.BColorPickEditFarba, "BColorPickEditFarba")
        Me.BColorPickEditFarba.Name = "BColorPickEditFarba"
        Me.BColorPickEditFarba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BColorPickEditFarba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BColorPickEditFarba.StyleController = Me.BLayoutControl1
        '
        'BTextEditUziv
        '
        Me.BTextEditUziv.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUziv, "BTextEditUziv")
        Me.BTextEditUziv.Name = "BTextEditUziv"
        Me.BTextEditUziv.NoUpAndDown = True
        Me.BTextEditUziv.Properties.ReadOnly = True
        Me.BTextEditUziv.StyleController = Me.BLayoutControl1
        Me.BTextEditUziv.TabStop = False
        '
        'BTextEditDatum
        '
        Me.BTextEditDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatum, "BTextEditDatum")
        Me.BTextEditDatum.Name = "BTextEditDatum"
        Me.BTextEditDatum.NoUpAndDown = True
        Me.BTextEditDatum.Properties.ReadOnly = True
        Me.BTextEditDatum.StyleController = Me.BLayoutControl1
        Me.BTextEditDatum.TabStop = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem35, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(469, 391)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BMemoEditPopis
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(469, 55)
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditNazov
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(469, 30)
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BSearchLookUpEditXnoPripad
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(469, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BColorPickEditFarba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 115)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(469, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditUziv
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 145)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(234, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(41, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditDatum
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(234, 145)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(235, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(41, 13)
        '
        'UPanelGridTimeTrakingPolozky
        '
        Me.UPanelGridTimeTrakingPolozky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridTimeTrakingPolozky.DataSource = Nothing
        Me.UPanelGridTimeTrakingPolozky.DC_Postfix = ""
        Me.UPanelGridTimeTrakingPolozky.filteringUIContext = Nothing
        Me.UPanelGridTimeTrakingPolozky.GridID = Nothing
        Me.UPanelGridTimeTrakingPolozky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridTimeTrakingPolozky, "UPanelGridTimeTrakingPolozky")
        Me.UPanelGridTimeTrakingPolozky.Name = "UPanelGridTimeTrakingPolozky"
        Me.UPanelGridTimeTrakingPolozky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridTimeTrakingPolozky.NechcemNacitavatPohlady = False
        Me.UPanelGridTimeTrakingPolozky.NechcemSpravuFiltrov = False
        Me.UPanelGridTimeTrakingPolozky.NotSaveRestore = False
        Me.UPanelGridTimeTrakingPolozky.oAplikaciaData = Nothing
        Me.UPanelGridTimeTrakingPolozky.oAplikaciaWin = Nothing
        Me.UPanelGridTimeTrakingPolozky.PivotForm = Nothing
        Me.UPanelGridTimeTrakingPolozky.PovolDragDropNaPaneli = False
        Me.UPanelGridTimeTrakingPolozky.PriamaTlac = False
        Me.UPanelGridTimeTrakingPolozky.RiadkovaEditacia = False
        Me.UPanelGridTimeTrakingPolozky.RokVisible = False
        Me.UPanelGridTimeTrakingPolozky.SchovavatTooBar = False
        Me.UPanelGridTimeTrakingPolozky.SchovavatZalozku = False
        Me.UPanelGridTimeTrakingPolozky.Uow = Nothing
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.UPanelGridTimeTrakingPolozky
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 175)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(469, 216)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'EditTimeTrackHlavicka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditTimeTrackHlavicka"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoPripad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BColorPickEditFarba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUziv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BMemoEditPopis As bMemoEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BSearchLookUpEditXnoPripad As bSearchLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem35 As bLayoutControlItem
    Friend WithEvents BColorPickEditFarba As bColorPickEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextEditUziv As bTextEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextEditDatum As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents UPanelGridTimeTrakingPolozky As uPanelGridTimeTrakingHlavicka
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
End Class
