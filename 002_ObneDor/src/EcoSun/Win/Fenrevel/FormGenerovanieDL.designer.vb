Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGenerovanieDL
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Dim VyberSkladuHelper1 As VyberSkladuHelper = New VyberSkladuHelper()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditKumuluj = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEdit2 = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEdit1 = New ObneDor.Fw.Win.bDateEdit()
        Me.BSearchLookUpEditXnoTyp = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSearchLookUpEditXnoOrganizacia = New ObneDor.Fw.Win.bSearchLookUpEditXno()
        Me.BSearchLookUpEditXno1View1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.UPanelGridVI1 = New ObneDor.EcoSun.Win.Fenrevel.uPanelGridVI()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layKolkoKratVyTlacit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditVytlacitKolkoKrat = New ObneDor.Fw.Win.bCalcEdit()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditKumuluj.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BSearchLookUpEditXno1View1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layKolkoKratVyTlacit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditVytlacitKolkoKrat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dxValidationProvider1
        '
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVytlacitKolkoKrat)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKumuluj)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridVI1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BDateEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoTyp)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoOrganizacia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(718, 457, 298, 395)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(897, 466)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditKumuluj
        '
        Me.BCheckEditKumuluj.EnterIndex = 0
        Me.BCheckEditKumuluj.EnterStop = False
        Me.BCheckEditKumuluj.HodnotaAutomatickyPamatat = True
        Me.BCheckEditKumuluj.Location = New System.Drawing.Point(12, 108)
        Me.BCheckEditKumuluj.Name = "BCheckEditKumuluj"
        Me.BCheckEditKumuluj.Properties.Caption = "Kumuluj položky"
        Me.BCheckEditKumuluj.Size = New System.Drawing.Size(693, 20)
        Me.BCheckEditKumuluj.StyleController = Me.BLayoutControl1
        Me.BCheckEditKumuluj.TabIndex = 12
        '
        'BDateEdit2
        '
        Me.BDateEdit2.EditValue = Nothing
        Me.BDateEdit2.EnterIndex = 0
        Me.BDateEdit2.EnterStop = False
        Me.BDateEdit2.HodnotaAutomatickyPamatat = False
        Me.BDateEdit2.Location = New System.Drawing.Point(109, 84)
        Me.BDateEdit2.Name = "BDateEdit2"
        Me.BDateEdit2.NoUpAndDown = True
        Me.BDateEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit2.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit2.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit2.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit2.Size = New System.Drawing.Size(586, 20)
        Me.BDateEdit2.StyleController = Me.BLayoutControl1
        Me.BDateEdit2.TabIndex = 10
        '
        'BDateEdit1
        '
        Me.BDateEdit1.EditValue = Nothing
        Me.BDateEdit1.EnterIndex = 0
        Me.BDateEdit1.EnterStop = False
        Me.BDateEdit1.HodnotaAutomatickyPamatat = False
        Me.BDateEdit1.Location = New System.Drawing.Point(109, 60)
        Me.BDateEdit1.Name = "BDateEdit1"
        Me.BDateEdit1.NoUpAndDown = True
        Me.BDateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEdit1.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEdit1.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEdit1.Size = New System.Drawing.Size(586, 20)
        Me.BDateEdit1.StyleController = Me.BLayoutControl1
        Me.BDateEdit1.TabIndex = 9
        '
        'BSearchLookUpEditXnoTyp
        '
        Me.BSearchLookUpEditXnoTyp.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoTyp.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoTyp.DetailMember = Nothing
        Me.BSearchLookUpEditXnoTyp.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoTyp.EnterIndex = 0
        Me.BSearchLookUpEditXnoTyp.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoTyp.EnterStop = False
        Me.BSearchLookUpEditXnoTyp.Funkcie = Nothing
        Me.BSearchLookUpEditXnoTyp.HodnotaAutomatickyPamatat = True
        Me.BSearchLookUpEditXnoTyp.Location = New System.Drawing.Point(109, 12)
        Me.BSearchLookUpEditXnoTyp.Name = "BSearchLookUpEditXnoTyp"
        Me.BSearchLookUpEditXnoTyp.NoUpAndDown = True
        Me.BSearchLookUpEditXnoTyp.OknoZVonka = False
        Me.BSearchLookUpEditXnoTyp.ParentObject = Nothing
        Me.BSearchLookUpEditXnoTyp.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoTyp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoTyp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoTyp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoTyp.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoTyp.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoTyp.Properties.PopupView = Me.BSearchLookUpEditXno1View
        Me.BSearchLookUpEditXnoTyp.Size = New System.Drawing.Size(586, 20)
        Me.BSearchLookUpEditXnoTyp.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoTyp.TabIndex = 8
        Me.BSearchLookUpEditXnoTyp.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoTyp.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoTyp.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View
        '
        Me.BSearchLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View.Name = "BSearchLookUpEditXno1View"
        Me.BSearchLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonOK
        '
        Me.BSimpleButtonOK.EnterIndex = 0
        Me.BSimpleButtonOK.EnterMoveNextControl = False
        Me.BSimpleButtonOK.EnterStop = False
        Me.BSimpleButtonOK.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonOK.Location = New System.Drawing.Point(709, 106)
        Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
        Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOK.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonOK.TabIndex = 6
        Me.BSimpleButtonOK.Text = "Generuj"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.CausesValidation = False
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(799, 106)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(86, 22)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 7
        Me.BSimpleButtonZrus.Text = "Zrušiť"
        '
        'BSearchLookUpEditXnoOrganizacia
        '
        Me.BSearchLookUpEditXnoOrganizacia.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoOrganizacia.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoOrganizacia.DetailMember = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BSearchLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoOrganizacia.EnterStop = False
        Me.BSearchLookUpEditXnoOrganizacia.Funkcie = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditXnoOrganizacia.Location = New System.Drawing.Point(109, 36)
        Me.BSearchLookUpEditXnoOrganizacia.Name = "BSearchLookUpEditXnoOrganizacia"
        Me.BSearchLookUpEditXnoOrganizacia.NoUpAndDown = True
        Me.BSearchLookUpEditXnoOrganizacia.OknoZVonka = False
        Me.BSearchLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoOrganizacia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BSearchLookUpEditXnoOrganizacia.Properties.NullText = "-"
        Me.BSearchLookUpEditXnoOrganizacia.Properties.PopupView = Me.BSearchLookUpEditXno1View1
        Me.BSearchLookUpEditXnoOrganizacia.Size = New System.Drawing.Size(586, 20)
        Me.BSearchLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditXnoOrganizacia.TabIndex = 8
        Me.BSearchLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BSearchLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BSearchLookUpEditXno1View1
        '
        Me.BSearchLookUpEditXno1View1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditXno1View1.Name = "BSearchLookUpEditXno1View1"
        Me.BSearchLookUpEditXno1View1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditXno1View1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.EmptySpaceItem10, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.EmptySpaceItem1, Me.BLayoutControlItem6, Me.LayoutControlItem2, Me.layKolkoKratVyTlacit})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(897, 466)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(787, 94)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(697, 24)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(180, 70)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSearchLookUpEditXnoTyp
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(687, 24)
        Me.BLayoutControlItem1.Text = "Typ dodacieho listu"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEdit1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(687, 24)
        Me.BLayoutControlItem2.Text = "Dátum vystavenia"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEdit2
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(687, 24)
        Me.BLayoutControlItem3.Text = "Účt. plnenie"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSearchLookUpEditXnoOrganizacia
        Me.BLayoutControlItem4.CustomizationFormText = "BLayoutControlItem1"
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(687, 24)
        Me.BLayoutControlItem4.Text = "Výber organizácie"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(687, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 96)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BCheckEditKumuluj
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(697, 24)
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(697, 94)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(90, 26)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'UPanelGridVI1
        '
        Me.UPanelGridVI1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVI1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridVI1.ChangeColumnsDict = Nothing
        Me.UPanelGridVI1.DataObjectType = Nothing
        Me.UPanelGridVI1.DataSource = Nothing
        Me.UPanelGridVI1.DataTypeCollection = Nothing
        Me.UPanelGridVI1.DC_Postfix = ""
        Me.UPanelGridVI1.ExportImport = False
        Me.UPanelGridVI1.filteringUIContext = Nothing
        Me.UPanelGridVI1.FormatColumnsDict = Nothing
        Me.UPanelGridVI1.GridID = Nothing
        Me.UPanelGridVI1.GridStatusBar = CType(0, Byte)
        Me.UPanelGridVI1.IsLinqDatasource = False
        Me.UPanelGridVI1.jePrezeraciMod = False
        Me.UPanelGridVI1.KontrolovatChybneSumare = False
        Me.UPanelGridVI1.LinqIFSource = Nothing
        Me.UPanelGridVI1.Location = New System.Drawing.Point(12, 132)
        Me.UPanelGridVI1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UPanelGridVI1.MaSumary = False
        Me.UPanelGridVI1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridVI1.Name = "UPanelGridVI1"
        Me.UPanelGridVI1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridVI1.NechcemNacitavatPohlady = False
        Me.UPanelGridVI1.NechcemSpravuFiltrov = False
        Me.UPanelGridVI1.NedavatMesiacDoTextu = False
        Me.UPanelGridVI1.NotSaveRestore = False
        Me.UPanelGridVI1.oAplikaciaData = Nothing
        Me.UPanelGridVI1.oAplikaciaWin = Nothing
        Me.UPanelGridVI1.ObdobiePanelu = Nothing
        Me.UPanelGridVI1.Oid = ""
        Me.UPanelGridVI1.oStlpceHelper = Nothing
        Me.UPanelGridVI1.ParentPanel = Nothing
        Me.UPanelGridVI1.PivotForm = Nothing
        Me.UPanelGridVI1.PomObjectType = Nothing
        VyberSkladuHelper1.MamNacitane = False
        VyberSkladuHelper1.VybranySkladOid = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridVI1.PomObjPreGridVydajInterny = VyberSkladuHelper1
        Me.UPanelGridVI1.PovolDragDropNaPaneli = False
        Me.UPanelGridVI1.PriamaTlac = False
        Me.UPanelGridVI1.QuickSearchEnabled = False
        Me.UPanelGridVI1.RiadkovaEditacia = False
        Me.UPanelGridVI1.RokVisible = False
        Me.UPanelGridVI1.SchovavatTooBar = False
        Me.UPanelGridVI1.SchovavatZalozku = False
        Me.UPanelGridVI1.Size = New System.Drawing.Size(873, 322)
        Me.UPanelGridVI1.SpravcaRozlozeni = Nothing
        Me.UPanelGridVI1.StlpcePostFix = Nothing
        Me.UPanelGridVI1.StlpcePostFixPivot = Nothing
        Me.UPanelGridVI1.TabIndex = 11
        Me.UPanelGridVI1.Uow = Nothing
        Me.UPanelGridVI1.UseQuickSearch = True
        Me.UPanelGridVI1.ZakazKopia = False
        Me.UPanelGridVI1.ZobrazitBarNadpis = True
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.UPanelGridVI1
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(877, 326)
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'layKolkoKratVyTlacit
        '
        Me.layKolkoKratVyTlacit.Control = Me.BCalcEditVytlacitKolkoKrat
        Me.layKolkoKratVyTlacit.Location = New System.Drawing.Point(697, 0)
        Me.layKolkoKratVyTlacit.Name = "layKolkoKratVyTlacit"
        Me.layKolkoKratVyTlacit.Size = New System.Drawing.Size(180, 24)
        Me.layKolkoKratVyTlacit.Text = "Koľkokrát vytlačiť"
        Me.layKolkoKratVyTlacit.TextSize = New System.Drawing.Size(92, 13)
        '
        'BCalcEditVytlacitKolkoKrat
        '
        Me.BCalcEditVytlacitKolkoKrat.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.BCalcEditVytlacitKolkoKrat.EnterIndex = 0
        Me.BCalcEditVytlacitKolkoKrat.EnterStop = False
        Me.BCalcEditVytlacitKolkoKrat.HodnotaAutomatickyPamatat = True
        Me.BCalcEditVytlacitKolkoKrat.Location = New System.Drawing.Point(806, 12)
        Me.BCalcEditVytlacitKolkoKrat.Name = "BCalcEditVytlacitKolkoKrat"
        Me.BCalcEditVytlacitKolkoKrat.NemenitDisabledColor = False
        Me.BCalcEditVytlacitKolkoKrat.NezobrazovatKalkulacku = True
        Me.BCalcEditVytlacitKolkoKrat.NezobrazovatNulu = False
        Me.BCalcEditVytlacitKolkoKrat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditVytlacitKolkoKrat.Size = New System.Drawing.Size(79, 20)
        Me.BCalcEditVytlacitKolkoKrat.StyleController = Me.BLayoutControl1
        Me.BCalcEditVytlacitKolkoKrat.TabIndex = 13
        Me.BCalcEditVytlacitKolkoKrat.ZobrazovatNulyZaDesCiarkou = False
        '
        'FormGenerovanieDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(897, 466)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(12)
        Me.Name = "FormGenerovanieDL"
        Me.Text = "Generovanie zberných DL"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditKumuluj.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit2.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXnoOrganizacia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BSearchLookUpEditXno1View1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layKolkoKratVyTlacit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditVytlacitKolkoKrat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem10 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSearchLookUpEditXnoTyp As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEdit2 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEdit1 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSearchLookUpEditXnoOrganizacia As ObneDor.Fw.Win.bSearchLookUpEditXno
    Friend WithEvents BSearchLookUpEditXno1View1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridVI1 As ObneDor.EcoSun.Win.Fenrevel.uPanelGridVI
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKumuluj As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditVytlacitKolkoKrat As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents layKolkoKratVyTlacit As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
