Partial Class EditOrganizaciaN
    Inherits ObneDor.Fw.Win._frmEditDetail

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrganizaciaN))
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditGenerovatPenale)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina4)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSpinEditKreditUhradene)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditPoradieVarA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditLinkaVarA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditRozvozVarA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BComboBoxEditIsDocHladanie)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BComboBoxEditIsDocCisloKarty)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BComboBoxEditIsDocKatalogoveCislo)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLabel2)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelOsoba1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelCisla1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelAdresaFakturacna)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcDoprava)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditTypVE)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditTypPE)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditTypOD)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditTypOV)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcVlastnyBU)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditDphVypocet)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcMena)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditDuplicitnyVS)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditLenPrednastavenyTyp)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditUcet)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditNedavatDoPrikazuGlobalne)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditParagraf68d)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditNeposielatUpomienky)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditPosielatFakturyElektronicky)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcSchvalovanieFD)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditUMR)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BDateEditDatumMandatu)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditNekontrolovatICO)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditVystavitFaLenAkPFA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditNevybaviťObjPfa)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BImageComboBoxEditSkontoDatum)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditPriUhradeXDni)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditPercentoSkonta)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcStavNorritec)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditAktualizujDodod)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditPripocitajNevybaveneObj)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditZakazPredajFA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BImageComboBoxEditBRILETORForma)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditEDIFakturacneMiesto)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoHS)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckedComboBoxEditWebObchody)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditWebObchod)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditPovolDuplICO)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditIndKredit)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckedComboBoxEditCinnosti)
        Me.LayoutControlOrganizacia.Controls.Add(Me.UPanelAdresaPostova)
        Me.LayoutControlOrganizacia.Controls.Add(Me.bXtraTabOrganizacia)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditObratPredMinRocny)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditObratMinRocny)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCalcEditObratRocny)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditTopKlient)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcProfesia)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditTag1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckZakAktivacia)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditESWID)
        Me.LayoutControlOrganizacia.Controls.Add(Me.RatingControl5)
        Me.LayoutControlOrganizacia.Controls.Add(Me.RatingControl4)
        Me.LayoutControlOrganizacia.Controls.Add(Me.RatingControl3)
        Me.LayoutControlOrganizacia.Controls.Add(Me.RatingControl2)
        Me.LayoutControlOrganizacia.Controls.Add(Me.RatingControl1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.LookUpEditDanovyUrad)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditObchReg)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditZr1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckAktOASIS)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BButtonEditMultiLineUpozornenieOpf)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditDIC)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditRegCis)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BEnumGridLookUpEditVydavatZaCenu)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSpinEditKredit)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSpinEditPrekrocenyODni)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXpcPravnaForma)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSimpleButtonZlavy)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoFyzickaOsoba)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoWebPristup)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoHlBanUcet)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpPravnySubjekt)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BGridLookUpEditXnoPartner)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditPopis)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSpinEditPrekrocenyKredit)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSpinEditSplatnost)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEnumTypPartnera)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupinaPartnerov)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpOrgJed)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BCheckEditNeplatny)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BHyperLinkEditWeb)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpZdroj)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpDolezitost)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpTypOrganizacie)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina3)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina2)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpSkupina1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditICO)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditSkrNazov)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditID)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpZodpovedny)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpStav)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditNazov)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BLookUpEditXnoObratZlava)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BSpinEditZlavaOdberatela)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BImageComboBoxEditKredObmFA)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BImageComboBoxEditKredObmOBJ)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditBriletorCislo)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditEAN)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BImageComboBoxEditKreditNevysporiadaneUhrady)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BImageComboBoxEditFormaUhrady)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditText1)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditText2)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditText3)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditText4)
        Me.LayoutControlOrganizacia.Controls.Add(Me.BTextEditText5)
        resources.ApplyResources(Me.LayoutControlOrganizacia, "LayoutControlOrganizacia")
        Me.LayoutControlOrganizacia.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItemZakAktivacia, Me.LayoutControlItem14, Me.LayoutControlItem36, Me.LayoutControlItem43, Me.LayoutTopKlient, Me.LayoutControlItem46, Me.LayoutControlItem45, Me.LayoutControlItem44, Me.LayoutControlGroup4, Me.LayoutControlItemDanovyUrad, Me.LayoutControlItemUhradene, Me.BLCGroupRozvoz, Me.LayoutControlItem26, Me.LayoutControlItem11, Me.LayoutControlZr1, Me.LayoutControlAktualizovatOASIS, Me.layUpozornenieOpf, Me.BLayoutControlItemGenerovatPenale, Me.BLayoutControlItemText1, Me.BLayoutControlItemText2, Me.BLayoutControlItemText3, Me.BLayoutControlItemText4, Me.BLayoutControlItemText5})
        Me.LayoutControlOrganizacia.LayoutVersion = "6"
        Me.LayoutControlOrganizacia.Name = "LayoutControlOrganizacia"
        Me.LayoutControlOrganizacia.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(1303, 159, 556, 602))
        Me.LayoutControlOrganizacia.OptionsFocus.AllowFocusGroups = False
        Me.LayoutControlOrganizacia.Root = Me.LayoutControlGroup1
        Me.LayoutControlOrganizacia.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpSkupina4
        '
        Me.BLookUpSkupina4.DajLenPrezeranie = False
        Me.BLookUpSkupina4.EditValueObject = Nothing
        Me.BLookUpSkupina4.EnterIndex = 0
        Me.BLookUpSkupina4.EnterMoveNextControl = True
        Me.BLookUpSkupina4.EnterStop = False
        Me.BLookUpSkupina4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpSkupina4, "BLookUpSkupina4")
        Me.BLookUpSkupina4.Name = "BLookUpSkupina4"
        Me.BLookUpSkupina4.NoCriteriaAutoHodnota = False
        Me.BLookUpSkupina4.NoUpAndDown = True
        Me.BLookUpSkupina4.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpSkupina4.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpSkupina4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpSkupina4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpSkupina4.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpSkupina4.Properties.NullText = resources.GetString("BLookUpSkupina4.Properties.NullText")
        Me.BLookUpSkupina4.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpSkupina4.VypniTriBodkyTlacitka = False
        '
        'BSpinEditKreditUhradene
        '
        resources.ApplyResources(Me.BSpinEditKreditUhradene, "BSpinEditKreditUhradene")
        Me.BSpinEditKreditUhradene.MenuManager = Me.BarManagerEdit
        Me.BSpinEditKreditUhradene.Name = "BSpinEditKreditUhradene"
        Me.BSpinEditKreditUhradene.NoUpAndDown = True
        Me.BSpinEditKreditUhradene.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSpinEditKreditUhradene.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSpinEditKreditUhradene.StyleController = Me.LayoutControlOrganizacia
        '
        'BCalcEditPoradieVarA
        '
        Me.BCalcEditPoradieVarA.EnterIndex = 0
        Me.BCalcEditPoradieVarA.EnterStop = False
        Me.BCalcEditPoradieVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPoradieVarA, "BCalcEditPoradieVarA")
        Me.BCalcEditPoradieVarA.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradieVarA.Name = "BCalcEditPoradieVarA"
        Me.BCalcEditPoradieVarA.NemenitDisabledColor = False
        Me.BCalcEditPoradieVarA.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradieVarA.NezobrazovatNulu = False
        Me.BCalcEditPoradieVarA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPoradieVarA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditPoradieVarA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoradieVarA.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditPoradieVarA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditPoradieVarA.Properties.Mask.EditMask = resources.GetString("BCalcEditPoradieVarA.Properties.Mask.EditMask")
        Me.BCalcEditPoradieVarA.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditPoradieVarA.ZobrazovatNulyZaDesCiarkou = True
        '
        'BTextEditLinkaVarA
        '
        Me.BTextEditLinkaVarA.EnterIndex = 0
        Me.BTextEditLinkaVarA.EnterStop = False
        Me.BTextEditLinkaVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditLinkaVarA, "BTextEditLinkaVarA")
        Me.BTextEditLinkaVarA.MenuManager = Me.BarManagerEdit
        Me.BTextEditLinkaVarA.Name = "BTextEditLinkaVarA"
        Me.BTextEditLinkaVarA.NoUpAndDown = True
        Me.BTextEditLinkaVarA.ReadOnlyKeepNormalColors = True
        Me.BTextEditLinkaVarA.StyleController = Me.LayoutControlOrganizacia
        '
        'BTextEditRozvozVarA
        '
        Me.BTextEditRozvozVarA.EnterIndex = 0
        Me.BTextEditRozvozVarA.EnterStop = False
        Me.BTextEditRozvozVarA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditRozvozVarA, "BTextEditRozvozVarA")
        Me.BTextEditRozvozVarA.MenuManager = Me.BarManagerEdit
        Me.BTextEditRozvozVarA.Name = "BTextEditRozvozVarA"
        Me.BTextEditRozvozVarA.NoUpAndDown = True
        Me.BTextEditRozvozVarA.ReadOnlyKeepNormalColors = True
        Me.BTextEditRozvozVarA.StyleController = Me.LayoutControlOrganizacia
        '
        'BComboBoxEditIsDocHladanie
        '
        Me.BComboBoxEditIsDocHladanie.EnterIndex = 0
        Me.BComboBoxEditIsDocHladanie.EnterStop = False
        Me.BComboBoxEditIsDocHladanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditIsDocHladanie, "BComboBoxEditIsDocHladanie")
        Me.BComboBoxEditIsDocHladanie.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditIsDocHladanie.Name = "BComboBoxEditIsDocHladanie"
        Me.BComboBoxEditIsDocHladanie.NoUpAndDown = False
        Me.BComboBoxEditIsDocHladanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditIsDocHladanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditIsDocHladanie.StyleController = Me.LayoutControlOrganizacia
        '
        'BComboBoxEditIsDocCisloKarty
        '
        Me.BComboBoxEditIsDocCisloKarty.EnterIndex = 0
        Me.BComboBoxEditIsDocCisloKarty.EnterStop = False
        Me.BComboBoxEditIsDocCisloKarty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditIsDocCisloKarty, "BComboBoxEditIsDocCisloKarty")
        Me.BComboBoxEditIsDocCisloKarty.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditIsDocCisloKarty.Name = "BComboBoxEditIsDocCisloKarty"
        Me.BComboBoxEditIsDocCisloKarty.NoUpAndDown = False
        Me.BComboBoxEditIsDocCisloKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditIsDocCisloKarty.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditIsDocCisloKarty.StyleController = Me.LayoutControlOrganizacia
        '
        'BComboBoxEditIsDocKatalogoveCislo
        '
        Me.BComboBoxEditIsDocKatalogoveCislo.EnterIndex = 0
        Me.BComboBoxEditIsDocKatalogoveCislo.EnterStop = False
        Me.BComboBoxEditIsDocKatalogoveCislo.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditIsDocKatalogoveCislo, "BComboBoxEditIsDocKatalogoveCislo")
        Me.BComboBoxEditIsDocKatalogoveCislo.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditIsDocKatalogoveCislo.Name = "BComboBoxEditIsDocKatalogoveCislo"
        Me.BComboBoxEditIsDocKatalogoveCislo.NoUpAndDown = False
        Me.BComboBoxEditIsDocKatalogoveCislo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditIsDocKatalogoveCislo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditIsDocKatalogoveCislo.StyleController = Me.LayoutControlOrganizacia
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLookUpEditXpcDoprava
        '
        Me.BLookUpEditXpcDoprava.DajLenPrezeranie = False
        Me.BLookUpEditXpcDoprava.EditValueObject = Nothing
        Me.BLookUpEditXpcDoprava.EnterIndex = 0
        Me.BLookUpEditXpcDoprava.EnterStop = False
        Me.BLookUpEditXpcDoprava.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcDoprava, "BLookUpEditXpcDoprava")
        Me.BLookUpEditXpcDoprava.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDoprava.Name = "BLookUpEditXpcDoprava"
        Me.BLookUpEditXpcDoprava.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDoprava.NoUpAndDown = True
        Me.BLookUpEditXpcDoprava.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcDoprava.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcDoprava.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcDoprava.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypVE
        '
        Me.BLookUpEditTypVE.DajLenPrezeranie = False
        Me.BLookUpEditTypVE.EditValueObject = Nothing
        Me.BLookUpEditTypVE.EnterIndex = 0
        Me.BLookUpEditTypVE.EnterStop = False
        Me.BLookUpEditTypVE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypVE, "BLookUpEditTypVE")
        Me.BLookUpEditTypVE.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypVE.Name = "BLookUpEditTypVE"
        Me.BLookUpEditTypVE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypVE.NoUpAndDown = True
        Me.BLookUpEditTypVE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypVE.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditTypVE.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypPE
        '
        Me.BLookUpEditTypPE.DajLenPrezeranie = False
        Me.BLookUpEditTypPE.EditValueObject = Nothing
        Me.BLookUpEditTypPE.EnterIndex = 0
        Me.BLookUpEditTypPE.EnterStop = False
        Me.BLookUpEditTypPE.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypPE, "BLookUpEditTypPE")
        Me.BLookUpEditTypPE.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypPE.Name = "BLookUpEditTypPE"
        Me.BLookUpEditTypPE.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypPE.NoUpAndDown = True
        Me.BLookUpEditTypPE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypPE.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypPE.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditTypPE.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypOD
        '
        Me.BLookUpEditTypOD.DajLenPrezeranie = False
        Me.BLookUpEditTypOD.EditValueObject = Nothing
        Me.BLookUpEditTypOD.EnterIndex = 0
        Me.BLookUpEditTypOD.EnterStop = False
        Me.BLookUpEditTypOD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypOD, "BLookUpEditTypOD")
        Me.BLookUpEditTypOD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypOD.Name = "BLookUpEditTypOD"
        Me.BLookUpEditTypOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypOD.NoUpAndDown = True
        Me.BLookUpEditTypOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypOD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypOD.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditTypOD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditTypOV
        '
        Me.BLookUpEditTypOV.DajLenPrezeranie = False
        Me.BLookUpEditTypOV.EditValueObject = Nothing
        Me.BLookUpEditTypOV.EnterIndex = 0
        Me.BLookUpEditTypOV.EnterStop = False
        Me.BLookUpEditTypOV.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditTypOV, "BLookUpEditTypOV")
        Me.BLookUpEditTypOV.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditTypOV.Name = "BLookUpEditTypOV"
        Me.BLookUpEditTypOV.NoCriteriaAutoHodnota = False
        Me.BLookUpEditTypOV.NoUpAndDown = True
        Me.BLookUpEditTypOV.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypOV.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypOV.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditTypOV.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXpcVlastnyBU
        '
        Me.BLookUpEditXpcVlastnyBU.DajLenPrezeranie = False
        Me.BLookUpEditXpcVlastnyBU.EditValueObject = Nothing
        Me.BLookUpEditXpcVlastnyBU.EnterIndex = 0
        Me.BLookUpEditXpcVlastnyBU.EnterStop = False
        Me.BLookUpEditXpcVlastnyBU.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcVlastnyBU, "BLookUpEditXpcVlastnyBU")
        Me.BLookUpEditXpcVlastnyBU.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcVlastnyBU.Name = "BLookUpEditXpcVlastnyBU"
        Me.BLookUpEditXpcVlastnyBU.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcVlastnyBU.NoUpAndDown = True
        Me.BLookUpEditXpcVlastnyBU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcVlastnyBU.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcVlastnyBU.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcVlastnyBU.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditDphVypocet
        '
        Me.BLookUpEditDphVypocet.EnterIndex = 0
        Me.BLookUpEditDphVypocet.EnterStop = False
        Me.BLookUpEditDphVypocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditDphVypocet, "BLookUpEditDphVypocet")
        Me.BLookUpEditDphVypocet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditDphVypocet.Name = "BLookUpEditDphVypocet"
        Me.BLookUpEditDphVypocet.NoUpAndDown = True
        Me.BLookUpEditDphVypocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditDphVypocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditDphVypocet.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpEditXpcMena
        '
        Me.BLookUpEditXpcMena.DajLenPrezeranie = False
        Me.BLookUpEditXpcMena.EditValueObject = Nothing
        Me.BLookUpEditXpcMena.EnterIndex = 0
        Me.BLookUpEditXpcMena.EnterStop = False
        Me.BLookUpEditXpcMena.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcMena, "BLookUpEditXpcMena")
        Me.BLookUpEditXpcMena.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcMena.Name = "BLookUpEditXpcMena"
        Me.BLookUpEditXpcMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcMena.NoUpAndDown = True
        Me.BLookUpEditXpcMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcMena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcMena.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcMena.VypniTriBodkyTlacitka = False
        '
        'BCheckEditDuplicitnyVS
        '
        Me.BCheckEditDuplicitnyVS.EnterIndex = 0
        Me.BCheckEditDuplicitnyVS.EnterStop = False
        Me.BCheckEditDuplicitnyVS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDuplicitnyVS, "BCheckEditDuplicitnyVS")
        Me.BCheckEditDuplicitnyVS.MenuManager = Me.BarManagerEdit
        Me.BCheckEditDuplicitnyVS.Name = "BCheckEditDuplicitnyVS"
        Me.BCheckEditDuplicitnyVS.Properties.Caption = resources.GetString("BCheckEditDuplicitnyVS.Properties.Caption")
        Me.BCheckEditDuplicitnyVS.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditLenPrednastavenyTyp
        '
        Me.BCheckEditLenPrednastavenyTyp.EnterIndex = 0
        Me.BCheckEditLenPrednastavenyTyp.EnterStop = False
        Me.BCheckEditLenPrednastavenyTyp.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditLenPrednastavenyTyp, "BCheckEditLenPrednastavenyTyp")
        Me.BCheckEditLenPrednastavenyTyp.MenuManager = Me.BarManagerEdit
        Me.BCheckEditLenPrednastavenyTyp.Name = "BCheckEditLenPrednastavenyTyp"
        Me.BCheckEditLenPrednastavenyTyp.Properties.Caption = resources.GetString("BCheckEditLenPrednastavenyTyp.Properties.Caption")
        Me.BCheckEditLenPrednastavenyTyp.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpEditUcet
        '
        Me.BLookUpEditUcet.DajLenPrezeranie = False
        Me.BLookUpEditUcet.EditValueObject = Nothing
        Me.BLookUpEditUcet.EnterIndex = 0
        Me.BLookUpEditUcet.EnterMoveNextControl = True
        Me.BLookUpEditUcet.EnterStop = False
        Me.BLookUpEditUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditUcet, "BLookUpEditUcet")
        Me.BLookUpEditUcet.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditUcet.Name = "BLookUpEditUcet"
        Me.BLookUpEditUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditUcet.NoUpAndDown = True
        Me.BLookUpEditUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditUcet.Properties.NullText = resources.GetString("BLookUpEditUcet.Properties.NullText")
        Me.BLookUpEditUcet.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditUcet.VypniTriBodkyTlacitka = False
        '
        'BCheckEditNedavatDoPrikazuGlobalne
        '
        Me.BCheckEditNedavatDoPrikazuGlobalne.EnterIndex = 0
        Me.BCheckEditNedavatDoPrikazuGlobalne.EnterStop = False
        Me.BCheckEditNedavatDoPrikazuGlobalne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNedavatDoPrikazuGlobalne, "BCheckEditNedavatDoPrikazuGlobalne")
        Me.BCheckEditNedavatDoPrikazuGlobalne.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNedavatDoPrikazuGlobalne.Name = "BCheckEditNedavatDoPrikazuGlobalne"
        Me.BCheckEditNedavatDoPrikazuGlobalne.Properties.Caption = resources.GetString("BCheckEditNedavatDoPrikazuGlobalne.Properties.Caption")
        Me.BCheckEditNedavatDoPrikazuGlobalne.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditParagraf68d
        '
        Me.BCheckEditParagraf68d.EnterIndex = 0
        Me.BCheckEditParagraf68d.EnterStop = False
        Me.BCheckEditParagraf68d.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditParagraf68d, "BCheckEditParagraf68d")
        Me.BCheckEditParagraf68d.MenuManager = Me.BarManagerEdit
        Me.BCheckEditParagraf68d.Name = "BCheckEditParagraf68d"
        Me.BCheckEditParagraf68d.Properties.Caption = resources.GetString("BCheckEditParagraf68d.Properties.Caption")
        Me.BCheckEditParagraf68d.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditNeposielatUpomienky
        '
        Me.BCheckEditNeposielatUpomienky.EnterIndex = 0
        Me.BCheckEditNeposielatUpomienky.EnterStop = False
        Me.BCheckEditNeposielatUpomienky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNeposielatUpomienky, "BCheckEditNeposielatUpomienky")
        Me.BCheckEditNeposielatUpomienky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNeposielatUpomienky.Name = "BCheckEditNeposielatUpomienky"
        Me.BCheckEditNeposielatUpomienky.Properties.Caption = resources.GetString("BCheckEditNeposielatUpomienky.Properties.Caption")
        Me.BCheckEditNeposielatUpomienky.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditPosielatFakturyElektronicky
        '
        Me.BCheckEditPosielatFakturyElektronicky.EnterIndex = 0
        Me.BCheckEditPosielatFakturyElektronicky.EnterStop = False
        Me.BCheckEditPosielatFakturyElektronicky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPosielatFakturyElektronicky, "BCheckEditPosielatFakturyElektronicky")
        Me.BCheckEditPosielatFakturyElektronicky.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPosielatFakturyElektronicky.Name = "BCheckEditPosielatFakturyElektronicky"
        Me.BCheckEditPosielatFakturyElektronicky.Properties.Caption = resources.GetString("BCheckEditPosielatFakturyElektronicky.Properties.Caption")
        Me.BCheckEditPosielatFakturyElektronicky.StyleController = Me.LayoutControlOrganizacia
        '
        'BLookUpEditXpcSchvalovanieFD
        '
        Me.BLookUpEditXpcSchvalovanieFD.DajLenPrezeranie = False
        Me.BLookUpEditXpcSchvalovanieFD.EditValueObject = Nothing
        Me.BLookUpEditXpcSchvalovanieFD.EnterIndex = 0
        Me.BLookUpEditXpcSchvalovanieFD.EnterStop = False
        Me.BLookUpEditXpcSchvalovanieFD.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcSchvalovanieFD, "BLookUpEditXpcSchvalovanieFD")
        Me.BLookUpEditXpcSchvalovanieFD.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSchvalovanieFD.Name = "BLookUpEditXpcSchvalovanieFD"
        Me.BLookUpEditXpcSchvalovanieFD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSchvalovanieFD.NoUpAndDown = True
        Me.BLookUpEditXpcSchvalovanieFD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcSchvalovanieFD.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcSchvalovanieFD.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcSchvalovanieFD.VypniTriBodkyTlacitka = False
        '
        'BTextEditUMR
        '
        Me.BTextEditUMR.EnterIndex = 0
        Me.BTextEditUMR.EnterStop = False
        Me.BTextEditUMR.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditUMR, "BTextEditUMR")
        Me.BTextEditUMR.MenuManager = Me.BarManagerEdit
        Me.BTextEditUMR.Name = "BTextEditUMR"
        Me.BTextEditUMR.NoUpAndDown = True
        Me.BTextEditUMR.ReadOnlyKeepNormalColors = True
        Me.BTextEditUMR.StyleController = Me.LayoutControlOrganizacia
        '
        'BDateEditDatumMandatu
        '
        resources.ApplyResources(Me.BDateEditDatumMandatu, "BDateEditDatumMandatu")
        Me.BDateEditDatumMandatu.EnterIndex = 0
        Me.BDateEditDatumMandatu.EnterStop = False
        Me.BDateEditDatumMandatu.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumMandatu.MenuManager = Me.BarManagerEdit
        Me.BDateEditDatumMandatu.Name = "BDateEditDatumMandatu"
        Me.BDateEditDatumMandatu.NoUpAndDown = True
        Me.BDateEditDatumMandatu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumMandatu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumMandatu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumMandatu.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumMandatu.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumMandatu.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumMandatu.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditNekontrolovatICO
        '
        Me.BCheckEditNekontrolovatICO.EnterIndex = 0
        Me.BCheckEditNekontrolovatICO.EnterStop = False
        Me.BCheckEditNekontrolovatICO.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditNekontrolovatICO, "BCheckEditNekontrolovatICO")
        Me.BCheckEditNekontrolovatICO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNekontrolovatICO.Name = "BCheckEditNekontrolovatICO"
        Me.BCheckEditNekontrolovatICO.Properties.Caption = resources.GetString("BCheckEditNekontrolovatICO.Properties.Caption")
        Me.BCheckEditNekontrolovatICO.StyleController = Me.LayoutControlOrganizacia
        '
        'BCheckEditVystavitFaLenAkPFA
        '
        Me.BCheckEditVystavitFaLenAkPFA.EnterIndex = 0
        Me.BCheckEditVystavitFaLenAkPFA.EnterStop = False
        Me.BCheckEditVystavitFaLenAkPFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVystavitFaLenAkPFA, "BCheckEditVystavitFaLenAkPFA")
        Me.BCheckEditVystavitFaLenAkPFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditVystavitFaLenAkPFA.Name = "BCheckEditVystavitFaLenAkPFA"
        Me.BCheckEditVystavitFaLenAkPFA.Properties.Caption = resources.GetString("BCheckEditVystavitFaLenAkPFA.Properties.Caption")
        Me.BCheckEditVystavitFaLenAkPFA.StyleController = Me.LayoutControlOrganizacia
    End Sub

End Class
