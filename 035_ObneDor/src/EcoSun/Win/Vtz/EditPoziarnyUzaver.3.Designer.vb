Namespace EcoSun.Win.Vtz
Partial Public Class EditPoziarnyUzaver
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPoziarnyUzaver))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim GridLookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim GridLookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim GridLookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridZoznamDokumetnacie1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridZoznamDokumetnacie1.ChangeColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataSource = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DataTypeCollection = Nothing
        Me.UPanelGridZoznamDokumetnacie1.DC_Postfix = ""
        Me.UPanelGridZoznamDokumetnacie1.filteringUIContext = Nothing
        Me.UPanelGridZoznamDokumetnacie1.FormatColumnsDict = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridID = Nothing
        Me.UPanelGridZoznamDokumetnacie1.GridStatusBar = 0
        Me.UPanelGridZoznamDokumetnacie1.IsLinqDatasource = False
        Me.UPanelGridZoznamDokumetnacie1.jePrezeraciMod = False
        Me.UPanelGridZoznamDokumetnacie1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridZoznamDokumetnacie1, "UPanelGridZoznamDokumetnacie1")
        Me.UPanelGridZoznamDokumetnacie1.MaSumary = False
        Me.UPanelGridZoznamDokumetnacie1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NedavatMesiacDoTextu = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Oid = ""
        Me.UPanelGridZoznamDokumetnacie1.oStlpceHelper = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PomObjectType = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
        Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.SpravcaRozlozeni = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFix = Nothing
        Me.UPanelGridZoznamDokumetnacie1.StlpcePostFixPivot = Nothing
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
        Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
        Me.UPanelGridZoznamDokumetnacie1.ZobrazitBarNadpis = True
        '
        'UPanelGridPolozkyZariadenia1
        '
        Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPolozkyZariadenia1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPolozkyZariadenia1.ChangeColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia1.DataObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia1.DataSource = Nothing
        Me.UPanelGridPolozkyZariadenia1.DataTypeCollection = Nothing
        Me.UPanelGridPolozkyZariadenia1.DC_Postfix = ""
        Me.UPanelGridPolozkyZariadenia1.filteringUIContext = Nothing
        Me.UPanelGridPolozkyZariadenia1.FormatColumnsDict = Nothing
        Me.UPanelGridPolozkyZariadenia1.GridID = Nothing
        Me.UPanelGridPolozkyZariadenia1.GridStatusBar = 0
        Me.UPanelGridPolozkyZariadenia1.IsLinqDatasource = False
        Me.UPanelGridPolozkyZariadenia1.jePrezeraciMod = False
        Me.UPanelGridPolozkyZariadenia1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPolozkyZariadenia1, "UPanelGridPolozkyZariadenia1")
        Me.UPanelGridPolozkyZariadenia1.MaSumary = False
        Me.UPanelGridPolozkyZariadenia1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
        Me.UPanelGridPolozkyZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia1.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia1.NedavatMesiacDoTextu = False
        Me.UPanelGridPolozkyZariadenia1.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia1.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyZariadenia1.Oid = ""
        Me.UPanelGridPolozkyZariadenia1.oStlpceHelper = Nothing
        Me.UPanelGridPolozkyZariadenia1.ParentPanel = Nothing
        Me.UPanelGridPolozkyZariadenia1.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia1.PomObjectType = Nothing
        Me.UPanelGridPolozkyZariadenia1.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia1.PriamaTlac = False
        Me.UPanelGridPolozkyZariadenia1.QuickSearchEnabled = False
        Me.UPanelGridPolozkyZariadenia1.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia1.RokVisible = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPolozkyZariadenia1.StlpcePostFix = Nothing
        Me.UPanelGridPolozkyZariadenia1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPolozkyZariadenia1.Uow = Nothing
        Me.UPanelGridPolozkyZariadenia1.UseQuickSearch = True
        Me.UPanelGridPolozkyZariadenia1.ZakazKopia = False
        Me.UPanelGridPolozkyZariadenia1.ZobrazitBarNadpis = True
        '
        'BDateEditDatumVyroby
        '
        resources.ApplyResources(Me.BDateEditDatumVyroby, "BDateEditDatumVyroby")
        Me.BDateEditDatumVyroby.EnterIndex = 0
        Me.BDateEditDatumVyroby.EnterMoveNextControl = True
        Me.BDateEditDatumVyroby.EnterStop = False
        Me.BDateEditDatumVyroby.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVyroby.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumVyroby.Name = "BDateEditDatumVyroby"
        Me.BDateEditDatumVyroby.NoUpAndDown = True
        Me.BDateEditDatumVyroby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumVyroby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVyroby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVyroby.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumVyroby.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumVyroby.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumVyroby.Properties.Mask.EditMask = resources.GetString("BDateEditDatumVyroby.Properties.Mask.EditMask")
        Me.BDateEditDatumVyroby.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumVyroby.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumVyroby.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumVyroby.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVyroby.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumZaradenia
        '
        resources.ApplyResources(Me.BDateEditDatumZaradenia, "BDateEditDatumZaradenia")
        Me.BDateEditDatumZaradenia.EnterIndex = 0
        Me.BDateEditDatumZaradenia.EnterMoveNextControl = True
        Me.BDateEditDatumZaradenia.EnterStop = False
        Me.BDateEditDatumZaradenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumZaradenia.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumZaradenia.Name = "BDateEditDatumZaradenia"
        Me.BDateEditDatumZaradenia.NoUpAndDown = True
        Me.BDateEditDatumZaradenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'UPanelGridPrehliadky1
        '
        Me.UPanelGridPrehliadky1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky1.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPrehliadky1.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.DataObjectType = Nothing
        Me.UPanelGridPrehliadky1.DataSource = Nothing
        Me.UPanelGridPrehliadky1.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky1.DC_Postfix = ""
        Me.UPanelGridPrehliadky1.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky1.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky1.GridID = Nothing
        Me.UPanelGridPrehliadky1.GridStatusBar = 0
        Me.UPanelGridPrehliadky1.IsLinqDatasource = False
        Me.UPanelGridPrehliadky1.jePrezeraciMod = False
        Me.UPanelGridPrehliadky1.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky1, "UPanelGridPrehliadky1")
        Me.UPanelGridPrehliadky1.MaSumary = False
        Me.UPanelGridPrehliadky1.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPrehliadky1.Name = "UPanelGridPrehliadky1"
        Me.UPanelGridPrehliadky1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky1.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky1.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky1.NedavatMesiacDoTextu = False
        Me.UPanelGridPrehliadky1.NotSaveRestore = False
        Me.UPanelGridPrehliadky1.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky1.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky1.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky1.Oid = ""
        Me.UPanelGridPrehliadky1.oStlpceHelper = Nothing
        Me.UPanelGridPrehliadky1.ParentPanel = Nothing
        Me.UPanelGridPrehliadky1.PivotForm = Nothing
        Me.UPanelGridPrehliadky1.PomObjectType = Nothing
        Me.UPanelGridPrehliadky1.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky1.PriamaTlac = False
        Me.UPanelGridPrehliadky1.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky1.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky1.RokVisible = False
        Me.UPanelGridPrehliadky1.SchovavatTooBar = False
        Me.UPanelGridPrehliadky1.SchovavatZalozku = True
        Me.UPanelGridPrehliadky1.SpravcaRozlozeni = Nothing
        Me.UPanelGridPrehliadky1.StlpcePostFix = Nothing
        Me.UPanelGridPrehliadky1.StlpcePostFixPivot = Nothing
        Me.UPanelGridPrehliadky1.Uow = Nothing
        Me.UPanelGridPrehliadky1.UseQuickSearch = True
        Me.UPanelGridPrehliadky1.ZakazKopia = False
        Me.UPanelGridPrehliadky1.ZobrazitBarNadpis = True
        '
        'BLookUpEditXnoVyhotovenie
        '
        Me.BLookUpEditXnoVyhotovenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoVyhotovenie.DetailMember = Nothing
        Me.BLookUpEditXnoVyhotovenie.EditValueObject = Nothing
        Me.BLookUpEditXnoVyhotovenie.EnterIndex = 0
        Me.BLookUpEditXnoVyhotovenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoVyhotovenie.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoVyhotovenie.Funkcie = LookUpEditFunkcie1
        Me.BLookUpEditXnoVyhotovenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVyhotovenie, "BLookUpEditXnoVyhotovenie")
        Me.BLookUpEditXnoVyhotovenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVyhotovenie.Name = "BLookUpEditXnoVyhotovenie"
        Me.BLookUpEditXnoVyhotovenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVyhotovenie.NoUpAndDown = True
        Me.BLookUpEditXnoVyhotovenie.ParentObject = Nothing
        Me.BLookUpEditXnoVyhotovenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoVyhotovenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoVyhotovenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoVyhotovenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVyhotovenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVyhotovenie.Properties.NullText = resources.GetString("BLookUpEditXnoVyhotovenie.Properties.NullText")
        Me.BLookUpEditXnoVyhotovenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVyhotovenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoVyhotovenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoVyhotovenie.VypniNovy = False
        Me.BLookUpEditXnoVyhotovenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPoziarnaOdolnost
        '
        Me.BLookUpEditXnoPoziarnaOdolnost.DajLenPrezeranie = False
        Me.BLookUpEditXnoPoziarnaOdolnost.DetailMember = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.EditValueObject = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.EnterIndex = 0
        Me.BLookUpEditXnoPoziarnaOdolnost.EnterMoveNextControl = True
        Me.BLookUpEditXnoPoziarnaOdolnost.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditXnoPoziarnaOdolnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPoziarnaOdolnost, "BLookUpEditXnoPoziarnaOdolnost")
        Me.BLookUpEditXnoPoziarnaOdolnost.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPoziarnaOdolnost.Name = "BLookUpEditXnoPoziarnaOdolnost"
        Me.BLookUpEditXnoPoziarnaOdolnost.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPoziarnaOdolnost.NoUpAndDown = True
        Me.BLookUpEditXnoPoziarnaOdolnost.ParentObject = Nothing
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPoziarnaOdolnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoPoziarnaOdolnost.Properties.NullText = resources.GetString("BLookUpEditXnoPoziarnaOdolnost.Properties.NullText")
        Me.BLookUpEditXnoPoziarnaOdolnost.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniEditTlacitka = True
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniGridTlacitko = False
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniNovy = False
        Me.BLookUpEditXnoPoziarnaOdolnost.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopisStavu
        '
        Me.BTextEditPopisStavu.EnterIndex = 0
        Me.BTextEditPopisStavu.EnterMoveNextControl = True
        Me.BTextEditPopisStavu.EnterStop = False
        Me.BTextEditPopisStavu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopisStavu, "BTextEditPopisStavu")
        Me.BTextEditPopisStavu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopisStavu.Name = "BTextEditPopisStavu"
        Me.BTextEditPopisStavu.NoUpAndDown = True
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVyhovujePrevadzke
        '
        Me.BCheckEditVyhovujePrevadzke.EnterIndex = 0
        Me.BCheckEditVyhovujePrevadzke.EnterMoveNextControl = True
        Me.BCheckEditVyhovujePrevadzke.EnterStop = False
        Me.BCheckEditVyhovujePrevadzke.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVyhovujePrevadzke, "BCheckEditVyhovujePrevadzke")
        Me.BCheckEditVyhovujePrevadzke.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVyhovujePrevadzke.Name = "BCheckEditVyhovujePrevadzke"
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = resources.GetString("BCheckEditVyhovujePrevadzke.Properties.Caption")
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie3
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniNovy = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BCheckEditkovanie
        '
        Me.BCheckEditkovanie.EnterIndex = 0
        Me.BCheckEditkovanie.EnterMoveNextControl = True
        Me.BCheckEditkovanie.EnterStop = False
        Me.BCheckEditkovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditkovanie, "BCheckEditkovanie")
        Me.BCheckEditkovanie.MenuManager = Me.BarManagerEdit
        Me.BCheckEditkovanie.Name = "BCheckEditkovanie"
        Me.BCheckEditkovanie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditkovanie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditkovanie.Properties.Caption = resources.GetString("BCheckEditkovanie.Properties.Caption")
        Me.BCheckEditkovanie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKoordinator
        '
        Me.BCheckEditKoordinator.EnterIndex = 0
        Me.BCheckEditKoordinator.EnterMoveNextControl = True
        Me.BCheckEditKoordinator.EnterStop = False
        Me.BCheckEditKoordinator.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKoordinator, "BCheckEditKoordinator")
        Me.BCheckEditKoordinator.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKoordinator.Name = "BCheckEditKoordinator"
        Me.BCheckEditKoordinator.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditKoordinator.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditKoordinator.Properties.Caption = resources.GetString("BCheckEditKoordinator.Properties.Caption")
        Me.BCheckEditKoordinator.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSamozatvarac
        '
        Me.BCheckEditSamozatvarac.EnterIndex = 0
        Me.BCheckEditSamozatvarac.EnterMoveNextControl = True
        Me.BCheckEditSamozatvarac.EnterStop = False
        Me.BCheckEditSamozatvarac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSamozatvarac, "BCheckEditSamozatvarac")
        Me.BCheckEditSamozatvarac.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSamozatvarac.Name = "BCheckEditSamozatvarac"
        Me.BCheckEditSamozatvarac.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSamozatvarac.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSamozatvarac.Properties.Caption = resources.GetString("BCheckEditSamozatvarac.Properties.Caption")
        Me.BCheckEditSamozatvarac.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoVyrobca
        '
        Me.BGridLookUpEditXnoVyrobca.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoVyrobca, "BGridLookUpEditXnoVyrobca")
        Me.BGridLookUpEditXnoVyrobca.EditValueObject = Nothing
        Me.BGridLookUpEditXnoVyrobca.EnterIndex = 0
        Me.BGridLookUpEditXnoVyrobca.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoVyrobca.EnterStop = False
        GridLookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoVyrobca.Funkcie = GridLookUpEditFunkcie3
        Me.BGridLookUpEditXnoVyrobca.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoVyrobca.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoVyrobca.Name = "BGridLookUpEditXnoVyrobca"
        Me.BGridLookUpEditXnoVyrobca.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoVyrobca.NoUpAndDown = False
        Me.BGridLookUpEditXnoVyrobca.ParentObject = Nothing
        Me.BGridLookUpEditXnoVyrobca.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoVyrobca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoVyrobca.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoVyrobca.Properties.NullText = resources.GetString("BGridLookUpEditXnoVyrobca.Properties.NullText")
        Me.BGridLookUpEditXnoVyrobca.Properties.PopupView = Me.GridView2
        Me.BGridLookUpEditXnoVyrobca.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoVyrobca.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoVyrobca.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoVyrobca.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        LookUpEditFunkcie6.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie6
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniNovy = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie4
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
        Me.BLookUpEditXnoZodpovedny.VypniNovy = False
        Me.BLookUpEditXnoZodpovedny.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        GridLookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = GridLookUpEditFunkcie2
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie5
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniNovy = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        GridLookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = GridLookUpEditFunkcie4
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoOrganizacia.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BTextPoznamkaZariadenia
        '
        Me.BTextPoznamkaZariadenia.EnterIndex = 0
        Me.BTextPoznamkaZariadenia.EnterMoveNextControl = True
        Me.BTextPoznamkaZariadenia.EnterStop = False
        Me.BTextPoznamkaZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoznamkaZariadenia, "BTextPoznamkaZariadenia")
        Me.BTextPoznamkaZariadenia.MenuManager = Me.BarManagerEdit
        Me.BTextPoznamkaZariadenia.Name = "BTextPoznamkaZariadenia"
        Me.BTextPoznamkaZariadenia.NoUpAndDown = True
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextPoznamkaZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
    End Sub

End Class
End Namespace
