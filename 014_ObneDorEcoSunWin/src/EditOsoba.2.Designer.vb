Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditOsoba
    Inherits _frmEditDetail
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOsoba))
        Dim ButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLookUpEditHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditHS, "BLookUpEditHS")
        Me.BLookUpEditHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditHS.Name = "BLookUpEditHS"
        Me.BLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditHS.NoUpAndDown = True
        CType(Me.BLookUpEditHS.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditHS.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditHS.VypniTriBodkyTlacitka = False
        '
        'UPanelGridPracZarad
        '
        Me.UPanelGridPracZarad.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridPracZarad.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridPracZarad.ChangeColumnsDict = Nothing
        Me.UPanelGridPracZarad.DataObjectType = Nothing
        Me.UPanelGridPracZarad.DataSource = Nothing
        Me.UPanelGridPracZarad.DataTypeCollection = Nothing
        Me.UPanelGridPracZarad.DC_Postfix = ""
        Me.UPanelGridPracZarad.filteringUIContext = Nothing
        Me.UPanelGridPracZarad.FormatColumnsDict = Nothing
        Me.UPanelGridPracZarad.GridID = Nothing
        Me.UPanelGridPracZarad.GridStatusBar = 0
        Me.UPanelGridPracZarad.IsLinqDatasource = False
        Me.UPanelGridPracZarad.jePrezeraciMod = False
        Me.UPanelGridPracZarad.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridPracZarad, "UPanelGridPracZarad")
        Me.UPanelGridPracZarad.MaSumary = False
        Me.UPanelGridPracZarad.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridPracZarad.Name = "UPanelGridPracZarad"
        Me.UPanelGridPracZarad.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridPracZarad.NechcemNacitavatPohlady = False
        Me.UPanelGridPracZarad.NechcemSpravuFiltrov = False
        Me.UPanelGridPracZarad.NedavatMesiacDoTextu = False
        Me.UPanelGridPracZarad.NotSaveRestore = False
        Me.UPanelGridPracZarad.oAplikaciaData = Nothing
        Me.UPanelGridPracZarad.oAplikaciaWin = Nothing
        Me.UPanelGridPracZarad.ObdobiePanelu = Nothing
        Me.UPanelGridPracZarad.Oid = ""
        Me.UPanelGridPracZarad.oStlpceHelper = Nothing
        Me.UPanelGridPracZarad.ParentPanel = Nothing
        Me.UPanelGridPracZarad.PivotForm = Nothing
        Me.UPanelGridPracZarad.PomObjectType = Nothing
        Me.UPanelGridPracZarad.PovolDragDropNaPaneli = False
        Me.UPanelGridPracZarad.PriamaTlac = False
        Me.UPanelGridPracZarad.QuickSearchEnabled = False
        Me.UPanelGridPracZarad.RiadkovaEditacia = False
        Me.UPanelGridPracZarad.RokVisible = False
        Me.UPanelGridPracZarad.SchovavatTooBar = False
        Me.UPanelGridPracZarad.SchovavatZalozku = False
        Me.UPanelGridPracZarad.SpravcaRozlozeni = Nothing
        Me.UPanelGridPracZarad.StlpcePostFix = Nothing
        Me.UPanelGridPracZarad.StlpcePostFixPivot = Nothing
        Me.UPanelGridPracZarad.Uow = Nothing
        Me.UPanelGridPracZarad.UseQuickSearch = True
        Me.UPanelGridPracZarad.ZakazKopia = False
        Me.UPanelGridPracZarad.ZobrazitBarNadpis = True
        '
        'UPanelOsvedcenieOsoba
        '
        Me.UPanelOsvedcenieOsoba.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelOsvedcenieOsoba.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelOsvedcenieOsoba.ChangeColumnsDict = Nothing
        Me.UPanelOsvedcenieOsoba.DataObjectType = Nothing
        Me.UPanelOsvedcenieOsoba.DataSource = Nothing
        Me.UPanelOsvedcenieOsoba.DataTypeCollection = Nothing
        Me.UPanelOsvedcenieOsoba.DC_Postfix = ""
        Me.UPanelOsvedcenieOsoba.filteringUIContext = Nothing
        Me.UPanelOsvedcenieOsoba.FormatColumnsDict = Nothing
        Me.UPanelOsvedcenieOsoba.GridID = Nothing
        Me.UPanelOsvedcenieOsoba.GridStatusBar = 0
        Me.UPanelOsvedcenieOsoba.IsLinqDatasource = False
        Me.UPanelOsvedcenieOsoba.jePrezeraciMod = False
        Me.UPanelOsvedcenieOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelOsvedcenieOsoba, "UPanelOsvedcenieOsoba")
        Me.UPanelOsvedcenieOsoba.MaSumary = False
        Me.UPanelOsvedcenieOsoba.NahradnyTypPreTlacak = Nothing
        Me.UPanelOsvedcenieOsoba.Name = "UPanelOsvedcenieOsoba"
        Me.UPanelOsvedcenieOsoba.NazovPracovnehoPrvku = Nothing
        Me.UPanelOsvedcenieOsoba.NechcemNacitavatPohlady = False
        Me.UPanelOsvedcenieOsoba.NechcemSpravuFiltrov = False
        Me.UPanelOsvedcenieOsoba.NedavatMesiacDoTextu = False
        Me.UPanelOsvedcenieOsoba.NotSaveRestore = False
        Me.UPanelOsvedcenieOsoba.oAplikaciaData = Nothing
        Me.UPanelOsvedcenieOsoba.oAplikaciaWin = Nothing
        Me.UPanelOsvedcenieOsoba.ObdobiePanelu = Nothing
        Me.UPanelOsvedcenieOsoba.Oid = ""
        Me.UPanelOsvedcenieOsoba.oStlpceHelper = Nothing
        Me.UPanelOsvedcenieOsoba.ParentPanel = Nothing
        Me.UPanelOsvedcenieOsoba.PivotForm = Nothing
        Me.UPanelOsvedcenieOsoba.PomObjectType = Nothing
        Me.UPanelOsvedcenieOsoba.PovolDragDropNaPaneli = False
        Me.UPanelOsvedcenieOsoba.PriamaTlac = False
        Me.UPanelOsvedcenieOsoba.QuickSearchEnabled = False
        Me.UPanelOsvedcenieOsoba.RiadkovaEditacia = False
        Me.UPanelOsvedcenieOsoba.RokVisible = False
        Me.UPanelOsvedcenieOsoba.SchovavatTooBar = False
        Me.UPanelOsvedcenieOsoba.SchovavatZalozku = False
        Me.UPanelOsvedcenieOsoba.SpravcaRozlozeni = Nothing
        Me.UPanelOsvedcenieOsoba.StlpcePostFix = Nothing
        Me.UPanelOsvedcenieOsoba.StlpcePostFixPivot = Nothing
        Me.UPanelOsvedcenieOsoba.Uow = Nothing
        Me.UPanelOsvedcenieOsoba.UseQuickSearch = True
        Me.UPanelOsvedcenieOsoba.ZakazKopia = False
        Me.UPanelOsvedcenieOsoba.ZobrazitBarNadpis = True
        '
        'BCheckEditOsobaJeSkolena
        '
        Me.BCheckEditOsobaJeSkolena.EnterIndex = 0
        Me.BCheckEditOsobaJeSkolena.EnterMoveNextControl = True
        Me.BCheckEditOsobaJeSkolena.EnterStop = False
        Me.BCheckEditOsobaJeSkolena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOsobaJeSkolena, "BCheckEditOsobaJeSkolena")
        Me.BCheckEditOsobaJeSkolena.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOsobaJeSkolena.Name = "BCheckEditOsobaJeSkolena"
        Me.BCheckEditOsobaJeSkolena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOsobaJeSkolena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOsobaJeSkolena.Properties.Caption = resources.GetString("BCheckEditOsobaJeSkolena.Properties.Caption")
        Me.BCheckEditOsobaJeSkolena.StyleController = Me.LayoutControlOsoba
        '
        'BLookUpEditXpcLoginUzivatel
        '
        Me.BLookUpEditXpcLoginUzivatel.DajLenPrezeranie = False
        Me.BLookUpEditXpcLoginUzivatel.EditValueObject = Nothing
        Me.BLookUpEditXpcLoginUzivatel.EnterIndex = 0
        Me.BLookUpEditXpcLoginUzivatel.EnterMoveNextControl = True
        Me.BLookUpEditXpcLoginUzivatel.EnterStop = False
        Me.BLookUpEditXpcLoginUzivatel.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcLoginUzivatel, "BLookUpEditXpcLoginUzivatel")
        Me.BLookUpEditXpcLoginUzivatel.Name = "BLookUpEditXpcLoginUzivatel"
        Me.BLookUpEditXpcLoginUzivatel.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcLoginUzivatel.NoUpAndDown = True
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcLoginUzivatel.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXpcLoginUzivatel.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXpcLoginUzivatel.Properties.NullText")
        Me.BLookUpEditXpcLoginUzivatel.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXpcLoginUzivatel.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoPrechPobyt
        '
        Me.BLookUpEditXnoPrechPobyt.DajLenPrezeranie = False
        Me.BLookUpEditXnoPrechPobyt.DetailMember = Nothing
        Me.BLookUpEditXnoPrechPobyt.EditValueObject = Nothing
        Me.BLookUpEditXnoPrechPobyt.EnterIndex = 0
        Me.BLookUpEditXnoPrechPobyt.EnterMoveNextControl = True
        Me.BLookUpEditXnoPrechPobyt.EnterStop = False
        Me.BLookUpEditXnoPrechPobyt.Funkcie = Nothing
        Me.BLookUpEditXnoPrechPobyt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoPrechPobyt, "BLookUpEditXnoPrechPobyt")
        Me.BLookUpEditXnoPrechPobyt.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoPrechPobyt.Name = "BLookUpEditXnoPrechPobyt"
        Me.BLookUpEditXnoPrechPobyt.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoPrechPobyt.NoUpAndDown = True
        Me.BLookUpEditXnoPrechPobyt.ParentObject = Nothing
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoPrechPobyt.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoPrechPobyt.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoPrechPobyt.Properties.NullText")
        Me.BLookUpEditXnoPrechPobyt.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoPrechPobyt.VypniEditTlacitka = False
        Me.BLookUpEditXnoPrechPobyt.VypniGridTlacitko = True
        Me.BLookUpEditXnoPrechPobyt.VypniNovy = False
        Me.BLookUpEditXnoPrechPobyt.VypniTriBodkyTlacitka = False
        '
        'RtFpanelPoznamka
        '
        resources.ApplyResources(Me.RtFpanelPoznamka, "RtFpanelPoznamka")
        Me.RtFpanelPoznamka.Name = "RtFpanelPoznamka"
        Me.RtFpanelPoznamka.ParentPanel = Nothing
        Me.RtFpanelPoznamka.SablonaKluc = Nothing
        '
        'BLookUpTitulZa
        '
        Me.BLookUpTitulZa.DajLenPrezeranie = False
        Me.BLookUpTitulZa.EditValueObject = Nothing
        Me.BLookUpTitulZa.EnterIndex = 0
        Me.BLookUpTitulZa.EnterMoveNextControl = True
        Me.BLookUpTitulZa.EnterStop = False
        Me.BLookUpTitulZa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpTitulZa, "BLookUpTitulZa")
        Me.BLookUpTitulZa.MenuManager = Me.BarManagerEdit
        Me.BLookUpTitulZa.Name = "BLookUpTitulZa"
        Me.BLookUpTitulZa.NoCriteriaAutoHodnota = False
        Me.BLookUpTitulZa.NoUpAndDown = True
        CType(Me.BLookUpTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpTitulZa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpTitulZa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpTitulZa.Properties.NullText")
        Me.BLookUpTitulZa.StyleController = Me.LayoutControlOsoba
        Me.BLookUpTitulZa.VypniTriBodkyTlacitka = False
        '
        'BLookUpOslovenie
        '
        Me.BLookUpOslovenie.DajLenPrezeranie = False
        Me.BLookUpOslovenie.EditValueObject = Nothing
        Me.BLookUpOslovenie.EnterIndex = 0
        Me.BLookUpOslovenie.EnterMoveNextControl = True
        Me.BLookUpOslovenie.EnterStop = False
        Me.BLookUpOslovenie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpOslovenie, "BLookUpOslovenie")
        Me.BLookUpOslovenie.MenuManager = Me.BarManagerEdit
        Me.BLookUpOslovenie.Name = "BLookUpOslovenie"
        Me.BLookUpOslovenie.NoCriteriaAutoHodnota = False
        Me.BLookUpOslovenie.NoUpAndDown = True
        CType(Me.BLookUpOslovenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpOslovenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpOslovenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpOslovenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpOslovenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpOslovenie.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpOslovenie.Properties.NullText")
        Me.BLookUpOslovenie.StyleController = Me.LayoutControlOsoba
        Me.BLookUpOslovenie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoFax
        '
        Me.BLookUpEditXnoFax.DajLenPrezeranie = False
        Me.BLookUpEditXnoFax.DetailMember = Nothing
        Me.BLookUpEditXnoFax.EditValueObject = Nothing
        Me.BLookUpEditXnoFax.EnterIndex = 0
        Me.BLookUpEditXnoFax.EnterMoveNextControl = True
        Me.BLookUpEditXnoFax.EnterStop = False
        Me.BLookUpEditXnoFax.Funkcie = Nothing
        Me.BLookUpEditXnoFax.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoFax, "BLookUpEditXnoFax")
        Me.BLookUpEditXnoFax.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoFax.Name = "BLookUpEditXnoFax"
        Me.BLookUpEditXnoFax.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoFax.NoUpAndDown = True
        Me.BLookUpEditXnoFax.ParentObject = Nothing
        CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons1"), DevExpress.XtraEditors.Controls.ButtonPredefines), resources.GetString("BLookUpEditXnoFax.Properties.Buttons2"), CInt(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons3")), CBool(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons4")), CBool(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons5")), CBool(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons6")), ButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, resources.GetString("BLookUpEditXnoFax.Properties.Buttons7"), resources.GetObject("BLookUpEditXnoFax.Properties.Buttons8"), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons9"), DevExpress.Utils.SuperToolTip), CType(resources.GetObject("BLookUpEditXnoFax.Properties.Buttons10"), DevExpress.Utils.ToolTipAnchor))})
        CType(Me.BLookUpEditXnoFax.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoFax.Properties.NullText")
        Me.BLookUpEditXnoFax.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoFax.VypniEditTlacitka = False
        Me.BLookUpEditXnoFax.VypniGridTlacitko = True
        Me.BLookUpEditXnoFax.VypniNovy = False
        Me.BLookUpEditXnoFax.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoAdresa
        '
        Me.BLookUpEditXnoAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoAdresa.EnterIndex = 0
        Me.BLookUpEditXnoAdresa.EnterMoveNextControl = True
        Me.BLookUpEditXnoAdresa.EnterStop = False
        Me.BLookUpEditXnoAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoAdresa, "BLookUpEditXnoAdresa")
        Me.BLookUpEditXnoAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoAdresa.Name = "BLookUpEditXnoAdresa"
        Me.BLookUpEditXnoAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoAdresa.ParentObject = Nothing
        CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoAdresa.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoAdresa.Properties.NullText")
        Me.BLookUpEditXnoAdresa.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoAdresa.VypniGridTlacitko = True
        Me.BLookUpEditXnoAdresa.VypniNovy = False
        Me.BLookUpEditXnoAdresa.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMail
        '
        Me.BLookUpEditXnoMail.DajLenPrezeranie = False
        Me.BLookUpEditXnoMail.DetailMember = Nothing
        Me.BLookUpEditXnoMail.EditValueObject = Nothing
        Me.BLookUpEditXnoMail.EnterIndex = 0
        Me.BLookUpEditXnoMail.EnterMoveNextControl = True
        Me.BLookUpEditXnoMail.EnterStop = False
        Me.BLookUpEditXnoMail.Funkcie = Nothing
        Me.BLookUpEditXnoMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMail, "BLookUpEditXnoMail")
        Me.BLookUpEditXnoMail.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMail.Name = "BLookUpEditXnoMail"
        Me.BLookUpEditXnoMail.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMail.NoUpAndDown = True
        Me.BLookUpEditXnoMail.ParentObject = Nothing
        CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMail.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoMail.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoMail.Properties.NullText")
        Me.BLookUpEditXnoMail.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoMail.VypniEditTlacitka = False
        Me.BLookUpEditXnoMail.VypniGridTlacitko = True
        Me.BLookUpEditXnoMail.VypniNovy = False
        Me.BLookUpEditXnoMail.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoMobil
        '
        Me.BLookUpEditXnoMobil.DajLenPrezeranie = False
        Me.BLookUpEditXnoMobil.DetailMember = Nothing
        Me.BLookUpEditXnoMobil.EditValueObject = Nothing
        Me.BLookUpEditXnoMobil.EnterIndex = 0
        Me.BLookUpEditXnoMobil.EnterMoveNextControl = True
        Me.BLookUpEditXnoMobil.EnterStop = False
        Me.BLookUpEditXnoMobil.Funkcie = Nothing
        Me.BLookUpEditXnoMobil.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoMobil, "BLookUpEditXnoMobil")
        Me.BLookUpEditXnoMobil.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMobil.Name = "BLookUpEditXnoMobil"
        Me.BLookUpEditXnoMobil.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMobil.NoUpAndDown = True
        Me.BLookUpEditXnoMobil.ParentObject = Nothing
        CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoMobil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoMobil.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoMobil.Properties.NullText")
        Me.BLookUpEditXnoMobil.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoMobil.VypniEditTlacitka = False
        Me.BLookUpEditXnoMobil.VypniGridTlacitko = True
        Me.BLookUpEditXnoMobil.VypniNovy = False
        Me.BLookUpEditXnoMobil.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoTelefon
        '
        Me.BLookUpEditXnoTelefon.DajLenPrezeranie = False
        Me.BLookUpEditXnoTelefon.DetailMember = Nothing
        Me.BLookUpEditXnoTelefon.EditValueObject = Nothing
        Me.BLookUpEditXnoTelefon.EnterIndex = 0
        Me.BLookUpEditXnoTelefon.EnterMoveNextControl = True
        Me.BLookUpEditXnoTelefon.EnterStop = False
        Me.BLookUpEditXnoTelefon.Funkcie = Nothing
        Me.BLookUpEditXnoTelefon.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoTelefon, "BLookUpEditXnoTelefon")
        Me.BLookUpEditXnoTelefon.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoTelefon.Name = "BLookUpEditXnoTelefon"
        Me.BLookUpEditXnoTelefon.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTelefon.NoUpAndDown = True
        Me.BLookUpEditXnoTelefon.ParentObject = Nothing
        CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoTelefon.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BLookUpEditXnoTelefon.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BLookUpEditXnoTelefon.Properties.NullText")
        Me.BLookUpEditXnoTelefon.StyleController = Me.LayoutControlOsoba
        Me.BLookUpEditXnoTelefon.VypniEditTlacitka = False
        Me.BLookUpEditXnoTelefon.VypniGridTlacitko = True
        Me.BLookUpEditXnoTelefon.VypniNovy = False
        Me.BLookUpEditXnoTelefon.VypniTriBodkyTlacitka = False
        '
        'UPanelGridFilePrilohy
        '
        Me.UPanelGridFilePrilohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridFilePrilohy.BarBackgroundColor = System.Drawing.Color.Transparent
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
        Me.UPanelGridFilePrilohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridFilePrilohy.Name = "UPanelGridFilePrilohy"
        Me.UPanelGridFilePrilohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridFilePrilohy.NechcemNacitavatPohlady = False
        Me.UPanelGridFilePrilohy.NechcemSpravuFiltrov = False
        Me.UPanelGridFilePrilohy.NedavatMesiacDoTextu = False
        Me.UPanelGridFilePrilohy.NotSaveRestore = False
        Me.UPanelGridFilePrilohy.oAplikaciaData = Nothing
        Me.UPanelGridFilePrilohy.oAplikaciaWin = Nothing
        Me.UPanelGridFilePrilohy.ObdobiePanelu = Nothing
        Me.UPanelGridFilePrilohy.Oid = ""
        Me.UPanelGridFilePrilohy.oStlpceHelper = Nothing
        Me.UPanelGridFilePrilohy.ParentForm1 = Me
        Me.UPanelGridFilePrilohy.ParentPanel = Nothing
        Me.UPanelGridFilePrilohy.PivotForm = Nothing
        Me.UPanelGridFilePrilohy.PomObjectType = Nothing
        Me.UPanelGridFilePrilohy.PovolDragDropNaPaneli = False
        Me.UPanelGridFilePrilohy.PriamaTlac = False
        Me.UPanelGridFilePrilohy.QuickSearchEnabled = False
        Me.UPanelGridFilePrilohy.RepositoryItemComboBoxVyber = Me.RepositoryItemComboBoxVyber
        Me.UPanelGridFilePrilohy.RiadkovaEditacia = False
        Me.UPanelGridFilePrilohy.RokVisible = False
        Me.UPanelGridFilePrilohy.SchovavatTooBar = False
        Me.UPanelGridFilePrilohy.SchovavatZalozku = False
        Me.UPanelGridFilePrilohy.SpravcaRozlozeni = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFix = Nothing
        Me.UPanelGridFilePrilohy.StlpcePostFixPivot = Nothing
        Me.UPanelGridFilePrilohy.Uow = Nothing
        Me.UPanelGridFilePrilohy.UseQuickSearch = True
        Me.UPanelGridFilePrilohy.ZakazKopia = False
        Me.UPanelGridFilePrilohy.ZobrazitBarNadpis = True
        '
        'RepositoryItemComboBoxVyber
        '
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'UPanelGridProjekty
        '
        Me.UPanelGridProjekty.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelGridProjekty.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelGridProjekty.ChangeColumnsDict = Nothing
        Me.UPanelGridProjekty.DataObjectType = Nothing
        Me.UPanelGridProjekty.DataSource = Nothing
        Me.UPanelGridProjekty.DataTypeCollection = Nothing
        Me.UPanelGridProjekty.DC_Postfix = ""
        Me.UPanelGridProjekty.filteringUIContext = Nothing
        Me.UPanelGridProjekty.FormatColumnsDict = Nothing
        Me.UPanelGridProjekty.GridID = Nothing
        Me.UPanelGridProjekty.GridStatusBar = 0
        Me.UPanelGridProjekty.IsLinqDatasource = False
        Me.UPanelGridProjekty.jePrezeraciMod = False
        Me.UPanelGridProjekty.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelGridProjekty, "UPanelGridProjekty")
        Me.UPanelGridProjekty.MaSumary = False
        Me.UPanelGridProjekty.NahradnyTypPreTlacak = Nothing
        Me.UPanelGridProjekty.Name = "UPanelGridProjekty"
        Me.UPanelGridProjekty.NazovPracovnehoPrvku = Nothing
        Me.UPanelGridProjekty.NechcemNacitavatPohlady = False
        Me.UPanelGridProjekty.NechcemSpravuFiltrov = False
        Me.UPanelGridProjekty.NedavatMesiacDoTextu = False
        Me.UPanelGridProjekty.NotSaveRestore = False
        Me.UPanelGridProjekty.oAplikaciaData = Nothing
        Me.UPanelGridProjekty.oAplikaciaWin = Nothing
        Me.UPanelGridProjekty.ObdobiePanelu = Nothing
        Me.UPanelGridProjekty.Oid = ""
        Me.UPanelGridProjekty.oStlpceHelper = Nothing
        Me.UPanelGridProjekty.ParentPanel = Nothing
        Me.UPanelGridProjekty.PivotForm = Nothing
        Me.UPanelGridProjekty.PomObjectType = Nothing
        Me.UPanelGridProjekty.PovolDragDropNaPaneli = False
        Me.UPanelGridProjekty.PriamaTlac = False
        Me.UPanelGridProjekty.QuickSearchEnabled = False
        Me.UPanelGridProjekty.RiadkovaEditacia = False
        Me.UPanelGridProjekty.RokVisible = False
        Me.UPanelGridProjekty.SchovavatTooBar = False
        Me.UPanelGridProjekty.SchovavatZalozku = False
        Me.UPanelGridProjekty.SpravcaRozlozeni = Nothing
        Me.UPanelGridProjekty.StlpcePostFix = Nothing
        Me.UPanelGridProjekty.StlpcePostFixPivot = Nothing
        Me.UPanelGridProjekty.Uow = Nothing
        Me.UPanelGridProjekty.UseQuickSearch = True
        Me.UPanelGridProjekty.ZakazKopia = False
        Me.UPanelGridProjekty.ZobrazitBarNadpis = True
        '
        'BGridLookUpEditXnoPrevadzka
        '
        Me.BGridLookUpEditXnoPrevadzka.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXnoPrevadzka, "BGridLookUpEditXnoPrevadzka")
        Me.BGridLookUpEditXnoPrevadzka.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPrevadzka.EnterIndex = 0
        Me.BGridLookUpEditXnoPrevadzka.EnterMoveNextControl = True
        Me.BGridLookUpEditXnoPrevadzka.EnterStop = False
        Me.BGridLookUpEditXnoPrevadzka.Funkcie = Nothing
        Me.BGridLookUpEditXnoPrevadzka.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoPrevadzka.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPrevadzka.Name = "BGridLookUpEditXnoPrevadzka"
        Me.BGridLookUpEditXnoPrevadzka.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPrevadzka.NoUpAndDown = False
        Me.BGridLookUpEditXnoPrevadzka.ParentObject = Nothing
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPrevadzka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpEditXnoPrevadzka.Properties.NullText")
        CType(Me.BGridLookUpEditXnoPrevadzka.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.GridView2
        Me.BGridLookUpEditXnoPrevadzka.StyleController = Me.LayoutControlOsoba
        Me.BGridLookUpEditXnoPrevadzka.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPrevadzka.ZapniPictureButtons = False
        '
        'GridView2
        '
        Me.GridView2.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'UPanelUlohy
        '
        Me.UPanelUlohy.AktivnyRowGriduOID = New System.Guid("00000000-0000-0000-0000-000000000000")
        Me.UPanelUlohy.BarBackgroundColor = System.Drawing.Color.Transparent
        Me.UPanelUlohy.ChangeColumnsDict = Nothing
        Me.UPanelUlohy.DataObjectType = Nothing
        Me.UPanelUlohy.DataSource = Nothing
        Me.UPanelUlohy.DataTypeCollection = Nothing
        Me.UPanelUlohy.DC_Postfix = ""
        Me.UPanelUlohy.filteringUIContext = Nothing
        Me.UPanelUlohy.FormatColumnsDict = Nothing
        Me.UPanelUlohy.GridID = Nothing
        Me.UPanelUlohy.GridStatusBar = 0
        Me.UPanelUlohy.IsLinqDatasource = False
        Me.UPanelUlohy.jePrezeraciMod = False
        Me.UPanelUlohy.LinqIFSource = Nothing
        resources.ApplyResources(Me.UPanelUlohy, "UPanelUlohy")
        Me.UPanelUlohy.MaSumary = False
        Me.UPanelUlohy.NahradnyTypPreTlacak = Nothing
        Me.UPanelUlohy.Name = "UPanelUlohy"
        Me.UPanelUlohy.NazovPracovnehoPrvku = Nothing
        Me.UPanelUlohy.NechcemNacitavatPohlady = False
        Me.UPanelUlohy.NechcemSpravuFiltrov = False
        Me.UPanelUlohy.NedavatMesiacDoTextu = False
        Me.UPanelUlohy.NotSaveRestore = False
        Me.UPanelUlohy.oAplikaciaData = Nothing
        Me.UPanelUlohy.oAplikaciaWin = Nothing
        Me.UPanelUlohy.ObdobiePanelu = Nothing
        Me.UPanelUlohy.Oid = ""
        Me.UPanelUlohy.oStlpceHelper = Nothing
        Me.UPanelUlohy.ParentPanel = Nothing
        Me.UPanelUlohy.PivotForm = Nothing
        Me.UPanelUlohy.PomObjectType = Nothing
        Me.UPanelUlohy.PovolDragDropNaPaneli = False
        Me.UPanelUlohy.PriamaTlac = False
        Me.UPanelUlohy.QuickSearchEnabled = False
        Me.UPanelUlohy.RiadkovaEditacia = False
        Me.UPanelUlohy.RokVisible = False
        Me.UPanelUlohy.SchovavatTooBar = False
        Me.UPanelUlohy.SchovavatZalozku = False
        Me.UPanelUlohy.SpravcaRozlozeni = Nothing
        Me.UPanelUlohy.StlpcePostFix = Nothing
        Me.UPanelUlohy.StlpcePostFixPivot = Nothing
        Me.UPanelUlohy.Uow = Nothing
        Me.UPanelUlohy.UseQuickSearch = True
        Me.UPanelUlohy.ZakazKopia = False
        Me.UPanelUlohy.ZobrazitBarNadpis = True
        '
        'BGridLookUpEditOrganizacia
        '
        Me.BGridLookUpEditOrganizacia.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditOrganizacia, "BGridLookUpEditOrganizacia")
        Me.BGridLookUpEditOrganizacia.EditValueObject = Nothing
        Me.BGridLookUpEditOrganizacia.EnterIndex = 0
        Me.BGridLookUpEditOrganizacia.EnterMoveNextControl = True
        Me.BGridLookUpEditOrganizacia.EnterStop = False
        Me.BGridLookUpEditOrganizacia.Funkcie = Nothing
        Me.BGridLookUpEditOrganizacia.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditOrganizacia.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditOrganizacia.Name = "BGridLookUpEditOrganizacia"
        Me.BGridLookUpEditOrganizacia.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditOrganizacia.NoUpAndDown = False
        Me.BGridLookUpEditOrganizacia.ParentObject = Nothing
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditOrganizacia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBaseAutoSearchEdit).ImmediatePopup = True
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).NullText = resources.GetString("BGridLookUpEditOrganizacia.Properties.NullText")
        CType(Me.BGridLookUpEditOrganizacia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditOrganizacia.StyleController = Me.LayoutControlOsoba
        Me.BGridLookUpEditOrganizacia.VypniEditTlacitka = False
        Me.BGridLookUpEditOrganizacia.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditOrganizacia.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BSimpleButtonPartner
        '
        Me.BSimpleButtonPartner.EnterIndex = 0
        Me.BSimpleButtonPartner.EnterMoveNextControl = False
        Me.BSimpleButtonPartner.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPartner, "BSimpleButtonPartner")
    End Sub
End Class
