Namespace EcoSun.Win.Vtz
Partial Class EditTlakove
    Inherits ObneDor.EcoSun.Win.Vtz.EditZariadenieBase

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTlakove))
        Dim LookUpEditFunkcie1 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie3 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie4 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie5 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie6 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie7 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim LookUpEditFunkcie8 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoDruhMerania.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoDruhMerania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoDruhMerania.Properties.NullText = resources.GetString("BLookUpEditXnoDruhMerania.Properties.NullText")
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = True
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        ' 
        ' UPanelGridPorucha
        ' 
        Me.UPanelGridPorucha.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        ' UPanelGridZoznamDokumetnacie1
        ' 
        Me.UPanelGridZoznamDokumetnacie1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        ' UPanelGridPolozkyZariadenia1
        ' 
        Me.UPanelGridPolozkyZariadenia1.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        ' UPanelGridPrehliadky
        ' 
        Me.UPanelGridPrehliadky.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        ' UPanelGridDefiniciaPrehliadok
        ' 
        Me.UPanelGridDefiniciaPrehliadok.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        ' BSimpleButtonDefiniciaPrehliadok
        ' 
        Me.BSimpleButtonDefiniciaPrehliadok.EnterIndex = 0
        Me.BSimpleButtonDefiniciaPrehliadok.EnterMoveNextControl = False
        Me.BSimpleButtonDefiniciaPrehliadok.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonDefiniciaPrehliadok, "BSimpleButtonDefiniciaPrehliadok")
        Me.BSimpleButtonDefiniciaPrehliadok.Name = "BSimpleButtonDefiniciaPrehliadok"
        Me.BSimpleButtonDefiniciaPrehliadok.StyleController = Me.BLayoutControl1
        ' 
        ' BDateEditDatumZaradenia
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
        ' BTextEditUmiestnenieText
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
        ' BCheckEditVyhovujePrevadzke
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
        ' BTextEditPopisStavu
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
        ' BLookUpEditXnoStav
        ' 
        Me.BLookUpEditXnoStav.DajLenPrezeranie = False
        Me.BLookUpEditXnoStav.DetailMember = Nothing
        Me.BLookUpEditXnoStav.EditValueObject = Nothing
        Me.BLookUpEditXnoStav.EnterIndex = 0
        Me.BLookUpEditXnoStav.EnterMoveNextControl = True
        Me.BLookUpEditXnoStav.EnterStop = False
        LookUpEditFunkcie1.LookUpEdit = Nothing
        Me.BLookUpEditXnoStav.Funkcie = LookUpEditFunkcie1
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
        ' BLookUpEditXnoZodpovedny
        ' 
        Me.BLookUpEditXnoZodpovedny.DajLenPrezeranie = False
        Me.BLookUpEditXnoZodpovedny.DetailMember = Nothing
        Me.BLookUpEditXnoZodpovedny.EditValueObject = Nothing
        Me.BLookUpEditXnoZodpovedny.EnterIndex = 0
        Me.BLookUpEditXnoZodpovedny.EnterMoveNextControl = True
        Me.BLookUpEditXnoZodpovedny.EnterStop = False
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditXnoZodpovedny.Funkcie = LookUpEditFunkcie2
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
        ' BGridLookUpEditXnoPrevadzka
        ' 
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        LookUpEditFunkcie3.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = LookUpEditFunkcie3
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
        ' GridView1
        ' 
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        ' 
        ' BLookUpEditXnoSkupinaDruh
        ' 
        Me.BLookUpEditXnoSkupinaDruh.DajLenPrezeranie = False
        Me.BLookUpEditXnoSkupinaDruh.DetailMember = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EditValueObject = Nothing
        Me.BLookUpEditXnoSkupinaDruh.EnterIndex = 0
        Me.BLookUpEditXnoSkupinaDruh.EnterMoveNextControl = True
        Me.BLookUpEditXnoSkupinaDruh.EnterStop = False
        LookUpEditFunkcie4.LookUpEdit = Nothing
        Me.BLookUpEditXnoSkupinaDruh.Funkcie = LookUpEditFunkcie4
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
        ' BLookUpEditXnoDruhZariadenia
        ' 
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        LookUpEditFunkcie5.LookUpEdit = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = LookUpEditFunkcie5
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
        ' BLookUpEditXnoUmiestnenie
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
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditXnoUmiestnenie.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoUmiestnenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUmiestnenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUmiestnenie.Properties.NullText = resources.GetString("BLookUpEditXnoUmiestnenie.Properties.NullText")
        Me.BLookUpEditXnoUmiestnenie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUmiestnenie.VypniEditTlacitka = True
        Me.BLookUpEditXnoUmiestnenie.VypniGridTlacitko = False
        Me.BLookUpEditXnoUmiestnenie.VypniTriBodkyTlacitka = False
        ' 
        ' BLookUpEditXnoZariadenieElektricke
        ' 
        Me.BLookUpEditXnoZariadenieElektricke.DajLenPrezeranie = False
        Me.BLookUpEditXnoZariadenieElektricke.DetailMember = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.EditValueObject = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.EnterIndex = 0
        Me.BLookUpEditXnoZariadenieElektricke.EnterMoveNextControl = True
        Me.BLookUpEditXnoZariadenieElektricke.EnterStop = False
        LookUpEditFunkcie7.LookUpEdit = Nothing
        Me.BLookUpEditXnoZariadenieElektricke.Funkcie = LookUpEditFunkcie7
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
        ' BGridLookUpEditXnoOrganizacia
        ' 
        Me.BGridLookUpEditXnoOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoOrganizacia, "BGridLookUpEditXnoOrganizacia")
        Me.BGridLookUpEditXnoOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditXnoOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditXnoOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoOrganizacia.EnterStop = False
        LookUpEditFunkcie8.LookUpEdit = Nothing
        Me.BGridLookUpEditXnoOrganizacia.Funkcie = LookUpEditFunkcie8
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
        ' BGridLookUpEditXno1View
        ' 
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        ' 
        ' BTextPotSysDlzkaPotrubia
        ' 
        Me.BTextPotSysDlzkaPotrubia.EnterIndex = 0
        Me.BTextPotSysDlzkaPotrubia.EnterMoveNextControl = True
        Me.BTextPotSysDlzkaPotrubia.EnterStop = False
        Me.BTextPotSysDlzkaPotrubia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysDlzkaPotrubia, "BTextPotSysDlzkaPotrubia")
        Me.BTextPotSysDlzkaPotrubia.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysDlzkaPotrubia.Name = "BTextPotSysDlzkaPotrubia"
        Me.BTextPotSysDlzkaPotrubia.NoUpAndDown = True
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysDlzkaPotrubia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask = resources.GetString("BTextPotSysDlzkaPotrubia.Properties.Mask.EditMask")
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPotSysDlzkaPotrubia.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPotSysDlzkaPotrubia.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysDlzkaPotrubia.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPotSysPracovnaLatka
        ' 
        Me.BTextPotSysPracovnaLatka.EnterIndex = 0
        Me.BTextPotSysPracovnaLatka.EnterMoveNextControl = True
        Me.BTextPotSysPracovnaLatka.EnterStop = False
        Me.BTextPotSysPracovnaLatka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysPracovnaLatka, "BTextPotSysPracovnaLatka")
        Me.BTextPotSysPracovnaLatka.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysPracovnaLatka.Name = "BTextPotSysPracovnaLatka"
        Me.BTextPotSysPracovnaLatka.NoUpAndDown = True
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysPracovnaLatka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysPracovnaLatka.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysPracovnaLatka.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPotSysVykonCerpadla
        ' 
        Me.BTextPotSysVykonCerpadla.EnterIndex = 0
        Me.BTextPotSysVykonCerpadla.EnterMoveNextControl = True
        Me.BTextPotSysVykonCerpadla.EnterStop = False
        Me.BTextPotSysVykonCerpadla.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVykonCerpadla, "BTextPotSysVykonCerpadla")
        Me.BTextPotSysVykonCerpadla.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVykonCerpadla.Name = "BTextPotSysVykonCerpadla"
        Me.BTextPotSysVykonCerpadla.NoUpAndDown = True
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysVykonCerpadla.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVykonCerpadla.Properties.Mask.EditMask = resources.GetString("BTextPotSysVykonCerpadla.Properties.Mask.EditMask")
        Me.BTextPotSysVykonCerpadla.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPotSysVykonCerpadla.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPotSysVykonCerpadla.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysVykonCerpadla.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPotSysMenovitaSvetlost
        ' 
        Me.BTextPotSysMenovitaSvetlost.EnterIndex = 0
        Me.BTextPotSysMenovitaSvetlost.EnterMoveNextControl = True
        Me.BTextPotSysMenovitaSvetlost.EnterStop = False
        Me.BTextPotSysMenovitaSvetlost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysMenovitaSvetlost, "BTextPotSysMenovitaSvetlost")
        Me.BTextPotSysMenovitaSvetlost.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysMenovitaSvetlost.Name = "BTextPotSysMenovitaSvetlost"
        Me.BTextPotSysMenovitaSvetlost.NoUpAndDown = True
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysMenovitaSvetlost.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask = resources.GetString("BTextPotSysMenovitaSvetlost.Properties.Mask.EditMask")
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPotSysMenovitaSvetlost.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPotSysMenovitaSvetlost.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysMenovitaSvetlost.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPotSysVypocPretlak
        ' 
        Me.BTextPotSysVypocPretlak.EnterIndex = 0
        Me.BTextPotSysVypocPretlak.EnterMoveNextControl = True
        Me.BTextPotSysVypocPretlak.EnterStop = False
        Me.BTextPotSysVypocPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysVypocPretlak, "BTextPotSysVypocPretlak")
        Me.BTextPotSysVypocPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysVypocPretlak.Name = "BTextPotSysVypocPretlak"
        Me.BTextPotSysVypocPretlak.NoUpAndDown = True
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysVypocPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysVypocPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysVypocPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysVypocPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPotSysVypocPretlak.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPotSysVypocPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysVypocPretlak.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPotSysSkusPretlak
        ' 
        Me.BTextPotSysSkusPretlak.EnterIndex = 0
        Me.BTextPotSysSkusPretlak.EnterMoveNextControl = True
        Me.BTextPotSysSkusPretlak.EnterStop = False
        Me.BTextPotSysSkusPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysSkusPretlak, "BTextPotSysSkusPretlak")
        Me.BTextPotSysSkusPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysSkusPretlak.Name = "BTextPotSysSkusPretlak"
        Me.BTextPotSysSkusPretlak.NoUpAndDown = True
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysSkusPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysSkusPretlak.Properties.Mask.EditMask = resources.GetString("BTextPotSysSkusPretlak.Properties.Mask.EditMask")
        Me.BTextPotSysSkusPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPotSysSkusPretlak.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPotSysSkusPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysSkusPretlak.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPotSysNajvPracTeplota
        ' 
        Me.BTextPotSysNajvPracTeplota.EnterIndex = 0
        Me.BTextPotSysNajvPracTeplota.EnterMoveNextControl = True
        Me.BTextPotSysNajvPracTeplota.EnterStop = False
        Me.BTextPotSysNajvPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPotSysNajvPracTeplota, "BTextPotSysNajvPracTeplota")
        Me.BTextPotSysNajvPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextPotSysNajvPracTeplota.Name = "BTextPotSysNajvPracTeplota"
        Me.BTextPotSysNajvPracTeplota.NoUpAndDown = True
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPotSysNajvPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextPotSysNajvPracTeplota.Properties.Mask.EditMask")
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPotSysNajvPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPotSysNajvPracTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextPotSysNajvPracTeplota.StyleController = Me.BLayoutControl1
        ' 
        ' BTextPoSysNajPracPretlak
        ' 
        Me.BTextPoSysNajPracPretlak.EnterIndex = 0
        Me.BTextPoSysNajPracPretlak.EnterMoveNextControl = True
        Me.BTextPoSysNajPracPretlak.EnterStop = False
        Me.BTextPoSysNajPracPretlak.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextPoSysNajPracPretlak, "BTextPoSysNajPracPretlak")
        Me.BTextPoSysNajPracPretlak.MenuManager = Me.BarManagerEdit
        Me.BTextPoSysNajPracPretlak.Name = "BTextPoSysNajPracPretlak"
        Me.BTextPoSysNajPracPretlak.NoUpAndDown = True
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextPoSysNajPracPretlak.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextPoSysNajPracPretlak.Properties.Mask.EditMask = resources.GetString("BTextPoSysNajPracPretlak.Properties.Mask.EditMask")
        Me.BTextPoSysNajPracPretlak.Properties.Mask.MaskType = CType(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextPoSysNajPracPretlak.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextPoSysNajPracPretlak.ReadOnlyKeepNormalColors = True
        Me.BTextPoSysNajPracPretlak.StyleController = Me.BLayoutControl1
        ' 
        ' RtFpanelBezpecPrislusenstvo
        ' 
        resources.ApplyResources(Me.RtFpanelBezpecPrislusenstvo, "RtFpanelBezpecPrislusenstvo")
        Me.RtFpanelBezpecPrislusenstvo.Name = "RtFpanelBezpecPrislusenstvo"
        Me.RtFpanelBezpecPrislusenstvo.ParentPanel = Nothing
        ' 
        ' UPanelGridObrazky
        ' 
        Me.UPanelGridObrazky.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        Me.UPanelGridObrazky.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridObrazky.RiadkovaEditacia = False
        Me.UPanelGridObrazky.RokVisible = False
        Me.UPanelGridObrazky.SchovavatTooBar = False
        Me.UPanelGridObrazky.SchovavatZalozku = False
        Me.UPanelGridObrazky.Uow = Nothing
        Me.UPanelGridObrazky.UseQuickSearch = True
        Me.UPanelGridObrazky.ZakazKopia = False
        ' 
        ' RtFpanelPoznamky
        ' 
        resources.ApplyResources(Me.RtFpanelPoznamky, "RtFpanelPoznamky")
        Me.RtFpanelPoznamky.Name = "RtFpanelPoznamky"
        Me.RtFpanelPoznamky.ParentPanel = Nothing
        ' 
        ' BTextEditBezpecSucinitel
        ' 
        Me.BTextEditBezpecSucinitel.EnterIndex = 0
        Me.BTextEditBezpecSucinitel.EnterMoveNextControl = True
        Me.BTextEditBezpecSucinitel.EnterStop = False
        Me.BTextEditBezpecSucinitel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditBezpecSucinitel, "BTextEditBezpecSucinitel")
        Me.BTextEditBezpecSucinitel.MenuManager = Me.BarManagerEdit
        Me.BTextEditBezpecSucinitel.Name = "BTextEditBezpecSucinitel"
        Me.BTextEditBezpecSucinitel.NoUpAndDown = True
        Me.BTextEditBezpecSucinitel.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditBezpecSucinitel.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditBezpecSucinitel.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditBezpecSucinitel.ReadOnlyKeepNormalColors = True
        Me.BTextEditBezpecSucinitel.StyleController = Me.BLayoutControl1
        ' 
        ' UPanelGridFilePrilohy
        ' 
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New Guid("00000000-0000-0000-0000-000000000000")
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
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBox2
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        ' 
        ' BTextEditPopis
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
        ' BTextEditPlastVystroj
        ' 
        Me.BTextEditPlastVystroj.EnterIndex = 0
        Me.BTextEditPlastVystroj.EnterMoveNextControl = True
        Me.BTextEditPlastVystroj.EnterStop = False
        Me.BTextEditPlastVystroj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastVystroj, "BTextEditPlastVystroj")
        Me.BTextEditPlastVystroj.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastVystroj.Name = "BTextEditPlastVystroj"
        Me.BTextEditPlastVystroj.NoUpAndDown = True
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastVystroj.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastVystroj.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastVystroj.Properties.Mask.EditMask = resources.GetString("BTextEditPlastVystroj.Properties.Mask.EditMask")
        Me.BTextEditPlastVystroj.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditPlastVystroj.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditPlastVystroj.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastVystroj.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditPlastPracTeplota
        ' 
        Me.BTextEditPlastPracTeplota.EnterIndex = 0
        Me.BTextEditPlastPracTeplota.EnterMoveNextControl = True
        Me.BTextEditPlastPracTeplota.EnterStop = False
        Me.BTextEditPlastPracTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastPracTeplota, "BTextEditPlastPracTeplota")
        Me.BTextEditPlastPracTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastPracTeplota.Name = "BTextEditPlastPracTeplota"
        Me.BTextEditPlastPracTeplota.NoUpAndDown = True
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastPracTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastPracTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditPlastPracTeplota.Properties.Mask.EditMask")
        Me.BTextEditPlastPracTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditPlastPracTeplota.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditPlastPracTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastPracTeplota.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditPlastObjem
        ' 
        Me.BTextEditPlastObjem.EnterIndex = 0
        Me.BTextEditPlastObjem.EnterMoveNextControl = True
        Me.BTextEditPlastObjem.EnterStop = False
        Me.BTextEditPlastObjem.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlastObjem, "BTextEditPlastObjem")
        Me.BTextEditPlastObjem.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlastObjem.Name = "BTextEditPlastObjem"
        Me.BTextEditPlastObjem.NoUpAndDown = True
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPlastObjem.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPlastObjem.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPlastObjem.Properties.Mask.EditMask = resources.GetString("BTextEditPlastObjem.Properties.Mask.EditMask")
        Me.BTextEditPlastObjem.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditPlastObjem.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditPlastObjem.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditPlastObjem.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlastObjem.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditDruhPaliva
        ' 
        Me.BTextEditDruhPaliva.EnterIndex = 0
        Me.BTextEditDruhPaliva.EnterMoveNextControl = True
        Me.BTextEditDruhPaliva.EnterStop = False
        Me.BTextEditDruhPaliva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDruhPaliva, "BTextEditDruhPaliva")
        Me.BTextEditDruhPaliva.MenuManager = Me.BarManagerEdit
        Me.BTextEditDruhPaliva.Name = "BTextEditDruhPaliva"
        Me.BTextEditDruhPaliva.NoUpAndDown = True
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDruhPaliva.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDruhPaliva.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditDruhPaliva.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditDruhPaliva.ReadOnlyKeepNormalColors = True
        Me.BTextEditDruhPaliva.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditVystupnaTeplota
        ' 
        Me.BTextEditVystupnaTeplota.EnterIndex = 0
        Me.BTextEditVystupnaTeplota.EnterMoveNextControl = True
        Me.BTextEditVystupnaTeplota.EnterStop = False
        Me.BTextEditVystupnaTeplota.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVystupnaTeplota, "BTextEditVystupnaTeplota")
        Me.BTextEditVystupnaTeplota.MenuManager = Me.BarManagerEdit
        Me.BTextEditVystupnaTeplota.Name = "BTextEditVystupnaTeplota"
        Me.BTextEditVystupnaTeplota.NoUpAndDown = True
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVystupnaTeplota.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVystupnaTeplota.Properties.Mask.EditMask = resources.GetString("BTextEditVystupnaTeplota.Properties.Mask.EditMask")
        Me.BTextEditVystupnaTeplota.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditVystupnaTeplota.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditVystupnaTeplota.ReadOnlyKeepNormalColors = True
        Me.BTextEditVystupnaTeplota.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditTeplNaplVody
        ' 
        Me.BTextEditTeplNaplVody.EnterIndex = 0
        Me.BTextEditTeplNaplVody.EnterMoveNextControl = True
        Me.BTextEditTeplNaplVody.EnterStop = False
        Me.BTextEditTeplNaplVody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTeplNaplVody, "BTextEditTeplNaplVody")
        Me.BTextEditTeplNaplVody.MenuManager = Me.BarManagerEdit
        Me.BTextEditTeplNaplVody.Name = "BTextEditTeplNaplVody"
        Me.BTextEditTeplNaplVody.NoUpAndDown = True
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditTeplNaplVody.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTeplNaplVody.Properties.Mask.EditMask = resources.GetString("BTextEditTeplNaplVody.Properties.Mask.EditMask")
        Me.BTextEditTeplNaplVody.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditTeplNaplVody.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditTeplNaplVody.ReadOnlyKeepNormalColors = True
        Me.BTextEditTeplNaplVody.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditVyhrevnaPlocha
        ' 
        Me.BTextEditVyhrevnaPlocha.EnterIndex = 0
        Me.BTextEditVyhrevnaPlocha.EnterMoveNextControl = True
        Me.BTextEditVyhrevnaPlocha.EnterStop = False
        Me.BTextEditVyhrevnaPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVyhrevnaPlocha, "BTextEditVyhrevnaPlocha")
        Me.BTextEditVyhrevnaPlocha.MenuManager = Me.BarManagerEdit
        Me.BTextEditVyhrevnaPlocha.Name = "BTextEditVyhrevnaPlocha"
        Me.BTextEditVyhrevnaPlocha.NoUpAndDown = True
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVyhrevnaPlocha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.EditMask = resources.GetString("BTextEditVyhrevnaPlocha.Properties.Mask.EditMask")
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.MaskType = CType(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat = CBool(resources.GetObject("BTextEditVyhrevnaPlocha.Properties.Mask.UseMaskAsDisplayFormat"))
        Me.BTextEditVyhrevnaPlocha.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyhrevnaPlocha.StyleController = Me.BLayoutControl1
        ' 
        ' BTextEditVyrobca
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
        ' BTextEditRokVyroby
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
        ' BTextEditVyrobneCislo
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
        ' BTextEditTypoveOznacenie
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
        ' BTextEditNazov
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
        ' BTextEditEvidCislo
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
        ' BTextEditOsvedcenie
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
    End Sub

End Class
End Namespace
