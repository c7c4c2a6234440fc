Namespace EcoSun.Win.Pam
Partial Public Class EditPracovnyPomer2
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPracovnyPomer2))
        '
        'BarStaticItemNadpis
        '
        CType(Me.BarStaticItemNadpis.ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        CType(Me.BarStaticItemNadpis.ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        CType(Me.BarStaticItemNadpis.ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseFont = True
        CType(Me.BarStaticItemNadpis.ItemAppearance, DevExpress.XtraBars.StateAppearances).Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'RepositoryItemComboBoxVyber
        '
        resources.ApplyResources(Me.RepositoryItemComboBoxVyber, "RepositoryItemComboBoxVyber")
        Me.RepositoryItemComboBoxVyber.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemComboBoxVyber.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemComboBoxVyber.Items.AddRange(New Object() {resources.GetString("RepositoryItemComboBoxVyber.Items"), resources.GetString("RepositoryItemComboBoxVyber.Items1")})
        Me.RepositoryItemComboBoxVyber.Name = "RepositoryItemComboBoxVyber"
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPracujePocasRD)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFinancnyPrispNaStravu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditKonOOPRodic)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZacOOPRodic)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOOPRodic)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoVykonZamestnanca)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoPlatovakategoria)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditNczdDo)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditNczdOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOsamelyRodic)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditTrenerRFO)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZalohaNaUcet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKratenieNCZD)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOznUkoncUplatnenieOOP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOznUplatnenieOOP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoOstatne)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditInfoTextOstatne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoSkonceniePP)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditInfoTextSkonceniePP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoSplatnostMzdy)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditInfoTextSplatnostMzdy)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoVymeraDovolenky)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditInfoTextVymeraDovolenky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoPracovnyCas)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditInfoTextPracovnyCas)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInfoMiestoVykonuPrace)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEditInfoTextMiestoVykonuPrace)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoistenieFinPodpory)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditSposobStravovania)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditGastraKartaCislo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPozastavenyPredcasDoch)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICPV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditObecPolicajt)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditXnoZamestnanec)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSadzbaZaPriechod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCipInterneID2)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSkupinaStravnika)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCipInterneID)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCipID)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDoplnkovyKod)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPercentoZPztel)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPrispevokZPtel)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZahranicnaLegislativa)
        Me.BLayoutControl1.Controls.Add(Me.TabControlPracovnyPomer)
        Me.BLayoutControl1.Controls.Add(Me.UPanelEditLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredchdni)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPredchRoky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditM1_090)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditBankovyUcetVS)
        Me.BLayoutControl1.Controls.Add(Me.BLabel4)
        Me.BLayoutControl1.Controls.Add(Me.BLabel3)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeplatitNevycDov)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepocitajSF)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeodhlasovatZP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditSkusobnaDobaDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDobaUrcitaDo)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditOdmenovanieDohody)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitOPpreZP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDovodUkoncenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracOblek)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPracObuv)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZapocitaneMesiace)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZapocitaneRoky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditVyplatneMiesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPracovnaFunkcia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPrispevokOdbory)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPriplatokStazeneSadzba)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNaUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpHospodarskeStredisko)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitBonus)
        Me.BLayoutControl1.Controls.Add(Me.bDateEditKoniecPP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPamSOLLATRAPrispevok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPamSOLLATRAZmluva)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPamSOLLATRA)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditUvazokHodZP)
        Me.BLayoutControl1.Controls.Add(Me.StupenNarocnosti)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTypPracPomeru)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditNaDobu)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditPPPodlaZakona)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditInvalidne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFondPevne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRezervnyFond)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGarancne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUrazove)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditPoistenieVNezamestnanosti)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNemocenske)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStarobne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZdravotne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditUplatnitMinimum)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontoPracovnehoCasu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepravidelnyPrijem)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVynimkaStudent)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhRLFO)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDruhZamestnania)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditObecPracoviska)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazovPracPozicie)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpKodISCO08)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUvazokHodin)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPlanovaciKalendar)
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditDruhPracPomeru)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditZaciatok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKod)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiestoVykonuPrace)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup14, Me.BLCCipID, Me.BLCCipInterneID, Me.BLCSkupinaStravnika, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.LayoutControlItem58, Me.lciPPpokracujePocasRD, Me.BLayoutControlItem11})
        Me.BLayoutControl1.LayoutVersion = "15"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1304, 137, 453, 572)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsFocus.MoveFocusDirection = DevExpress.XtraLayout.MoveFocusDirection.DownThenAcross
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BDateEditKonOOPRodic
        '
        resources.ApplyResources(Me.BDateEditKonOOPRodic, "BDateEditKonOOPRodic")
        Me.BDateEditKonOOPRodic.EnterIndex = 0
        Me.BDateEditKonOOPRodic.EnterStop = False
        Me.BDateEditKonOOPRodic.HodnotaAutomatickyPamatat = False
        Me.BDateEditKonOOPRodic.MenuManager = Me.BarManagerEdit
        Me.BDateEditKonOOPRodic.Name = "BDateEditKonOOPRodic"
        Me.BDateEditKonOOPRodic.NoUpAndDown = True
        Me.BDateEditKonOOPRodic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKonOOPRodic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKonOOPRodic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditKonOOPRodic.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditKonOOPRodic.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditKonOOPRodic.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditKonOOPRodic.StyleController = Me.BLayoutControl1
        '
        'BDateEditZacOOPRodic
        '
        resources.ApplyResources(Me.BDateEditZacOOPRodic, "BDateEditZacOOPRodic")
        Me.BDateEditZacOOPRodic.EnterIndex = 0
        Me.BDateEditZacOOPRodic.EnterStop = False
        Me.BDateEditZacOOPRodic.HodnotaAutomatickyPamatat = False
        Me.BDateEditZacOOPRodic.MenuManager = Me.BarManagerEdit
        Me.BDateEditZacOOPRodic.Name = "BDateEditZacOOPRodic"
        Me.BDateEditZacOOPRodic.NoUpAndDown = True
        Me.BDateEditZacOOPRodic.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZacOOPRodic.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZacOOPRodic.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditZacOOPRodic.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditZacOOPRodic.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZacOOPRodic.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZacOOPRodic.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOOPRodic
        '
        Me.BCheckEditOOPRodic.EnterIndex = 0
        Me.BCheckEditOOPRodic.EnterStop = False
        Me.BCheckEditOOPRodic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOOPRodic, "BCheckEditOOPRodic")
        Me.BCheckEditOOPRodic.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOOPRodic.Name = "BCheckEditOOPRodic"
        Me.BCheckEditOOPRodic.Properties.Caption = resources.GetString("BCheckEditOOPRodic.Properties.Caption")
        Me.BCheckEditOOPRodic.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPracujePocasRD
        '
        Me.BCheckEditPracujePocasRD.EnterIndex = 0
        Me.BCheckEditPracujePocasRD.EnterStop = False
        Me.BCheckEditPracujePocasRD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPracujePocasRD, "BCheckEditPracujePocasRD")
        Me.BCheckEditPracujePocasRD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPracujePocasRD.Name = "BCheckEditPracujePocasRD"
        Me.BCheckEditPracujePocasRD.Properties.Caption = resources.GetString("BCheckEditPracujePocasRD.Properties.Caption")
        Me.BCheckEditPracujePocasRD.StyleController = Me.BLayoutControl1
        '
        'BCheckEditFinancnyPrispNaStravu
        '
        Me.BCheckEditFinancnyPrispNaStravu.EnterIndex = 0
        Me.BCheckEditFinancnyPrispNaStravu.EnterStop = False
        Me.BCheckEditFinancnyPrispNaStravu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditFinancnyPrispNaStravu, "BCheckEditFinancnyPrispNaStravu")
        Me.BCheckEditFinancnyPrispNaStravu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditFinancnyPrispNaStravu.Name = "BCheckEditFinancnyPrispNaStravu"
        Me.BCheckEditFinancnyPrispNaStravu.Properties.Caption = resources.GetString("BCheckEditFinancnyPrispNaStravu.Properties.Caption")
        Me.BCheckEditFinancnyPrispNaStravu.StyleController = Me.BLayoutControl1
        '
        'BGridLookUpEditXnoVykonZamestnanca
        '
        Me.BGridLookUpEditXnoVykonZamestnanca.DetailMember = Nothing
        Me.BGridLookUpEditXnoVykonZamestnanca.EditValueObject = Nothing
        Me.BGridLookUpEditXnoVykonZamestnanca.EnterIndex = 0
        Me.BGridLookUpEditXnoVykonZamestnanca.EnterStop = False
        Me.BGridLookUpEditXnoVykonZamestnanca.Funkcie = Nothing
        Me.BGridLookUpEditXnoVykonZamestnanca.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoVykonZamestnanca, "BGridLookUpEditXnoVykonZamestnanca")
        Me.BGridLookUpEditXnoVykonZamestnanca.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoVykonZamestnanca.Name = "BGridLookUpEditXnoVykonZamestnanca"
        Me.BGridLookUpEditXnoVykonZamestnanca.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoVykonZamestnanca.NoUpAndDown = False
        Me.BGridLookUpEditXnoVykonZamestnanca.ParentObject = Nothing
        Me.BGridLookUpEditXnoVykonZamestnanca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoVykonZamestnanca.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoVykonZamestnanca.Properties.PopupView = Me.BGridLookUpEditXno2View
        Me.BGridLookUpEditXnoVykonZamestnanca.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoVykonZamestnanca.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoVykonZamestnanca.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoVykonZamestnanca.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno2View
        '
        Me.BGridLookUpEditXno2View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno2View.Name = "BGridLookUpEditXno2View"
        Me.BGridLookUpEditXno2View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno2View.OptionsView.ShowGroupPanel = False
        '
        'BGridLookUpEditXnoPlatovakategoria
        '
        Me.BGridLookUpEditXnoPlatovakategoria.DetailMember = Nothing
        Me.BGridLookUpEditXnoPlatovakategoria.EditValueObject = Nothing
        Me.BGridLookUpEditXnoPlatovakategoria.EnterIndex = 0
        Me.BGridLookUpEditXnoPlatovakategoria.EnterStop = False
        Me.BGridLookUpEditXnoPlatovakategoria.Funkcie = Nothing
        Me.BGridLookUpEditXnoPlatovakategoria.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BGridLookUpEditXnoPlatovakategoria, "BGridLookUpEditXnoPlatovakategoria")
        Me.BGridLookUpEditXnoPlatovakategoria.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoPlatovakategoria.Name = "BGridLookUpEditXnoPlatovakategoria"
        Me.BGridLookUpEditXnoPlatovakategoria.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoPlatovakategoria.NoUpAndDown = False
        Me.BGridLookUpEditXnoPlatovakategoria.ParentObject = Nothing
        Me.BGridLookUpEditXnoPlatovakategoria.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXnoPlatovakategoria.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXnoPlatovakategoria.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoPlatovakategoria.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoPlatovakategoria.VypniEditTlacitka = False
        Me.BGridLookUpEditXnoPlatovakategoria.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoPlatovakategoria.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BComboBoxEditNczdDo
        '
        Me.BComboBoxEditNczdDo.EnterIndex = 0
        Me.BComboBoxEditNczdDo.EnterStop = False
        Me.BComboBoxEditNczdDo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditNczdDo, "BComboBoxEditNczdDo")
        Me.BComboBoxEditNczdDo.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditNczdDo.Name = "BComboBoxEditNczdDo"
        Me.BComboBoxEditNczdDo.NoUpAndDown = False
        Me.BComboBoxEditNczdDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditNczdDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditNczdDo.StyleController = Me.BLayoutControl1
        '
        'BComboBoxEditNczdOd
        '
        Me.BComboBoxEditNczdOd.EnterIndex = 0
        Me.BComboBoxEditNczdOd.EnterStop = False
        Me.BComboBoxEditNczdOd.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditNczdOd, "BComboBoxEditNczdOd")
        Me.BComboBoxEditNczdOd.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditNczdOd.Name = "BComboBoxEditNczdOd"
        Me.BComboBoxEditNczdOd.NoUpAndDown = False
        Me.BComboBoxEditNczdOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditNczdOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditNczdOd.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOsamelyRodic
        '
        Me.BCheckEditOsamelyRodic.EnterIndex = 0
        Me.BCheckEditOsamelyRodic.EnterStop = False
        Me.BCheckEditOsamelyRodic.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOsamelyRodic, "BCheckEditOsamelyRodic")
        Me.BCheckEditOsamelyRodic.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOsamelyRodic.Name = "BCheckEditOsamelyRodic"
        Me.BCheckEditOsamelyRodic.Properties.Caption = resources.GetString("BCheckEditOsamelyRodic.Properties.Caption")
        Me.BCheckEditOsamelyRodic.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTrenerRFO
        '
        Me.BCheckEditTrenerRFO.EnterIndex = 0
        Me.BCheckEditTrenerRFO.EnterStop = False
        Me.BCheckEditTrenerRFO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTrenerRFO, "BCheckEditTrenerRFO")
        Me.BCheckEditTrenerRFO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTrenerRFO.Name = "BCheckEditTrenerRFO"
        Me.BCheckEditTrenerRFO.Properties.Caption = resources.GetString("BCheckEditTrenerRFO.Properties.Caption")
        Me.BCheckEditTrenerRFO.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZalohaNaUcet
        '
        Me.BCheckEditZalohaNaUcet.EnterIndex = 0
        Me.BCheckEditZalohaNaUcet.EnterStop = False
        Me.BCheckEditZalohaNaUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZalohaNaUcet, "BCheckEditZalohaNaUcet")
        Me.BCheckEditZalohaNaUcet.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZalohaNaUcet.Name = "BCheckEditZalohaNaUcet"
        Me.BCheckEditZalohaNaUcet.Properties.Caption = resources.GetString("BCheckEditZalohaNaUcet.Properties.Caption")
        Me.BCheckEditZalohaNaUcet.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKratenieNCZD
        '
        Me.BCheckEditKratenieNCZD.EnterIndex = 0
        Me.BCheckEditKratenieNCZD.EnterStop = False
        Me.BCheckEditKratenieNCZD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKratenieNCZD, "BCheckEditKratenieNCZD")
        Me.BCheckEditKratenieNCZD.MenuManager = Me.BarManagerEdit
        Me.BCheckEditKratenieNCZD.Name = "BCheckEditKratenieNCZD"
        Me.BCheckEditKratenieNCZD.Properties.Caption = resources.GetString("BCheckEditKratenieNCZD.Properties.Caption")
        Me.BCheckEditKratenieNCZD.StyleController = Me.BLayoutControl1
        '
        'BDateEditOznUkoncUplatnenieOOP
        '
        resources.ApplyResources(Me.BDateEditOznUkoncUplatnenieOOP, "BDateEditOznUkoncUplatnenieOOP")
        Me.BDateEditOznUkoncUplatnenieOOP.EnterIndex = 0
        Me.BDateEditOznUkoncUplatnenieOOP.EnterStop = False
        Me.BDateEditOznUkoncUplatnenieOOP.HodnotaAutomatickyPamatat = False
        Me.BDateEditOznUkoncUplatnenieOOP.MenuManager = Me.BarManagerEdit
        Me.BDateEditOznUkoncUplatnenieOOP.Name = "BDateEditOznUkoncUplatnenieOOP"
        Me.BDateEditOznUkoncUplatnenieOOP.NoUpAndDown = True
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOznUkoncUplatnenieOOP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOznUkoncUplatnenieOOP.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOznUkoncUplatnenieOOP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOznUkoncUplatnenieOOP.StyleController = Me.BLayoutControl1
        '
        'BDateEditOznUplatnenieOOP
        '
        resources.ApplyResources(Me.BDateEditOznUplatnenieOOP, "BDateEditOznUplatnenieOOP")
        Me.BDateEditOznUplatnenieOOP.EnterIndex = 0
        Me.BDateEditOznUplatnenieOOP.EnterStop = False
        Me.BDateEditOznUplatnenieOOP.HodnotaAutomatickyPamatat = False
        Me.BDateEditOznUplatnenieOOP.MenuManager = Me.BarManagerEdit
        Me.BDateEditOznUplatnenieOOP.Name = "BDateEditOznUplatnenieOOP"
        Me.BDateEditOznUplatnenieOOP.NoUpAndDown = True
        Me.BDateEditOznUplatnenieOOP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOznUplatnenieOOP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUplatnenieOOP.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOznUplatnenieOOP.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOznUplatnenieOOP.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOznUplatnenieOOP.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOznUplatnenieOOP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInfoOstatne
        '
        Me.BCheckEditInfoOstatne.EnterIndex = 0
        Me.BCheckEditInfoOstatne.EnterStop = False
        Me.BCheckEditInfoOstatne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInfoOstatne, "BCheckEditInfoOstatne")
        Me.BCheckEditInfoOstatne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInfoOstatne.Name = "BCheckEditInfoOstatne"
        Me.BCheckEditInfoOstatne.Properties.Caption = resources.GetString("BCheckEditInfoOstatne.Properties.Caption")
        Me.BCheckEditInfoOstatne.StyleController = Me.BLayoutControl1
        '
        'BMemoEditInfoTextOstatne
        '
        resources.ApplyResources(Me.BMemoEditInfoTextOstatne, "BMemoEditInfoTextOstatne")
        Me.BMemoEditInfoTextOstatne.MenuManager = Me.BarManagerEdit
        Me.BMemoEditInfoTextOstatne.Name = "BMemoEditInfoTextOstatne"
        Me.BMemoEditInfoTextOstatne.NoUpAndDown = False
        Me.BMemoEditInfoTextOstatne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInfoSkonceniePP
        '
        Me.BCheckEditInfoSkonceniePP.EnterIndex = 0
        Me.BCheckEditInfoSkonceniePP.EnterStop = False
        Me.BCheckEditInfoSkonceniePP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInfoSkonceniePP, "BCheckEditInfoSkonceniePP")
        Me.BCheckEditInfoSkonceniePP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInfoSkonceniePP.Name = "BCheckEditInfoSkonceniePP"
        Me.BCheckEditInfoSkonceniePP.Properties.Caption = resources.GetString("BCheckEditInfoSkonceniePP.Properties.Caption")
        Me.BCheckEditInfoSkonceniePP.StyleController = Me.BLayoutControl1
        '
        'BMemoEditInfoTextSkonceniePP
        '
        resources.ApplyResources(Me.BMemoEditInfoTextSkonceniePP, "BMemoEditInfoTextSkonceniePP")
        Me.BMemoEditInfoTextSkonceniePP.MenuManager = Me.BarManagerEdit
        Me.BMemoEditInfoTextSkonceniePP.Name = "BMemoEditInfoTextSkonceniePP"
        Me.BMemoEditInfoTextSkonceniePP.NoUpAndDown = False
        Me.BMemoEditInfoTextSkonceniePP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInfoSplatnostMzdy
        '
        Me.BCheckEditInfoSplatnostMzdy.EnterIndex = 0
        Me.BCheckEditInfoSplatnostMzdy.EnterStop = False
        Me.BCheckEditInfoSplatnostMzdy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInfoSplatnostMzdy, "BCheckEditInfoSplatnostMzdy")
        Me.BCheckEditInfoSplatnostMzdy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInfoSplatnostMzdy.Name = "BCheckEditInfoSplatnostMzdy"
        Me.BCheckEditInfoSplatnostMzdy.Properties.Caption = resources.GetString("BCheckEditInfoSplatnostMzdy.Properties.Caption")
        Me.BCheckEditInfoSplatnostMzdy.StyleController = Me.BLayoutControl1
        '
        'BMemoEditInfoTextSplatnostMzdy
        '
        resources.ApplyResources(Me.BMemoEditInfoTextSplatnostMzdy, "BMemoEditInfoTextSplatnostMzdy")
        Me.BMemoEditInfoTextSplatnostMzdy.MenuManager = Me.BarManagerEdit
        Me.BMemoEditInfoTextSplatnostMzdy.Name = "BMemoEditInfoTextSplatnostMzdy"
        Me.BMemoEditInfoTextSplatnostMzdy.NoUpAndDown = False
        Me.BMemoEditInfoTextSplatnostMzdy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInfoVymeraDovolenky
        '
        Me.BCheckEditInfoVymeraDovolenky.EnterIndex = 0
        Me.BCheckEditInfoVymeraDovolenky.EnterStop = False
        Me.BCheckEditInfoVymeraDovolenky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInfoVymeraDovolenky, "BCheckEditInfoVymeraDovolenky")
        Me.BCheckEditInfoVymeraDovolenky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInfoVymeraDovolenky.Name = "BCheckEditInfoVymeraDovolenky"
        Me.BCheckEditInfoVymeraDovolenky.Properties.Caption = resources.GetString("BCheckEditInfoVymeraDovolenky.Properties.Caption")
        Me.BCheckEditInfoVymeraDovolenky.StyleController = Me.BLayoutControl1
        '
        'BMemoEditInfoTextVymeraDovolenky
        '
        resources.ApplyResources(Me.BMemoEditInfoTextVymeraDovolenky, "BMemoEditInfoTextVymeraDovolenky")
        Me.BMemoEditInfoTextVymeraDovolenky.MenuManager = Me.BarManagerEdit
        Me.BMemoEditInfoTextVymeraDovolenky.Name = "BMemoEditInfoTextVymeraDovolenky"
        Me.BMemoEditInfoTextVymeraDovolenky.NoUpAndDown = False
        Me.BMemoEditInfoTextVymeraDovolenky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInfoPracovnyCas
        '
        Me.BCheckEditInfoPracovnyCas.EnterIndex = 0
        Me.BCheckEditInfoPracovnyCas.EnterStop = False
        Me.BCheckEditInfoPracovnyCas.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInfoPracovnyCas, "BCheckEditInfoPracovnyCas")
        Me.BCheckEditInfoPracovnyCas.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInfoPracovnyCas.Name = "BCheckEditInfoPracovnyCas"
        Me.BCheckEditInfoPracovnyCas.Properties.Caption = resources.GetString("BCheckEditInfoPracovnyCas.Properties.Caption")
        Me.BCheckEditInfoPracovnyCas.StyleController = Me.BLayoutControl1
        '
        'BMemoEditInfoTextPracovnyCas
        '
        resources.ApplyResources(Me.BMemoEditInfoTextPracovnyCas, "BMemoEditInfoTextPracovnyCas")
        Me.BMemoEditInfoTextPracovnyCas.MenuManager = Me.BarManagerEdit
        Me.BMemoEditInfoTextPracovnyCas.Name = "BMemoEditInfoTextPracovnyCas"
        Me.BMemoEditInfoTextPracovnyCas.NoUpAndDown = False
        Me.BMemoEditInfoTextPracovnyCas.StyleController = Me.BLayoutControl1
        '
        'BCheckEditInfoMiestoVykonuPrace
        '
        Me.BCheckEditInfoMiestoVykonuPrace.EnterIndex = 0
        Me.BCheckEditInfoMiestoVykonuPrace.EnterStop = False
        Me.BCheckEditInfoMiestoVykonuPrace.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditInfoMiestoVykonuPrace, "BCheckEditInfoMiestoVykonuPrace")
        Me.BCheckEditInfoMiestoVykonuPrace.MenuManager = Me.BarManagerEdit
        Me.BCheckEditInfoMiestoVykonuPrace.Name = "BCheckEditInfoMiestoVykonuPrace"
        Me.BCheckEditInfoMiestoVykonuPrace.Properties.Caption = resources.GetString("BCheckEditInfoMiestoVykonuPrace.Properties.Caption")
        Me.BCheckEditInfoMiestoVykonuPrace.StyleController = Me.BLayoutControl1
        '
        'BMemoEditInfoTextMiestoVykonuPrace
        '
        resources.ApplyResources(Me.BMemoEditInfoTextMiestoVykonuPrace, "BMemoEditInfoTextMiestoVykonuPrace")
        Me.BMemoEditInfoTextMiestoVykonuPrace.MenuManager = Me.BarManagerEdit
        Me.BMemoEditInfoTextMiestoVykonuPrace.Name = "BMemoEditInfoTextMiestoVykonuPrace"
        Me.BMemoEditInfoTextMiestoVykonuPrace.NoUpAndDown = False
        Me.BMemoEditInfoTextMiestoVykonuPrace.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPoistenieFinPodpory
        '
        Me.BCheckEditPoistenieFinPodpory.EnterIndex = 0
        Me.BCheckEditPoistenieFinPodpory.EnterStop = False
        Me.BCheckEditPoistenieFinPodpory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPoistenieFinPodpory, "BCheckEditPoistenieFinPodpory")
        Me.BCheckEditPoistenieFinPodpory.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPoistenieFinPodpory.Name = "BCheckEditPoistenieFinPodpory"
        Me.BCheckEditPoistenieFinPodpory.Properties.Caption = resources.GetString("BCheckEditPoistenieFinPodpory.Properties.Caption")
        Me.BCheckEditPoistenieFinPodpory.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditSposobStravovania
        '
        Me.BImageComboBoxEditSposobStravovania.EnterIndex = 0
        Me.BImageComboBoxEditSposobStravovania.EnterStop = False
        Me.BImageComboBoxEditSposobStravovania.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSposobStravovania, "BImageComboBoxEditSposobStravovania")
        Me.BImageComboBoxEditSposobStravovania.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSposobStravovania.Name = "BImageComboBoxEditSposobStravovania"
        Me.BImageComboBoxEditSposobStravovania.NoUpAndDown = True
        Me.BImageComboBoxEditSposobStravovania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSposobStravovania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSposobStravovania.StyleController = Me.BLayoutControl1
        '
        'BTextEditGastraKartaCislo
        '
        Me.BTextEditGastraKartaCislo.EnterIndex = 0
        Me.BTextEditGastraKartaCislo.EnterStop = False
        Me.BTextEditGastraKartaCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditGastraKartaCislo, "BTextEditGastraKartaCislo")
        Me.BTextEditGastraKartaCislo.MenuManager = Me.BarManagerEdit
        Me.BTextEditGastraKartaCislo.Name = "BTextEditGastraKartaCislo"
        Me.BTextEditGastraKartaCislo.NoUpAndDown = True
        Me.BTextEditGastraKartaCislo.ReadOnlyKeepNormalColors = True
        Me.BTextEditGastraKartaCislo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditPozastavenyPredcasDoch
        '
        Me.BCheckEditPozastavenyPredcasDoch.EnterIndex = 0
        Me.BCheckEditPozastavenyPredcasDoch.EnterStop = False
        Me.BCheckEditPozastavenyPredcasDoch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPozastavenyPredcasDoch, "BCheckEditPozastavenyPredcasDoch")
        Me.BCheckEditPozastavenyPredcasDoch.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPozastavenyPredcasDoch.Name = "BCheckEditPozastavenyPredcasDoch"
        Me.BCheckEditPozastavenyPredcasDoch.Properties.Caption = resources.GetString("BCheckEditPozastavenyPredcasDoch.Properties.Caption")
        Me.BCheckEditPozastavenyPredcasDoch.StyleController = Me.BLayoutControl1
        '
        'BTextEditICPV
        '
        Me.BTextEditICPV.EnterIndex = 0
        Me.BTextEditICPV.EnterStop = False
        Me.BTextEditICPV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditICPV, "BTextEditICPV")
        Me.BTextEditICPV.MenuManager = Me.BarManagerEdit
        Me.BTextEditICPV.Name = "BTextEditICPV"
        Me.BTextEditICPV.NoUpAndDown = True
        Me.BTextEditICPV.ReadOnlyKeepNormalColors = True
        Me.BTextEditICPV.StyleController = Me.BLayoutControl1
        '
        'BCheckEditObecPolicajt
        '
        Me.BCheckEditObecPolicajt.EnterIndex = 0
        Me.BCheckEditObecPolicajt.EnterStop = False
        Me.BCheckEditObecPolicajt.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditObecPolicajt, "BCheckEditObecPolicajt")
        Me.BCheckEditObecPolicajt.MenuManager = Me.BarManagerEdit
        Me.BCheckEditObecPolicajt.Name = "BCheckEditObecPolicajt"
        Me.BCheckEditObecPolicajt.Properties.Caption = resources.GetString("BCheckEditObecPolicajt.Properties.Caption")
        Me.BCheckEditObecPolicajt.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditXnoZamestnanec
        '
        Me.BSearchLookUpEditXnoZamestnanec.CriteriaIgnorovat = False
        Me.BSearchLookUpEditXnoZamestnanec.DajLenPrezeranie = False
        Me.BSearchLookUpEditXnoZamestnanec.DetailMember = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EditValueObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.EnterIndex = 0
        Me.BSearchLookUpEditXnoZamestnanec.EnterMoveNextControl = True
        Me.BSearchLookUpEditXnoZamestnanec.EnterStop = False
        Me.BSearchLookUpEditXnoZamestnanec.Funkcie = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BSearchLookUpEditXnoZamestnanec, "BSearchLookUpEditXnoZamestnanec")
        Me.BSearchLookUpEditXnoZamestnanec.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditXnoZamestnanec.Name = "BSearchLookUpEditXnoZamestnanec"
        Me.BSearchLookUpEditXnoZamestnanec.NoUpAndDown = True
        Me.BSearchLookUpEditXnoZamestnanec.OknoZVonka = False
        Me.BSearchLookUpEditXnoZamestnanec.ParentObject = Nothing
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditXnoZamestnanec.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditXnoZamestnanec.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditXnoZamestnanec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditXnoZamestnanec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditXnoZamestnanec.Properties.NullText = resources.GetString("BSearchLookUpEditXnoZamestnanec.Properties.NullText")
        Me.BSearchLookUpEditXnoZamestnanec.Properties.PopupView = Me.BSearchLookUpEditXno1View
    End Sub

End Class
End Namespace
