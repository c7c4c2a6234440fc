Imports DevExpress.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.UserUcControls
Imports DevExpress.XtraEditors
Imports ObneDor.Fw
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraPrinting
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Prodejka
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.Pdf
Imports System.Drawing.Printing
Imports System.Text
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Win.Helpers

Partial Public Class EditOrganizaciaN
    Inherits _frmEditDetail


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditOrganizaciaN))
        Me.BCheckEditNevybaviťObjPfa.EnterIndex = 0
        Me.BCheckEditNevybaviťObjPfa.EnterStop = False
        Me.BCheckEditNevybaviťObjPfa.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNevybaviťObjPfa, "BCheckEditNevybaviťObjPfa")
        Me.BCheckEditNevybaviťObjPfa.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNevybaviťObjPfa.Name = "BCheckEditNevybaviťObjPfa"
        Me.BCheckEditNevybaviťObjPfa.Properties.Caption = resources.GetString("BCheckEditNevybaviťObjPfa.Properties.Caption")
        Me.BCheckEditNevybaviťObjPfa.StyleController = Me.LayoutControlOrganizacia
        Me.BImageComboBoxEditSkontoDatum.EnterIndex = 0
        Me.BImageComboBoxEditSkontoDatum.EnterStop = False
        Me.BImageComboBoxEditSkontoDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditSkontoDatum, "BImageComboBoxEditSkontoDatum")
        Me.BImageComboBoxEditSkontoDatum.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditSkontoDatum.Name = "BImageComboBoxEditSkontoDatum"
        Me.BImageComboBoxEditSkontoDatum.NoUpAndDown = True
        Me.BImageComboBoxEditSkontoDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditSkontoDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditSkontoDatum.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditPriUhradeXDni.EnterIndex = 0
        Me.BCalcEditPriUhradeXDni.EnterStop = False
        Me.BCalcEditPriUhradeXDni.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPriUhradeXDni, "BCalcEditPriUhradeXDni")
        Me.BCalcEditPriUhradeXDni.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPriUhradeXDni.Name = "BCalcEditPriUhradeXDni"
        Me.BCalcEditPriUhradeXDni.NemenitDisabledColor = False
        Me.BCalcEditPriUhradeXDni.NezobrazovatKalkulacku = True
        Me.BCalcEditPriUhradeXDni.NezobrazovatNulu = False
        Me.BCalcEditPriUhradeXDni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPriUhradeXDni.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPriUhradeXDni.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditPriUhradeXDni.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditPercentoSkonta.EnterIndex = 0
        Me.BCalcEditPercentoSkonta.EnterStop = False
        Me.BCalcEditPercentoSkonta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPercentoSkonta, "BCalcEditPercentoSkonta")
        Me.BCalcEditPercentoSkonta.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPercentoSkonta.Name = "BCalcEditPercentoSkonta"
        Me.BCalcEditPercentoSkonta.NemenitDisabledColor = False
        Me.BCalcEditPercentoSkonta.NezobrazovatKalkulacku = True
        Me.BCalcEditPercentoSkonta.NezobrazovatNulu = False
        Me.BCalcEditPercentoSkonta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPercentoSkonta.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPercentoSkonta.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditPercentoSkonta.ZobrazovatNulyZaDesCiarkou = False
        Me.BLookUpEditXpcStavNorritec.DajLenPrezeranie = False
        Me.BLookUpEditXpcStavNorritec.EditValueObject = Nothing
        Me.BLookUpEditXpcStavNorritec.EnterIndex = 0
        Me.BLookUpEditXpcStavNorritec.EnterStop = False
        Me.BLookUpEditXpcStavNorritec.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcStavNorritec, "BLookUpEditXpcStavNorritec")
        Me.BLookUpEditXpcStavNorritec.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcStavNorritec.Name = "BLookUpEditXpcStavNorritec"
        Me.BLookUpEditXpcStavNorritec.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcStavNorritec.NoUpAndDown = True
        Me.BLookUpEditXpcStavNorritec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcStavNorritec.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcStavNorritec.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcStavNorritec.VypniTriBodkyTlacitka = False
        Me.BCheckEditAktualizujDodod.EnterIndex = 0
        Me.BCheckEditAktualizujDodod.EnterStop = False
        Me.BCheckEditAktualizujDodod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditAktualizujDodod, "BCheckEditAktualizujDodod")
        Me.BCheckEditAktualizujDodod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAktualizujDodod.Name = "BCheckEditAktualizujDodod"
        Me.BCheckEditAktualizujDodod.Properties.Caption = resources.GetString("BCheckEditAktualizujDodod.Properties.Caption")
        Me.BCheckEditAktualizujDodod.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckEditPripocitajNevybaveneObj.EnterIndex = 0
        Me.BCheckEditPripocitajNevybaveneObj.EnterStop = False
        Me.BCheckEditPripocitajNevybaveneObj.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPripocitajNevybaveneObj, "BCheckEditPripocitajNevybaveneObj")
        Me.BCheckEditPripocitajNevybaveneObj.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPripocitajNevybaveneObj.Name = "BCheckEditPripocitajNevybaveneObj"
        Me.BCheckEditPripocitajNevybaveneObj.Properties.Caption = resources.GetString("BCheckEditPripocitajNevybaveneObj.Properties.Caption")
        Me.BCheckEditPripocitajNevybaveneObj.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckEditZakazPredajFA.EnterIndex = 0
        Me.BCheckEditZakazPredajFA.EnterStop = False
        Me.BCheckEditZakazPredajFA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZakazPredajFA, "BCheckEditZakazPredajFA")
        Me.BCheckEditZakazPredajFA.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZakazPredajFA.Name = "BCheckEditZakazPredajFA"
        Me.BCheckEditZakazPredajFA.Properties.Caption = resources.GetString("BCheckEditZakazPredajFA.Properties.Caption")
        Me.BCheckEditZakazPredajFA.StyleController = Me.LayoutControlOrganizacia
        Me.BImageComboBoxEditBRILETORForma.EnterIndex = 0
        Me.BImageComboBoxEditBRILETORForma.EnterStop = False
        Me.BImageComboBoxEditBRILETORForma.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditBRILETORForma, "BImageComboBoxEditBRILETORForma")
        Me.BImageComboBoxEditBRILETORForma.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditBRILETORForma.Name = "BImageComboBoxEditBRILETORForma"
        Me.BImageComboBoxEditBRILETORForma.NoUpAndDown = True
        Me.BImageComboBoxEditBRILETORForma.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditBRILETORForma.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditBRILETORForma.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditEDIFakturacneMiesto.EnterIndex = 0
        Me.BTextEditEDIFakturacneMiesto.EnterStop = False
        Me.BTextEditEDIFakturacneMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditEDIFakturacneMiesto, "BTextEditEDIFakturacneMiesto")
        Me.BTextEditEDIFakturacneMiesto.MenuManager = Me.BarManagerEdit
        Me.BTextEditEDIFakturacneMiesto.Name = "BTextEditEDIFakturacneMiesto"
        Me.BTextEditEDIFakturacneMiesto.NoUpAndDown = True
        Me.BTextEditEDIFakturacneMiesto.ReadOnlyKeepNormalColors = True
        Me.BTextEditEDIFakturacneMiesto.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoHS.DajLenPrezeranie = False
        Me.BLookUpEditXnoHS.DetailMember = Nothing
        Me.BLookUpEditXnoHS.EditValueObject = Nothing
        Me.BLookUpEditXnoHS.EnterIndex = 0
        Me.BLookUpEditXnoHS.EnterStop = False
        Me.BLookUpEditXnoHS.Funkcie = Nothing
        Me.BLookUpEditXnoHS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoHS, "BLookUpEditXnoHS")
        Me.BLookUpEditXnoHS.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoHS.Name = "BLookUpEditXnoHS"
        Me.BLookUpEditXnoHS.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoHS.NoUpAndDown = True
        Me.BLookUpEditXnoHS.ParentObject = Nothing
        Me.BLookUpEditXnoHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoHS.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXnoHS.VypniEditTlacitka = True
        Me.BLookUpEditXnoHS.VypniGridTlacitko = False
        Me.BLookUpEditXnoHS.VypniNovy = True
        Me.BLookUpEditXnoHS.VypniTriBodkyTlacitka = False
        Me.BCheckedComboBoxEditWebObchody.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditWebObchody.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditWebObchody, "BCheckedComboBoxEditWebObchody")
        Me.BCheckedComboBoxEditWebObchody.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditWebObchody.Name = "BCheckedComboBoxEditWebObchody"
        Me.BCheckedComboBoxEditWebObchody.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditWebObchody.NoUpAndDown = False
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditWebObchody.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditWebObchody.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditWebObchody.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditWebObchody.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditWebObchody.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckEditWebObchod.EnterIndex = 0
        Me.BCheckEditWebObchod.EnterStop = False
        Me.BCheckEditWebObchod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditWebObchod, "BCheckEditWebObchod")
        Me.BCheckEditWebObchod.MenuManager = Me.BarManagerEdit
        Me.BCheckEditWebObchod.Name = "BCheckEditWebObchod"
        Me.BCheckEditWebObchod.Properties.Caption = resources.GetString("BCheckEditWebObchod.Properties.Caption")
        Me.BCheckEditWebObchod.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckEditPovolDuplICO.EnterIndex = 0
        Me.BCheckEditPovolDuplICO.EnterStop = False
        Me.BCheckEditPovolDuplICO.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditPovolDuplICO, "BCheckEditPovolDuplICO")
        Me.BCheckEditPovolDuplICO.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPovolDuplICO.Name = "BCheckEditPovolDuplICO"
        Me.BCheckEditPovolDuplICO.Properties.Caption = resources.GetString("BCheckEditPovolDuplICO.Properties.Caption")
        Me.BCheckEditPovolDuplICO.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckEditIndKredit.EnterIndex = 0
        Me.BCheckEditIndKredit.EnterStop = False
        Me.BCheckEditIndKredit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditIndKredit, "BCheckEditIndKredit")
        Me.BCheckEditIndKredit.MenuManager = Me.BarManagerEdit
        Me.BCheckEditIndKredit.Name = "BCheckEditIndKredit"
        Me.BCheckEditIndKredit.Properties.Caption = resources.GetString("BCheckEditIndKredit.Properties.Caption")
        Me.BCheckEditIndKredit.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckedComboBoxEditCinnosti.DajLenPrezeranie = False
        Me.BCheckedComboBoxEditCinnosti.EditValueObject = Nothing
        Me.BCheckedComboBoxEditCinnosti.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditCinnosti.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditCinnosti, "BCheckedComboBoxEditCinnosti")
        Me.BCheckedComboBoxEditCinnosti.MenuManager = Me.BarManagerEdit
        Me.BCheckedComboBoxEditCinnosti.Name = "BCheckedComboBoxEditCinnosti"
        Me.BCheckedComboBoxEditCinnosti.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditCinnosti.NoUpAndDown = False
        Me.BCheckedComboBoxEditCinnosti.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditCinnosti.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditCinnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditCinnosti.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditCinnosti.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditCinnosti.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckedComboBoxEditCinnosti.VypniTriBodkyTlacitka = False
        Me.UPanelAdresaPostova.Adresa = Nothing
        resources.ApplyResources(Me.UPanelAdresaPostova, "UPanelAdresaPostova")
        Me.UPanelAdresaPostova.Name = "UPanelAdresaPostova"
        Me.UPanelAdresaPostova.ZobrazitSupisneOrientacne = False
        Me.UPanelAdresaFakturacna.Adresa = Nothing
        resources.ApplyResources(Me.UPanelAdresaFakturacna, "UPanelAdresaFakturacna")
        Me.UPanelAdresaFakturacna.Name = "UPanelAdresaFakturacna"
        Me.UPanelAdresaFakturacna.ZobrazitSupisneOrientacne = False
        resources.ApplyResources(Me.UPanelCisla1, "UPanelCisla1")
        Me.UPanelCisla1.Name = "UPanelCisla1"
        resources.ApplyResources(Me.UPanelOsoba1, "UPanelOsoba1")
        Me.UPanelOsoba1.Name = "UPanelOsoba1"
        Me.UPanelOsoba1.Osoba = Nothing
        Me.UPanelOsoba1.ZoznamOsob = Nothing
        Me.bXtraTabOrganizacia.AllowDrop = True
        resources.ApplyResources(Me.bXtraTabOrganizacia, "bXtraTabOrganizacia")
        Me.bXtraTabOrganizacia.Name = "bXtraTabOrganizacia"
        Me.bXtraTabOrganizacia.NoRestoreFromStorage = False
        Me.bXtraTabOrganizacia.SelectedTabPage = Me.tabPoznamka
        Me.bXtraTabOrganizacia.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPoznamka, Me.tabAdresy, Me.tabCisla, Me.tabOsoby, Me.tabPrevadzky, Me.tabObjekty, Me.tabPripady, Me.tabUlohy, Me.tabZariadenia, Me.tabPrilohy, Me.tabPosta, Me.tabBankoveUcty, Me.tabVykazPrace, Me.tabSaldo, Me.tabVE, Me.tabPE, Me.tabPolozkyDokladov, Me.tabOD, Me.tabOV, Me.BXtraTabPagePolOPF, Me.tabCP, Me.tabZmluvy, Me.tabNavrhyZmluv, Me.tabSchvalovatelia, Me.tabProgramy, Me.tabPrehliadky, Me.tabPoruchy, Me.tabOpravnenia, Me.tabSkolenia, Me.tabVernostneKarty})
        Me.bXtraTabOrganizacia.TabStop = False
        Me.tabPoznamka.ImageOptions.Image = My.Resources.Resources.BO_Note
        Me.tabPoznamka.Name = "tabPoznamka"
        Me.tabPoznamka.PageVisibleByUser = True
        Me.tabPoznamka.PageVisibleOnFirstStart = True
        Me.tabPoznamka.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoznamka, "tabPoznamka")
        Me.tabPoznamka.Visibility = True
        Me.tabAdresy.ImageOptions.Image = My.Resources.Resources.BO_Address
        Me.tabAdresy.Name = "tabAdresy"
        Me.tabAdresy.PageVisibleByUser = True
        Me.tabAdresy.PageVisibleOnFirstStart = True
        Me.tabAdresy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabAdresy, "tabAdresy")
        Me.tabAdresy.Visibility = True
        Me.tabCisla.ImageOptions.Image = My.Resources.Resources.Telephone
        Me.tabCisla.Name = "tabCisla"
        Me.tabCisla.PageVisibleByUser = True
        Me.tabCisla.PageVisibleOnFirstStart = True
        Me.tabCisla.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCisla, "tabCisla")
        Me.tabCisla.Visibility = True
        Me.tabOsoby.ImageOptions.Image = My.Resources.Resources.BO_Contact
        Me.tabOsoby.Name = "tabOsoby"
        Me.tabOsoby.PageVisibleByUser = True
        Me.tabOsoby.PageVisibleOnFirstStart = True
        Me.tabOsoby.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOsoby, "tabOsoby")
        Me.tabOsoby.Visibility = True
        Me.tabPrevadzky.ImageOptions.Image = My.Resources.Resources.Meeting
        Me.tabPrevadzky.Name = "tabPrevadzky"
        Me.tabPrevadzky.PageVisibleByUser = True
        Me.tabPrevadzky.PageVisibleOnFirstStart = True
        Me.tabPrevadzky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrevadzky, "tabPrevadzky")
        Me.tabPrevadzky.Visibility = True
        Me.tabObjekty.ImageOptions.Image = My.Resources.Resources.home
        Me.tabObjekty.Name = "tabObjekty"
        Me.tabObjekty.PageVisibleByUser = True
        Me.tabObjekty.PageVisibleOnFirstStart = True
        Me.tabObjekty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabObjekty, "tabObjekty")
        Me.tabObjekty.Visibility = True
        Me.tabPripady.ImageOptions.Image = My.Resources.Resources.ProjektOP
        Me.tabPripady.Name = "tabPripady"
        Me.tabPripady.PageVisibleByUser = True
        Me.tabPripady.PageVisibleOnFirstStart = True
        Me.tabPripady.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPripady, "tabPripady")
        Me.tabPripady.Visibility = True
        Me.tabUlohy.ImageOptions.Image = My.Resources.Resources.BO_Task
        Me.tabUlohy.Name = "tabUlohy"
        Me.tabUlohy.PageVisibleByUser = True
        Me.tabUlohy.PageVisibleOnFirstStart = True
        Me.tabUlohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabUlohy, "tabUlohy")
        Me.tabUlohy.Visibility = True
        Me.tabZariadenia.ImageOptions.Image = My.Resources.Resources.BO_Product
        Me.tabZariadenia.Name = "tabZariadenia"
        Me.tabZariadenia.PageVisibleByUser = True
        Me.tabZariadenia.PageVisibleOnFirstStart = True
        Me.tabZariadenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZariadenia, "tabZariadenia")
        Me.tabZariadenia.Visibility = True
        Me.tabPrilohy.ImageOptions.Image = My.Resources.Resources.Paper_Clip
        Me.tabPrilohy.Name = "tabPrilohy"
        Me.tabPrilohy.PageVisibleByUser = True
        Me.tabPrilohy.PageVisibleOnFirstStart = True
        Me.tabPrilohy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrilohy, "tabPrilohy")
        Me.tabPrilohy.Visibility = True
        Me.tabPosta.ImageOptions.Image = My.Resources.Resources.Mail1
        Me.tabPosta.Name = "tabPosta"
        Me.tabPosta.PageVisibleByUser = True
        Me.tabPosta.PageVisibleOnFirstStart = True
        Me.tabPosta.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPosta, "tabPosta")
        Me.tabPosta.Visibility = True
        Me.tabBankoveUcty.ImageOptions.Image = My.Resources.Resources.bankaMenu
        Me.tabBankoveUcty.Name = "tabBankoveUcty"
        Me.tabBankoveUcty.PageVisibleByUser = True
        Me.tabBankoveUcty.PageVisibleOnFirstStart = False
        Me.tabBankoveUcty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabBankoveUcty, "tabBankoveUcty")
        Me.tabBankoveUcty.Visibility = True
        Me.tabVykazPrace.ImageOptions.Image = My.Resources.Resources.VykazPrace
        Me.tabVykazPrace.Name = "tabVykazPrace"
        Me.tabVykazPrace.PageVisibleByUser = True
        Me.tabVykazPrace.PageVisibleOnFirstStart = False
        Me.tabVykazPrace.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVykazPrace, "tabVykazPrace")
        Me.tabVykazPrace.Visibility = True
        Me.tabSaldo.ImageOptions.Image = My.Resources.Resources.saldokonto
        Me.tabSaldo.Name = "tabSaldo"
        Me.tabSaldo.PageVisibleByUser = True
        Me.tabSaldo.PageVisibleOnFirstStart = True
        Me.tabSaldo.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSaldo, "tabSaldo")
        Me.tabSaldo.Visibility = True
        Me.tabVE.ImageOptions.Image = My.Resources.Resources.vefa
        Me.tabVE.Name = "tabVE"
        Me.tabVE.PageVisibleByUser = True
        Me.tabVE.PageVisibleOnFirstStart = True
        Me.tabVE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVE, "tabVE")
        Me.tabVE.Visibility = True
        Me.tabPE.ImageOptions.Image = My.Resources.Resources.pefa
        Me.tabPE.Name = "tabPE"
        Me.tabPE.PageVisibleByUser = True
        Me.tabPE.PageVisibleOnFirstStart = True
        Me.tabPE.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPE, "tabPE")
        Me.tabPE.Visibility = True
        Me.tabPolozkyDokladov.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.tabPolozkyDokladov.Name = "tabPolozkyDokladov"
        Me.tabPolozkyDokladov.PageVisibleByUser = True
        Me.tabPolozkyDokladov.PageVisibleOnFirstStart = True
        Me.tabPolozkyDokladov.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPolozkyDokladov, "tabPolozkyDokladov")
        Me.tabPolozkyDokladov.Visibility = True
        Me.tabOD.ImageOptions.Image = My.Resources.Resources.objd
        Me.tabOD.Name = "tabOD"
        Me.tabOD.PageVisibleByUser = True
        Me.tabOD.PageVisibleOnFirstStart = True
        Me.tabOD.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOD, "tabOD")
        Me.tabOD.Visibility = True
        Me.tabOV.ImageOptions.Image = My.Resources.Resources.objv
        Me.tabOV.Name = "tabOV"
        Me.tabOV.PageVisibleByUser = True
        Me.tabOV.PageVisibleOnFirstStart = True
        Me.tabOV.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOV, "tabOV")
        Me.tabOV.Visibility = True
        Me.BXtraTabPagePolOPF.ImageOptions.Image = My.Resources.Resources.polzoznam
        Me.BXtraTabPagePolOPF.Name = "BXtraTabPagePolOPF"
        Me.BXtraTabPagePolOPF.PageVisibleByUser = True
        Me.BXtraTabPagePolOPF.PageVisibleOnFirstStart = True
        Me.BXtraTabPagePolOPF.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.BXtraTabPagePolOPF, "BXtraTabPagePolOPF")
        Me.BXtraTabPagePolOPF.Visibility = True
        Me.tabCP.ImageOptions.Image = My.Resources.Resources.cp
        Me.tabCP.Name = "tabCP"
        Me.tabCP.PageVisibleByUser = True
        Me.tabCP.PageVisibleOnFirstStart = True
        Me.tabCP.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabCP, "tabCP")
        Me.tabCP.Visibility = True
        Me.tabZmluvy.ImageOptions.Image = My.Resources.Resources.BO_Contract
        Me.tabZmluvy.Name = "tabZmluvy"
        Me.tabZmluvy.PageVisibleByUser = True
        Me.tabZmluvy.PageVisibleOnFirstStart = False
        Me.tabZmluvy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabZmluvy, "tabZmluvy")
        Me.tabZmluvy.Visibility = True
        Me.tabNavrhyZmluv.ImageOptions.Image = My.Resources.Resources.contract
        Me.tabNavrhyZmluv.Name = "tabNavrhyZmluv"
        Me.tabNavrhyZmluv.PageVisibleByUser = True
        Me.tabNavrhyZmluv.PageVisibleOnFirstStart = True
        Me.tabNavrhyZmluv.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabNavrhyZmluv, "tabNavrhyZmluv")
        Me.tabNavrhyZmluv.Visibility = True
        Me.tabSchvalovatelia.ImageOptions.Image = My.Resources.Resources.calculator_employee
        Me.tabSchvalovatelia.Name = "tabSchvalovatelia"
        Me.tabSchvalovatelia.PageVisibleByUser = True
        Me.tabSchvalovatelia.PageVisibleOnFirstStart = True
        Me.tabSchvalovatelia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSchvalovatelia, "tabSchvalovatelia")
        Me.tabSchvalovatelia.Visibility = True
        Me.tabProgramy.ImageOptions.Image = My.Resources.Resources.operatingsyste_16x16
        Me.tabProgramy.Name = "tabProgramy"
        Me.tabProgramy.PageVisibleByUser = True
        Me.tabProgramy.PageVisibleOnFirstStart = True
        Me.tabProgramy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabProgramy, "tabProgramy")
        Me.tabProgramy.Visibility = True
        Me.tabPrehliadky.ImageOptions.Image = My.Resources.Resources.calendar_execute
        Me.tabPrehliadky.Name = "tabPrehliadky"
        Me.tabPrehliadky.PageVisibleByUser = True
        Me.tabPrehliadky.PageVisibleOnFirstStart = True
        Me.tabPrehliadky.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPrehliadky, "tabPrehliadky")
        Me.tabPrehliadky.Visibility = True
        Me.tabPoruchy.ImageOptions.Image = My.Resources.Resources.Activity_Split1
        Me.tabPoruchy.Name = "tabPoruchy"
        Me.tabPoruchy.PageVisibleByUser = True
        Me.tabPoruchy.PageVisibleOnFirstStart = True
        Me.tabPoruchy.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabPoruchy, "tabPoruchy")
        Me.tabPoruchy.Visibility = True
        Me.tabOpravnenia.ImageOptions.Image = My.Resources.Resources.BO_Contract
        Me.tabOpravnenia.Name = "tabOpravnenia"
        Me.tabOpravnenia.PageVisibleByUser = True
        Me.tabOpravnenia.PageVisibleOnFirstStart = True
        Me.tabOpravnenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabOpravnenia, "tabOpravnenia")
        Me.tabOpravnenia.Visibility = True
        Me.tabSkolenia.ImageOptions.Image = My.Resources.Resources.book_execute
        Me.tabSkolenia.Name = "tabSkolenia"
        Me.tabSkolenia.PageVisibleByUser = True
        Me.tabSkolenia.PageVisibleOnFirstStart = True
        Me.tabSkolenia.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabSkolenia, "tabSkolenia")
        Me.tabSkolenia.Visibility = True
        Me.tabVernostneKarty.ImageOptions.Image = My.Resources.Resources.zakaznicke_karty16
        Me.tabVernostneKarty.Name = "tabVernostneKarty"
        Me.tabVernostneKarty.PageVisibleByUser = True
        Me.tabVernostneKarty.PageVisibleOnFirstStart = True
        Me.tabVernostneKarty.RefreshPanelDataOnDeactivate = False
        resources.ApplyResources(Me.tabVernostneKarty, "tabVernostneKarty")
        Me.tabVernostneKarty.Visibility = True
        Me.BCalcEditObratPredMinRocny.EnterIndex = 0
        Me.BCalcEditObratPredMinRocny.EnterStop = False
        Me.BCalcEditObratPredMinRocny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObratPredMinRocny, "BCalcEditObratPredMinRocny")
        Me.BCalcEditObratPredMinRocny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObratPredMinRocny.Name = "BCalcEditObratPredMinRocny"
        Me.BCalcEditObratPredMinRocny.NemenitDisabledColor = False
        Me.BCalcEditObratPredMinRocny.NezobrazovatKalkulacku = True
        Me.BCalcEditObratPredMinRocny.NezobrazovatNulu = False
        Me.BCalcEditObratPredMinRocny.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditObratPredMinRocny.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditObratMinRocny.EnterIndex = 0
        Me.BCalcEditObratMinRocny.EnterStop = False
        Me.BCalcEditObratMinRocny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObratMinRocny, "BCalcEditObratMinRocny")
        Me.BCalcEditObratMinRocny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObratMinRocny.Name = "BCalcEditObratMinRocny"
        Me.BCalcEditObratMinRocny.NemenitDisabledColor = False
        Me.BCalcEditObratMinRocny.NezobrazovatKalkulacku = True
        Me.BCalcEditObratMinRocny.NezobrazovatNulu = False
        Me.BCalcEditObratMinRocny.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditObratMinRocny.ZobrazovatNulyZaDesCiarkou = False
        Me.BCalcEditObratRocny.EnterIndex = 0
        Me.BCalcEditObratRocny.EnterStop = False
        Me.BCalcEditObratRocny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditObratRocny, "BCalcEditObratRocny")
        Me.BCalcEditObratRocny.MenuManager = Me.BarManagerEdit
        Me.BCalcEditObratRocny.Name = "BCalcEditObratRocny"
        Me.BCalcEditObratRocny.NemenitDisabledColor = False
        Me.BCalcEditObratRocny.NezobrazovatKalkulacku = True
        Me.BCalcEditObratRocny.NezobrazovatNulu = False
        Me.BCalcEditObratRocny.StyleController = Me.LayoutControlOrganizacia
        Me.BCalcEditObratRocny.ZobrazovatNulyZaDesCiarkou = False
        Me.BCheckEditTopKlient.EnterIndex = 0
        Me.BCheckEditTopKlient.EnterMoveNextControl = True
        Me.BCheckEditTopKlient.EnterStop = False
        Me.BCheckEditTopKlient.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditTopKlient, "BCheckEditTopKlient")
        Me.BCheckEditTopKlient.MenuManager = Me.BarManagerEdit
        Me.BCheckEditTopKlient.Name = "BCheckEditTopKlient"
        Me.BCheckEditTopKlient.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditTopKlient.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditTopKlient.Properties.Caption = resources.GetString("BCheckEditTopKlient.Properties.Caption")
        Me.BCheckEditTopKlient.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcProfesia.DajLenPrezeranie = False
        Me.BLookUpEditXpcProfesia.EditValueObject = Nothing
        Me.BLookUpEditXpcProfesia.EnterIndex = 0
        Me.BLookUpEditXpcProfesia.EnterMoveNextControl = True
        Me.BLookUpEditXpcProfesia.EnterStop = False
        Me.BLookUpEditXpcProfesia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXpcProfesia, "BLookUpEditXpcProfesia")
        Me.BLookUpEditXpcProfesia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcProfesia.Name = "BLookUpEditXpcProfesia"
        Me.BLookUpEditXpcProfesia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcProfesia.NoUpAndDown = True
        CType(Me.BLookUpEditXpcProfesia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DefaultBoolean.[True]
        Me.BLookUpEditXpcProfesia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcProfesia.Properties.AppearanceDisabled.Options.UseForeColor = True
        CType(Me.BLookUpEditXpcProfesia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXpcProfesia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXpcProfesia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXpcProfesia.Properties.NullText = resources.GetString("BLookUpEditXpcProfesia.Properties.NullText")
        Me.BLookUpEditXpcProfesia.StyleController = Me.LayoutControlOrganizacia
        Me.BLookUpEditXpcProfesia.VypniTriBodkyTlacitka = False
        Me.BTextEditTag1.EnterIndex = 0
        Me.BTextEditTag1.EnterMoveNextControl = True
        Me.BTextEditTag1.EnterStop = False
        Me.BTextEditTag1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditTag1, "BTextEditTag1")
        Me.BTextEditTag1.MenuManager = Me.BarManagerEdit
        Me.BTextEditTag1.Name = "BTextEditTag1"
        Me.BTextEditTag1.NoUpAndDown = True
        Me.BTextEditTag1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditTag1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditTag1.ReadOnlyKeepNormalColors = True
        Me.BTextEditTag1.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckZakAktivacia.EnterIndex = 0
        Me.BCheckZakAktivacia.EnterMoveNextControl = True
        Me.BCheckZakAktivacia.EnterStop = False
        Me.BCheckZakAktivacia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckZakAktivacia, "BCheckZakAktivacia")
        Me.BCheckZakAktivacia.Name = "BCheckZakAktivacia"
        Me.BCheckZakAktivacia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckZakAktivacia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckZakAktivacia.Properties.Caption = resources.GetString("BCheckZakAktivacia.Properties.Caption")
        Me.BCheckZakAktivacia.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditESWID.EnterIndex = 0
        Me.BTextEditESWID.EnterMoveNextControl = True
        Me.BTextEditESWID.EnterStop = False
        Me.BTextEditESWID.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditESWID, "BTextEditESWID")
        Me.BTextEditESWID.Name = "BTextEditESWID"
        Me.BTextEditESWID.NoUpAndDown = True
        Me.BTextEditESWID.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditESWID.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditESWID.ReadOnlyKeepNormalColors = True
        Me.BTextEditESWID.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.RatingControl5, "RatingControl5")
        Me.RatingControl5.Name = "RatingControl5"
        Me.RatingControl5.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.RatingControl4, "RatingControl4")
        Me.RatingControl4.Name = "RatingControl4"
        Me.RatingControl4.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.RatingControl3, "RatingControl3")
        Me.RatingControl3.Name = "RatingControl3"
        Me.RatingControl3.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.RatingControl2, "RatingControl2")
        Me.RatingControl2.Name = "RatingControl2"
        Me.RatingControl2.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.RatingControl1, "RatingControl1")
        Me.RatingControl1.Name = "RatingControl1"
        Me.RatingControl1.StyleController = Me.LayoutControlOrganizacia
        Me.LookUpEditDanovyUrad.DajLenPrezeranie = False
        Me.LookUpEditDanovyUrad.DetailMember = Nothing
        Me.LookUpEditDanovyUrad.EditValueObject = Nothing
        Me.LookUpEditDanovyUrad.EnterIndex = 0
        Me.LookUpEditDanovyUrad.EnterMoveNextControl = True
        Me.LookUpEditDanovyUrad.EnterStop = False
        Me.LookUpEditDanovyUrad.Funkcie = Nothing
        Me.LookUpEditDanovyUrad.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.LookUpEditDanovyUrad, "LookUpEditDanovyUrad")
        Me.LookUpEditDanovyUrad.MenuManager = Me.BarManagerEdit
        Me.LookUpEditDanovyUrad.Name = "LookUpEditDanovyUrad"
        Me.LookUpEditDanovyUrad.NoCriteriaAutoHodnota = False
        Me.LookUpEditDanovyUrad.NoUpAndDown = True
        Me.LookUpEditDanovyUrad.ParentObject = Nothing
        Me.LookUpEditDanovyUrad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("LookUpEditDanovyUrad.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.LookUpEditDanovyUrad.Properties.NullText = resources.GetString("LookUpEditDanovyUrad.Properties.NullText")
        Me.LookUpEditDanovyUrad.StyleController = Me.LayoutControlOrganizacia
        Me.LookUpEditDanovyUrad.VypniEditTlacitka = False
        Me.LookUpEditDanovyUrad.VypniGridTlacitko = False
        Me.LookUpEditDanovyUrad.VypniNovy = False
        Me.LookUpEditDanovyUrad.VypniTriBodkyTlacitka = False
        Me.BTextEditObchReg.EnterIndex = 0
        Me.BTextEditObchReg.EnterStop = False
        Me.BTextEditObchReg.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditObchReg, "BTextEditObchReg")
        Me.BTextEditObchReg.MenuManager = Me.BarManagerEdit
        Me.BTextEditObchReg.Name = "BTextEditObchReg"
        Me.BTextEditObchReg.NoUpAndDown = True
        Me.BTextEditObchReg.StyleController = Me.LayoutControlOrganizacia
        Me.BTextEditZr1.EnterIndex = 0
        Me.BTextEditZr1.EnterMoveNextControl = True
        Me.BTextEditZr1.EnterStop = False
        Me.BTextEditZr1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditZr1, "BTextEditZr1")
        Me.BTextEditZr1.Name = "BTextEditZr1"
        Me.BTextEditZr1.NoUpAndDown = True
        Me.BTextEditZr1.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditZr1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditZr1.ReadOnlyKeepNormalColors = True
        Me.BTextEditZr1.StyleController = Me.LayoutControlOrganizacia
        Me.BCheckAktOASIS.EnterIndex = 0
        Me.BCheckAktOASIS.EnterMoveNextControl = True
        Me.BCheckAktOASIS.EnterStop = False
        Me.BCheckAktOASIS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckAktOASIS, "BCheckAktOASIS")
        Me.BCheckAktOASIS.Name = "BCheckAktOASIS"
        Me.BCheckAktOASIS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckAktOASIS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckAktOASIS.Properties.Caption = resources.GetString("BCheckAktOASIS.Properties.Caption")
        Me.BCheckAktOASIS.StyleController = Me.LayoutControlOrganizacia
        resources.ApplyResources(Me.BButtonEditMultiLineUpozornenieOpf, "BButtonEditMultiLineUpozornenieOpf")
        Me.BButtonEditMultiLineUpozornenieOpf.Name = "BButtonEditMultiLineUpozornenieOpf"
        Me.BButtonEditMultiLineUpozornenieOpf.NoUpAndDown = False
        Me.BButtonEditMultiLineUpozornenieOpf.Properties.AutoHeight = CType(resources.GetObject("BButtonEditMultiLineUpozornenieOpf.Properties.AutoHeight"), Boolean)
        Me.BButtonEditMultiLineUpozornenieOpf.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
    End Sub


End Class
