Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Partial Public Class EditOsoba
    Inherits ObneDor.Fw.Win._frmEditDetail

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(EditOsoba))
        '
        'BSimpleButtonPartner
        '
        Me.BSimpleButtonPartner.Name = "BSimpleButtonPartner"
        Me.BSimpleButtonPartner.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPartner.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpZodpovedny
        '
        Me.BLookUpZodpovedny.DajLenPrezeranie = False
        Me.BLookUpZodpovedny.EditValueObject = Nothing
        Me.BLookUpZodpovedny.EnterIndex = 0
        Me.BLookUpZodpovedny.EnterMoveNextControl = True
        Me.BLookUpZodpovedny.EnterStop = False
        Me.BLookUpZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZodpovedny, "BLookUpZodpovedny")
        Me.BLookUpZodpovedny.Name = "BLookUpZodpovedny"
        Me.BLookUpZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpZodpovedny.NoUpAndDown = True
        Me.BLookUpZodpovedny.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZodpovedny.Properties.NullText = resources.GetString("BLookUpZodpovedny.Properties.NullText")
        Me.BLookUpZodpovedny.StyleController = Me.LayoutControlOsoba
        Me.BLookUpZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BLookUpKategoria3
        '
        Me.BLookUpKategoria3.DajLenPrezeranie = False
        Me.BLookUpKategoria3.EditValueObject = Nothing
        Me.BLookUpKategoria3.EnterIndex = 0
        Me.BLookUpKategoria3.EnterMoveNextControl = True
        Me.BLookUpKategoria3.EnterStop = False
        Me.BLookUpKategoria3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKategoria3, "BLookUpKategoria3")
        Me.BLookUpKategoria3.Name = "BLookUpKategoria3"
        Me.BLookUpKategoria3.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria3.NoUpAndDown = True
        Me.BLookUpKategoria3.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpKategoria3.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria3.Properties.NullText = resources.GetString("BLookUpKategoria3.Properties.NullText")
        Me.BLookUpKategoria3.StyleController = Me.LayoutControlOsoba
        Me.BLookUpKategoria3.VypniTriBodkyTlacitka = False
        '
        'BLookUpKategoria2
        '
        Me.BLookUpKategoria2.DajLenPrezeranie = False
        Me.BLookUpKategoria2.EditValueObject = Nothing
        Me.BLookUpKategoria2.EnterIndex = 0
        Me.BLookUpKategoria2.EnterMoveNextControl = True
        Me.BLookUpKategoria2.EnterStop = False
        Me.BLookUpKategoria2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKategoria2, "BLookUpKategoria2")
        Me.BLookUpKategoria2.Name = "BLookUpKategoria2"
        Me.BLookUpKategoria2.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria2.NoUpAndDown = True
        Me.BLookUpKategoria2.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpKategoria2.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria2.Properties.NullText = resources.GetString("BLookUpKategoria2.Properties.NullText")
        Me.BLookUpKategoria2.StyleController = Me.LayoutControlOsoba
        Me.BLookUpKategoria2.VypniTriBodkyTlacitka = False
        '
        'BLookUpKategoria1
        '
        Me.BLookUpKategoria1.DajLenPrezeranie = False
        Me.BLookUpKategoria1.EditValueObject = Nothing
        Me.BLookUpKategoria1.EnterIndex = 0
        Me.BLookUpKategoria1.EnterMoveNextControl = True
        Me.BLookUpKategoria1.EnterStop = False
        Me.BLookUpKategoria1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpKategoria1, "BLookUpKategoria1")
        Me.BLookUpKategoria1.Name = "BLookUpKategoria1"
        Me.BLookUpKategoria1.NoCriteriaAutoHodnota = False
        Me.BLookUpKategoria1.NoUpAndDown = True
        Me.BLookUpKategoria1.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpKategoria1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpKategoria1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpKategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpKategoria1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpKategoria1.Properties.NullText = resources.GetString("BLookUpKategoria1.Properties.NullText")
        Me.BLookUpKategoria1.StyleController = Me.LayoutControlOsoba
        Me.BLookUpKategoria1.VypniTriBodkyTlacitka = False
        '
        'BLookUpZdroj
        '
        Me.BLookUpZdroj.DajLenPrezeranie = False
        Me.BLookUpZdroj.EditValueObject = Nothing
        Me.BLookUpZdroj.EnterIndex = 0
        Me.BLookUpZdroj.EnterMoveNextControl = True
        Me.BLookUpZdroj.EnterStop = False
        Me.BLookUpZdroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpZdroj, "BLookUpZdroj")
        Me.BLookUpZdroj.Name = "BLookUpZdroj"
        Me.BLookUpZdroj.NoCriteriaAutoHodnota = False
        Me.BLookUpZdroj.NoUpAndDown = True
        Me.BLookUpZdroj.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpZdroj.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpZdroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpZdroj.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpZdroj.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpZdroj.Properties.NullText = resources.GetString("BLookUpZdroj.Properties.NullText")
        Me.BLookUpZdroj.StyleController = Me.LayoutControlOsoba
        Me.BLookUpZdroj.VypniTriBodkyTlacitka = False
        '
        'BLookUpDolezitost
        '
        Me.BLookUpDolezitost.DajLenPrezeranie = False
        Me.BLookUpDolezitost.EditValueObject = Nothing
        Me.BLookUpDolezitost.EnterIndex = 0
        Me.BLookUpDolezitost.EnterMoveNextControl = True
        Me.BLookUpDolezitost.EnterStop = False
        Me.BLookUpDolezitost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpDolezitost, "BLookUpDolezitost")
        Me.BLookUpDolezitost.Name = "BLookUpDolezitost"
        Me.BLookUpDolezitost.NoCriteriaAutoHodnota = False
        Me.BLookUpDolezitost.NoUpAndDown = True
        Me.BLookUpDolezitost.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpDolezitost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpDolezitost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpDolezitost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpDolezitost.Properties.NullText = resources.GetString("BLookUpDolezitost.Properties.NullText")
        Me.BLookUpDolezitost.StyleController = Me.LayoutControlOsoba
        Me.BLookUpDolezitost.VypniTriBodkyTlacitka = False
        '
        'BLookUpStav
        '
        Me.BLookUpStav.DajLenPrezeranie = False
        Me.BLookUpStav.EditValueObject = Nothing
        Me.BLookUpStav.EnterIndex = 0
        Me.BLookUpStav.EnterMoveNextControl = True
        Me.BLookUpStav.EnterStop = False
        Me.BLookUpStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpStav, "BLookUpStav")
        Me.BLookUpStav.Name = "BLookUpStav"
        Me.BLookUpStav.NoCriteriaAutoHodnota = False
        Me.BLookUpStav.NoUpAndDown = True
        Me.BLookUpStav.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpStav.Properties.NullText = resources.GetString("BLookUpStav.Properties.NullText")
        Me.BLookUpStav.StyleController = Me.LayoutControlOsoba
        Me.BLookUpStav.VypniTriBodkyTlacitka = False
        '
        'BTextEditFunkcia
        '
        Me.BTextEditFunkcia.EnterIndex = 0
        Me.BTextEditFunkcia.EnterMoveNextControl = True
        Me.BTextEditFunkcia.EnterStop = False
        Me.BTextEditFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditFunkcia, "BTextEditFunkcia")
        Me.BTextEditFunkcia.Name = "BTextEditFunkcia"
        Me.BTextEditFunkcia.NoUpAndDown = True
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditFunkcia.ReadOnlyKeepNormalColors = True
        Me.BTextEditFunkcia.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumNarodenia
        '
        resources.ApplyResources(Me.BDateEditDatumNarodenia, "BDateEditDatumNarodenia")
        Me.BDateEditDatumNarodenia.EnterIndex = 0
        Me.BDateEditDatumNarodenia.EnterMoveNextControl = True
        Me.BDateEditDatumNarodenia.EnterStop = False
        Me.BDateEditDatumNarodenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNarodenia.Name = "BDateEditDatumNarodenia"
        Me.BDateEditDatumNarodenia.NoUpAndDown = True
        Me.BDateEditDatumNarodenia.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BDateEditDatumNarodenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumNarodenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumNarodenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNarodenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNarodenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNarodenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.[DateTime]
        Me.BDateEditDatumNarodenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNarodenia.Properties.Mask.EditMask")
        Me.BDateEditDatumNarodenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNarodenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNarodenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNarodenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNarodenia.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditCOP
        '
        Me.BTextEditCOP.EnterIndex = 0
        Me.BTextEditCOP.EnterMoveNextControl = True
        Me.BTextEditCOP.EnterStop = False
        Me.BTextEditCOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCOP, "BTextEditCOP")
        Me.BTextEditCOP.Name = "BTextEditCOP"
        Me.BTextEditCOP.NoUpAndDown = True
        Me.BTextEditCOP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCOP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCOP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCOP.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditRodneCislo
        '
        Me.BTextEditRodneCislo.EnterIndex = 0
        Me.BTextEditRodneCislo.EnterMoveNextControl = True
        Me.BTextEditRodneCislo.EnterStop = False
        Me.BTextEditRodneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRodneCislo, "BTextEditRodneCislo")
        Me.BTextEditRodneCislo.Name = "BTextEditRodneCislo"
        Me.BTextEditRodneCislo.NoUpAndDown = True
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditRodneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRodneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditRodneCislo.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpFunkcia
        '
        Me.BLookUpFunkcia.DajLenPrezeranie = False
        Me.BLookUpFunkcia.EditValueObject = Nothing
        Me.BLookUpFunkcia.EnterIndex = 0
        Me.BLookUpFunkcia.EnterMoveNextControl = True
        Me.BLookUpFunkcia.EnterStop = False
        Me.BLookUpFunkcia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpFunkcia, "BLookUpFunkcia")
        Me.BLookUpFunkcia.Name = "BLookUpFunkcia"
        Me.BLookUpFunkcia.NoCriteriaAutoHodnota = False
        Me.BLookUpFunkcia.NoUpAndDown = True
        Me.BLookUpFunkcia.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpFunkcia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpFunkcia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpFunkcia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpFunkcia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpFunkcia.Properties.NullText = resources.GetString("BLookUpFunkcia.Properties.NullText")
        Me.BLookUpFunkcia.StyleController = Me.LayoutControlOsoba
        Me.BLookUpFunkcia.VypniTriBodkyTlacitka = False
        '
        'BLookUpTitul
        '
        Me.BLookUpTitul.DajLenPrezeranie = False
        Me.BLookUpTitul.EditValueObject = Nothing
        Me.BLookUpTitul.EnterIndex = 0
        Me.BLookUpTitul.EnterMoveNextControl = True
        Me.BLookUpTitul.EnterStop = False
        Me.BLookUpTitul.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTitul, "BLookUpTitul")
        Me.BLookUpTitul.Name = "BLookUpTitul"
        Me.BLookUpTitul.NoCriteriaAutoHodnota = False
        Me.BLookUpTitul.NoUpAndDown = True
        Me.BLookUpTitul.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpTitul.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpTitul.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpTitul.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTitul.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpTitul.Properties.NullText = resources.GetString("BLookUpTitul.Properties.NullText")
        Me.BLookUpTitul.StyleController = Me.LayoutControlOsoba
        Me.BLookUpTitul.VypniTriBodkyTlacitka = False
        '
        'BTextEditPriezvisko
        '
        Me.BTextEditPriezvisko.EnterIndex = 0
        Me.BTextEditPriezvisko.EnterMoveNextControl = True
        Me.BTextEditPriezvisko.EnterStop = False
        Me.BTextEditPriezvisko.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPriezvisko, "BTextEditPriezvisko")
        Me.BTextEditPriezvisko.Name = "BTextEditPriezvisko"
        Me.BTextEditPriezvisko.NoUpAndDown = True
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPriezvisko.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPriezvisko.ReadOnlyKeepNormalColors = True
        Me.BTextEditPriezvisko.StyleController = Me.LayoutControlOsoba
        '
        'UPanelCisla
        '
        Me.UPanelCisla.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelCisla.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelCisla.ChangeColumnsDict = Nothing
        Me.UPanelCisla.DataObjectType = Nothing
        Me.UPanelCisla.DataSource = Nothing
        Me.UPanelCisla.DataTypeCollection = Nothing
        Me.UPanelCisla.DC_Postfix = ""
        Me.UPanelCisla.filteringUIContext = Nothing
        Me.UPanelCisla.FormatColumnsDict = Nothing
        Me.UPanelCisla.GridID = Nothing
        Me.UPanelCisla.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.UPanelCisla.IsLinqDatasource = False
        Me.UPanelCisla.jePrezeraciMod = False
        Me.UPanelCisla.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelCisla, "UPanelCisla")
        Me.UPanelCisla.MaSumary = False
        Me.UPanelCisla.NahradnyTypPreTlacak = Nothing
        Me.UPanelCisla.Name = "UPanelCisla"
        Me.UPanelCisla.NazovPracovnehoPrvku = Nothing
        Me.UPanelCisla.NechcemNacitavatPohlady = False
        Me.UPanelCisla.NechcemSpravuFiltrov = False
        Me.UPanelCisla.NedavatMesiacDoTextu = False
        Me.UPanelCisla.NotSaveRestore = False
        Me.UPanelCisla.oAplikaciaData = Nothing
        Me.UPanelCisla.oAplikaciaWin = Nothing
        Me.UPanelCisla.ObdobiePanelu = Nothing
        Me.UPanelCisla.Oid = ""
        Me.UPanelCisla.oStlpceHelper = Nothing
        Me.UPanelCisla.ParentPanel = Nothing
        Me.UPanelCisla.PivotForm = Nothing
        Me.UPanelCisla.PomObjectType = Nothing
        Me.UPanelCisla.PovolDragDropNaPaneli = False
        Me.UPanelCisla.PriamaTlac = False
        Me.UPanelCisla.QuickSearchEnabled = False
        Me.UPanelCisla.RiadkovaEditacia = False
        Me.UPanelCisla.RokVisible = False
        Me.UPanelCisla.SchovavatTooBar = False
        Me.UPanelCisla.SchovavatZalozku = False
        Me.UPanelCisla.SpravcaRozlozeni = Nothing
        Me.UPanelCisla.StlpcePostFix = Nothing
        Me.UPanelCisla.StlpcePostFixPivot = Nothing
        Me.UPanelCisla.Uow = Nothing
        Me.UPanelCisla.UseQuickSearch = True
        Me.UPanelCisla.ZakazKopia = False
        Me.UPanelCisla.ZobrazitBarNadpis = True
        '
        'UPanelAdresy
        '
        Me.UPanelAdresy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelAdresy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelAdresy.ChangeColumnsDict = Nothing
        Me.UPanelAdresy.DataObjectType = Nothing
        Me.UPanelAdresy.DataSource = Nothing
        Me.UPanelAdresy.DataTypeCollection = Nothing
        Me.UPanelAdresy.DC_Postfix = ""
        Me.UPanelAdresy.filteringUIContext = Nothing
        Me.UPanelAdresy.FormatColumnsDict = Nothing
        Me.UPanelAdresy.GridID = Nothing
        Me.UPanelAdresy.GridStatusBar = ObneDor.Fw.Win.Moznosti.Predvolene
        Me.UPanelAdresy.IsLinqDatasource = False
        Me.UPanelAdresy.jePrezeraciMod = False
        Me.UPanelAdresy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelAdresy, "UPanelAdresy")
        Me.UPanelAdresy.MaSumary = False
        Me.UPanelAdresy.NahradnyTypPreTlacak = Nothing
        Me.UPanelAdresy.Name = "UPanelAdresy"
        Me.UPanelAdresy.NazovPracovnehoPrvku = Nothing
        Me.UPanelAdresy.NechcemNacitavatPohlady = False
        Me.UPanelAdresy.NechcemSpravuFiltrov = False
        Me.UPanelAdresy.NedavatMesiacDoTextu = False
        Me.UPanelAdresy.NotSaveRestore = False
        Me.UPanelAdresy.oAplikaciaData = Nothing
        Me.UPanelAdresy.oAplikaciaWin = Nothing
        Me.UPanelAdresy.ObdobiePanelu = Nothing
        Me.UPanelAdresy.Oid = ""
        Me.UPanelAdresy.oStlpceHelper = Nothing
        Me.UPanelAdresy.ParentPanel = Nothing
        Me.UPanelAdresy.PivotForm = Nothing
        Me.UPanelAdresy.PomObjectType = Nothing
        Me.UPanelAdresy.PovolDragDropNaPaneli = False
        Me.UPanelAdresy.PriamaTlac = False
        Me.UPanelAdresy.QuickSearchEnabled = False
        Me.UPanelAdresy.RiadkovaEditacia = False
        Me.UPanelAdresy.RokVisible = False
        Me.UPanelAdresy.SchovavatTooBar = False
        Me.UPanelAdresy.SchovavatZalozku = False
        Me.UPanelAdresy.SpravcaRozlozeni = Nothing
        Me.UPanelAdresy.StlpcePostFix = Nothing
        Me.UPanelAdresy.StlpcePostFixPivot = Nothing
        Me.UPanelAdresy.Uow = Nothing
        Me.UPanelAdresy.UseQuickSearch = True
        Me.UPanelAdresy.ZakazKopia = False
        Me.UPanelAdresy.ZobrazitBarNadpis = True
        '
        'BTextEditMeno
        '
        Me.BTextEditMeno.EnterIndex = 0
        Me.BTextEditMeno.EnterMoveNextControl = True
        Me.BTextEditMeno.EnterStop = False
        Me.BTextEditMeno.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMeno, "BTextEditMeno")
        Me.BTextEditMeno.Name = "BTextEditMeno"
        Me.BTextEditMeno.NoUpAndDown = True
        Me.BTextEditMeno.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditMeno.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMeno.ReadOnlyKeepNormalColors = True
        Me.BTextEditMeno.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumNastup
        '
        resources.ApplyResources(Me.BDateEditDatumNastup, "BDateEditDatumNastup")
        Me.BDateEditDatumNastup.EnterIndex = 0
        Me.BDateEditDatumNastup.EnterMoveNextControl = True
        Me.BDateEditDatumNastup.EnterStop = False
        Me.BDateEditDatumNastup.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumNastup.Name = "BDateEditDatumNastup"
        Me.BDateEditDatumNastup.NoUpAndDown = True
        Me.BDateEditDatumNastup.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BDateEditDatumNastup.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumNastup.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumNastup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumNastup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumNastup.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumNastup.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumNastup.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumNastup.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.[DateTime]
        Me.BDateEditDatumNastup.Properties.Mask.EditMask = resources.GetString("BDateEditDatumNastup.Properties.Mask.EditMask")
        Me.BDateEditDatumNastup.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumNastup.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumNastup.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumNastup.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumNastup.StyleController = Me.LayoutControlOsoba
        '
        'BDateEditDatumVystup
        '
        resources.ApplyResources(Me.BDateEditDatumVystup, "BDateEditDatumVystup")
        Me.BDateEditDatumVystup.EnterIndex = 0
        Me.BDateEditDatumVystup.EnterMoveNextControl = True
        Me.BDateEditDatumVystup.EnterStop = False
        Me.BDateEditDatumVystup.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVystup.Name = "BDateEditDatumVystup"
        Me.BDateEditDatumVystup.NoUpAndDown = True
        Me.BDateEditDatumVystup.Properties.AllowNullInput = DefaultBoolean.[True]
        Me.BDateEditDatumVystup.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVystup.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVystup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystup.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystup.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVystup.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystup.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVystup.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.[DateTime]
        Me.BDateEditDatumVystup.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVystup.Properties.Mask.EditMask")
        Me.BDateEditDatumVystup.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVystup.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVystup.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVystup.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVystup.StyleController = Me.LayoutControlOsoba
        '
        'BTextEditKod
        '
        Me.BTextEditKod.EnterIndex = 0
        Me.BTextEditKod.EnterMoveNextControl = True
        Me.BTextEditKod.EnterStop = False
        Me.BTextEditKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditKod, "BTextEditKod")
        Me.BTextEditKod.Name = "BTextEditKod"
        Me.BTextEditKod.NoUpAndDown = True
        Me.BTextEditKod.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditKod.Properties.Mask.EditMask = resources.GetString("BTextEditKod.Properties.Mask.EditMask")
        Me.BTextEditKod.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditKod.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditKod.ReadOnlyKeepNormalColors = True
        Me.BTextEditKod.StyleController = Me.LayoutControlOsoba
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BTextEditTag1
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(441, 32)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(121, 32)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.BSimpleButtonPartner
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(225, 60)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(436, 34)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BLookUpEditXnoMiestoPodnikania
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(330, 62)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(331, 32)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItemMenoZaSlobodna
        '
        Me.LayoutControlItemMenoZaSlobodna.Control = Me.BTextEditMenozSlo
        resources.ApplyResources(Me.LayoutControlItemMenoZaSlobodna, "LayoutControlItemMenoZaSlobodna")
        Me.LayoutControlItemMenoZaSlobodna.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemMenoZaSlobodna.Name = "LayoutControlItemMenoZaSlob"
        Me.LayoutControlItemMenoZaSlobodna.Size = New System.Drawing.Size(669, 30)
        Me.LayoutControlItemMenoZaSlobodna.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItemPriezZaSlobodna
        '
        Me.LayoutControlItemPriezZaSlobodna.Control = Me.BTextEditPriezzSlo
        resources.ApplyResources(Me.LayoutControlItemPriezZaSlobodna, "LayoutControlItemPriezZaSlobodna")
        Me.LayoutControlItemPriezZaSlobodna.Location = New System.Drawing.Point(0, 123)
        Me.LayoutControlItemPriezZaSlobodna.Name = "LayoutControlItemPriezZaSlobodna"
        Me.LayoutControlItemPriezZaSlobodna.Size = New System.Drawing.Size(669, 30)
        Me.LayoutControlItemPriezZaSlobodna.TextSize = New System.Drawing.Size(56, 13)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BLookUpEditXpcStatObcianstvo
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(367, 32)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(148, 30)
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem31
        '
        Me.LayoutControlItem31.Control = Me.BLookUpEditXpcProfesia
        resources.ApplyResources(Me.LayoutControlItem31, "LayoutControlItem31")
        Me.LayoutControlItem31.Location = New System.Drawing.Point(365, 32)
        Me.LayoutControlItem31.Name = "LayoutControlItem31"
        Me.LayoutControlItem31.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem31.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayDatumNastup
        '
        Me.LayDatumNastup.Control = Me.BDateEditDatumNastup
        resources.ApplyResources(Me.LayDatumNastup, "LayDatumNastup")
        Me.LayDatumNastup.Location = New System.Drawing.Point(359, 30)
        Me.LayDatumNastup.Name = "LayDatumNastup"
        Me.LayDatumNastup.Size = New System.Drawing.Size(124, 30)
        Me.LayDatumNastup.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayDatumVystup
        '
        Me.LayDatumVystup.Control = Me.BDateEditDatumVystup
        resources.ApplyResources(Me.LayDatumVystup, "LayDatumVystup")
        Me.LayDatumVystup.Location = New System.Drawing.Point(359, 30)
        Me.LayDatumVystup.Name = "LayDatumVystup"
        Me.LayDatumVystup.Size = New System.Drawing.Size(248, 30)
        Me.LayDatumVystup.TextSize = New System.Drawing.Size(59, 13)
        '
        'LayOsobneCisloOSC
        '
        Me.LayOsobneCisloOSC.Control = Me.BCalcEditOSC
        Me.LayOsobneCisloOSC.Location = New System.Drawing.Point(363, 30)
        Me.LayOsobneCisloOSC.Name = "LayOsobneCisloOSC"
        Me.LayOsobneCisloOSC.Size = New System.Drawing.Size(165, 30)
        resources.ApplyResources(Me.LayOsobneCisloOSC, "LayOsobneCisloOSC")
        Me.LayOsobneCisloOSC.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BTextEditKod
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(363, 30)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(150, 30)
        Me.LayoutControlItem38.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem38.TextToControlDistance = 5
        '
        'LayoutControlItemFax
        '
        Me.LayoutControlItemFax.Control = Me.BLookUpEditXnoFax
        resources.ApplyResources(Me.LayoutControlItemFax, "LayoutControlItemFax")
        Me.LayoutControlItemFax.Location = New System.Drawing.Point(449, 0)
        Me.LayoutControlItemFax.Name = "LayoutControlItemFax"
        Me.LayoutControlItemFax.Size = New System.Drawing.Size(212, 30)
        Me.LayoutControlItemFax.TextSize = New System.Drawing.Size(107, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1, Me.GroupHlavna, Me.TabbedControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(671, 478)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 204)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.GroupPoznamka
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(669, 272)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GroupPoznamka, Me.GroupCisla, Me.GroupAdresy, Me.LayoutControlGroup2, Me.LayoutControlGroup7, Me.GroupPrilohy, Me.LayControlOsvedceniaOsoba, Me.LayoutControlGroupPracovnezaradenia})
        '
        'GroupPoznamka
        '
        Me.GroupPoznamka.CaptionImageOptions.Image = CType(resources.GetObject("GroupPoznamka.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupPoznamka, "GroupPoznamka")
        Me.GroupPoznamka.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7})
        Me.GroupPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.GroupPoznamka.Name = "GroupPoznamka"
        Me.GroupPoznamka.OptionsItemText.TextToControlDistance = 5
        Me.GroupPoznamka.Size = New System.Drawing.Size(665, 242)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.RtFpanelPoznamka
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(665, 242)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'GroupCisla
        '
        Me.GroupCisla.CaptionImageOptions.Image = CType(resources.GetObject("GroupCisla.CaptionImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.GroupCisla, "GroupCisla")
        Me.GroupCisla.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem11})
        Me.GroupCisla.Location = New System.Drawing.Point(0, 0)
        Me.GroupCisla.Name = "GroupCisla"
        Me.GroupCisla.OptionsItemText.TextToControlDistance = 5
        Me.GroupCisla.Size = New System.Drawing.Size(665, 242)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.UPanelCisla
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 0)
    End Sub

End Class
