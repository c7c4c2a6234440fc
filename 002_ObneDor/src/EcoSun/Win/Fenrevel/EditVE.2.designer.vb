Namespace EcoSun.Win.Fenrevel
Partial Class EditVE
    Inherits EditDokladExterny

#Region " Windows Form Designer generated code "

    <DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditVE))
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditDpdZvozovaAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSumaDobierkyPrePrepravu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapisatDoPosty)
        Me.BLayoutControl1.Controls.Add(Me.UPanelOsobaPrijemca)
        Me.BLayoutControl1.Controls.Add(Me.ButtonAutomatickyVyplnitUdaje)
        Me.BLayoutControl1.Controls.Add(Me.ButtonPripojitDLFA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloBalika)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloPreKV)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditLinqOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPocetBalikov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditClenskyStat)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcIntraDodacie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcIntraDruhObchodu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcIntraRegion)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDopravaIntrastat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloObj)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlMarza)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookPrevadzka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVS)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControl1)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditFormaUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDph68D)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.XtraTabControl1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVlICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatRoz)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozvoz)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRozvoz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanieVykladky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkovyObjem)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCelkovaHmotnost)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropis)
        Me.BLayoutControl1.Controls.Add(Me.bCheckButtonZadavatVMene)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVytvorilDL)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpPartner)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDoprava)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditUcetFA)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVlBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditKS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat3)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat4)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat5)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat6)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDopravcaMeno)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSPZ)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDopravcaMobil)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumSplatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditFaktAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoAdresaDorucenia)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatDanPln)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloDL)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumV)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDL)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditFA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditRozvozVarA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditLinkaVarA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradieVarA)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOP)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonObjednavky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOdberZlava)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcKrajinaPovodu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVytvorilFA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIntrastatNezaradit)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditIntrastatObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcClenskyStatEU)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditDpdBankID)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNeevidovatDSN)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutKS1, Me.LayoutControlItem16, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.BLayoutControlItem6, Me.BLayoutControlItemEdiExpImp, Me.LayoutControlItem5, Me.layCennikyOrganizacie, Me.BLayoutControlGroupDopravca, Me.BLayoutControlItemOP, Me.BLayoutControlItem2, Me.LayoutKS, Me.LayoutControlItem15, Me.BLayoutControlItem14, Me.BLayoutControlItemChystal, Me.BLayoutControlItemKontroloval, Me.BLayoutControlItemDatumDodania})
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(558, 457, 447, 534)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboBoxEditEFakturaPovinnostOdoslat
        '
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.EnterIndex = 0
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.EnterStop = False
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditEFakturaPovinnostOdoslat, "BImageComboBoxEditEFakturaPovinnostOdoslat")
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Name = "BImageComboBoxEditEFakturaPovinnostOdoslat"
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.NoUpAndDown = True
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditEFakturaPovinnostOdoslat.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditEFakturaPovinnostOdoslat.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumDodania
        '
        resources.ApplyResources(Me.BDateEditDatumDodania, "BDateEditDatumDodania")
        Me.BDateEditDatumDodania.EnterIndex = 0
        Me.BDateEditDatumDodania.EnterStop = False
        Me.BDateEditDatumDodania.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDodania.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumDodania.Name = "BDateEditDatumDodania"
        Me.BDateEditDatumDodania.NoUpAndDown = True
        Me.BDateEditDatumDodania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDodania.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDodania.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDodania.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDodania.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumDodania.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumDodania.StyleController = Me.BLayoutControl1
        '
        'BCalcEditCasNarocnost
        '
        Me.BCalcEditCasNarocnost.EnterIndex = 0
        Me.BCalcEditCasNarocnost.EnterStop = False
        Me.BCalcEditCasNarocnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCasNarocnost, "BCalcEditCasNarocnost")
        Me.BCalcEditCasNarocnost.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCasNarocnost.Name = "BCalcEditCasNarocnost"
        Me.BCalcEditCasNarocnost.NemenitDisabledColor = False
        Me.BCalcEditCasNarocnost.NezobrazovatKalkulacku = True
        Me.BCalcEditCasNarocnost.NezobrazovatNulu = False
        Me.BCalcEditCasNarocnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCasNarocnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCasNarocnost.StyleController = Me.BLayoutControl1
        Me.BCalcEditCasNarocnost.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditKontroloval
        '
        Me.BLookUpEditKontroloval.DajLenPrezeranie = False
        Me.BLookUpEditKontroloval.EditValueObject = Nothing
        Me.BLookUpEditKontroloval.EnterIndex = 0
        Me.BLookUpEditKontroloval.EnterStop = False
        Me.BLookUpEditKontroloval.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditKontroloval, "BLookUpEditKontroloval")
        Me.BLookUpEditKontroloval.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditKontroloval.Name = "BLookUpEditKontroloval"
        Me.BLookUpEditKontroloval.NoCriteriaAutoHodnota = False
        Me.BLookUpEditKontroloval.NoUpAndDown = True
        Me.BLookUpEditKontroloval.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKontroloval.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKontroloval.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKontroloval.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditChystal
        '
        Me.BLookUpEditChystal.DajLenPrezeranie = False
        Me.BLookUpEditChystal.EditValueObject = Nothing
        Me.BLookUpEditChystal.EnterIndex = 0
        Me.BLookUpEditChystal.EnterStop = False
        Me.BLookUpEditChystal.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditChystal, "BLookUpEditChystal")
        Me.BLookUpEditChystal.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditChystal.Name = "BLookUpEditChystal"
        Me.BLookUpEditChystal.NoCriteriaAutoHodnota = False
        Me.BLookUpEditChystal.NoUpAndDown = True
        Me.BLookUpEditChystal.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditChystal.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditChystal.StyleController = Me.BLayoutControl1
        Me.BLookUpEditChystal.VypniTriBodkyTlacitka = False
        '
        'BTextEditCennikyOrganizacie
        '
        Me.BTextEditCennikyOrganizacie.EnterIndex = 0
        Me.BTextEditCennikyOrganizacie.EnterStop = False
        Me.BTextEditCennikyOrganizacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCennikyOrganizacie, "BTextEditCennikyOrganizacie")
        Me.BTextEditCennikyOrganizacie.MenuManager = Me.BarManagerEdit
        Me.BTextEditCennikyOrganizacie.Name = "BTextEditCennikyOrganizacie"
        Me.BTextEditCennikyOrganizacie.NoUpAndDown = True
        Me.BTextEditCennikyOrganizacie.ReadOnlyKeepNormalColors = True
        Me.BTextEditCennikyOrganizacie.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOP
        '
        Me.BCheckEditOP.EnterIndex = 0
        Me.BCheckEditOP.EnterStop = False
        Me.BCheckEditOP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOP, "BCheckEditOP")
        Me.BCheckEditOP.MenuManager = Me.BarManagerEdit
        Me.BCheckEditOP.Name = "BCheckEditOP"
        Me.BCheckEditOP.Properties.Caption = resources.GetString("BCheckEditOP.Properties.Caption")
        Me.BCheckEditOP.StyleController = Me.BLayoutControl1
        '
        'BCheckEditEdiExpImp
        '
        Me.BCheckEditEdiExpImp.EnterIndex = 0
        Me.BCheckEditEdiExpImp.EnterStop = False
        Me.BCheckEditEdiExpImp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditEdiExpImp, "BCheckEditEdiExpImp")
        Me.BCheckEditEdiExpImp.MenuManager = Me.BarManagerEdit
        Me.BCheckEditEdiExpImp.Name = "BCheckEditEdiExpImp"
        Me.BCheckEditEdiExpImp.Properties.Caption = resources.GetString("BCheckEditEdiExpImp.Properties.Caption")
        Me.BCheckEditEdiExpImp.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepocitatPenale
        '
        Me.BCheckEditNepocitatPenale.EnterIndex = 0
        Me.BCheckEditNepocitatPenale.EnterStop = False
        Me.BCheckEditNepocitatPenale.HodnotaAutomatickyPamatat = False
        Me.BCheckEditNepocitatPenale.Location = New System.Drawing.Point(775, 71)
        Me.BCheckEditNepocitatPenale.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepocitatPenale.Name = "BCheckEditNepocitatPenale"
        Me.BCheckEditNepocitatPenale.Properties.Caption = "Nepočítať penále"
        Me.BCheckEditNepocitatPenale.Size = New System.Drawing.Size(196, 20)
        Me.BCheckEditNepocitatPenale.StyleController = Me.BLayoutControl1
        Me.BCheckEditNepocitatPenale.TabIndex = 210
        '
        'LayoutControlItemNepocitatPenale
        '
        Me.LayoutControlItemNepocitatPenale.Control = Me.BCheckEditNepocitatPenale
        Me.LayoutControlItemNepocitatPenale.Location = New System.Drawing.Point(763, 59)
        Me.LayoutControlItemNepocitatPenale.Name = "LayoutControlItemNepocitatPenale"
        Me.LayoutControlItemNepocitatPenale.Size = New System.Drawing.Size(200, 24)
        Me.LayoutControlItemNepocitatPenale.Text = "Nepočítať penále"
        Me.LayoutControlItemNepocitatPenale.TextVisible = False
        '
        'BCheckEditPriznak1
        '
        Me.BCheckEditPriznak1.AutoSizeInLayoutControl = True
        Me.BCheckEditPriznak1.EnterIndex = 0
        Me.BCheckEditPriznak1.EnterStop = False
        Me.BCheckEditPriznak1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPriznak1, "BCheckEditPriznak1")
        Me.BCheckEditPriznak1.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPriznak1.Name = "BCheckEditPriznak1"
        Me.BCheckEditPriznak1.Properties.Caption = resources.GetString("BCheckEditPriznak1.Properties.Caption")
        Me.BCheckEditPriznak1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcOrgJednotka
        '
        Me.BLookUpEditXpcOrgJednotka.DajLenPrezeranie = False
        Me.BLookUpEditXpcOrgJednotka.EditValueObject = Nothing
        resources.ApplyResources(Me.BLookUpEditXpcOrgJednotka, "BLookUpEditXpcOrgJednotka")
        Me.BLookUpEditXpcOrgJednotka.EnterIndex = 0
        Me.BLookUpEditXpcOrgJednotka.EnterStop = False
        Me.BLookUpEditXpcOrgJednotka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcOrgJednotka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcOrgJednotka.Name = "BLookUpEditXpcOrgJednotka"
        Me.BLookUpEditXpcOrgJednotka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcOrgJednotka.NoUpAndDown = True
        Me.BLookUpEditXpcOrgJednotka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcOrgJednotka.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcOrgJednotka.Properties.ReadOnly = True
        Me.BLookUpEditXpcOrgJednotka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcOrgJednotka.VypniTriBodkyTlacitka = True
        '
        'BCheckEditNezobrazitSkener
        '
        Me.BCheckEditNezobrazitSkener.EnterIndex = 0
        Me.BCheckEditNezobrazitSkener.EnterStop = False
        Me.BCheckEditNezobrazitSkener.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNezobrazitSkener, "BCheckEditNezobrazitSkener")
        Me.BCheckEditNezobrazitSkener.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNezobrazitSkener.Name = "BCheckEditNezobrazitSkener"
        Me.BCheckEditNezobrazitSkener.Properties.Caption = resources.GetString("BCheckEditNezobrazitSkener.Properties.Caption")
        Me.BCheckEditNezobrazitSkener.StyleController = Me.BLayoutControl1
        '
        'BCheckEditGenerovatKorekcnePolozkyPreDPH
        '
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.EnterIndex = 0
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.EnterStop = False
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditGenerovatKorekcnePolozkyPreDPH, "BCheckEditGenerovatKorekcnePolozkyPreDPH")
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.Name = "BCheckEditGenerovatKorekcnePolozkyPreDPH"
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.Properties.Caption = resources.GetString("BCheckEditGenerovatKorekcnePolozkyPreDPH.Properties.Caption")
        Me.BCheckEditGenerovatKorekcnePolozkyPreDPH.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXnoVlastnaAdresa
        '
        Me.BLookUpEditXnoVlastnaAdresa.DajLenPrezeranie = False
        Me.BLookUpEditXnoVlastnaAdresa.DetailMember = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.EditValueObject = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.EnterIndex = 0
        Me.BLookUpEditXnoVlastnaAdresa.EnterStop = False
        Me.BLookUpEditXnoVlastnaAdresa.Funkcie = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoVlastnaAdresa, "BLookUpEditXnoVlastnaAdresa")
        Me.BLookUpEditXnoVlastnaAdresa.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVlastnaAdresa.Name = "BLookUpEditXnoVlastnaAdresa"
        Me.BLookUpEditXnoVlastnaAdresa.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVlastnaAdresa.NoUpAndDown = True
        Me.BLookUpEditXnoVlastnaAdresa.ParentObject = Nothing
        Me.BLookUpEditXnoVlastnaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoVlastnaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoVlastnaAdresa.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVlastnaAdresa.VypniEditTlacitka = False
        Me.BLookUpEditXnoVlastnaAdresa.VypniGridTlacitko = False
        Me.BLookUpEditXnoVlastnaAdresa.VypniNovy = False
        Me.BLookUpEditXnoVlastnaAdresa.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditEmaillExp
        '
        Me.BImageComboBoxEditEmaillExp.EnterIndex = 0
        Me.BImageComboBoxEditEmaillExp.EnterStop = False
        Me.BImageComboBoxEditEmaillExp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditEmaillExp, "BImageComboBoxEditEmaillExp")
        Me.BImageComboBoxEditEmaillExp.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditEmaillExp.Name = "BImageComboBoxEditEmaillExp"
        Me.BImageComboBoxEditEmaillExp.NoUpAndDown = True
        Me.BImageComboBoxEditEmaillExp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditEmaillExp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditEmaillExp.StyleController = Me.BLayoutControl1
        '
        'BCheckEditTopTrans
        '
        Me.BCheckEditTopTrans.EnterIndex = 0
        Me.BCheckEditTopTrans.EnterStop = False
        Me.BCheckEditTopTrans.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTopTrans, "BCheckEditTopTrans")
        Me.BCheckEditTopTrans.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTopTrans.Name = "BCheckEditTopTrans"
        Me.BCheckEditTopTrans.Properties.Caption = resources.GetString("BCheckEditTopTrans.Properties.Caption")
        Me.BCheckEditTopTrans.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZadatVelicinyManualne
        '
        Me.BCheckEditZadatVelicinyManualne.EnterIndex = 0
        Me.BCheckEditZadatVelicinyManualne.EnterStop = False
        Me.BCheckEditZadatVelicinyManualne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZadatVelicinyManualne, "BCheckEditZadatVelicinyManualne")
        Me.BCheckEditZadatVelicinyManualne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZadatVelicinyManualne.Name = "BCheckEditZadatVelicinyManualne"
        Me.BCheckEditZadatVelicinyManualne.Properties.Caption = resources.GetString("BCheckEditZadatVelicinyManualne.Properties.Caption")
        Me.BCheckEditZadatVelicinyManualne.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPlocha
        '
        Me.BCalcEditPlocha.EnterIndex = 0
        Me.BCalcEditPlocha.EnterStop = False
        Me.BCalcEditPlocha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPlocha, "BCalcEditPlocha")
        Me.BCalcEditPlocha.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPlocha.Name = "BCalcEditPlocha"
        Me.BCalcEditPlocha.NemenitDisabledColor = False
        Me.BCalcEditPlocha.NezobrazovatKalkulacku = True
        Me.BCalcEditPlocha.NezobrazovatNulu = False
        Me.BCalcEditPlocha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPlocha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPlocha.StyleController = Me.BLayoutControl1
        Me.BCalcEditPlocha.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditPacketaVydajneMiesto
        '
        Me.BTextEditPacketaVydajneMiesto.EnterIndex = 0
        Me.BTextEditPacketaVydajneMiesto.EnterStop = False
        Me.BTextEditPacketaVydajneMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPacketaVydajneMiesto, "BTextEditPacketaVydajneMiesto")
        Me.BTextEditPacketaVydajneMiesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditPacketaVydajneMiesto.Name = "BTextEditPacketaVydajneMiesto"
        Me.BTextEditPacketaVydajneMiesto.NoUpAndDown = True
        Me.BTextEditPacketaVydajneMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditPacketaVydajneMiesto.StyleController = Me.BLayoutControl1
        '
        'BComboBoxEditDpdZvozovaAdresa
        '
        Me.BComboBoxEditDpdZvozovaAdresa.EnterIndex = 0
        Me.BComboBoxEditDpdZvozovaAdresa.EnterStop = False
        Me.BComboBoxEditDpdZvozovaAdresa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditDpdZvozovaAdresa, "BComboBoxEditDpdZvozovaAdresa")
        Me.BComboBoxEditDpdZvozovaAdresa.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditDpdZvozovaAdresa.Name = "BComboBoxEditDpdZvozovaAdresa"
        Me.BComboBoxEditDpdZvozovaAdresa.NoUpAndDown = False
        Me.BComboBoxEditDpdZvozovaAdresa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditDpdZvozovaAdresa.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditDpdZvozovaAdresa.StyleController = Me.BLayoutControl1
        '
        'BCalcEditSumaDobierkyPrePrepravu
        '
        Me.BCalcEditSumaDobierkyPrePrepravu.EnterIndex = 0
        Me.BCalcEditSumaDobierkyPrePrepravu.EnterStop = False
        Me.BCalcEditSumaDobierkyPrePrepravu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSumaDobierkyPrePrepravu, "BCalcEditSumaDobierkyPrePrepravu")
        Me.BCalcEditSumaDobierkyPrePrepravu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSumaDobierkyPrePrepravu.Name = "BCalcEditSumaDobierkyPrePrepravu"
        Me.BCalcEditSumaDobierkyPrePrepravu.NemenitDisabledColor = False
        Me.BCalcEditSumaDobierkyPrePrepravu.NezobrazovatKalkulacku = True
        Me.BCalcEditSumaDobierkyPrePrepravu.NezobrazovatNulu = False
        Me.BCalcEditSumaDobierkyPrePrepravu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSumaDobierkyPrePrepravu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSumaDobierkyPrePrepravu.StyleController = Me.BLayoutControl1
        Me.BCalcEditSumaDobierkyPrePrepravu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZapisatDoPosty
        '
        Me.BCheckEditZapisatDoPosty.EnterIndex = 0
        Me.BCheckEditZapisatDoPosty.EnterStop = False
        Me.BCheckEditZapisatDoPosty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZapisatDoPosty, "BCheckEditZapisatDoPosty")
        Me.BCheckEditZapisatDoPosty.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZapisatDoPosty.Name = "BCheckEditZapisatDoPosty"
        Me.BCheckEditZapisatDoPosty.Properties.Caption = resources.GetString("BCheckEditZapisatDoPosty.Properties.Caption")
        Me.BCheckEditZapisatDoPosty.StyleController = Me.BLayoutControl1
        '
        'UPanelOsobaPrijemca
        '
        resources.ApplyResources(Me.UPanelOsobaPrijemca, "UPanelOsobaPrijemca")
        Me.UPanelOsobaPrijemca.Name = "UPanelOsobaPrijemca"
        Me.UPanelOsobaPrijemca.Osoba = Nothing
        Me.UPanelOsobaPrijemca.ZoznamOsob = Nothing
        '
        'ButtonAutomatickyVyplnitUdaje
        '
        Me.ButtonAutomatickyVyplnitUdaje.EnterIndex = 0
        Me.ButtonAutomatickyVyplnitUdaje.EnterMoveNextControl = False
        Me.ButtonAutomatickyVyplnitUdaje.EnterStop = False
        resources.ApplyResources(Me.ButtonAutomatickyVyplnitUdaje, "ButtonAutomatickyVyplnitUdaje")
        Me.ButtonAutomatickyVyplnitUdaje.Name = "ButtonAutomatickyVyplnitUdaje"
        Me.ButtonAutomatickyVyplnitUdaje.PaintDisabledAsEnabled = False
        Me.ButtonAutomatickyVyplnitUdaje.StyleController = Me.BLayoutControl1
        '
        'ButtonPripojitDLFA
        '
        Me.ButtonPripojitDLFA.EnterIndex = 0
        Me.ButtonPripojitDLFA.EnterMoveNextControl = False
        Me.ButtonPripojitDLFA.EnterStop = False
        resources.ApplyResources(Me.ButtonPripojitDLFA, "ButtonPripojitDLFA")
        Me.ButtonPripojitDLFA.Name = "ButtonPripojitDLFA"
        Me.ButtonPripojitDLFA.PaintDisabledAsEnabled = False
        Me.ButtonPripojitDLFA.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloBalika
        '
        Me.BTextEditCisloBalika.EnterIndex = 0
        Me.BTextEditCisloBalika.EnterStop = False
        Me.BTextEditCisloBalika.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloBalika, "BTextEditCisloBalika")
        Me.BTextEditCisloBalika.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloBalika.Name = "BTextEditCisloBalika"
        Me.BTextEditCisloBalika.NoUpAndDown = True
        Me.BTextEditCisloBalika.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloBalika.StyleController = Me.BLayoutControl1
        '
        'BTextEditCisloPreKV
        '
        Me.BTextEditCisloPreKV.EnterIndex = 0
        Me.BTextEditCisloPreKV.EnterStop = False
        Me.BTextEditCisloPreKV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCisloPreKV, "BTextEditCisloPreKV")
        Me.BTextEditCisloPreKV.MenuManager = Me.BarManagerEdit
        Me.BTextEditCisloPreKV.Name = "BTextEditCisloPreKV"
        Me.BTextEditCisloPreKV.NoUpAndDown = True
        Me.BTextEditCisloPreKV.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloPreKV.StyleController = Me.BLayoutControl1
        '
        'BSearchLookUpEditLinqOsoba
        '
        Me.BSearchLookUpEditLinqOsoba.CriteriaIgnorovat = False
        Me.BSearchLookUpEditLinqOsoba.DajLenPrezeranie = False
        Me.BSearchLookUpEditLinqOsoba.DetailMember = Nothing
        Me.BSearchLookUpEditLinqOsoba.EditValueObject = Nothing
        Me.BSearchLookUpEditLinqOsoba.EnterIndex = 0
        Me.BSearchLookUpEditLinqOsoba.EnterMoveNextControl = True
        Me.BSearchLookUpEditLinqOsoba.EnterStop = False
        Me.BSearchLookUpEditLinqOsoba.Funkcie = Nothing
        Me.BSearchLookUpEditLinqOsoba.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpEditLinqOsoba.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpEditLinqOsoba, "BSearchLookUpEditLinqOsoba")
        Me.BSearchLookUpEditLinqOsoba.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpEditLinqOsoba.Name = "BSearchLookUpEditLinqOsoba"
        Me.BSearchLookUpEditLinqOsoba.NoUpAndDown = True
        Me.BSearchLookUpEditLinqOsoba.OknoZVonka = False
        Me.BSearchLookUpEditLinqOsoba.ParentObject = Nothing
        Me.BSearchLookUpEditLinqOsoba.Properties.AllowMouseWheel = False
        Me.BSearchLookUpEditLinqOsoba.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpEditLinqOsoba.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpEditLinqOsoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpEditLinqOsoba.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpEditLinqOsoba.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpEditLinqOsoba.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpEditLinqOsoba.Properties.NullText = resources.GetString("BSearchLookUpEditLinqOsoba.Properties.NullText")
        Me.BSearchLookUpEditLinqOsoba.Properties.PopupView = Me.BSearchLookUpEditLinqPripad1View
        Me.BSearchLookUpEditLinqOsoba.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpEditLinqOsoba.View = Nothing
        Me.BSearchLookUpEditLinqOsoba.VypniEditTlacitka = False
        Me.BSearchLookUpEditLinqOsoba.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpEditLinqOsoba.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinqPripad1View
        '
        Me.BSearchLookUpEditLinqPripad1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BSearchLookUpEditLinqPripad1View.Name = "BSearchLookUpEditLinqPripad1View"
        Me.BSearchLookUpEditLinqPripad1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinqPripad1View.OptionsView.ShowGroupPanel = False
        '
        'BTextEditPocetBalikov
        '
        Me.BTextEditPocetBalikov.EnterIndex = 0
        Me.BTextEditPocetBalikov.EnterStop = False
        Me.BTextEditPocetBalikov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPocetBalikov, "BTextEditPocetBalikov")
        Me.BTextEditPocetBalikov.MenuManager = Me.BarManagerEdit
        Me.BTextEditPocetBalikov.Name = "BTextEditPocetBalikov"
        Me.BTextEditPocetBalikov.NoUpAndDown = True
        Me.BTextEditPocetBalikov.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetBalikov.StyleController = Me.BLayoutControl1
        '
        'BTextEditClenskyStat
        '
        Me.BTextEditClenskyStat.EnterIndex = 0
        Me.BTextEditClenskyStat.EnterStop = False
        Me.BTextEditClenskyStat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditClenskyStat, "BTextEditClenskyStat")
        Me.BTextEditClenskyStat.MenuManager = Me.BarManagerEdit
        Me.BTextEditClenskyStat.Name = "BTextEditClenskyStat"
        Me.BTextEditClenskyStat.NoUpAndDown = True
        Me.BTextEditClenskyStat.Properties.ReadOnly = True
        Me.BTextEditClenskyStat.ReadOnlyKeepNormalColors = True
        Me.BTextEditClenskyStat.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXpcIntraDodacie
        '
        Me.BLookUpEditXpcIntraDodacie.DajLenPrezeranie = False
        Me.BLookUpEditXpcIntraDodacie.EditValueObject = Nothing
        Me.BLookUpEditXpcIntraDodacie.EnterIndex = 0
        Me.BLookUpEditXpcIntraDodacie.EnterStop = False
        Me.BLookUpEditXpcIntraDodacie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcIntraDodacie, "BLookUpEditXpcIntraDodacie")
        Me.BLookUpEditXpcIntraDodacie.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcIntraDodacie.Name = "BLookUpEditXpcIntraDodacie"
        Me.BLookUpEditXpcIntraDodacie.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcIntraDodacie.NoUpAndDown = True
        Me.BLookUpEditXpcIntraDodacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcIntraDodacie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcIntraDodacie.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcIntraDodacie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcIntraDruhObchodu
        '
        Me.BLookUpEditXpcIntraDruhObchodu.DajLenPrezeranie = False
        Me.BLookUpEditXpcIntraDruhObchodu.EditValueObject = Nothing
        Me.BLookUpEditXpcIntraDruhObchodu.EnterIndex = 0
        Me.BLookUpEditXpcIntraDruhObchodu.EnterStop = False
        Me.BLookUpEditXpcIntraDruhObchodu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcIntraDruhObchodu, "BLookUpEditXpcIntraDruhObchodu")
        Me.BLookUpEditXpcIntraDruhObchodu.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcIntraDruhObchodu.Name = "BLookUpEditXpcIntraDruhObchodu"
        Me.BLookUpEditXpcIntraDruhObchodu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcIntraDruhObchodu.NoUpAndDown = True
        Me.BLookUpEditXpcIntraDruhObchodu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcIntraDruhObchodu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcIntraDruhObchodu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcIntraDruhObchodu.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcIntraRegion
        '
        Me.BLookUpEditXpcIntraRegion.DajLenPrezeranie = False
        Me.BLookUpEditXpcIntraRegion.EditValueObject = Nothing
        Me.BLookUpEditXpcIntraRegion.EnterIndex = 0
        Me.BLookUpEditXpcIntraRegion.EnterStop = False
        Me.BLookUpEditXpcIntraRegion.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcIntraRegion, "BLookUpEditXpcIntraRegion")
        Me.BLookUpEditXpcIntraRegion.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcIntraRegion.Name = "BLookUpEditXpcIntraRegion"
        Me.BLookUpEditXpcIntraRegion.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcIntraRegion.NoUpAndDown = True
        Me.BLookUpEditXpcIntraRegion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcIntraRegion.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcIntraRegion.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcIntraRegion.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcDopravaIntrastat
        '
        Me.BLookUpEditXpcDopravaIntrastat.DajLenPrezeranie = False
        Me.BLookUpEditXpcDopravaIntrastat.EditValueObject = Nothing
        Me.BLookUpEditXpcDopravaIntrastat.EnterIndex = 0
        Me.BLookUpEditXpcDopravaIntrastat.EnterStop = False
        Me.BLookUpEditXpcDopravaIntrastat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDopravaIntrastat, "BLookUpEditXpcDopravaIntrastat")
    End Sub

#End Region
End Class
End Namespace
