<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parPuApiTatrabanka
    Inherits _parEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parPuApiTatrabanka))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.btnStiahnutAktualnuVerziuV2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnManualneStiahnutDriver = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnStiahnutAktualnuVerziu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnZistitAktualnuVerziu = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnSkontrolovatStiahnutyDriver = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonAktPrepojeneUcty = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditSandboxVerzia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonPredlzitPristup = New ObneDor.Fw.Win.bSimpleButton()
        Me.UPanelGridUcty = New ObneDor.Fw.Win.uPanelGrid()
        Me.BDateEditPlatnostRT = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPlatnostAT = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonUdelitPristup = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.lblLicencie = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem2 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem3 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.SimpleLabelItem4 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BEmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layManualneStiahnutDriver = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layStiahnutAktualnuVerziuV2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem35 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSandboxVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostRT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostRT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLicencie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layManualneStiahnutDriver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStiahnutAktualnuVerziuV2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.btnStiahnutAktualnuVerziuV2)
        Me.BLayoutControl1.Controls.Add(Me.btnManualneStiahnutDriver)
        Me.BLayoutControl1.Controls.Add(Me.btnStiahnutAktualnuVerziu)
        Me.BLayoutControl1.Controls.Add(Me.btnZistitAktualnuVerziu)
        Me.BLayoutControl1.Controls.Add(Me.btnSkontrolovatStiahnutyDriver)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAktPrepojeneUcty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSandboxVerzia)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredlzitPristup)
        Me.BLayoutControl1.Controls.Add(Me.UPanelGridUcty)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostRT)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostAT)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonUdelitPristup)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(632, 298, 272, 382)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'btnStiahnutAktualnuVerziuV2
        '
        Me.btnStiahnutAktualnuVerziuV2.EnterIndex = 0
        Me.btnStiahnutAktualnuVerziuV2.EnterMoveNextControl = False
        Me.btnStiahnutAktualnuVerziuV2.EnterStop = False
        resources.ApplyResources(Me.btnStiahnutAktualnuVerziuV2, "btnStiahnutAktualnuVerziuV2")
        Me.btnStiahnutAktualnuVerziuV2.Name = "btnStiahnutAktualnuVerziuV2"
        Me.btnStiahnutAktualnuVerziuV2.PaintDisabledAsEnabled = False
        Me.btnStiahnutAktualnuVerziuV2.StyleController = Me.BLayoutControl1
        '
        'btnManualneStiahnutDriver
        '
        Me.btnManualneStiahnutDriver.EnterIndex = 0
        Me.btnManualneStiahnutDriver.EnterMoveNextControl = False
        Me.btnManualneStiahnutDriver.EnterStop = False
        resources.ApplyResources(Me.btnManualneStiahnutDriver, "btnManualneStiahnutDriver")
        Me.btnManualneStiahnutDriver.Name = "btnManualneStiahnutDriver"
        Me.btnManualneStiahnutDriver.PaintDisabledAsEnabled = False
        Me.btnManualneStiahnutDriver.StyleController = Me.BLayoutControl1
        '
        'btnStiahnutAktualnuVerziu
        '
        Me.btnStiahnutAktualnuVerziu.EnterIndex = 0
        Me.btnStiahnutAktualnuVerziu.EnterMoveNextControl = False
        Me.btnStiahnutAktualnuVerziu.EnterStop = False
        resources.ApplyResources(Me.btnStiahnutAktualnuVerziu, "btnStiahnutAktualnuVerziu")
        Me.btnStiahnutAktualnuVerziu.Name = "btnStiahnutAktualnuVerziu"
        Me.btnStiahnutAktualnuVerziu.PaintDisabledAsEnabled = False
        Me.btnStiahnutAktualnuVerziu.StyleController = Me.BLayoutControl1
        '
        'btnZistitAktualnuVerziu
        '
        Me.btnZistitAktualnuVerziu.EnterIndex = 0
        Me.btnZistitAktualnuVerziu.EnterMoveNextControl = False
        Me.btnZistitAktualnuVerziu.EnterStop = False
        resources.ApplyResources(Me.btnZistitAktualnuVerziu, "btnZistitAktualnuVerziu")
        Me.btnZistitAktualnuVerziu.Name = "btnZistitAktualnuVerziu"
        Me.btnZistitAktualnuVerziu.PaintDisabledAsEnabled = False
        Me.btnZistitAktualnuVerziu.StyleController = Me.BLayoutControl1
        '
        'btnSkontrolovatStiahnutyDriver
        '
        Me.btnSkontrolovatStiahnutyDriver.EnterIndex = 0
        Me.btnSkontrolovatStiahnutyDriver.EnterMoveNextControl = False
        Me.btnSkontrolovatStiahnutyDriver.EnterStop = False
        resources.ApplyResources(Me.btnSkontrolovatStiahnutyDriver, "btnSkontrolovatStiahnutyDriver")
        Me.btnSkontrolovatStiahnutyDriver.Name = "btnSkontrolovatStiahnutyDriver"
        Me.btnSkontrolovatStiahnutyDriver.PaintDisabledAsEnabled = False
        Me.btnSkontrolovatStiahnutyDriver.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI
        '
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.EnterIndex = 0
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.EnterStop = False
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI, "BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI")
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.Name = "BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI"
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.Properties.Caption = resources.GetString("BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.Properties.Caption")
        Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonAktPrepojeneUcty
        '
        Me.BSimpleButtonAktPrepojeneUcty.EnterIndex = 0
        Me.BSimpleButtonAktPrepojeneUcty.EnterMoveNextControl = False
        Me.BSimpleButtonAktPrepojeneUcty.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonAktPrepojeneUcty, "BSimpleButtonAktPrepojeneUcty")
        Me.BSimpleButtonAktPrepojeneUcty.Name = "BSimpleButtonAktPrepojeneUcty"
        Me.BSimpleButtonAktPrepojeneUcty.PaintDisabledAsEnabled = False
        Me.BSimpleButtonAktPrepojeneUcty.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSandboxVerzia
        '
        Me.BCheckEditSandboxVerzia.EnterIndex = 0
        Me.BCheckEditSandboxVerzia.EnterStop = False
        Me.BCheckEditSandboxVerzia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditSandboxVerzia, "BCheckEditSandboxVerzia")
        Me.BCheckEditSandboxVerzia.Name = "BCheckEditSandboxVerzia"
        Me.BCheckEditSandboxVerzia.Properties.Caption = resources.GetString("BCheckEditSandboxVerzia.Properties.Caption")
        Me.BCheckEditSandboxVerzia.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPredlzitPristup
        '
        resources.ApplyResources(Me.BSimpleButtonPredlzitPristup, "BSimpleButtonPredlzitPristup")
        Me.BSimpleButtonPredlzitPristup.EnterIndex = 0
        Me.BSimpleButtonPredlzitPristup.EnterMoveNextControl = False
        Me.BSimpleButtonPredlzitPristup.EnterStop = False
        Me.BSimpleButtonPredlzitPristup.Name = "BSimpleButtonPredlzitPristup"
        Me.BSimpleButtonPredlzitPristup.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredlzitPristup.StyleController = Me.BLayoutControl1
        '
        'UPanelGridUcty
        '
        Me.UPanelGridUcty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridUcty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridUcty.ChangeColumnsDict = Nothing
        Me.UPanelGridUcty.DataObjectType = Nothing
        Me.UPanelGridUcty.DataSource = Nothing
        Me.UPanelGridUcty.DataTypeCollection = Nothing
        Me.UPanelGridUcty.DC_Postfix = ""
        Me.UPanelGridUcty.ExportImport = False
        Me.UPanelGridUcty.filteringUIContext = Nothing
        Me.UPanelGridUcty.FormatColumnsDict = Nothing
        Me.UPanelGridUcty.GridID = Nothing
        Me.UPanelGridUcty.GridStatusBar = CType(0, Byte)
        Me.UPanelGridUcty.IsLinqDatasource = False
        Me.UPanelGridUcty.jePrezeraciMod = False
        Me.UPanelGridUcty.KontrolovatChybneSumare = False
        Me.UPanelGridUcty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridUcty, "UPanelGridUcty")
        Me.UPanelGridUcty.MaSumary = False
        Me.UPanelGridUcty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridUcty.Name = "UPanelGridUcty"
        Me.UPanelGridUcty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridUcty.NechcemNacitavatPohlady = False
        Me.UPanelGridUcty.NechcemSpravuFiltrov = False
        Me.UPanelGridUcty.NedavatMesiacDoTextu = False
        Me.UPanelGridUcty.NotSaveRestore = False
        Me.UPanelGridUcty.oAplikaciaData = Nothing
        Me.UPanelGridUcty.oAplikaciaWin = Nothing
        Me.UPanelGridUcty.ObdobiePanelu = Nothing
        Me.UPanelGridUcty.Oid = ""
        Me.UPanelGridUcty.oStlpceHelper = Nothing
        Me.UPanelGridUcty.ParentPanel = Nothing
        Me.UPanelGridUcty.PivotForm = Nothing
        Me.UPanelGridUcty.PomObjectType = Nothing
        Me.UPanelGridUcty.PovolDragDropNaPaneli = False
        Me.UPanelGridUcty.PriamaTlac = False
        Me.UPanelGridUcty.QuickSearchEnabled = False
        Me.UPanelGridUcty.RiadkovaEditacia = False
        Me.UPanelGridUcty.RokVisible = False
        Me.UPanelGridUcty.SchovavatTooBar = False
        Me.UPanelGridUcty.SchovavatZalozku = False
        Me.UPanelGridUcty.SpravcaRozlozeni = Nothing
        Me.UPanelGridUcty.StlpcePostFix = Nothing
        Me.UPanelGridUcty.StlpcePostFixPivot = Nothing
        Me.UPanelGridUcty.Uow = Nothing
        Me.UPanelGridUcty.UseQuickSearch = True
        Me.UPanelGridUcty.ZakazKopia = False
        Me.UPanelGridUcty.ZobrazitBarNadpis = True
        '
        'BDateEditPlatnostRT
        '
        resources.ApplyResources(Me.BDateEditPlatnostRT, "BDateEditPlatnostRT")
        Me.BDateEditPlatnostRT.EnterIndex = 0
        Me.BDateEditPlatnostRT.EnterStop = False
        Me.BDateEditPlatnostRT.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostRT.Name = "BDateEditPlatnostRT"
        Me.BDateEditPlatnostRT.NoUpAndDown = True
        Me.BDateEditPlatnostRT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostRT.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostRT.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostRT.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostRT.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostRT.Properties.ReadOnly = True
        Me.BDateEditPlatnostRT.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostRT.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlatnostAT
        '
        resources.ApplyResources(Me.BDateEditPlatnostAT, "BDateEditPlatnostAT")
        Me.BDateEditPlatnostAT.EnterIndex = 0
        Me.BDateEditPlatnostAT.EnterStop = False
        Me.BDateEditPlatnostAT.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostAT.Name = "BDateEditPlatnostAT"
        Me.BDateEditPlatnostAT.NoUpAndDown = True
        Me.BDateEditPlatnostAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostAT.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostAT.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostAT.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostAT.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostAT.Properties.ReadOnly = True
        Me.BDateEditPlatnostAT.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostAT.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonUdelitPristup
        '
        Me.BSimpleButtonUdelitPristup.EnterIndex = 0
        Me.BSimpleButtonUdelitPristup.EnterMoveNextControl = False
        Me.BSimpleButtonUdelitPristup.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonUdelitPristup, "BSimpleButtonUdelitPristup")
        Me.BSimpleButtonUdelitPristup.Name = "BSimpleButtonUdelitPristup"
        Me.BSimpleButtonUdelitPristup.PaintDisabledAsEnabled = False
        Me.BSimpleButtonUdelitPristup.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SimpleLabelItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.BLayoutControlItem7, Me.EmptySpaceItem1, Me.BLayoutControlItem4, Me.lblLicencie, Me.BEmptySpaceItem2, Me.BLayoutControlItem8, Me.SimpleLabelItem2, Me.SimpleLabelItem3, Me.SimpleLabelItem4, Me.BEmptySpaceItem3, Me.EmptySpaceItem2, Me.BLayoutControlItem9, Me.BLayoutControlItem10, Me.BLayoutControlItem11, Me.layManualneStiahnutDriver, Me.BEmptySpaceItem4, Me.layStiahnutAktualnuVerziuV2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(520, 534)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonUdelitPristup
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 17)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(201, 26)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditPlatnostAT
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 43)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(201, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(133, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BDateEditPlatnostRT
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 67)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(201, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(133, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.UPanelGridUcty
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 127)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(500, 137)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BSimpleButtonPredlzitPristup
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 91)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(201, 26)
        Me.BLayoutControlItem6.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(201, 42)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(299, 25)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(201, 67)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(299, 24)
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditSandboxVerzia
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(201, 91)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(299, 26)
        Me.BLayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 117)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonAktPrepojeneUcty
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 264)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(500, 26)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'lblLicencie
        '
        Me.lblLicencie.Location = New System.Drawing.Point(201, 17)
        Me.lblLicencie.Name = "lblLicencie"
        Me.lblLicencie.Padding = New DevExpress.XtraLayout.Utils.Padding(4, 2, 6, 6)
        Me.lblLicencie.Size = New System.Drawing.Size(299, 25)
        Me.lblLicencie.TextSize = New System.Drawing.Size(133, 13)
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(0, 290)
        Me.BEmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.BEmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.BEmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(0, 317)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(500, 24)
        Me.BLayoutControlItem8.TextVisible = False
        '
        'SimpleLabelItem2
        '
        Me.SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem2.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem2.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem2.Location = New System.Drawing.Point(0, 300)
        Me.SimpleLabelItem2.Name = "SimpleLabelItem2"
        Me.SimpleLabelItem2.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem2, "SimpleLabelItem2")
        Me.SimpleLabelItem2.TextSize = New System.Drawing.Size(133, 13)
        '
        'SimpleLabelItem3
        '
        Me.SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem3.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem3.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem3.Location = New System.Drawing.Point(0, 341)
        Me.SimpleLabelItem3.Name = "SimpleLabelItem3"
        Me.SimpleLabelItem3.Size = New System.Drawing.Size(500, 17)
        Me.SimpleLabelItem3.Spacing = New DevExpress.XtraLayout.Utils.Padding(20, 0, 0, 0)
        resources.ApplyResources(Me.SimpleLabelItem3, "SimpleLabelItem3")
        Me.SimpleLabelItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem3.TextSize = New System.Drawing.Size(249, 13)
        '
        'SimpleLabelItem4
        '
        Me.SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem4.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem4.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem4.Location = New System.Drawing.Point(0, 368)
        Me.SimpleLabelItem4.Name = "SimpleLabelItem4"
        Me.SimpleLabelItem4.Size = New System.Drawing.Size(500, 17)
        resources.ApplyResources(Me.SimpleLabelItem4, "SimpleLabelItem4")
        Me.SimpleLabelItem4.TextSize = New System.Drawing.Size(133, 13)
        '
        'BEmptySpaceItem3
        '
        Me.BEmptySpaceItem3.Location = New System.Drawing.Point(0, 463)
        Me.BEmptySpaceItem3.Name = "BEmptySpaceItem3"
        Me.BEmptySpaceItem3.Size = New System.Drawing.Size(500, 51)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 358)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(500, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.btnSkontrolovatStiahnutyDriver
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(0, 385)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(173, 26)
        Me.BLayoutControlItem9.TextVisible = False
        '
        'BLayoutControlItem10
        '
        Me.BLayoutControlItem10.Control = Me.btnZistitAktualnuVerziu
        Me.BLayoutControlItem10.Location = New System.Drawing.Point(173, 385)
        Me.BLayoutControlItem10.Name = "BLayoutControlItem10"
        Me.BLayoutControlItem10.Size = New System.Drawing.Size(163, 26)
        Me.BLayoutControlItem10.TextVisible = False
        '
        'BLayoutControlItem11
        '
        Me.BLayoutControlItem11.Control = Me.btnStiahnutAktualnuVerziu
        Me.BLayoutControlItem11.Location = New System.Drawing.Point(336, 385)
        Me.BLayoutControlItem11.Name = "BLayoutControlItem11"
        Me.BLayoutControlItem11.Size = New System.Drawing.Size(164, 26)
        Me.BLayoutControlItem11.TextVisible = False
        '
        'layManualneStiahnutDriver
        '
        Me.layManualneStiahnutDriver.Control = Me.btnManualneStiahnutDriver
        Me.layManualneStiahnutDriver.Location = New System.Drawing.Point(250, 437)
        Me.layManualneStiahnutDriver.Name = "layManualneStiahnutDriver"
        Me.layManualneStiahnutDriver.Size = New System.Drawing.Size(250, 26)
        resources.ApplyResources(Me.layManualneStiahnutDriver, "layManualneStiahnutDriver")
        Me.layManualneStiahnutDriver.TextVisible = False
        '
        'BEmptySpaceItem4
        '
        Me.BEmptySpaceItem4.Location = New System.Drawing.Point(0, 411)
        Me.BEmptySpaceItem4.Name = "BEmptySpaceItem4"
        Me.BEmptySpaceItem4.Size = New System.Drawing.Size(250, 52)
        '
        'layStiahnutAktualnuVerziuV2
        '
        Me.layStiahnutAktualnuVerziuV2.Control = Me.btnStiahnutAktualnuVerziuV2
        Me.layStiahnutAktualnuVerziuV2.Location = New System.Drawing.Point(250, 411)
        Me.layStiahnutAktualnuVerziuV2.Name = "layStiahnutAktualnuVerziuV2"
        Me.layStiahnutAktualnuVerziuV2.Size = New System.Drawing.Size(250, 26)
        resources.ApplyResources(Me.layStiahnutAktualnuVerziuV2, "layStiahnutAktualnuVerziuV2")
        Me.layStiahnutAktualnuVerziuV2.TextVisible = False
        '
        'LayoutControlItem35
        '
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = "LayoutControlItem35"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem2.Name = "LayoutControlItem35"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(514, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'parPuApiTatrabanka
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parPuApiTatrabanka"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSandboxVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostRT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostRT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostAT.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLicencie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layManualneStiahnutDriver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStiahnutAktualnuVerziuV2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem35 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BSimpleButtonUdelitPristup As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditPlatnostRT As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditPlatnostAT As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelGridUcty As ObneDor.Fw.Win.uPanelGrid
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPredlzitPristup As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditSandboxVerzia As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonAktPrepojeneUcty As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lblLicencie As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditSpojitPolozkyNaPrikazeDoJednehoVolaniaAPI As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem3 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem4 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BEmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents btnStiahnutAktualnuVerziu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnZistitAktualnuVerziu As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents btnSkontrolovatStiahnutyDriver As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents btnManualneStiahnutDriver As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layManualneStiahnutDriver As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents btnStiahnutAktualnuVerziuV2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents layStiahnutAktualnuVerziuV2 As ObneDor.Fw.Win.bLayoutControlItem
End Class
