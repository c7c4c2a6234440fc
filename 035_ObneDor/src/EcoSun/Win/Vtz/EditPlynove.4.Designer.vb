Namespace EcoSun.Win.Vtz
Partial Class EditPlynove
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlynove))
        Dim LookUpEditFunkcie51 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie48 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie36 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie37 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie32 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie12 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie21 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie38 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPorucha
        '
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPorucha.ChangeColumnsDict = Nothing
        Me.UPanelGridPorucha.DataObjectType = Nothing
        Me.UPanelGridPorucha.DataSource = Nothing
        Me.UPanelGridPorucha.DataTypeCollection = Nothing
        Me.UPanelGridPorucha.DC_Postfix = ""
        Me.UPanelGridPorucha.filteringUIContext = Nothing
        Me.UPanelGridPorucha.FormatColumnsDict = Nothing
        Me.UPanelGridPorucha.GridID = Nothing
        Me.UPanelGridPorucha.GridStatusBar = 0
        Me.UPanelGridPorucha.IsLinqDatasource = False
        Me.UPanelGridPorucha.jePrezeraciMod = False
        Me.UPanelGridPorucha.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPorucha, "UPanelGridPorucha")
        Me.UPanelGridPorucha.MaSumary = False
        Me.UPanelGridPorucha.Name = "UPanelGridPorucha"
        Me.UPanelGridPorucha.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPorucha.NechcemNacitavatPohlady = False
        Me.UPanelGridPorucha.NechcemSpravuFiltrov = False
        Me.UPanelGridPorucha.NotSaveRestore = False
        Me.UPanelGridPorucha.oAplikaciaData = Nothing
        Me.UPanelGridPorucha.oAplikaciaWin = Nothing
        Me.UPanelGridPorucha.ObdobiePanelu = Nothing
        Me.UPanelGridPorucha.ParentPanel = Nothing
        Me.UPanelGridPorucha.PivotForm = Nothing
        Me.UPanelGridPorucha.PovolDragDropNaPaneli = False
        Me.UPanelGridPorucha.PriamaTlac = False
        Me.UPanelGridPorucha.QuickSearchEnabled = False
        Me.UPanelGridPorucha.RiadkovaEditacia = False
        Me.UPanelGridPorucha.RokVisible = False
        Me.UPanelGridPorucha.SchovavatTooBar = False
        Me.UPanelGridPorucha.SchovavatZalozku = True
        Me.UPanelGridPorucha.Uow = Nothing
        Me.UPanelGridPorucha.UseQuickSearch = True
        Me.UPanelGridPorucha.ZakazKopia = False
        '
        'UPanelGridZoznamDokumetnacie1
        '
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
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
        Me.UPanelGridZoznamDokumetnacie1.Name = "UPanelGridZoznamDokumetnacie1"
        Me.UPanelGridZoznamDokumetnacie1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridZoznamDokumetnacie1.NechcemNacitavatPohlady = False
        Me.UPanelGridZoznamDokumetnacie1.NechcemSpravuFiltrov = False
        Me.UPanelGridZoznamDokumetnacie1.NotSaveRestore = False
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaData = Nothing
        Me.UPanelGridZoznamDokumetnacie1.oAplikaciaWin = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ObdobiePanelu = Nothing
        Me.UPanelGridZoznamDokumetnacie1.ParentPanel = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PivotForm = Nothing
        Me.UPanelGridZoznamDokumetnacie1.PovolDragDropNaPaneli = False
        Me.UPanelGridZoznamDokumetnacie1.PriamaTlac = False
        Me.UPanelGridZoznamDokumetnacie1.QuickSearchEnabled = False
        Me.UPanelGridZoznamDokumetnacie1.RiadkovaEditacia = False
        Me.UPanelGridZoznamDokumetnacie1.RokVisible = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatTooBar = False
        Me.UPanelGridZoznamDokumetnacie1.SchovavatZalozku = False
        Me.UPanelGridZoznamDokumetnacie1.Uow = Nothing
        Me.UPanelGridZoznamDokumetnacie1.UseQuickSearch = True
        Me.UPanelGridZoznamDokumetnacie1.ZakazKopia = False
        '
        'BTextEditDruhPlynu
        '
        Me.BTextEditDruhPlynu.EnterIndex = 0
        Me.BTextEditDruhPlynu.EnterMoveNextControl = True
        Me.BTextEditDruhPlynu.EnterStop = False
        Me.BTextEditDruhPlynu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhPlynu, "BTextEditDruhPlynu")
        Me.BTextEditDruhPlynu.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhPlynu.Name = "BTextEditDruhPlynu"
        Me.BTextEditDruhPlynu.NoUpAndDown = True
        Me.BTextEditDruhPlynu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruhPlynu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDruhPlynu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPlynu.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPlynu.StyleController = Me.BLayoutControl1
        '
        'UPanelGridPolozkyZariadenia1
        '
        Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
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
        Me.UPanelGridPolozkyZariadenia1.Name = "UPanelGridPolozkyZariadenia1"
        Me.UPanelGridPolozkyZariadenia1.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPolozkyZariadenia1.NechcemNacitavatPohlady = False
        Me.UPanelGridPolozkyZariadenia1.NechcemSpravuFiltrov = False
        Me.UPanelGridPolozkyZariadenia1.NotSaveRestore = False
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaData = Nothing
        Me.UPanelGridPolozkyZariadenia1.oAplikaciaWin = Nothing
        Me.UPanelGridPolozkyZariadenia1.ObdobiePanelu = Nothing
        Me.UPanelGridPolozkyZariadenia1.ParentPanel = Nothing
        Me.UPanelGridPolozkyZariadenia1.PivotForm = Nothing
        Me.UPanelGridPolozkyZariadenia1.PovolDragDropNaPaneli = False
        Me.UPanelGridPolozkyZariadenia1.PriamaTlac = False
        Me.UPanelGridPolozkyZariadenia1.QuickSearchEnabled = False
        Me.UPanelGridPolozkyZariadenia1.RiadkovaEditacia = False
        Me.UPanelGridPolozkyZariadenia1.RokVisible = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatTooBar = False
        Me.UPanelGridPolozkyZariadenia1.SchovavatZalozku = False
        Me.UPanelGridPolozkyZariadenia1.Uow = Nothing
        Me.UPanelGridPolozkyZariadenia1.UseQuickSearch = True
        Me.UPanelGridPolozkyZariadenia1.ZakazKopia = False
        '
        'UPanelGridDefiniciaPrehliadok
        '
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridDefiniciaPrehliadok.ChangeColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataObjectType = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataSource = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DataTypeCollection = Nothing
        Me.UPanelGridDefiniciaPrehliadok.DC_Postfix = ""
        Me.UPanelGridDefiniciaPrehliadok.filteringUIContext = Nothing
        Me.UPanelGridDefiniciaPrehliadok.FormatColumnsDict = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridID = Nothing
        Me.UPanelGridDefiniciaPrehliadok.GridStatusBar = 0
        Me.UPanelGridDefiniciaPrehliadok.IsLinqDatasource = False
        Me.UPanelGridDefiniciaPrehliadok.jePrezeraciMod = False
        Me.UPanelGridDefiniciaPrehliadok.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridDefiniciaPrehliadok, "UPanelGridDefiniciaPrehliadok")
        Me.UPanelGridDefiniciaPrehliadok.MaSumary = False
        Me.UPanelGridDefiniciaPrehliadok.Name = "UPanelGridDefiniciaPrehliadok"
        Me.UPanelGridDefiniciaPrehliadok.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridDefiniciaPrehliadok.NechcemNacitavatPohlady = False
        Me.UPanelGridDefiniciaPrehliadok.NechcemSpravuFiltrov = False
        Me.UPanelGridDefiniciaPrehliadok.NotSaveRestore = False
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaData = Nothing
        Me.UPanelGridDefiniciaPrehliadok.oAplikaciaWin = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ObdobiePanelu = Nothing
        Me.UPanelGridDefiniciaPrehliadok.ParentPanel = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PivotForm = Nothing
        Me.UPanelGridDefiniciaPrehliadok.PovolDragDropNaPaneli = False
        Me.UPanelGridDefiniciaPrehliadok.PriamaTlac = False
        Me.UPanelGridDefiniciaPrehliadok.QuickSearchEnabled = False
        Me.UPanelGridDefiniciaPrehliadok.RiadkovaEditacia = False
        Me.UPanelGridDefiniciaPrehliadok.RokVisible = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatTooBar = False
        Me.UPanelGridDefiniciaPrehliadok.SchovavatZalozku = True
        Me.UPanelGridDefiniciaPrehliadok.Uow = Nothing
        Me.UPanelGridDefiniciaPrehliadok.UseQuickSearch = True
        Me.UPanelGridDefiniciaPrehliadok.ZakazKopia = False
        '
        'BSimpleButtonDefiniciaPrehliadok
        '
        Me.BSimpleButtonDefiniciaPrehliadok.EnterIndex = 0
        Me.BSimpleButtonDefiniciaPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonDefiniciaPrehliadok.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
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
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumZaradenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumZaradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumZaradenia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumZaradenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumZaradenia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumZaradenia.Properties.Mask.EditMask = resources.GetString("BDateEditDatumZaradenia.Properties.Mask.EditMask")
        Me.BDateEditDatumZaradenia.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumZaradenia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumZaradenia.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumZaradenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumZaradenia.StyleController = Me.BLayoutControl1
        '
        'UPanelGridPrehliadky
        '
        Me.UPanelGridPrehliadky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPrehliadky.ChangeColumnsDict = Nothing
        Me.UPanelGridPrehliadky.DataObjectType = Nothing
        Me.UPanelGridPrehliadky.DataSource = Nothing
        Me.UPanelGridPrehliadky.DataTypeCollection = Nothing
        Me.UPanelGridPrehliadky.DC_Postfix = ""
        Me.UPanelGridPrehliadky.filteringUIContext = Nothing
        Me.UPanelGridPrehliadky.FormatColumnsDict = Nothing
        Me.UPanelGridPrehliadky.GridID = Nothing
        Me.UPanelGridPrehliadky.GridStatusBar = 0
        Me.UPanelGridPrehliadky.IsLinqDatasource = False
        Me.UPanelGridPrehliadky.jePrezeraciMod = False
        Me.UPanelGridPrehliadky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPrehliadky, "UPanelGridPrehliadky")
        Me.UPanelGridPrehliadky.MaSumary = False
        Me.UPanelGridPrehliadky.Name = "UPanelGridPrehliadky"
        Me.UPanelGridPrehliadky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPrehliadky.NechcemNacitavatPohlady = False
        Me.UPanelGridPrehliadky.NechcemSpravuFiltrov = False
        Me.UPanelGridPrehliadky.NotSaveRestore = False
        Me.UPanelGridPrehliadky.oAplikaciaData = Nothing
        Me.UPanelGridPrehliadky.oAplikaciaWin = Nothing
        Me.UPanelGridPrehliadky.ObdobiePanelu = Nothing
        Me.UPanelGridPrehliadky.ParentPanel = Nothing
        Me.UPanelGridPrehliadky.PivotForm = Nothing
        Me.UPanelGridPrehliadky.PovolDragDropNaPaneli = False
        Me.UPanelGridPrehliadky.PriamaTlac = False
        Me.UPanelGridPrehliadky.QuickSearchEnabled = False
        Me.UPanelGridPrehliadky.RiadkovaEditacia = False
        Me.UPanelGridPrehliadky.RokVisible = False
        Me.UPanelGridPrehliadky.SchovavatTooBar = False
        Me.UPanelGridPrehliadky.SchovavatZalozku = True
        Me.UPanelGridPrehliadky.Uow = Nothing
        Me.UPanelGridPrehliadky.UseQuickSearch = True
        Me.UPanelGridPrehliadky.ZakazKopia = False
        '
        'BTextEditUmiestnenieText
        '
        Me.BTextEditUmiestnenieText.EnterIndex = 0
        Me.BTextEditUmiestnenieText.EnterMoveNextControl = True
        Me.BTextEditUmiestnenieText.EnterStop = False
        Me.BTextEditUmiestnenieText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUmiestnenieText, "BTextEditUmiestnenieText")
        Me.BTextEditUmiestnenieText.MenuManager = Me.BarManagerEdit
        Me.BTextEditUmiestnenieText.Name = "BTextEditUmiestnenieText"
        Me.BTextEditUmiestnenieText.NoUpAndDown = True
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditUmiestnenieText.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditUmiestnenieText.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditUmiestnenieText.ReadOnlyKeepNormalColors = True
        Me.BTextEditUmiestnenieText.StyleController = Me.BLayoutControl1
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
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEditVyhovujePrevadzke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditVyhovujePrevadzke.Properties.Caption = resources.GetString("BCheckEditVyhovujePrevadzke.Properties.Caption")
        Me.BCheckEditVyhovujePrevadzke.StyleController = Me.BLayoutControl1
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
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopisStavu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopisStavu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopisStavu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisStavu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoStav
        '
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie51.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie51
        Me.BLookUpEditXnoStav.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoStav, "BLookUpEditXnoStav")
        Me.BLookUpEditXnoStav.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoStav.Name = "BLookUpEditXnoStav"
        Me.BLookUpEditXnoStav.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoStav.NoUpAndDown = True
        Me.BLookUpEditXnoStav.ParentObject = Nothing
        Me.BLookUpEditXnoStav.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoStav.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoStav.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoStav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoStav.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoStav.Properties.NullText = resources.GetString("BLookUpEditXnoStav.Properties.NullText")
        Me.BLookUpEditXnoStav.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoStav.VypniEditTlacitka = True
        Me.BLookUpEditXnoStav.VypniGridTlacitko = False
        Me.BLookUpEditXnoStav.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoZodpovedny
        '
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie48.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie48
        Me.BLookUpEditXnoZodpovedny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZodpovedny, "BLookUpEditXnoZodpovedny")
        Me.BLookUpEditXnoZodpovedny.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZodpovedny.Name = "BLookUpEditXnoZodpovedny"
        Me.BLookUpEditXnoZodpovedny.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZodpovedny.NoUpAndDown = True
        Me.BLookUpEditXnoZodpovedny.ParentObject = Nothing
        Me.BLookUpEditXnoZodpovedny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZodpovedny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZodpovedny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZodpovedny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZodpovedny.Properties.NullText = resources.GetString("BLookUpEditXnoZodpovedny.Properties.NullText")
        Me.BLookUpEditXnoZodpovedny.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZodpovedny.VypniEditTlacitka = True
        Me.BLookUpEditXnoZodpovedny.VypniGridTlacitko = False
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
        LookUpEditFunkcie36.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie36
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoPrevadzka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPrevadzka.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoPrevadzka.Properties.NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        Me.BGridLookUpEditXnoPrevadzka.Properties.View = Me.GridView1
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
        'BLookUpEditXnoZariadenieElektricke
        '
        Me.BLookUpEditXnoZariadenieElektricke.DajLenPrezeranie = False
        Me.BLookUpEditXnoZariadenieElektricke.DetailMember = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.EditValueObject = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.EnterIndex = 0
        Me.BLookUpEditXnoZariadenieElektricke.EnterMoveNextControl = True
        Me.BLookUpEditXnoZariadenieElektricke.EnterStop = False
        LookUpEditFunkcie37.LookUpEdit = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.Funkcie = LookUpEditFunkcie37
        Me.BLookUpEditXnoZariadenieElektricke.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoZariadenieElektricke, "BLookUpEditXnoZariadenieElektricke")
        Me.BLookUpEditXnoZariadenieElektricke.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoZariadenieElektricke.Name = "BLookUpEditXnoZariadenieElektricke"
        Me.BLookUpEditXnoZariadenieElektricke.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoZariadenieElektricke.NoUpAndDown = True
        Me.BLookUpEditXnoZariadenieElektricke.ParentObject = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoZariadenieElektricke.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoZariadenieElektricke.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoZariadenieElektricke.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoZariadenieElektricke.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoZariadenieElektricke.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoZariadenieElektricke.Properties.NullText = resources.GetString("BLookUpEditXnoZariadenieElektricke.Properties.NullText")
        Me.BLookUpEditXnoZariadenieElektricke.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoZariadenieElektricke.VypniEditTlacitka = False
        Me.BLookUpEditXnoZariadenieElektricke.VypniGridTlacitko = False
        Me.BLookUpEditXnoZariadenieElektricke.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoSkupinaDruh
        '
        Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
        LookUpEditFunkcie32.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie32
        Me.BLookUpEditXnoSkupinaDruh.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoSkupinaDruh, "BLookUpEditXnoSkupinaDruh")
        Me.BLookUpEditXnoSkupinaDruh.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoSkupinaDruh.Name = "BLookUpEditXnoSkupinaDruh"
        Me.BLookUpEditXnoSkupinaDruh.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoSkupinaDruh.NoUpAndDown = True
        Me.BLookUpEditXnoSkupinaDruh.ParentObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoSkupinaDruh.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoSkupinaDruh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoSkupinaDruh.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoSkupinaDruh.Properties.NullText = resources.GetString("BLookUpEditXnoSkupinaDruh.Properties.NullText")
        Me.BLookUpEditXnoSkupinaDruh.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoSkupinaDruh.VypniEditTlacitka = True
        Me.BLookUpEditXnoSkupinaDruh.VypniGridTlacitko = False
        Me.BLookUpEditXnoSkupinaDruh.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        LookUpEditFunkcie12.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie12
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoDruhZariadenia, "BLookUpEditXnoDruhZariadenia")
        Me.BLookUpEditXnoDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhZariadenia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhZariadenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhZariadenia.Properties.NullText = resources.GetString("BLookUpEditXnoDruhZariadenia.Properties.NullText")
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoUmiestnenie
        '
        Me.BLookUpEditXnoUmiestnenie.DajLenPrezeranie = False
        Me.BLookUpEditXnoUmiestnenie.DetailMember = Nothing
        Me.BLookUpEditXnoUmiestnenie.EditValueObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.EnterIndex = 0
        Me.BLookUpEditXnoUmiestnenie.EnterMoveNextControl = True
        Me.BLookUpEditXnoUmiestnenie.EnterStop = False
        LookUpEditFunkcie21.LookUpEdit = Nothing
        Me.BLookUpEditXnoUmiestnenie.Funkcie = LookUpEditFunkcie21
        Me.BLookUpEditXnoUmiestnenie.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditXnoUmiestnenie, "BLookUpEditXnoUmiestnenie")
        Me.BLookUpEditXnoUmiestnenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoUmiestnenie.Name = "BLookUpEditXnoUmiestnenie"
        Me.BLookUpEditXnoUmiestnenie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUmiestnenie.NoUpAndDown = True
        Me.BLookUpEditXnoUmiestnenie.ParentObject = Nothing
        Me.BLookUpEditXnoUmiestnenie.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        '
        'BGridLookUpEditXnoOrganizacia
        '
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        LookUpEditFunkcie38.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie38
        Me.BGridLookUpEditXnoOrganizacia.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXnoOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoOrganizacia.Name = "BGridLookUpEditXnoOrganizacia"
        Me.BGridLookUpEditXnoOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditXnoOrganizacia.ParentObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXnoOrganizacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoOrganizacia.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXnoOrganizacia.Properties.NullText = resources.GetString("BGridLookUpEditXnoOrganizacia.Properties.NullText")
        Me.BGridLookUpEditXnoOrganizacia.Properties.View = Me.BGridLookUpEditXno1View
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
        'UPanelGridObrazky
        '
        Me.UPanelGridObrazky.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridObrazky.ChangeColumnsDict = Nothing
        Me.UPanelGridObrazky.DataObjectType = Nothing
        Me.UPanelGridObrazky.DataSource = Nothing
        Me.UPanelGridObrazky.DataTypeCollection = Nothing
        Me.UPanelGridObrazky.DC_Postfix = ""
        Me.UPanelGridObrazky.filteringUIContext = Nothing
        Me.UPanelGridObrazky.FormatColumnsDict = Nothing
        Me.UPanelGridObrazky.GridID = Nothing
        Me.UPanelGridObrazky.GridStatusBar = 0
        Me.UPanelGridObrazky.IsLinqDatasource = False
        Me.UPanelGridObrazky.jePrezeraciMod = False
        Me.UPanelGridObrazky.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridObrazky, "UPanelGridObrazky")
        Me.UPanelGridObrazky.MaSumary = False
        Me.UPanelGridObrazky.Name = "UPanelGridObrazky"
        Me.UPanelGridObrazky.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridObrazky.NechcemNacitavatPohlady = False
        Me.UPanelGridObrazky.NechcemSpravuFiltrov = False
        Me.UPanelGridObrazky.NotSaveRestore = False
        Me.UPanelGridObrazky.oAplikaciaData = Nothing
        Me.UPanelGridObrazky.oAplikaciaWin = Nothing
        Me.UPanelGridObrazky.ObdobiePanelu = Nothing
        Me.UPanelGridObrazky.ParentForm1 = Me
        Me.UPanelGridObrazky.ParentPanel = Nothing
        Me.UPanelGridObrazky.PivotForm = Nothing
        Me.UPanelGridObrazky.PovolDragDropNaPaneli = False
        Me.UPanelGridObrazky.PriamaTlac = False
        Me.UPanelGridObrazky.QuickSearchEnabled = False
        Me.UPanelGridObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBox1
        Me.UPanelGridObrazky.RiadkovaEditacia = False
        Me.UPanelGridObrazky.RokVisible = False
        Me.UPanelGridObrazky.SchovavatTooBar = False
        Me.UPanelGridObrazky.SchovavatZalozku = False
        Me.UPanelGridObrazky.Uow = Nothing
        Me.UPanelGridObrazky.UseQuickSearch = True
        Me.UPanelGridObrazky.ZakazKopia = False
        '
        'RepositoryItemComboBox1
        '
        resources.ApplyResources(Me.RepositoryItemComboBox1, "RepositoryItemComboBox1")
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBox1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBox1.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBox1.Items"), resources.GetString("RepositoryItemComboBox1.Items1")})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'RtFpanel1
        '
        resources.ApplyResources(Me.RtFpanel1, "RtFpanel1")
        Me.RtFpanel1.Name = "RtFpanel1"
        Me.RtFpanel1.ParentPanel = Nothing
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.ChangeColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.DataObjectType = Nothing
        Me.UPanelGridFilePrilohy.DataSource = Nothing
        Me.UPanelGridFilePrilohy.DataTypeCollection = Nothing
        Me.UPanelGridFilePrilohy.DC_Postfix = ""
        Me.UPanelGridFilePrilohy.filteringUIContext = Nothing
        Me.UPanelGridFilePrilohy.FormatColumnsDict = Nothing
        Me.UPanelGridFilePrilohy.GridID = Nothing
        Me.UPanelGridFilePrilohy.GridStatusBar = 0
        Me.UPanelGridFilePrilohy.IsLinqDatasource = False
        Me.UPanelGridFilePrilohy.jePrezeraciMod = False
        Me.UPanelGridFilePrilohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridFilePrilohy, "UPanelGridFilePrilohy")
        Me.UPanelGridFilePrilohy.MaSumary = False
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BTextEditObsahChladiva
        '
        Me.BTextEditObsahChladiva.EnterIndex = 0
        Me.BTextEditObsahChladiva.EnterMoveNextControl = True
        Me.BTextEditObsahChladiva.EnterStop = False
        Me.BTextEditObsahChladiva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObsahChladiva, "BTextEditObsahChladiva")
        Me.BTextEditObsahChladiva.MenuManager = Me.BarManagerEdit
        Me.BTextEditObsahChladiva.Name = "BTextEditObsahChladiva"
        Me.BTextEditObsahChladiva.NoUpAndDown = True
        Me.BTextEditObsahChladiva.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditObsahChladiva.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditObsahChladiva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditObsahChladiva.Properties.Mask.EditMask = resources.GetString("BTextEditObsahChladiva.Properties.Mask.EditMask")
        Me.BTextEditObsahChladiva.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditObsahChladiva.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditObsahChladiva.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditObsahChladiva.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditObsahChladiva.ReadOnlyKeepNormalColors = True
        Me.BTextEditObsahChladiva.StyleController = Me.BLayoutControl1
        '
        'BTextEditDlzkaPlynovodu
        '
        Me.BTextEditDlzkaPlynovodu.EnterIndex = 0
        Me.BTextEditDlzkaPlynovodu.EnterMoveNextControl = True
        Me.BTextEditDlzkaPlynovodu.EnterStop = False
        Me.BTextEditDlzkaPlynovodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDlzkaPlynovodu, "BTextEditDlzkaPlynovodu")
        Me.BTextEditDlzkaPlynovodu.MenuManager = Me.BarManagerEdit
        Me.BTextEditDlzkaPlynovodu.Name = "BTextEditDlzkaPlynovodu"
        Me.BTextEditDlzkaPlynovodu.NoUpAndDown = True
        Me.BTextEditDlzkaPlynovodu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDlzkaPlynovodu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDlzkaPlynovodu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDlzkaPlynovodu.Properties.Mask.EditMask = resources.GetString("BTextEditDlzkaPlynovodu.Properties.Mask.EditMask")
        Me.BTextEditDlzkaPlynovodu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditDlzkaPlynovodu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditDlzkaPlynovodu.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditDlzkaPlynovodu.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditDlzkaPlynovodu.ReadOnlyKeepNormalColors = True
        Me.BTextEditDlzkaPlynovodu.StyleController = Me.BLayoutControl1
        '
        'BTextEditPrietokPlynu
        '
        Me.BTextEditPrietokPlynu.EnterIndex = 0
        Me.BTextEditPrietokPlynu.EnterMoveNextControl = True
        Me.BTextEditPrietokPlynu.EnterStop = False
        Me.BTextEditPrietokPlynu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPrietokPlynu, "BTextEditPrietokPlynu")
        Me.BTextEditPrietokPlynu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPrietokPlynu.Name = "BTextEditPrietokPlynu"
        Me.BTextEditPrietokPlynu.NoUpAndDown = True
        Me.BTextEditPrietokPlynu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPrietokPlynu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPrietokPlynu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPrietokPlynu.Properties.DisplayFormat.FormatString = "n0"
        Me.BTextEditPrietokPlynu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPrietokPlynu.Properties.EditFormat.FormatString = "n0"
        Me.BTextEditPrietokPlynu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditPrietokPlynu.Properties.Mask.EditMask = resources.GetString("BTextEditPrietokPlynu.Properties.Mask.EditMask")
        Me.BTextEditPrietokPlynu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPrietokPlynu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPrietokPlynu.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPrietokPlynu.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPrietokPlynu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPrietokPlynu.StyleController = Me.BLayoutControl1
        '
        'BTextEditPretlakPlynu
        '
        Me.BTextEditPretlakPlynu.EnterIndex = 0
        Me.BTextEditPretlakPlynu.EnterMoveNextControl = True
        Me.BTextEditPretlakPlynu.EnterStop = False
        Me.BTextEditPretlakPlynu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPretlakPlynu, "BTextEditPretlakPlynu")
        Me.BTextEditPretlakPlynu.MenuManager = Me.BarManagerEdit
        Me.BTextEditPretlakPlynu.Name = "BTextEditPretlakPlynu"
        Me.BTextEditPretlakPlynu.NoUpAndDown = True
        Me.BTextEditPretlakPlynu.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPretlakPlynu.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPretlakPlynu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPretlakPlynu.Properties.Mask.EditMask = resources.GetString("BTextEditPretlakPlynu.Properties.Mask.EditMask")
        Me.BTextEditPretlakPlynu.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPretlakPlynu.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPretlakPlynu.Properties.Mask.UseMaskAsDisplayFormat = CType(resources.GetObject("BTextEditPretlakPlynu.Properties.Mask.UseMaskAsDisplayFormat"), Boolean)
        Me.BTextEditPretlakPlynu.ReadOnlyKeepNormalColors = True
        Me.BTextEditPretlakPlynu.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterMoveNextControl = True
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobca, "BTextEditVyrobca")
        Me.BTextEditVyrobca.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobca.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobca.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControl1
        '
        'BTextEditRokVyroby
        '
        Me.BTextEditRokVyroby.EnterIndex = 0
        Me.BTextEditRokVyroby.EnterMoveNextControl = True
        Me.BTextEditRokVyroby.EnterStop = False
        Me.BTextEditRokVyroby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRokVyroby, "BTextEditRokVyroby")
        Me.BTextEditRokVyroby.MenuManager = Me.BarManagerEdit
        Me.BTextEditRokVyroby.Name = "BTextEditRokVyroby"
        Me.BTextEditRokVyroby.NoUpAndDown = True
        Me.BTextEditRokVyroby.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditRokVyroby.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditRokVyroby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditRokVyroby.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokVyroby.StyleController = Me.BLayoutControl1
        '
        'BTextEditVyrobneCislo
        '
        Me.BTextEditVyrobneCislo.EnterIndex = 0
        Me.BTextEditVyrobneCislo.EnterMoveNextControl = True
        Me.BTextEditVyrobneCislo.EnterStop = False
        Me.BTextEditVyrobneCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyrobneCislo, "BTextEditVyrobneCislo")
        Me.BTextEditVyrobneCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyrobneCislo.Name = "BTextEditVyrobneCislo"
        Me.BTextEditVyrobneCislo.NoUpAndDown = True
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyrobneCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyrobneCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyrobneCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobneCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterIndex = 0
        Me.BTextEditTypoveOznacenie.EnterMoveNextControl = True
        Me.BTextEditTypoveOznacenie.EnterStop = False
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTypoveOznacenie, "BTextEditTypoveOznacenie")
        Me.BTextEditTypoveOznacenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.NoUpAndDown = True
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTypoveOznacenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTypoveOznacenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTypoveOznacenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControl1
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditEvidCislo
        '
        Me.BTextEditEvidCislo.EnterIndex = 0
        Me.BTextEditEvidCislo.EnterMoveNextControl = True
        Me.BTextEditEvidCislo.EnterStop = False
        Me.BTextEditEvidCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEvidCislo, "BTextEditEvidCislo")
        Me.BTextEditEvidCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditEvidCislo.Name = "BTextEditEvidCislo"
        Me.BTextEditEvidCislo.NoUpAndDown = True
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEvidCislo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditEvidCislo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditEvidCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditEvidCislo.StyleController = Me.BLayoutControl1
        '
        'BTextEditOsvedcenie
        '
        Me.BTextEditOsvedcenie.EnterIndex = 0
        Me.BTextEditOsvedcenie.EnterMoveNextControl = True
        Me.BTextEditOsvedcenie.EnterStop = False
        Me.BTextEditOsvedcenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditOsvedcenie, "BTextEditOsvedcenie")
        Me.BTextEditOsvedcenie.MenuManager = Me.BarManagerEdit
        Me.BTextEditOsvedcenie.Name = "BTextEditOsvedcenie"
        Me.BTextEditOsvedcenie.NoUpAndDown = True
        Me.BTextEditOsvedcenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditOsvedcenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditOsvedcenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditOsvedcenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditOsvedcenie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem4})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(922, 234)
        Me.LayoutControlGroup2.TextVisible = False
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 139)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(914, 70)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(914, 139)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup2, Me.SimpleSeparator1, Me.GroupPodrobnosti, Me.GroupHlavny})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(884, 664)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'TabbedControlGroup2
        '
        resources.ApplyResources(Me.TabbedControlGroup2, "TabbedControlGroup2")
        Me.TabbedControlGroup2.Location = New System.Drawing.Point(0, 386)
        Me.TabbedControlGroup2.Name = "TabbedControlGroup2"
        Me.TabbedControlGroup2.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup2.SelectedTabPageIndex = 0
        Me.TabbedControlGroup2.Size = New System.Drawing.Size(884, 278)
        Me.TabbedControlGroup2.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup7, Me.LayoutControlGroup11, Me.LayoutControlGroup4, Me.LayoutControlGroup5, Me.LayoutControlGroup8, Me.LayoutControlGroup9, Me.LayoutControlGroup10, Me.LayoutControlGroupTechnickaDokumentacia, Me.LayoutControlGroupObsluha})
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CaptionImage = My.Resources.Resources.TechnickeParametre
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(876, 245)
        '
        'TabbedControlGroup3
        '
        resources.ApplyResources(Me.TabbedControlGroup3, "TabbedControlGroup3")
        Me.TabbedControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup3.Name = "TabbedControlGroup3"
        Me.TabbedControlGroup3.SelectedTabPage = Me.LayoutControlGroupZakladneParametre
        Me.TabbedControlGroup3.SelectedTabPageIndex = 0
        Me.TabbedControlGroup3.Size = New System.Drawing.Size(876, 245)
        Me.TabbedControlGroup3.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroupZakladneParametre, Me.LayoutControlGroup13, Me.LayoutControlGroup6})
        '
        'LayoutControlGroupZakladneParametre
        '
        resources.ApplyResources(Me.LayoutControlGroupZakladneParametre, "LayoutControlGroupZakladneParametre")
        Me.LayoutControlGroupZakladneParametre.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.LayoutControlGroup12, Me.EmptySpaceItem7, Me.EmptySpaceItem5})
        Me.LayoutControlGroupZakladneParametre.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupZakladneParametre.Name = "LayoutControlGroupZakladneParametre"
        Me.LayoutControlGroupZakladneParametre.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupZakladneParametre.Size = New System.Drawing.Size(868, 215)
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(17, 126)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup12
        '
        resources.ApplyResources(Me.LayoutControlGroup12, "LayoutControlGroup12")
        Me.LayoutControlGroup12.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem28, Me.LayoutControlItem53, Me.EmptySpaceItem9, Me.LayoutControlItem54})
        Me.LayoutControlGroup12.Location = New System.Drawing.Point(17, 0)
        Me.LayoutControlGroup12.Name = "LayoutControlGroup12"
        Me.LayoutControlGroup12.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup12.Size = New System.Drawing.Size(480, 126)
        Me.LayoutControlGroup12.TextVisible = False
        '
        'LayoutControlItem26
        '
        Me.LayoutControlItem26.Control = Me.BTextEditPretlakPlynu
        resources.ApplyResources(Me.LayoutControlItem26, "LayoutControlItem26")
        Me.LayoutControlItem26.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem26.Name = "LayoutControlItem26"
        Me.LayoutControlItem26.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem26.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem27
        '
        Me.LayoutControlItem27.Control = Me.BTextEditPrietokPlynu
        resources.ApplyResources(Me.LayoutControlItem27, "LayoutControlItem27")
        Me.LayoutControlItem27.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem27.Name = "LayoutControlItem27"
        Me.LayoutControlItem27.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem27.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem32
        '
        Me.LayoutControlItem32.Control = Me.BTextEditDlzkaPlynovodu
        resources.ApplyResources(Me.LayoutControlItem32, "LayoutControlItem32")
        Me.LayoutControlItem32.Location = New System.Drawing.Point(225, 30)
        Me.LayoutControlItem32.Name = "LayoutControlItem32"
        Me.LayoutControlItem32.Size = New System.Drawing.Size(249, 30)
        Me.LayoutControlItem32.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem33
        '
        Me.LayoutControlItem33.Control = Me.BTextEditObsahChladiva
        resources.ApplyResources(Me.LayoutControlItem33, "LayoutControlItem33")
        Me.LayoutControlItem33.Location = New System.Drawing.Point(225, 60)
        Me.LayoutControlItem33.Name = "LayoutControlItem33"
        Me.LayoutControlItem33.Size = New System.Drawing.Size(249, 30)
        Me.LayoutControlItem33.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem28
        '
        Me.LayoutControlItem28.Control = Me.BTextEditDruhPlynu
        resources.ApplyResources(Me.LayoutControlItem28, "LayoutControlItem28")
        Me.LayoutControlItem28.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem28.Name = "LayoutControlItem28"
        Me.LayoutControlItem28.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem28.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem53
        '
        Me.LayoutControlItem53.Control = Me.BCalcEditPrikon
        resources.ApplyResources(Me.LayoutControlItem53, "LayoutControlItem53")
        Me.LayoutControlItem53.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem53.Name = "LayoutControlItem53"
        Me.LayoutControlItem53.Size = New System.Drawing.Size(225, 30)
        Me.LayoutControlItem53.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(225, 90)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(249, 30)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem54
        '
        Me.LayoutControlItem54.Control = Me.BCalcEditVykon
        Me.LayoutControlItem54.Location = New System.Drawing.Point(225, 0)
        Me.LayoutControlItem54.Name = "LayoutControlItem54"
        Me.LayoutControlItem54.Size = New System.Drawing.Size(249, 30)
        resources.ApplyResources(Me.LayoutControlItem54, "LayoutControlItem54")
        Me.LayoutControlItem54.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(497, 0)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(371, 126)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 126)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(868, 89)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup13
        '
        resources.ApplyResources(Me.LayoutControlGroup13, "LayoutControlGroup13")
        Me.LayoutControlGroup13.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem30, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem37, Me.LayoutControlItem38, Me.LayoutControlItem39, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem41, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem47, Me.LayoutControlItem46, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13, Me.LayoutControlItem51, Me.LayoutControlItem52})
        Me.LayoutControlGroup13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup13.Name = "LayoutControlGroup13"
        Me.LayoutControlGroup13.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup13.Size = New System.Drawing.Size(868, 215)
        '
        'LayoutControlItem30
        '
        Me.LayoutControlItem30.Control = Me.BCalcEditVykon80_60St
        resources.ApplyResources(Me.LayoutControlItem30, "LayoutControlItem30")
        Me.LayoutControlItem30.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem30.Name = "LayoutControlItem30"
        Me.LayoutControlItem30.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem30.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem30.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItem30.TextToControlDistance = 5
        '
        'LayoutControlItem34
        '
        Me.LayoutControlItem34.Control = Me.BCalcEditVykon40_30St
        resources.ApplyResources(Me.LayoutControlItem34, "LayoutControlItem34")
        Me.LayoutControlItem34.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem34.Name = "LayoutControlItem34"
        Me.LayoutControlItem34.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem34.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem34.TextSize = New System.Drawing.Size(142, 13)
        Me.LayoutControlItem34.TextToControlDistance = 5
        '
        'LayoutControlItem35
        '
        Me.LayoutControlItem35.Control = Me.BCalcEditElPrikonKotla
        resources.ApplyResources(Me.LayoutControlItem35, "LayoutControlItem35")
        Me.LayoutControlItem35.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem35.Name = "LayoutControlItem35"
        Me.LayoutControlItem35.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem35.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem37
        '
        Me.LayoutControlItem37.Control = Me.BCalcEditMnozVyrobPary
        resources.ApplyResources(Me.LayoutControlItem37, "LayoutControlItem37")
        Me.LayoutControlItem37.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem37.Name = "LayoutControlItem37"
        Me.LayoutControlItem37.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem37.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem37.TextSize = New System.Drawing.Size(160, 13)
        Me.LayoutControlItem37.TextToControlDistance = 5
        '
        'LayoutControlItem38
        '
        Me.LayoutControlItem38.Control = Me.BCalcEditMaxPrevTlak
        resources.ApplyResources(Me.LayoutControlItem38, "LayoutControlItem38")
        Me.LayoutControlItem38.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem38.Name = "LayoutControlItem38"
        Me.LayoutControlItem38.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem38.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem39
        '
        Me.LayoutControlItem39.Control = Me.BCalcEditMaxPrevTeplota
        resources.ApplyResources(Me.LayoutControlItem39, "LayoutControlItem39")
        Me.LayoutControlItem39.Location = New System.Drawing.Point(0, 150)
        Me.LayoutControlItem39.Name = "LayoutControlItem39"
        Me.LayoutControlItem39.Size = New System.Drawing.Size(289, 30)
        Me.LayoutControlItem39.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem42
        '
        Me.LayoutControlItem42.Control = Me.BCalcEditVystupnaTeplotaPary
        resources.ApplyResources(Me.LayoutControlItem42, "LayoutControlItem42")
        Me.LayoutControlItem42.Location = New System.Drawing.Point(289, 0)
        Me.LayoutControlItem42.Name = "LayoutControlItem42"
        Me.LayoutControlItem42.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem42.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem42.TextSize = New System.Drawing.Size(130, 13)
        Me.LayoutControlItem42.TextToControlDistance = 5
        '
        'LayoutControlItem43
        '
        Me.LayoutControlItem43.Control = Me.BCalcEditObjem
        resources.ApplyResources(Me.LayoutControlItem43, "LayoutControlItem43")
        Me.LayoutControlItem43.Location = New System.Drawing.Point(289, 60)
        Me.LayoutControlItem43.Name = "LayoutControlItem43"
        Me.LayoutControlItem43.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem43.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem41
        '
        Me.LayoutControlItem41.Control = Me.BCalcEditMinTeplotaNapVody
        resources.ApplyResources(Me.LayoutControlItem41, "LayoutControlItem41")
        Me.LayoutControlItem41.Location = New System.Drawing.Point(0, 180)
        Me.LayoutControlItem41.Name = "LayoutControlItem41"
        Me.LayoutControlItem41.Size = New System.Drawing.Size(289, 35)
        Me.LayoutControlItem41.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem41.TextSize = New System.Drawing.Size(157, 13)
        Me.LayoutControlItem41.TextToControlDistance = 5
        '
        'LayoutControlItem44
        '
        Me.LayoutControlItem44.Control = Me.BEnumGridLookUpEditPracovneMedium
        resources.ApplyResources(Me.LayoutControlItem44, "LayoutControlItem44")
        Me.LayoutControlItem44.Location = New System.Drawing.Point(289, 30)
        Me.LayoutControlItem44.Name = "LayoutControlItem44"
        Me.LayoutControlItem44.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem44.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem45
        '
        Me.LayoutControlItem45.Control = Me.BEnumGridLookUpEditPalivo
        resources.ApplyResources(Me.LayoutControlItem45, "LayoutControlItem45")
        Me.LayoutControlItem45.Location = New System.Drawing.Point(289, 90)
        Me.LayoutControlItem45.Name = "LayoutControlItem45"
        Me.LayoutControlItem45.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem45.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem47
        '
        Me.LayoutControlItem47.Control = Me.BCalcEditPrevTlak
        resources.ApplyResources(Me.LayoutControlItem47, "LayoutControlItem47")
        Me.LayoutControlItem47.Location = New System.Drawing.Point(289, 180)
        Me.LayoutControlItem47.Name = "LayoutControlItem47"
        Me.LayoutControlItem47.Size = New System.Drawing.Size(288, 35)
        Me.LayoutControlItem47.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlItem46
        '
        Me.LayoutControlItem46.Control = Me.BCalcEditIstenie
        resources.ApplyResources(Me.LayoutControlItem46, "LayoutControlItem46")
        Me.LayoutControlItem46.Location = New System.Drawing.Point(289, 150)
        Me.LayoutControlItem46.Name = "LayoutControlItem46"
        Me.LayoutControlItem46.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem46.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem46.TextSize = New System.Drawing.Size(136, 13)
        Me.LayoutControlItem46.TextToControlDistance = 5
        '
        'LayoutControlItem48
        '
        Me.LayoutControlItem48.Control = Me.BCalcEditTlakPlynuNadoby
        resources.ApplyResources(Me.LayoutControlItem48, "LayoutControlItem48")
        Me.LayoutControlItem48.Location = New System.Drawing.Point(289, 120)
        Me.LayoutControlItem48.Name = "LayoutControlItem48"
        Me.LayoutControlItem48.Size = New System.Drawing.Size(288, 30)
        Me.LayoutControlItem48.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem48.TextSize = New System.Drawing.Size(123, 13)
        Me.LayoutControlItem48.TextToControlDistance = 5
        '
        'LayoutControlItem49
        '
        Me.LayoutControlItem49.Control = Me.BCalcEditPrevTeplotaOd
        resources.ApplyResources(Me.LayoutControlItem49, "LayoutControlItem49")
        Me.LayoutControlItem49.Location = New System.Drawing.Point(577, 0)
        Me.LayoutControlItem49.Name = "LayoutControlItem49"
        Me.LayoutControlItem49.Size = New System.Drawing.Size(291, 30)
        Me.LayoutControlItem49.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem49.TextSize = New System.Drawing.Size(137, 13)
        Me.LayoutControlItem49.TextToControlDistance = 5
        '
        'LayoutControlItem50
        '
        Me.LayoutControlItem50.Control = Me.BCalcEditPrevTeplotaDo
        resources.ApplyResources(Me.LayoutControlItem50, "LayoutControlItem50")
        Me.LayoutControlItem50.Location = New System.Drawing.Point(577, 30)
        Me.LayoutControlItem50.Name = "LayoutControlItem50"
        Me.LayoutControlItem50.Size = New System.Drawing.Size(291, 30)
        Me.LayoutControlItem50.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem50.TextSize = New System.Drawing.Size(137, 13)
        Me.LayoutControlItem50.TextToControlDistance = 5
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem11, "EmptySpaceItem11")
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(577, 120)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(291, 30)
        Me.EmptySpaceItem11.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem12, "EmptySpaceItem12")
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(577, 150)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(291, 30)
        Me.EmptySpaceItem12.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem13, "EmptySpaceItem13")
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(577, 180)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(291, 35)
        Me.EmptySpaceItem13.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem51
        '
        Me.LayoutControlItem51.Control = Me.BCalcEditVstupnyPretlakPlynu
        resources.ApplyResources(Me.LayoutControlItem51, "LayoutControlItem51")
        Me.LayoutControlItem51.Location = New System.Drawing.Point(577, 60)
        Me.LayoutControlItem51.Name = "LayoutControlItem51"
        Me.LayoutControlItem51.Size = New System.Drawing.Size(291, 30)
        Me.LayoutControlItem51.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem51.TextSize = New System.Drawing.Size(132, 13)
        Me.LayoutControlItem51.TextToControlDistance = 5
        '
        'LayoutControlItem52
        '
        Me.LayoutControlItem52.Control = Me.BCalcEditSkusobnyTlak
        resources.ApplyResources(Me.LayoutControlItem52, "LayoutControlItem52")
        Me.LayoutControlItem52.Location = New System.Drawing.Point(577, 90)
        Me.LayoutControlItem52.Name = "LayoutControlItem52"
        Me.LayoutControlItem52.Size = New System.Drawing.Size(291, 30)
        Me.LayoutControlItem52.TextSize = New System.Drawing.Size(113, 13)
        '
        'LayoutControlGroup6
        '
        Me.LayoutControlGroup6.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDruhZemnehoPlynu, Me.EmptySpaceItem10, Me.LayoutControlItem55, Me.LayoutControlItem56, Me.EmptySpaceItem14, Me.LayoutControlItem57, Me.LayoutControlItem58})
        Me.LayoutControlGroup6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup6.Name = "LayoutControlGroup6"
        Me.LayoutControlGroup6.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup6.Size = New System.Drawing.Size(868, 215)
        resources.ApplyResources(Me.LayoutControlGroup6, "LayoutControlGroup6")
        '
        'LayoutControlItemDruhZemnehoPlynu
        '
        Me.LayoutControlItemDruhZemnehoPlynu.Control = Me.BEnumGridLookUpEditDruhZemnehoPlynu
        Me.LayoutControlItemDruhZemnehoPlynu.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDruhZemnehoPlynu.Name = "LayoutControlItemDruhZemnehoPlynu"
        Me.LayoutControlItemDruhZemnehoPlynu.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.LayoutControlItemDruhZemnehoPlynu, "LayoutControlItemDruhZemnehoPlynu")
        Me.LayoutControlItemDruhZemnehoPlynu.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem10
        '
        Me.EmptySpaceItem10.AllowHotTrack = False
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(300, 0)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(568, 215)
        Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem55
        '
        Me.LayoutControlItem55.Control = Me.BCalcEditMernaHmotnost
        Me.LayoutControlItem55.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem55.Name = "LayoutControlItem55"
        Me.LayoutControlItem55.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.LayoutControlItem55, "LayoutControlItem55")
        Me.LayoutControlItem55.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem55.TextSize = New System.Drawing.Size(125, 13)
        Me.LayoutControlItem55.TextToControlDistance = 5
        '
        'LayoutControlItem56
        '
        Me.LayoutControlItem56.Control = Me.BCalcEditVyhrevnost
        Me.LayoutControlItem56.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem56.Name = "LayoutControlItem56"
        Me.LayoutControlItem56.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.LayoutControlItem56, "LayoutControlItem56")
        Me.LayoutControlItem56.TextSize = New System.Drawing.Size(113, 13)
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.AllowHotTrack = False
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(0, 150)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(300, 65)
        Me.EmptySpaceItem14.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem57
        '
        Me.LayoutControlItem57.Control = Me.BTextEditVybusnaKoncentracia
        Me.LayoutControlItem57.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem57.Name = "LayoutControlItem57"
        Me.LayoutControlItem57.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.LayoutControlItem57, "LayoutControlItem57")
        Me.LayoutControlItem57.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem57.TextSize = New System.Drawing.Size(127, 13)
        Me.LayoutControlItem57.TextToControlDistance = 5
        '
        'LayoutControlItem58
        '
        Me.LayoutControlItem58.Control = Me.BTextEditPrevadzkovyTlak
        Me.LayoutControlItem58.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem58.Name = "LayoutControlItem58"
        Me.LayoutControlItem58.Size = New System.Drawing.Size(300, 30)
        resources.ApplyResources(Me.LayoutControlItem58, "LayoutControlItem58")
        Me.LayoutControlItem58.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem58.TextSize = New System.Drawing.Size(110, 13)
        Me.LayoutControlItem58.TextToControlDistance = 5
        '
        'LayoutControlGroup7
        '
        Me.LayoutControlGroup7.CaptionImage = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.LayoutControlGroup7, "LayoutControlGroup7")
        Me.LayoutControlGroup7.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup7.Name = "LayoutControlGroup7"
        Me.LayoutControlGroup7.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup7.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelGridPrehliadky
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup11
        '
        Me.LayoutControlGroup11.CaptionImage = My.Resources.Resources.Poruchy
        resources.ApplyResources(Me.LayoutControlGroup11, "LayoutControlGroup11")
        Me.LayoutControlGroup11.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12})
        Me.LayoutControlGroup11.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup11.Name = "LayoutControlGroup11"
        Me.LayoutControlGroup11.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup11.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.UPanelGridPorucha
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CaptionImage = CType(resources.GetObject("LayoutControlGroup4.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup4, "LayoutControlGroup4")
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem36})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem36
        '
        Me.LayoutControlItem36.Control = Me.UPanelGridFilePrilohy
        resources.ApplyResources(Me.LayoutControlItem36, "LayoutControlItem36")
        Me.LayoutControlItem36.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem36.Name = "LayoutControlItem36"
        Me.LayoutControlItem36.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem36.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem36.TextVisible = False
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.CaptionImage = My.Resources.Resources.picture
        resources.ApplyResources(Me.LayoutControlGroup5, "LayoutControlGroup5")
        Me.LayoutControlGroup5.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem16})
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.UPanelGridObrazky
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'LayoutControlGroup8
        '
        Me.LayoutControlGroup8.CaptionImage = CType(resources.GetObject("LayoutControlGroup8.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroup8, "LayoutControlGroup8")
        Me.LayoutControlGroup8.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem40})
        Me.LayoutControlGroup8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup8.Name = "LayoutControlGroup8"
        Me.LayoutControlGroup8.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup8.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem40
        '
        Me.LayoutControlItem40.Control = Me.RtFpanel1
        resources.ApplyResources(Me.LayoutControlItem40, "LayoutControlItem40")
        Me.LayoutControlItem40.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem40.Name = "LayoutControlItem40"
        Me.LayoutControlItem40.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem40.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem40.TextVisible = False
        '
        'LayoutControlGroup9
        '
        Me.LayoutControlGroup9.CaptionImage = My.Resources.Resources.Schedule
        resources.ApplyResources(Me.LayoutControlGroup9, "LayoutControlGroup9")
        Me.LayoutControlGroup9.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.LayoutControlGroup9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup9.Name = "LayoutControlGroup9"
        Me.LayoutControlGroup9.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup9.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.UPanelGridDefiniciaPrehliadok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlGroup10
        '
        Me.LayoutControlGroup10.CaptionImage = My.Resources.Resources.VTZ_PolozkyZariadenia
        resources.ApplyResources(Me.LayoutControlGroup10, "LayoutControlGroup10")
        Me.LayoutControlGroup10.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem25})
        Me.LayoutControlGroup10.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup10.Name = "LayoutControlGroup10"
        Me.LayoutControlGroup10.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup10.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.UPanelGridPolozkyZariadenia1
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlGroupTechnickaDokumentacia
        '
        Me.LayoutControlGroupTechnickaDokumentacia.CaptionImage = CType(resources.GetObject("LayoutControlGroupTechnickaDokumentacia.CaptionImage"), System.Drawing.Image)
        resources.ApplyResources(Me.LayoutControlGroupTechnickaDokumentacia, "LayoutControlGroupTechnickaDokumentacia")
        Me.LayoutControlGroupTechnickaDokumentacia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem29})
        Me.LayoutControlGroupTechnickaDokumentacia.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupTechnickaDokumentacia.Name = "LayoutControlGroupTechnickaDokumentacia"
        Me.LayoutControlGroupTechnickaDokumentacia.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupTechnickaDokumentacia.Size = New System.Drawing.Size(876, 245)
        '
        'LayoutControlItem29
        '
        Me.LayoutControlItem29.Control = Me.UPanelGridZoznamDokumetnacie1
        resources.ApplyResources(Me.LayoutControlItem29, "LayoutControlItem29")
        Me.LayoutControlItem29.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem29.Name = "LayoutControlItem29"
        Me.LayoutControlItem29.Size = New System.Drawing.Size(876, 245)
        Me.LayoutControlItem29.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem29.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 384)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(884, 2)
        '
        'GroupPodrobnosti
        '
        Me.GroupPodrobnosti.AppearanceGroup.Font = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.Font"), System.Drawing.Font)
        Me.GroupPodrobnosti.AppearanceGroup.ForeColor = CType(resources.GetObject("GroupPodrobnosti.AppearanceGroup.ForeColor"), System.Drawing.Color)
    End Sub

End Class
End Namespace
