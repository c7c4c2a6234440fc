Imports Microsoft.VisualBasic
Imports System


Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Partial Public Class EditPenaznyDennik
    Inherits EditPenaznyDennikBase

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPenaznyDennik))
        '
        'BCalcEditVydajZaDoklad
        '
        Me.BCalcEditVydajZaDoklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditVydajZaDoklad.TabStop = False
        Me.BCalcEditVydajZaDoklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPrijemZaDoklad
        '
        Me.BCalcEditPrijemZaDoklad.EnterIndex = 0
        Me.BCalcEditPrijemZaDoklad.EnterStop = False
        Me.BCalcEditPrijemZaDoklad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPrijemZaDoklad, "BCalcEditPrijemZaDoklad")
        Me.BCalcEditPrijemZaDoklad.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPrijemZaDoklad.Name = "BCalcEditPrijemZaDoklad"
        Me.BCalcEditPrijemZaDoklad.NemenitDisabledColor = False
        Me.BCalcEditPrijemZaDoklad.NezobrazovatKalkulacku = True
        Me.BCalcEditPrijemZaDoklad.NezobrazovatNulu = False
        Me.BCalcEditPrijemZaDoklad.Properties.Appearance.Font = CType(resources.GetObject("BCalcEditPrijemZaDoklad.Properties.Appearance.Font"), System.Drawing.Font)
        Me.BCalcEditPrijemZaDoklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditPrijemZaDoklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPrijemZaDoklad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPrijemZaDoklad.Properties.ReadOnly = True
        Me.BCalcEditPrijemZaDoklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditPrijemZaDoklad.TabStop = False
        Me.BCalcEditPrijemZaDoklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'UPanelGridRozuctovanie
        '
        Me.UPanelGridRozuctovanie.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridRozuctovanie.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridRozuctovanie.ChangeColumnsDict = Nothing
        Me.UPanelGridRozuctovanie.DataObjectType = Nothing
        Me.UPanelGridRozuctovanie.DataSource = Nothing
        Me.UPanelGridRozuctovanie.DataTypeCollection = Nothing
        Me.UPanelGridRozuctovanie.DC_Postfix = ""
        Me.UPanelGridRozuctovanie.ExportImport = False
        Me.UPanelGridRozuctovanie.filteringUIContext = Nothing
        Me.UPanelGridRozuctovanie.FormatColumnsDict = Nothing
        Me.UPanelGridRozuctovanie.GridID = Nothing
        Me.UPanelGridRozuctovanie.GridStatusBar = Nothing
        Me.UPanelGridRozuctovanie.IsLinqDatasource = False
        Me.UPanelGridRozuctovanie.jePrezeraciMod = False
        Me.UPanelGridRozuctovanie.KontrolovatChybneSumare = False
        Me.UPanelGridRozuctovanie.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridRozuctovanie, "UPanelGridRozuctovanie")
        Me.UPanelGridRozuctovanie.MaSumary = False
        Me.UPanelGridRozuctovanie.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridRozuctovanie.Name = "UPanelGridRozuctovanie"
        Me.UPanelGridRozuctovanie.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridRozuctovanie.NechcemNacitavatPohlady = False
        Me.UPanelGridRozuctovanie.NechcemSpravuFiltrov = False
        Me.UPanelGridRozuctovanie.NedavatMesiacDoTextu = False
        Me.UPanelGridRozuctovanie.NotSaveRestore = False
        Me.UPanelGridRozuctovanie.oAplikaciaData = Nothing
        Me.UPanelGridRozuctovanie.oAplikaciaWin = Nothing
        Me.UPanelGridRozuctovanie.ObdobiePanelu = Nothing
        Me.UPanelGridRozuctovanie.Oid = ""
        Me.UPanelGridRozuctovanie.oStlpceHelper = Nothing
        Me.UPanelGridRozuctovanie.ParentPanel = Nothing
        Me.UPanelGridRozuctovanie.PivotForm = Nothing
        Me.UPanelGridRozuctovanie.PomObjectType = Nothing
        Me.UPanelGridRozuctovanie.PovolDragDropNaPaneli = False
        Me.UPanelGridRozuctovanie.PriamaTlac = False
        Me.UPanelGridRozuctovanie.QuickSearchEnabled = False
        Me.UPanelGridRozuctovanie.RiadkovaEditacia = False
        Me.UPanelGridRozuctovanie.RokVisible = False
        Me.UPanelGridRozuctovanie.SchovavatTooBar = False
        Me.UPanelGridRozuctovanie.SchovavatZalozku = False
        Me.UPanelGridRozuctovanie.SpravcaRozlozeni = Nothing
        Me.UPanelGridRozuctovanie.StlpcePostFix = Nothing
        Me.UPanelGridRozuctovanie.StlpcePostFixPivot = Nothing
        Me.UPanelGridRozuctovanie.Uow = Nothing
        Me.UPanelGridRozuctovanie.UseQuickSearch = True
        Me.UPanelGridRozuctovanie.ZakazKopia = False
        Me.UPanelGridRozuctovanie.ZobrazitBarNadpis = True
        '
        'UPanelGridDPH1
        '
        Me.UPanelGridDPH1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDPH1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridDPH1.ChangeColumnsDict = Nothing
        Me.UPanelGridDPH1.DataObjectType = Nothing
        Me.UPanelGridDPH1.DataSource = Nothing
        Me.UPanelGridDPH1.DataTypeCollection = Nothing
        Me.UPanelGridDPH1.DC_Postfix = ""
        Me.UPanelGridDPH1.ExportImport = False
        Me.UPanelGridDPH1.filteringUIContext = Nothing
        Me.UPanelGridDPH1.FormatColumnsDict = Nothing
        Me.UPanelGridDPH1.GridID = Nothing
        Me.UPanelGridDPH1.GridStatusBar = Nothing
        Me.UPanelGridDPH1.IsLinqDatasource = False
        Me.UPanelGridDPH1.jePrezeraciMod = False
        Me.UPanelGridDPH1.KontrolovatChybneSumare = False
        Me.UPanelGridDPH1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDPH1, "UPanelGridDPH1")
        Me.UPanelGridDPH1.MaSumary = False
        Me.UPanelGridDPH1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridDPH1.Name = "UPanelGridDPH1"
        Me.UPanelGridDPH1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDPH1.NechcemNacitavatPohlady = False
        Me.UPanelGridDPH1.NechcemSpravuFiltrov = False
        Me.UPanelGridDPH1.NedavatMesiacDoTextu = False
        Me.UPanelGridDPH1.NotSaveRestore = False
        Me.UPanelGridDPH1.oAplikaciaData = Nothing
        Me.UPanelGridDPH1.oAplikaciaWin = Nothing
        Me.UPanelGridDPH1.ObdobiePanelu = Nothing
        Me.UPanelGridDPH1.Oid = ""
        Me.UPanelGridDPH1.oStlpceHelper = Nothing
        Me.UPanelGridDPH1.ParentPanel = Nothing
        Me.UPanelGridDPH1.PivotForm = Nothing
        Me.UPanelGridDPH1.PomObjectType = Nothing
        Me.UPanelGridDPH1.PovolDragDropNaPaneli = False
        Me.UPanelGridDPH1.PriamaTlac = False
        Me.UPanelGridDPH1.QuickSearchEnabled = False
        Me.UPanelGridDPH1.RiadkovaEditacia = False
        Me.UPanelGridDPH1.RokVisible = False
        Me.UPanelGridDPH1.SchovavatTooBar = False
        Me.UPanelGridDPH1.SchovavatZalozku = False
        Me.UPanelGridDPH1.SpravcaRozlozeni = Nothing
        Me.UPanelGridDPH1.StlpcePostFix = Nothing
        Me.UPanelGridDPH1.StlpcePostFixPivot = Nothing
        Me.UPanelGridDPH1.Uow = Nothing
        Me.UPanelGridDPH1.UseQuickSearch = True
        Me.UPanelGridDPH1.ZakazKopia = False
        Me.UPanelGridDPH1.ZobrazitBarNadpis = True
        '
        'UPanelGridPol
        '
        Me.UPanelGridPol.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPol.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPol.btnUhradaDel = Nothing
        Me.UPanelGridPol.btnUhradaPridaj = Nothing
        Me.UPanelGridPol.ChangeColumnsDict = Nothing
        Me.UPanelGridPol.DataObjectType = Nothing
        Me.UPanelGridPol.DataSource = Nothing
        Me.UPanelGridPol.DataTypeCollection = Nothing
        Me.UPanelGridPol.DC_Postfix = ""
        Me.UPanelGridPol.ExportImport = False
        Me.UPanelGridPol.filteringUIContext = Nothing
        Me.UPanelGridPol.FormatColumnsDict = Nothing
        Me.UPanelGridPol.grid = Nothing
        Me.UPanelGridPol.GridID = Nothing
        Me.UPanelGridPol.GridStatusBar = Nothing
        Me.UPanelGridPol.gv = Nothing
        Me.UPanelGridPol.IsLinqDatasource = False
        Me.UPanelGridPol.jePrezeraciMod = False
        Me.UPanelGridPol.KontrolovatChybneSumare = False
        Me.UPanelGridPol.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPol, "UPanelGridPol")
        Me.UPanelGridPol.MaSumary = False
        Me.UPanelGridPol.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPol.Name = "UPanelGridPol"
        Me.UPanelGridPol.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPol.NechcemNacitavatPohlady = False
        Me.UPanelGridPol.NechcemSpravuFiltrov = False
        Me.UPanelGridPol.NedavatMesiacDoTextu = False
        Me.UPanelGridPol.NotSaveRestore = False
        Me.UPanelGridPol.oAplikaciaData = Nothing
        Me.UPanelGridPol.oAplikaciaWin = Nothing
        Me.UPanelGridPol.ObdobiePanelu = Nothing
        Me.UPanelGridPol.Oid = ""
        Me.UPanelGridPol.oStlpceHelper = Nothing
        Me.UPanelGridPol.ParentPanel = Nothing
        Me.UPanelGridPol.PivotForm = Nothing
        Me.UPanelGridPol.PomObjectType = Nothing
        Me.UPanelGridPol.PovolDragDropNaPaneli = False
        Me.UPanelGridPol.PriamaTlac = False
        Me.UPanelGridPol.QuickSearchEnabled = False
        Me.UPanelGridPol.RiadkovaEditacia = False
        Me.UPanelGridPol.RokVisible = False
        Me.UPanelGridPol.SchovavatTooBar = False
        Me.UPanelGridPol.SchovavatZalozku = False
        Me.UPanelGridPol.SpravcaRozlozeni = Nothing
        Me.UPanelGridPol.StlpcePostFix = Nothing
        Me.UPanelGridPol.StlpcePostFixPivot = Nothing
        Me.UPanelGridPol.Uow = Nothing
        Me.UPanelGridPol.UseQuickSearch = True
        Me.UPanelGridPol.ZakazKopia = False
        Me.UPanelGridPol.ZobrazitBarNadpis = True
        '
        'UcPolozkyTlacitka1
        '
        resources.ApplyResources(Me.UcPolozkyTlacitka1, "UcPolozkyTlacitka1")
        Me.UcPolozkyTlacitka1.Name = "UcPolozkyTlacitka1"
        '
        'BCheckEditERP
        '
        Me.BCheckEditERP.EnterIndex = 0
        Me.BCheckEditERP.EnterStop = False
        Me.BCheckEditERP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditERP, "BCheckEditERP")
        Me.BCheckEditERP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditERP.Name = "BCheckEditERP"
        Me.BCheckEditERP.Properties.Caption = resources.GetString("BCheckEditERP.Properties.Caption")
        Me.BCheckEditERP.StyleController = Me.BLayoutControl1
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 70
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = True
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPoznamka, "BTextEditPoznamka")
        Me.BTextEditPoznamka.MenuManager = Me.BarManagerEdit
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditPoznamka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        '
        'btnZrusitUhradu
        '
        Me.btnZrusitUhradu.EnterIndex = 0
        Me.btnZrusitUhradu.EnterMoveNextControl = False
        Me.btnZrusitUhradu.EnterStop = False
        Me.btnZrusitUhradu.ImageOptions.Image = CType(resources.GetObject("btnZrusitUhradu.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.btnZrusitUhradu, "btnZrusitUhradu")
        Me.btnZrusitUhradu.Name = "btnZrusitUhradu"
        Me.btnZrusitUhradu.PaintDisabledAsEnabled = False
        Me.btnZrusitUhradu.StyleController = Me.BLayoutControl1
        '
        'btnZapisatUhradu
        '
        Me.btnZapisatUhradu.EnterIndex = 0
        Me.btnZapisatUhradu.EnterMoveNextControl = False
        Me.btnZapisatUhradu.EnterStop = False
        Me.btnZapisatUhradu.ImageOptions.Image = CType(resources.GetObject("btnZapisatUhradu.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.btnZapisatUhradu, "btnZapisatUhradu")
        Me.btnZapisatUhradu.Name = "btnZapisatUhradu"
        Me.btnZapisatUhradu.PaintDisabledAsEnabled = False
        Me.btnZapisatUhradu.StyleController = Me.BLayoutControl1
        '
        'BButtonEditKomu
        '
        Me.BButtonEditKomu.EnterIndex = 0
        Me.BButtonEditKomu.EnterStop = False
        Me.BButtonEditKomu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditKomu, "BButtonEditKomu")
        Me.BButtonEditKomu.MenuManager = Me.BarManagerEdit
        Me.BButtonEditKomu.Name = "BButtonEditKomu"
        Me.BButtonEditKomu.NoUpAndDown = True
        Me.BButtonEditKomu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditKomu.StyleController = Me.BLayoutControl1
        '
        'BTextEditVS
        '
        Me.BTextEditVS.EnterIndex = 0
        Me.BTextEditVS.EnterStop = False
        Me.BTextEditVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVS, "BTextEditVS")
        Me.BTextEditVS.MenuManager = Me.BarManagerEdit
        Me.BTextEditVS.Name = "BTextEditVS"
        Me.BTextEditVS.NoUpAndDown = True
        Me.BTextEditVS.ReadOnlyKeepNormalColors = True
        Me.BTextEditVS.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpOrg
        '
        Me.BSearchLookUpOrg.CriteriaIgnorovat = False
        Me.BSearchLookUpOrg.DajLenPrezeranie = False
        Me.BSearchLookUpOrg.DetailMember = Nothing
        Me.BSearchLookUpOrg.EditValueObject = Nothing
        Me.BSearchLookUpOrg.EnterIndex = 60
        Me.BSearchLookUpOrg.EnterMoveNextControl = True
        Me.BSearchLookUpOrg.EnterStop = True
        Me.BSearchLookUpOrg.Funkcie = Nothing
        Me.BSearchLookUpOrg.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpOrg.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpOrg, "BSearchLookUpOrg")
        Me.BSearchLookUpOrg.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpOrg.Name = "BSearchLookUpOrg"
        Me.BSearchLookUpOrg.NoUpAndDown = True
        Me.BSearchLookUpOrg.OknoZVonka = False
        Me.BSearchLookUpOrg.ParentObject = Nothing
        Me.BSearchLookUpOrg.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpOrg.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpOrg.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpOrg.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpOrg.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpOrg.Properties.NullText = resources.GetString("BSearchLookUpOrg.Properties.NullText")
        Me.BSearchLookUpOrg.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpOrg.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpOrg.View = Nothing
        Me.BSearchLookUpOrg.VypniEditTlacitka = False
        Me.BSearchLookUpOrg.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpOrg.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditDphZnizena
        '
        Me.BCalcEditDphZnizena.EnterIndex = 0
        Me.BCalcEditDphZnizena.EnterMoveNextControl = True
        Me.BCalcEditDphZnizena.EnterStop = False
        Me.BCalcEditDphZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDphZnizena, "BCalcEditDphZnizena")
        Me.BCalcEditDphZnizena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDphZnizena.Name = "BCalcEditDphZnizena"
        Me.BCalcEditDphZnizena.NemenitDisabledColor = False
        Me.BCalcEditDphZnizena.NezobrazovatKalkulacku = True
        Me.BCalcEditDphZnizena.NezobrazovatNulu = False
        Me.BCalcEditDphZnizena.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphZnizena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDphZakladna
        '
        Me.BCalcEditDphZakladna.EnterIndex = 0
        Me.BCalcEditDphZakladna.EnterMoveNextControl = True
        Me.BCalcEditDphZakladna.EnterStop = False
        Me.BCalcEditDphZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDphZakladna, "BCalcEditDphZakladna")
        Me.BCalcEditDphZakladna.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDphZakladna.Name = "BCalcEditDphZakladna"
        Me.BCalcEditDphZakladna.NemenitDisabledColor = False
        Me.BCalcEditDphZakladna.NezobrazovatKalkulacku = True
        Me.BCalcEditDphZakladna.NezobrazovatNulu = False
        Me.BCalcEditDphZakladna.StyleController = Me.BLayoutControl1
        Me.BCalcEditDphZakladna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladZnizena
        '
        Me.BCalcEditZakladZnizena.EnterIndex = 0
        Me.BCalcEditZakladZnizena.EnterMoveNextControl = True
        Me.BCalcEditZakladZnizena.EnterStop = False
        Me.BCalcEditZakladZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladZnizena, "BCalcEditZakladZnizena")
        Me.BCalcEditZakladZnizena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladZnizena.Name = "BCalcEditZakladZnizena"
        Me.BCalcEditZakladZnizena.NemenitDisabledColor = False
        Me.BCalcEditZakladZnizena.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladZnizena.NezobrazovatNulu = False
        Me.BCalcEditZakladZnizena.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladZnizena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZakladZakladna
        '
        Me.BCalcEditZakladZakladna.EnterIndex = 0
        Me.BCalcEditZakladZakladna.EnterMoveNextControl = True
        Me.BCalcEditZakladZakladna.EnterStop = False
        Me.BCalcEditZakladZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladZakladna, "BCalcEditZakladZakladna")
        Me.BCalcEditZakladZakladna.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZakladZakladna.Name = "BCalcEditZakladZakladna"
        Me.BCalcEditZakladZakladna.NemenitDisabledColor = False
        Me.BCalcEditZakladZakladna.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladZakladna.NezobrazovatNulu = False
        Me.BCalcEditZakladZakladna.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladZakladna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpoluZnizena
        '
        Me.BCalcEditSpoluZnizena.EnterIndex = 0
        Me.BCalcEditSpoluZnizena.EnterMoveNextControl = True
        Me.BCalcEditSpoluZnizena.EnterStop = False
        Me.BCalcEditSpoluZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpoluZnizena, "BCalcEditSpoluZnizena")
        Me.BCalcEditSpoluZnizena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSpoluZnizena.Name = "BCalcEditSpoluZnizena"
        Me.BCalcEditSpoluZnizena.NemenitDisabledColor = False
        Me.BCalcEditSpoluZnizena.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluZnizena.NezobrazovatNulu = False
        Me.BCalcEditSpoluZnizena.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluZnizena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpoluZakladna
        '
        Me.BCalcEditSpoluZakladna.EnterIndex = 0
        Me.BCalcEditSpoluZakladna.EnterMoveNextControl = True
        Me.BCalcEditSpoluZakladna.EnterStop = False
        Me.BCalcEditSpoluZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpoluZakladna, "BCalcEditSpoluZakladna")
        Me.BCalcEditSpoluZakladna.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSpoluZakladna.Name = "BCalcEditSpoluZakladna"
        Me.BCalcEditSpoluZakladna.NemenitDisabledColor = False
        Me.BCalcEditSpoluZakladna.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluZakladna.NezobrazovatNulu = False
        Me.BCalcEditSpoluZakladna.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluZakladna.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcZakazka
        '
        Me.BLookUpEditXpcZakazka.CriteriaIgnorovat = False
        Me.BLookUpEditXpcZakazka.DajLenPrezeranie = False
        Me.BLookUpEditXpcZakazka.DetailMember = Nothing
        Me.BLookUpEditXpcZakazka.EditValueObject = Nothing
        Me.BLookUpEditXpcZakazka.EnterIndex = 0
        Me.BLookUpEditXpcZakazka.EnterMoveNextControl = True
        Me.BLookUpEditXpcZakazka.EnterStop = False
        Me.BLookUpEditXpcZakazka.Funkcie = Nothing
        Me.BLookUpEditXpcZakazka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcZakazka.LinqIFSource = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcZakazka, "BLookUpEditXpcZakazka")
        Me.BLookUpEditXpcZakazka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcZakazka.Name = "BLookUpEditXpcZakazka"
        Me.BLookUpEditXpcZakazka.NoUpAndDown = True
        Me.BLookUpEditXpcZakazka.OknoZVonka = False
        Me.BLookUpEditXpcZakazka.ParentObject = Nothing
        Me.BLookUpEditXpcZakazka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcZakazka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcZakazka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcZakazka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcZakazka.Properties.NullText = resources.GetString("BLookUpEditXpcZakazka.Properties.NullText")
        Me.BLookUpEditXpcZakazka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcZakazka.View = Nothing
        Me.BLookUpEditXpcZakazka.VypniEditTlacitka = False
        Me.BLookUpEditXpcZakazka.VypniTriBodkyTlacitka = False
        Me.BLookUpEditXpcZakazka.ZapniPictureButtons = False
        '
        'BLookUpEditXpcHS
        '
        Me.BLookUpEditXpcHS.DajLenPrezeranie = False
        Me.BLookUpEditXpcHS.EditValueObject = Nothing
        Me.BLookUpEditXpcHS.EnterIndex = 0
        Me.BLookUpEditXpcHS.EnterMoveNextControl = True
        Me.BLookUpEditXpcHS.EnterStop = False
        Me.BLookUpEditXpcHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcHS, "BLookUpEditXpcHS")
        Me.BLookUpEditXpcHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcHS.Name = "BLookUpEditXpcHS"
        Me.BLookUpEditXpcHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcHS.NoUpAndDown = True
        Me.BLookUpEditXpcHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcHS.Properties.NullText = resources.GetString("BLookUpEditXpcHS.Properties.NullText")
        Me.BLookUpEditXpcHS.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcHS.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcPohyb
        '
        Me.BLookUpEditXpcPohyb.DajLenPrezeranie = False
        Me.BLookUpEditXpcPohyb.EditValueObject = Nothing
        Me.BLookUpEditXpcPohyb.EnterIndex = 50
        Me.BLookUpEditXpcPohyb.EnterMoveNextControl = True
        Me.BLookUpEditXpcPohyb.EnterStop = True
        Me.BLookUpEditXpcPohyb.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcPohyb, "BLookUpEditXpcPohyb")
        Me.BLookUpEditXpcPohyb.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcPohyb.Name = "BLookUpEditXpcPohyb"
        Me.BLookUpEditXpcPohyb.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPohyb.NoUpAndDown = True
        Me.BLookUpEditXpcPohyb.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPohyb.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcPohyb.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPohyb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcPohyb.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcPohyb.Properties.NullText = resources.GetString("BLookUpEditXpcPohyb.Properties.NullText")
        Me.BLookUpEditXpcPohyb.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPohyb.VypniTriBodkyTlacitka = False
        '
        'BcalcEditPolozka
        '
        resources.ApplyResources(Me.BcalcEditPolozka, "BcalcEditPolozka")
        Me.BcalcEditPolozka.EnterIndex = 0
        Me.BcalcEditPolozka.EnterMoveNextControl = True
        Me.BcalcEditPolozka.EnterStop = False
        Me.BcalcEditPolozka.HodnotaAutomatickyPamatat = False
        Me.BcalcEditPolozka.MenuManager = Me.BarManagerEdit
        Me.BcalcEditPolozka.Name = "BcalcEditPolozka"
        Me.BcalcEditPolozka.NemenitDisabledColor = False
        Me.BcalcEditPolozka.NezobrazovatKalkulacku = True
        Me.BcalcEditPolozka.NezobrazovatNulu = False
        Me.BcalcEditPolozka.StyleController = Me.BLayoutControl1
        Me.BcalcEditPolozka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 10
        Me.BDateEditDatum.EnterMoveNextControl = True
        Me.BDateEditDatum.EnterStop = True
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatum.Properties.Mask.EditMask = resources.GetString("BDateEditDatum.Properties.Mask.EditMask")
        Me.BDateEditDatum.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatum.Properties.ShowWeekNumbers = True
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCislo
        '
        resources.ApplyResources(Me.BCalcEditCislo, "BCalcEditCislo")
        Me.BCalcEditCislo.EnterIndex = 0
        Me.BCalcEditCislo.EnterMoveNextControl = True
        Me.BCalcEditCislo.EnterStop = False
        Me.BCalcEditCislo.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCislo.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCislo.Name = "BCalcEditCislo"
        Me.BCalcEditCislo.NemenitDisabledColor = False
        Me.BCalcEditCislo.NezobrazovatKalkulacku = True
        Me.BCalcEditCislo.NezobrazovatNulu = False
        Me.BCalcEditCislo.StyleController = Me.BLayoutControl1
        Me.BCalcEditCislo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcDruh
        '
        Me.BLookUpEditXpcDruh.DajLenPrezeranie = False
        Me.BLookUpEditXpcDruh.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcDruh, "BLookUpEditXpcDruh")
        Me.BLookUpEditXpcDruh.EnterIndex = 0
        Me.BLookUpEditXpcDruh.EnterMoveNextControl = True
        Me.BLookUpEditXpcDruh.EnterStop = False
        Me.BLookUpEditXpcDruh.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDruh.Name = "BLookUpEditXpcDruh"
        Me.BLookUpEditXpcDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDruh.NoUpAndDown = True
        Me.BLookUpEditXpcDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDruh.Properties.NullText = resources.GetString("BLookUpEditXpcDruh.Properties.NullText")
        Me.BLookUpEditXpcDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDruh.VypniTriBodkyTlacitka = False
        '
        'BCalcEditDokladZaklad
        '
        resources.ApplyResources(Me.BCalcEditDokladZaklad, "BCalcEditDokladZaklad")
        Me.BCalcEditDokladZaklad.EnterIndex = 0
        Me.BCalcEditDokladZaklad.EnterMoveNextControl = True
        Me.BCalcEditDokladZaklad.EnterStop = False
        Me.BCalcEditDokladZaklad.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDokladZaklad.Name = "BCalcEditDokladZaklad"
        Me.BCalcEditDokladZaklad.NemenitDisabledColor = False
        Me.BCalcEditDokladZaklad.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladZaklad.NezobrazovatNulu = False
        Me.BCalcEditDokladZaklad.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladZaklad.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladZaklad.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladZaklad.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladZaklad.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladZaklad.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladZaklad.Properties.Mask.EditMask")
        Me.BCalcEditDokladZaklad.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladZaklad.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladZaklad.Properties.ReadOnly = True
        Me.BCalcEditDokladZaklad.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladZaklad.TabStop = False
        Me.BCalcEditDokladZaklad.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDokladDPH
        '
        resources.ApplyResources(Me.BCalcEditDokladDPH, "BCalcEditDokladDPH")
        Me.BCalcEditDokladDPH.EnterIndex = 0
        Me.BCalcEditDokladDPH.EnterMoveNextControl = True
        Me.BCalcEditDokladDPH.EnterStop = False
        Me.BCalcEditDokladDPH.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDokladDPH.Name = "BCalcEditDokladDPH"
        Me.BCalcEditDokladDPH.NemenitDisabledColor = False
        Me.BCalcEditDokladDPH.NezobrazovatKalkulacku = True
        Me.BCalcEditDokladDPH.NezobrazovatNulu = False
        Me.BCalcEditDokladDPH.Properties.Appearance.FontSizeDelta = CType(resources.GetObject("BCalcEditDokladDPH.Properties.Appearance.FontSizeDelta"), Integer)
        Me.BCalcEditDokladDPH.Properties.Appearance.FontStyleDelta = CType(resources.GetObject("BCalcEditDokladDPH.Properties.Appearance.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BCalcEditDokladDPH.Properties.Appearance.Options.UseFont = True
        Me.BCalcEditDokladDPH.Properties.Mask.EditMask = resources.GetString("BCalcEditDokladDPH.Properties.Mask.EditMask")
        Me.BCalcEditDokladDPH.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditDokladDPH.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditDokladDPH.Properties.ReadOnly = True
        Me.BCalcEditDokladDPH.StyleController = Me.BLayoutControl1
        Me.BCalcEditDokladDPH.TabStop = False
        Me.BCalcEditDokladDPH.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditDphSadzbaZakladna
        '
        Me.BLookUpEditDphSadzbaZakladna.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzbaZakladna.EditValueObject = Nothing
        Me.BLookUpEditDphSadzbaZakladna.EnterIndex = 0
        Me.BLookUpEditDphSadzbaZakladna.EnterStop = False
        Me.BLookUpEditDphSadzbaZakladna.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphSadzbaZakladna, "BLookUpEditDphSadzbaZakladna")
        Me.BLookUpEditDphSadzbaZakladna.Name = "BLookUpEditDphSadzbaZakladna"
        Me.BLookUpEditDphSadzbaZakladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzbaZakladna.NoUpAndDown = True
        Me.BLookUpEditDphSadzbaZakladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzbaZakladna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzbaZakladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzbaZakladna.VypniTriBodkyTlacitka = False
        '
        'BCheckEditZjednoduseny
        '
        Me.BCheckEditZjednoduseny.EnterIndex = 0
        Me.BCheckEditZjednoduseny.EnterStop = False
        Me.BCheckEditZjednoduseny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZjednoduseny, "BCheckEditZjednoduseny")
        Me.BCheckEditZjednoduseny.Name = "BCheckEditZjednoduseny"
        Me.BCheckEditZjednoduseny.Properties.Caption = resources.GetString("BCheckEditZjednoduseny.Properties.Caption")
        Me.BCheckEditZjednoduseny.StyleController = Me.BLayoutControl1
        '
        'BTextEditKomu
        '
        Me.BTextEditKomu.EnterIndex = 80
        Me.BTextEditKomu.EnterMoveNextControl = True
        Me.BTextEditKomu.EnterStop = True
        Me.BTextEditKomu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKomu, "BTextEditKomu")
        Me.BTextEditKomu.Name = "BTextEditKomu"
        Me.BTextEditKomu.NoUpAndDown = True
        Me.BTextEditKomu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTextEditKomu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTextEditKomu.StyleController = Me.BLayoutControl1
        '
        'btnParovanie
        '
        Me.btnParovanie.EnterIndex = 0
        Me.btnParovanie.EnterMoveNextControl = False
        Me.btnParovanie.EnterStop = False
        resources.ApplyResources(Me.btnParovanie, "btnParovanie")
        Me.btnParovanie.Name = "btnParovanie"
        Me.btnParovanie.PaintDisabledAsEnabled = False
        Me.btnParovanie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditDphSadzbaZnizena
        '
        Me.BLookUpEditDphSadzbaZnizena.DajLenPrezeranie = False
        Me.BLookUpEditDphSadzbaZnizena.EditValueObject = Nothing
        Me.BLookUpEditDphSadzbaZnizena.EnterIndex = 0
        Me.BLookUpEditDphSadzbaZnizena.EnterStop = False
        Me.BLookUpEditDphSadzbaZnizena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphSadzbaZnizena, "BLookUpEditDphSadzbaZnizena")
        Me.BLookUpEditDphSadzbaZnizena.Name = "BLookUpEditDphSadzbaZnizena"
        Me.BLookUpEditDphSadzbaZnizena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditDphSadzbaZnizena.NoUpAndDown = True
        Me.BLookUpEditDphSadzbaZnizena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphSadzbaZnizena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphSadzbaZnizena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditDphSadzbaZnizena.VypniTriBodkyTlacitka = False
        '
        'BCalcEditZakladNulova
        '
        Me.BCalcEditZakladNulova.EnterIndex = 0
        Me.BCalcEditZakladNulova.EnterMoveNextControl = True
        Me.BCalcEditZakladNulova.EnterStop = False
        Me.BCalcEditZakladNulova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZakladNulova, "BCalcEditZakladNulova")
        Me.BCalcEditZakladNulova.Name = "BCalcEditZakladNulova"
        Me.BCalcEditZakladNulova.NemenitDisabledColor = False
        Me.BCalcEditZakladNulova.NezobrazovatKalkulacku = True
        Me.BCalcEditZakladNulova.NezobrazovatNulu = False
        Me.BCalcEditZakladNulova.StyleController = Me.BLayoutControl1
        Me.BCalcEditZakladNulova.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSpoluNulova
        '
        Me.BCalcEditSpoluNulova.EnterIndex = 0
        Me.BCalcEditSpoluNulova.EnterMoveNextControl = True
        Me.BCalcEditSpoluNulova.EnterStop = False
        Me.BCalcEditSpoluNulova.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpoluNulova, "BCalcEditSpoluNulova")
        Me.BCalcEditSpoluNulova.Name = "BCalcEditSpoluNulova"
        Me.BCalcEditSpoluNulova.NemenitDisabledColor = False
        Me.BCalcEditSpoluNulova.NezobrazovatKalkulacku = True
        Me.BCalcEditSpoluNulova.NezobrazovatNulu = False
        Me.BCalcEditSpoluNulova.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpoluNulova.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDokladCelkom
        '
        resources.ApplyResources(Me.BCalcEditDokladCelkom, "BCalcEditDokladCelkom")
        Me.BCalcEditDokladCelkom.EnterIndex = 0

    End Sub

End Class
