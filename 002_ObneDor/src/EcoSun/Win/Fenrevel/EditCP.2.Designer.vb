Namespace EcoSun.Win.Fenrevel
Partial Public Class EditCP
    Inherits EditDokladExterny

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCP))
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPlocha)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloObj)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlMarza)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKatalog)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoAdresaDorucenia)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1CisloCD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboDphVypocet)
        Me.BLayoutControl1.Controls.Add(Me.BXtraTabControlCP)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVlICDPH)
        Me.BLayoutControl1.Controls.Add(Me.ButtonEditKurz)
        Me.BLayoutControl1.Controls.Add(Me.bCheckButtonZadavatVMene)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditZakazka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVlBankovyUcet)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCMZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCelkom)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditZaklad)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCOP)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumPlatnosti)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditFaktAdresa)
        Me.BLayoutControl1.Controls.Add(Me.BSearchLookUpEditOrganizacia)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatUctPln)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFA)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditICDPH)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDodaciePodmienky)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditICO)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditDoprava)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditZodpovedny)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditOdberZlava)
        Me.BLayoutControl1.Controls.Add(Me.UPanelKontaktnaOsoba)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKat1)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditNakupZariadeniaPoZlave)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZlavaVPercentachZNakupuZariadenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ZKatalógu, Me.LayoutKS2, Me.LayoutKS, Me.BLayoutControlItemPlatnostText, Me.BLayoutControlItemPlatobnePodmienky2, Me.BLayoutControlItemDodanie, Me.BLayoutControlItemZaruka, Me.BLayoutControlItemPlatobnePodmienky1, Me.layPlatobnePodmienky3})
        Me.BLayoutControl1.LayoutVersion = "7"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-525, 458, 472, 499)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BComboBoxEditPrepocet
        '
        Me.BComboBoxEditPrepocet.EnterIndex = 0
        Me.BComboBoxEditPrepocet.EnterStop = False
        Me.BComboBoxEditPrepocet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BComboBoxEditPrepocet, "BComboBoxEditPrepocet")
        Me.BComboBoxEditPrepocet.MenuManager = Me.BarManagerEdit
        Me.BComboBoxEditPrepocet.Name = "BComboBoxEditPrepocet"
        Me.BComboBoxEditPrepocet.NoUpAndDown = False
        Me.BComboBoxEditPrepocet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BComboBoxEditPrepocet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BComboBoxEditPrepocet.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlatobnePodmienky3
        '
        Me.BTextEditPlatobnePodmienky3.EnterIndex = 0
        Me.BTextEditPlatobnePodmienky3.EnterStop = False
        Me.BTextEditPlatobnePodmienky3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlatobnePodmienky3, "BTextEditPlatobnePodmienky3")
        Me.BTextEditPlatobnePodmienky3.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlatobnePodmienky3.Name = "BTextEditPlatobnePodmienky3"
        Me.BTextEditPlatobnePodmienky3.NoUpAndDown = True
        Me.BTextEditPlatobnePodmienky3.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlatobnePodmienky3.StyleController = Me.BLayoutControl1
        '
        'BTextEditZaruka
        '
        Me.BTextEditZaruka.EnterIndex = 0
        Me.BTextEditZaruka.EnterStop = False
        Me.BTextEditZaruka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZaruka, "BTextEditZaruka")
        Me.BTextEditZaruka.MenuManager = Me.BarManagerEdit
        Me.BTextEditZaruka.Name = "BTextEditZaruka"
        Me.BTextEditZaruka.NoUpAndDown = True
        Me.BTextEditZaruka.ReadOnlyKeepNormalColors = True
        Me.BTextEditZaruka.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlatnostText
        '
        Me.BTextEditPlatnostText.EnterIndex = 0
        Me.BTextEditPlatnostText.EnterStop = False
        Me.BTextEditPlatnostText.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlatnostText, "BTextEditPlatnostText")
        Me.BTextEditPlatnostText.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlatnostText.Name = "BTextEditPlatnostText"
        Me.BTextEditPlatnostText.NoUpAndDown = True
        Me.BTextEditPlatnostText.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlatnostText.StyleController = Me.BLayoutControl1
        '
        'BTextEditDodanie
        '
        Me.BTextEditDodanie.EnterIndex = 0
        Me.BTextEditDodanie.EnterStop = False
        Me.BTextEditDodanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDodanie, "BTextEditDodanie")
        Me.BTextEditDodanie.MenuManager = Me.BarManagerEdit
        Me.BTextEditDodanie.Name = "BTextEditDodanie"
        Me.BTextEditDodanie.NoUpAndDown = True
        Me.BTextEditDodanie.ReadOnlyKeepNormalColors = True
        Me.BTextEditDodanie.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlatobnePodmienky2
        '
        Me.BTextEditPlatobnePodmienky2.EnterIndex = 0
        Me.BTextEditPlatobnePodmienky2.EnterStop = False
        Me.BTextEditPlatobnePodmienky2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlatobnePodmienky2, "BTextEditPlatobnePodmienky2")
        Me.BTextEditPlatobnePodmienky2.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlatobnePodmienky2.Name = "BTextEditPlatobnePodmienky2"
        Me.BTextEditPlatobnePodmienky2.NoUpAndDown = True
        Me.BTextEditPlatobnePodmienky2.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlatobnePodmienky2.StyleController = Me.BLayoutControl1
        '
        'BTextEditPlatobnePodmienky1
        '
        Me.BTextEditPlatobnePodmienky1.EnterIndex = 0
        Me.BTextEditPlatobnePodmienky1.EnterStop = False
        Me.BTextEditPlatobnePodmienky1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPlatobnePodmienky1, "BTextEditPlatobnePodmienky1")
        Me.BTextEditPlatobnePodmienky1.MenuManager = Me.BarManagerEdit
        Me.BTextEditPlatobnePodmienky1.Name = "BTextEditPlatobnePodmienky1"
        Me.BTextEditPlatobnePodmienky1.NoUpAndDown = True
        Me.BTextEditPlatobnePodmienky1.ReadOnlyKeepNormalColors = True
        Me.BTextEditPlatobnePodmienky1.StyleController = Me.BLayoutControl1
        '
        'BCalcEditPredajnaCenaPoZlave
        '
        Me.BCalcEditPredajnaCenaPoZlave.EnterIndex = 0
        Me.BCalcEditPredajnaCenaPoZlave.EnterStop = False
        Me.BCalcEditPredajnaCenaPoZlave.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPredajnaCenaPoZlave, "BCalcEditPredajnaCenaPoZlave")
        Me.BCalcEditPredajnaCenaPoZlave.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPredajnaCenaPoZlave.Name = "BCalcEditPredajnaCenaPoZlave"
        Me.BCalcEditPredajnaCenaPoZlave.NemenitDisabledColor = False
        Me.BCalcEditPredajnaCenaPoZlave.NezobrazovatKalkulacku = True
        Me.BCalcEditPredajnaCenaPoZlave.NezobrazovatNulu = False
        Me.BCalcEditPredajnaCenaPoZlave.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPredajnaCenaPoZlave.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPredajnaCenaPoZlave.StyleController = Me.BLayoutControl1
        Me.BCalcEditPredajnaCenaPoZlave.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel9
        '
        resources.ApplyResources(Me.BLabel9, "BLabel9")
        Me.BLabel9.Name = "BLabel9"
        '
        'BLabel8
        '
        resources.ApplyResources(Me.BLabel8, "BLabel8")
        Me.BLabel8.Name = "BLabel8"
        '
        'BCalcEditKonecnaMarza
        '
        Me.BCalcEditKonecnaMarza.EnterIndex = 0
        Me.BCalcEditKonecnaMarza.EnterStop = False
        Me.BCalcEditKonecnaMarza.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditKonecnaMarza, "BCalcEditKonecnaMarza")
        Me.BCalcEditKonecnaMarza.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKonecnaMarza.Name = "BCalcEditKonecnaMarza"
        Me.BCalcEditKonecnaMarza.NemenitDisabledColor = False
        Me.BCalcEditKonecnaMarza.NezobrazovatKalkulacku = True
        Me.BCalcEditKonecnaMarza.NezobrazovatNulu = False
        Me.BCalcEditKonecnaMarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKonecnaMarza.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKonecnaMarza.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditKonecnaMarza.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditKonecnaMarza.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditKonecnaMarza.StyleController = Me.BLayoutControl1
        Me.BCalcEditKonecnaMarza.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditFinalnaCena
        '
        Me.BCalcEditFinalnaCena.EnterIndex = 0
        Me.BCalcEditFinalnaCena.EnterStop = False
        Me.BCalcEditFinalnaCena.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditFinalnaCena, "BCalcEditFinalnaCena")
        Me.BCalcEditFinalnaCena.MenuManager = Me.BarManagerEdit
        Me.BCalcEditFinalnaCena.Name = "BCalcEditFinalnaCena"
        Me.BCalcEditFinalnaCena.NemenitDisabledColor = False
        Me.BCalcEditFinalnaCena.NezobrazovatKalkulacku = True
        Me.BCalcEditFinalnaCena.NezobrazovatNulu = False
        Me.BCalcEditFinalnaCena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditFinalnaCena.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditFinalnaCena.StyleController = Me.BLayoutControl1
        Me.BCalcEditFinalnaCena.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSearchLookUpPartner
        '
        Me.BSearchLookUpPartner.CriteriaIgnorovat = False
        Me.BSearchLookUpPartner.DajLenPrezeranie = False
        Me.BSearchLookUpPartner.DetailMember = Nothing
        Me.BSearchLookUpPartner.EditValueObject = Nothing
        Me.BSearchLookUpPartner.EnterIndex = 0
        Me.BSearchLookUpPartner.EnterMoveNextControl = True
        Me.BSearchLookUpPartner.EnterStop = False
        Me.BSearchLookUpPartner.Funkcie = Nothing
        Me.BSearchLookUpPartner.HodnotaAutomatickyPamatat = False
        Me.BSearchLookUpPartner.LinqIFSource = Nothing
        resources.ApplyResources(Me.BSearchLookUpPartner, "BSearchLookUpPartner")
        Me.BSearchLookUpPartner.MenuManager = Me.BarManagerEdit
        Me.BSearchLookUpPartner.Name = "BSearchLookUpPartner"
        Me.BSearchLookUpPartner.NoUpAndDown = True
        Me.BSearchLookUpPartner.OknoZVonka = False
        Me.BSearchLookUpPartner.ParentObject = Nothing
        Me.BSearchLookUpPartner.Properties.AllowMouseWheel = False
        Me.BSearchLookUpPartner.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BSearchLookUpPartner.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BSearchLookUpPartner.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BSearchLookUpPartner.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BSearchLookUpPartner.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BSearchLookUpPartner.Properties.NullText = resources.GetString("BSearchLookUpPartner.Properties.NullText")
        Me.BSearchLookUpPartner.Properties.PopupView = Me.BSearchLookUpEditLinq1View
        Me.BSearchLookUpPartner.StyleController = Me.BLayoutControl1
        Me.BSearchLookUpPartner.View = Nothing
        Me.BSearchLookUpPartner.VypniEditTlacitka = False
        Me.BSearchLookUpPartner.VypniTriBodkyTlacitka = False
        Me.BSearchLookUpPartner.ZapniPictureButtons = False
        '
        'BSearchLookUpEditLinq1View
        '
        Me.BSearchLookUpEditLinq1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.BSearchLookUpEditLinq1View.Name = "BSearchLookUpEditLinq1View"
        Me.BSearchLookUpEditLinq1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BSearchLookUpEditLinq1View.OptionsView.ShowGroupPanel = False
        '
        'BCalcEditRezerva
        '
        Me.BCalcEditRezerva.EnterIndex = 0
        Me.BCalcEditRezerva.EnterStop = False
        Me.BCalcEditRezerva.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRezerva, "BCalcEditRezerva")
        Me.BCalcEditRezerva.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRezerva.Name = "BCalcEditRezerva"
        Me.BCalcEditRezerva.NemenitDisabledColor = False
        Me.BCalcEditRezerva.NezobrazovatKalkulacku = True
        Me.BCalcEditRezerva.NezobrazovatNulu = False
        Me.BCalcEditRezerva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRezerva.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRezerva.StyleController = Me.BLayoutControl1
        Me.BCalcEditRezerva.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMaxVyskaProviz
        '
        Me.BCalcEditMaxVyskaProviz.EnterIndex = 0
        Me.BCalcEditMaxVyskaProviz.EnterStop = False
        Me.BCalcEditMaxVyskaProviz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMaxVyskaProviz, "BCalcEditMaxVyskaProviz")
        Me.BCalcEditMaxVyskaProviz.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMaxVyskaProviz.Name = "BCalcEditMaxVyskaProviz"
        Me.BCalcEditMaxVyskaProviz.NemenitDisabledColor = False
        Me.BCalcEditMaxVyskaProviz.NezobrazovatKalkulacku = True
        Me.BCalcEditMaxVyskaProviz.NezobrazovatNulu = False
        Me.BCalcEditMaxVyskaProviz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMaxVyskaProviz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMaxVyskaProviz.StyleController = Me.BLayoutControl1
        Me.BCalcEditMaxVyskaProviz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyskaProvizie
        '
        Me.BCalcEditVyskaProvizie.EnterIndex = 0
        Me.BCalcEditVyskaProvizie.EnterStop = False
        Me.BCalcEditVyskaProvizie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditVyskaProvizie, "BCalcEditVyskaProvizie")
        Me.BCalcEditVyskaProvizie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyskaProvizie.Name = "BCalcEditVyskaProvizie"
        Me.BCalcEditVyskaProvizie.NemenitDisabledColor = False
        Me.BCalcEditVyskaProvizie.NezobrazovatKalkulacku = True
        Me.BCalcEditVyskaProvizie.NezobrazovatNulu = False
        Me.BCalcEditVyskaProvizie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyskaProvizie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyskaProvizie.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditVyskaProvizie.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVyskaProvizie.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVyskaProvizie.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyskaProvizie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditSucetProvizii
        '
        Me.BCalcEditSucetProvizii.EnterIndex = 0
        Me.BCalcEditSucetProvizii.EnterStop = False
        Me.BCalcEditSucetProvizii.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSucetProvizii, "BCalcEditSucetProvizii")
        Me.BCalcEditSucetProvizii.MenuManager = Me.BarManagerEdit
        Me.BCalcEditSucetProvizii.Name = "BCalcEditSucetProvizii"
        Me.BCalcEditSucetProvizii.NemenitDisabledColor = False
        Me.BCalcEditSucetProvizii.NezobrazovatKalkulacku = True
        Me.BCalcEditSucetProvizii.NezobrazovatNulu = False
        Me.BCalcEditSucetProvizii.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSucetProvizii.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSucetProvizii.StyleController = Me.BLayoutControl1
        Me.BCalcEditSucetProvizii.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLabel7
        '
        resources.ApplyResources(Me.BLabel7, "BLabel7")
        Me.BLabel7.Name = "BLabel7"
        '
        'BLabel6
        '
        resources.ApplyResources(Me.BLabel6, "BLabel6")
        Me.BLabel6.Name = "BLabel6"
        '
        'BLabel5
        '
        resources.ApplyResources(Me.BLabel5, "BLabel5")
        Me.BLabel5.Name = "BLabel5"
        '
        'BLabel4
        '
        resources.ApplyResources(Me.BLabel4, "BLabel4")
        Me.BLabel4.Name = "BLabel4"
        '
        'BLabel3
        '
        resources.ApplyResources(Me.BLabel3, "BLabel3")
        Me.BLabel3.Name = "BLabel3"
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BCalcEditIneSubdodavky
        '
        Me.BCalcEditIneSubdodavky.EnterIndex = 0
        Me.BCalcEditIneSubdodavky.EnterStop = False
        Me.BCalcEditIneSubdodavky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditIneSubdodavky, "BCalcEditIneSubdodavky")
        Me.BCalcEditIneSubdodavky.MenuManager = Me.BarManagerEdit
        Me.BCalcEditIneSubdodavky.Name = "BCalcEditIneSubdodavky"
        Me.BCalcEditIneSubdodavky.NemenitDisabledColor = False
        Me.BCalcEditIneSubdodavky.NezobrazovatKalkulacku = True
        Me.BCalcEditIneSubdodavky.NezobrazovatNulu = False
        Me.BCalcEditIneSubdodavky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditIneSubdodavky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditIneSubdodavky.StyleController = Me.BLayoutControl1
        Me.BCalcEditIneSubdodavky.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditExtraNaklady
        '
        Me.BCalcEditExtraNaklady.EnterIndex = 0
        Me.BCalcEditExtraNaklady.EnterStop = False
        Me.BCalcEditExtraNaklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditExtraNaklady, "BCalcEditExtraNaklady")
        Me.BCalcEditExtraNaklady.MenuManager = Me.BarManagerEdit
        Me.BCalcEditExtraNaklady.Name = "BCalcEditExtraNaklady"
        Me.BCalcEditExtraNaklady.NemenitDisabledColor = False
        Me.BCalcEditExtraNaklady.NezobrazovatKalkulacku = True
        Me.BCalcEditExtraNaklady.NezobrazovatNulu = False
        Me.BCalcEditExtraNaklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditExtraNaklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditExtraNaklady.StyleController = Me.BLayoutControl1
        Me.BCalcEditExtraNaklady.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditInzPovStatPozPos
        '
        Me.BCalcEditInzPovStatPozPos.EnterIndex = 0
        Me.BCalcEditInzPovStatPozPos.EnterStop = False
        Me.BCalcEditInzPovStatPozPos.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditInzPovStatPozPos, "BCalcEditInzPovStatPozPos")
        Me.BCalcEditInzPovStatPozPos.MenuManager = Me.BarManagerEdit
        Me.BCalcEditInzPovStatPozPos.Name = "BCalcEditInzPovStatPozPos"
        Me.BCalcEditInzPovStatPozPos.NemenitDisabledColor = False
        Me.BCalcEditInzPovStatPozPos.NezobrazovatKalkulacku = True
        Me.BCalcEditInzPovStatPozPos.NezobrazovatNulu = False
        Me.BCalcEditInzPovStatPozPos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditInzPovStatPozPos.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditInzPovStatPozPos.StyleController = Me.BLayoutControl1
        Me.BCalcEditInzPovStatPozPos.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZhotoveniePrudu
        '
        Me.BCalcEditZhotoveniePrudu.EnterIndex = 0
        Me.BCalcEditZhotoveniePrudu.EnterStop = False
        Me.BCalcEditZhotoveniePrudu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZhotoveniePrudu, "BCalcEditZhotoveniePrudu")
        Me.BCalcEditZhotoveniePrudu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZhotoveniePrudu.Name = "BCalcEditZhotoveniePrudu"
        Me.BCalcEditZhotoveniePrudu.NemenitDisabledColor = False
        Me.BCalcEditZhotoveniePrudu.NezobrazovatKalkulacku = True
        Me.BCalcEditZhotoveniePrudu.NezobrazovatNulu = False
        Me.BCalcEditZhotoveniePrudu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZhotoveniePrudu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZhotoveniePrudu.StyleController = Me.BLayoutControl1
        Me.BCalcEditZhotoveniePrudu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDodatocneStavebneUpravy
        '
        Me.BCalcEditDodatocneStavebneUpravy.EnterIndex = 0
        Me.BCalcEditDodatocneStavebneUpravy.EnterStop = False
        Me.BCalcEditDodatocneStavebneUpravy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDodatocneStavebneUpravy, "BCalcEditDodatocneStavebneUpravy")
        Me.BCalcEditDodatocneStavebneUpravy.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDodatocneStavebneUpravy.Name = "BCalcEditDodatocneStavebneUpravy"
        Me.BCalcEditDodatocneStavebneUpravy.NemenitDisabledColor = False
        Me.BCalcEditDodatocneStavebneUpravy.NezobrazovatKalkulacku = True
        Me.BCalcEditDodatocneStavebneUpravy.NezobrazovatNulu = False
        Me.BCalcEditDodatocneStavebneUpravy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDodatocneStavebneUpravy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDodatocneStavebneUpravy.StyleController = Me.BLayoutControl1
        Me.BCalcEditDodatocneStavebneUpravy.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditNakladyNaMontaz
        '
        Me.BCalcEditNakladyNaMontaz.EnterIndex = 0
        Me.BCalcEditNakladyNaMontaz.EnterStop = False
        Me.BCalcEditNakladyNaMontaz.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditNakladyNaMontaz, "BCalcEditNakladyNaMontaz")
        Me.BCalcEditNakladyNaMontaz.MenuManager = Me.BarManagerEdit
        Me.BCalcEditNakladyNaMontaz.Name = "BCalcEditNakladyNaMontaz"
        Me.BCalcEditNakladyNaMontaz.NemenitDisabledColor = False
        Me.BCalcEditNakladyNaMontaz.NezobrazovatKalkulacku = True
        Me.BCalcEditNakladyNaMontaz.NezobrazovatNulu = False
        Me.BCalcEditNakladyNaMontaz.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditNakladyNaMontaz.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditNakladyNaMontaz.StyleController = Me.BLayoutControl1
        Me.BCalcEditNakladyNaMontaz.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDopravneNaklady
        '
        Me.BCalcEditDopravneNaklady.EnterIndex = 0
        Me.BCalcEditDopravneNaklady.EnterStop = False
        Me.BCalcEditDopravneNaklady.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDopravneNaklady, "BCalcEditDopravneNaklady")
        Me.BCalcEditDopravneNaklady.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDopravneNaklady.Name = "BCalcEditDopravneNaklady"
        Me.BCalcEditDopravneNaklady.NemenitDisabledColor = False
        Me.BCalcEditDopravneNaklady.NezobrazovatKalkulacku = True
        Me.BCalcEditDopravneNaklady.NezobrazovatNulu = False
        Me.BCalcEditDopravneNaklady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDopravneNaklady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDopravneNaklady.StyleController = Me.BLayoutControl1
        Me.BCalcEditDopravneNaklady.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZlavaPMEur
        '
        Me.BCalcEditZlavaPMEur.EnterIndex = 0
        Me.BCalcEditZlavaPMEur.EnterStop = False
        Me.BCalcEditZlavaPMEur.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZlavaPMEur, "BCalcEditZlavaPMEur")
        Me.BCalcEditZlavaPMEur.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZlavaPMEur.Name = "BCalcEditZlavaPMEur"
        Me.BCalcEditZlavaPMEur.NemenitDisabledColor = False
        Me.BCalcEditZlavaPMEur.NezobrazovatKalkulacku = True
        Me.BCalcEditZlavaPMEur.NezobrazovatNulu = False
        Me.BCalcEditZlavaPMEur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZlavaPMEur.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZlavaPMEur.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZlavaPMEur.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZlavaPMEur.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZlavaPMEur.StyleController = Me.BLayoutControl1
        Me.BCalcEditZlavaPMEur.ZobrazovatNulyZaDesCiarkou = False
        '
        'BSimpleButtonPrepocet
        '
        Me.BSimpleButtonPrepocet.EnterIndex = 0
        Me.BSimpleButtonPrepocet.EnterMoveNextControl = False
        Me.BSimpleButtonPrepocet.EnterStop = False
        resources.ApplyResources(Me.BSimpleButtonPrepocet, "BSimpleButtonPrepocet")
        Me.BSimpleButtonPrepocet.Name = "BSimpleButtonPrepocet"
        Me.BSimpleButtonPrepocet.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrepocet.StyleController = Me.BLayoutControl1
        '
        'BCalcEditHrubaMarza
        '
        Me.BCalcEditHrubaMarza.EnterIndex = 0
        Me.BCalcEditHrubaMarza.EnterStop = False
        Me.BCalcEditHrubaMarza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditHrubaMarza, "BCalcEditHrubaMarza")
        Me.BCalcEditHrubaMarza.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHrubaMarza.Name = "BCalcEditHrubaMarza"
        Me.BCalcEditHrubaMarza.NemenitDisabledColor = False
        Me.BCalcEditHrubaMarza.NezobrazovatKalkulacku = True
        Me.BCalcEditHrubaMarza.NezobrazovatNulu = False
        Me.BCalcEditHrubaMarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditHrubaMarza.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditHrubaMarza.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditHrubaMarza.Properties.ReadOnly = True
        Me.BCalcEditHrubaMarza.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditHrubaMarza.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditHrubaMarza.StyleController = Me.BLayoutControl1
        Me.BCalcEditHrubaMarza.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKonecnaProvizia
        '
        Me.BCalcEditKonecnaProvizia.EnterIndex = 0
        Me.BCalcEditKonecnaProvizia.EnterStop = False
        Me.BCalcEditKonecnaProvizia.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditKonecnaProvizia, "BCalcEditKonecnaProvizia")
        Me.BCalcEditKonecnaProvizia.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKonecnaProvizia.Name = "BCalcEditKonecnaProvizia"
        Me.BCalcEditKonecnaProvizia.NemenitDisabledColor = False
        Me.BCalcEditKonecnaProvizia.NezobrazovatKalkulacku = True
        Me.BCalcEditKonecnaProvizia.NezobrazovatNulu = False
        Me.BCalcEditKonecnaProvizia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKonecnaProvizia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditKonecnaProvizia.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditKonecnaProvizia.Properties.ReadOnly = True
        Me.BCalcEditKonecnaProvizia.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditKonecnaProvizia.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditKonecnaProvizia.StyleController = Me.BLayoutControl1
        Me.BCalcEditKonecnaProvizia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpocet3
        '
        Me.BCalcEditOdpocet3.EnterIndex = 0
        Me.BCalcEditOdpocet3.EnterStop = False
        Me.BCalcEditOdpocet3.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditOdpocet3, "BCalcEditOdpocet3")
        Me.BCalcEditOdpocet3.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpocet3.Name = "BCalcEditOdpocet3"
        Me.BCalcEditOdpocet3.NemenitDisabledColor = False
        Me.BCalcEditOdpocet3.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocet3.NezobrazovatNulu = False
        Me.BCalcEditOdpocet3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocet3.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdpocet3.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditOdpocet3.Properties.ReadOnly = True
        Me.BCalcEditOdpocet3.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOdpocet3.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditOdpocet3.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocet3.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpocet2
        '
        Me.BCalcEditOdpocet2.EnterIndex = 0
        Me.BCalcEditOdpocet2.EnterStop = False
        Me.BCalcEditOdpocet2.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditOdpocet2, "BCalcEditOdpocet2")
        Me.BCalcEditOdpocet2.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpocet2.Name = "BCalcEditOdpocet2"
        Me.BCalcEditOdpocet2.NemenitDisabledColor = False
        Me.BCalcEditOdpocet2.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocet2.NezobrazovatNulu = False
        Me.BCalcEditOdpocet2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocet2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdpocet2.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditOdpocet2.Properties.ReadOnly = True
        Me.BCalcEditOdpocet2.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOdpocet2.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditOdpocet2.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocet2.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditOdpocet1
        '
        Me.BCalcEditOdpocet1.EnterIndex = 0
        Me.BCalcEditOdpocet1.EnterStop = False
        Me.BCalcEditOdpocet1.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditOdpocet1, "BCalcEditOdpocet1")
        Me.BCalcEditOdpocet1.MenuManager = Me.BarManagerEdit
        Me.BCalcEditOdpocet1.Name = "BCalcEditOdpocet1"
        Me.BCalcEditOdpocet1.NemenitDisabledColor = False
        Me.BCalcEditOdpocet1.NezobrazovatKalkulacku = True
        Me.BCalcEditOdpocet1.NezobrazovatNulu = False
        Me.BCalcEditOdpocet1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdpocet1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdpocet1.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditOdpocet1.Properties.ReadOnly = True
        Me.BCalcEditOdpocet1.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditOdpocet1.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditOdpocet1.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdpocet1.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditZaklProvOZ
        '
        Me.BCalcEditZaklProvOZ.EnterIndex = 0
        Me.BCalcEditZaklProvOZ.EnterStop = False
        Me.BCalcEditZaklProvOZ.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditZaklProvOZ, "BCalcEditZaklProvOZ")
        Me.BCalcEditZaklProvOZ.MenuManager = Me.BarManagerEdit
        Me.BCalcEditZaklProvOZ.Name = "BCalcEditZaklProvOZ"
        Me.BCalcEditZaklProvOZ.NemenitDisabledColor = False
        Me.BCalcEditZaklProvOZ.NezobrazovatKalkulacku = True
        Me.BCalcEditZaklProvOZ.NezobrazovatNulu = False
        Me.BCalcEditZaklProvOZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaklProvOZ.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZaklProvOZ.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditZaklProvOZ.Properties.ReadOnly = True
        Me.BCalcEditZaklProvOZ.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditZaklProvOZ.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditZaklProvOZ.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaklProvOZ.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditVyslednaMarza
        '
        Me.BCalcEditVyslednaMarza.EnterIndex = 0
        Me.BCalcEditVyslednaMarza.EnterStop = False
        Me.BCalcEditVyslednaMarza.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditVyslednaMarza, "BCalcEditVyslednaMarza")
        Me.BCalcEditVyslednaMarza.MenuManager = Me.BarManagerEdit
        Me.BCalcEditVyslednaMarza.Name = "BCalcEditVyslednaMarza"
        Me.BCalcEditVyslednaMarza.NemenitDisabledColor = False
        Me.BCalcEditVyslednaMarza.NezobrazovatKalkulacku = True
        Me.BCalcEditVyslednaMarza.NezobrazovatNulu = False
        Me.BCalcEditVyslednaMarza.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditVyslednaMarza.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditVyslednaMarza.Properties.MaskSettings.Set("mask", "n2")
        Me.BCalcEditVyslednaMarza.Properties.ReadOnly = True
        Me.BCalcEditVyslednaMarza.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BCalcEditVyslednaMarza.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BCalcEditVyslednaMarza.StyleController = Me.BLayoutControl1
        Me.BCalcEditVyslednaMarza.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditKonecnaProviziaPercenta
        '
        Me.BCalcEditKonecnaProviziaPercenta.EnterIndex = 0
        Me.BCalcEditKonecnaProviziaPercenta.EnterStop = False
        Me.BCalcEditKonecnaProviziaPercenta.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCalcEditKonecnaProviziaPercenta, "BCalcEditKonecnaProviziaPercenta")
        Me.BCalcEditKonecnaProviziaPercenta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditKonecnaProviziaPercenta.Name = "BCalcEditKonecnaProviziaPercenta"
        Me.BCalcEditKonecnaProviziaPercenta.NemenitDisabledColor = False
        Me.BCalcEditKonecnaProviziaPercenta.NezobrazovatKalkulacku = True
        Me.BCalcEditKonecnaProviziaPercenta.NezobrazovatNulu = False
        Me.BCalcEditKonecnaProviziaPercenta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditKonecnaProviziaPercenta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
    End Sub

End Class
End Namespace
